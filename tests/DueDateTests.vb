Imports System.Net.Http
Imports System.Text

''' <summary>The page method GetEstimatedDuedate that the page's script calls when the LMP is entered.</summary>
Public Class DueDateTests

    <Theory>
    <InlineData("01/03/2026", "{""d"":""06/12/2026""}")>
    <InlineData("2026-03-01", "{""d"":null}")>
    Public Sub DueDateIsTheLmpPlus280Days(lmp As String, answer As String)
        Dim body As New StringContent("{""LMP"":""" & lmp & """}", Encoding.UTF8, "application/json")

        Dim response As HttpResponseMessage = New Site().Client.PostAsync("/EMR/AntenatalNotes.aspx/GetEstimatedDuedate", body).Result

        Assert.Equal(answer, response.Content.ReadAsStringAsync().Result)
    End Sub

End Class
