Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports Npgsql

''' <summary>
''' The running site (run.sh) as a browser sees it: one signed-in visitor with its own cookies,
''' the page's form as the browser would post it, and SQL on the site's database for test records.
''' </summary>
Public Class Site
    Public Shared ReadOnly Root As String = If(Environment.GetEnvironmentVariable("SITE_URL"), "http://127.0.0.1:8080")
    Public Shared ReadOnly Today As String = Date.Today.ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)
    Public ReadOnly Client As New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer(), .AllowAutoRedirect = False}) With {.BaseAddress = New Uri(Root)}

    Public Shared Function SignedIn() As Site
        Dim site As New Site
        Assert.Equal(HttpStatusCode.Found, site.Client.GetAsync("/SignIn.ashx?UserCode=TESTER").Result.StatusCode)
        Return site
    End Function

    Public Shared Function Address(patient As String, Optional visitDate As String = Nothing, Optional extra As String = "") As String
        Return "/EMR/AntenatalNotes.aspx?VisitNo=1&pt_no=" & patient & "&DoCode=D01&VisitDate=" & If(visitDate, Today) & extra
    End Function

    Public Function Open(address As String) As Form
        Dim response As HttpResponseMessage = Client.GetAsync(address).Result
        Assert.Equal(HttpStatusCode.OK, response.StatusCode)
        Return New Form(Me, address, response.Content.ReadAsStringAsync().Result)
    End Function

    ''' <summary>A patient number of its own for each test.</summary>
    Public Shared Function NewPatient() As String
        Return "T" & Guid.NewGuid().ToString("N").Substring(0, 12)
    End Function

    Public Shared Function Sql(command As String, ParamArray values() As Object) As Object
        Using connection As New NpgsqlConnection("Host=127.0.0.1;Username=emr;Password=emr;Database=emr")
            connection.Open()
            Using cmd As New NpgsqlCommand(command, connection)
                For Each value As Object In values
                    cmd.Parameters.Add(New NpgsqlParameter With {.Value = value})
                Next
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function
End Class

''' <summary>
''' The page's form as a browser posts it: hidden and text inputs, ticked boxes and radios,
''' enabled text areas and the selected options. Set changes or adds a field.
''' </summary>
Public Class Form
    Public ReadOnly Html As String
    Public ReadOnly Fields As New List(Of KeyValuePair(Of String, String))
    Private ReadOnly Site As Site, Address As String

    Public Sub New(site As Site, address As String, html As String)
        Me.Site = site : Me.Address = address : Me.Html = html
        For Each tag As Match In Regex.Matches(html, "<input\b[^>]*>|<textarea\b[^>]*>[^<]*</textarea>|<select\b[^>]*>.*?</select>", RegexOptions.Singleline)
            Dim name As String = Attribute(tag.Value, "name"), type As String = Attribute(tag.Value, "type")
            If name Is Nothing OrElse tag.Value.Contains(" disabled=") OrElse type = "image" OrElse type = "button" Then Continue For
            If tag.Value.StartsWith("<textarea") Then
                Fields.Add(New KeyValuePair(Of String, String)(name, WebUtility.HtmlDecode(Regex.Match(tag.Value, ">([^<]*)<").Groups(1).Value)))
            ElseIf tag.Value.StartsWith("<select") Then
                Dim options As MatchCollection = Regex.Matches(tag.Value, "<option\b[^>]*>")
                Dim chosen = options.Cast(Of Match)().FirstOrDefault(Function(o) o.Value.Contains("selected"))
                If chosen Is Nothing AndAlso options.Count > 0 Then chosen = options(0)
                If chosen IsNot Nothing Then Fields.Add(New KeyValuePair(Of String, String)(name, Attribute(chosen.Value, "value")))
            ElseIf (type <> "checkbox" AndAlso type <> "radio") OrElse tag.Value.Contains("checked=") Then
                Fields.Add(New KeyValuePair(Of String, String)(name, If(Attribute(tag.Value, "value"), If(type = "checkbox", "on", ""))))
            End If
        Next
    End Sub

    Public Shared Function Attribute(tag As String, name As String) As String
        Dim m As Match = Regex.Match(tag, "\s" & name & "=""([^""]*)""")
        Return If(m.Success, WebUtility.HtmlDecode(m.Groups(1).Value), Nothing)
    End Function

    Public Function Value(name As String) As String
        Return Fields.Where(Function(f) f.Key = name).Select(Function(f) f.Value).FirstOrDefault()
    End Function

    Public Function [Set](name As String, text As String) As Form
        Fields.RemoveAll(Function(f) f.Key = name)
        If text IsNot Nothing Then Fields.Add(New KeyValuePair(Of String, String)(name, text))
        Return Me
    End Function

    ''' <summary>Posts the form back as __doPostBack(target) does, or as a click on the image button named target.</summary>
    Public Function Post(target As String, Optional image As Boolean = False) As Form
        Dim data As New List(Of KeyValuePair(Of String, String))(Fields)
        If image Then
            data.Add(New KeyValuePair(Of String, String)(target & ".x", "5"))
            data.Add(New KeyValuePair(Of String, String)(target & ".y", "5"))
        Else
            data.RemoveAll(Function(f) f.Key = "__EVENTTARGET")
            data.Add(New KeyValuePair(Of String, String)("__EVENTTARGET", target))
        End If
        Dim response As HttpResponseMessage = Site.Client.PostAsync(Address, New FormUrlEncodedContent(data)).Result
        Assert.Equal(HttpStatusCode.OK, response.StatusCode)
        Return New Form(Site, Address, response.Content.ReadAsStringAsync().Result)
    End Function

    ''' <summary>The names of the grid's image buttons of one kind (imgEdit, imgDelete, imgAdd), in row order.</summary>
    Public Function Buttons(id As String) As List(Of String)
        Return Regex.Matches(Html, "name=""(rptPregDetail\$\w+\$" & id & ")""").Cast(Of Match)().Select(Function(m) m.Groups(1).Value).ToList()
    End Function

    ''' <summary>The grid rows as shown: the hidden fields of each visible row, by their id (hidYear …).</summary>
    Public Function Rows() As List(Of Dictionary(Of String, String))
        Dim result As New List(Of Dictionary(Of String, String))
        For Each row As Match In Regex.Matches(Html, "<tr >.*?</tr>", RegexOptions.Singleline)
            Dim cells As New Dictionary(Of String, String)
            For Each hidden As Match In Regex.Matches(row.Value, "<input name=""rptPregDetail\$\w+\$(\w+)""[^>]*type=""hidden""[^>]*>")
                cells(hidden.Groups(1).Value) = If(Attribute(hidden.Value, "value"), "")
            Next
            result.Add(cells)
        Next
        Return result
    End Function
End Class
