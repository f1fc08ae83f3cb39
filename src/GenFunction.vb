Imports System.Globalization
Imports System.IO
Imports System.Web.Configuration
Imports System.Web.Hosting

''' <summary>
''' Helpers shared by the EMR pages: the session check, dates as dd/MM/yyyy text and the error log.
''' </summary>
Public Class GenFunction

    ''' <summary>
    ''' Sends a visitor who has not signed in (no Session("UserCode")) to the sign-in address that
    ''' web.config names, with the page's own address to come back to.
    ''' </summary>
    Public Sub CheckSession()
        Dim context As HttpContext = HttpContext.Current
        If context.Session("UserCode") Is Nothing Then
            context.Response.Redirect(WebConfigurationManager.AppSettings("SignInUrl") & "?ReturnUrl=" & HttpUtility.UrlEncode(context.Request.RawUrl), True)
        End If
    End Sub

    ''' <summary>
    ''' Reads text in exactly the given format. On bad or empty text it returns False and value is
    ''' Date.MinValue.
    ''' </summary>
    Public Function ConvertToDate(ByVal text As String, ByRef value As Date, ByVal format As String) As Boolean
        Return Date.TryParseExact(text, format, CultureInfo.InvariantCulture, DateTimeStyles.None, value)
    End Function

    Public Function GetDateString(ByVal value As Object, ByVal format As String) As String
        Return CDate(value).ToString(format, CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Appends the time, the message, the two notes and the exception to the log file that
    ''' web.config names.
    ''' </summary>
    Public Sub AddToLogFile(ByVal message As String, ByVal ex As Exception, ByVal note1 As String, ByVal note2 As String)
        Dim path As String = HostingEnvironment.MapPath(WebConfigurationManager.AppSettings("LogFile"))
        Directory.CreateDirectory(System.IO.Path.GetDirectoryName(path))
        File.AppendAllText(path, Date.Now.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture) & " " & message & " " & note1 & " " & note2 & vbLf & ex.ToString() & vbLf)
    End Sub

End Class
