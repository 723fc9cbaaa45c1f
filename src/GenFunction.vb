' Shared helpers of the Indent pages: the session check, client scripts, dates and the error log.
Public Class GenFunction

    ' A visitor with no user in the session goes to the sign-in page, with the way back.
    Public Sub CheckSession()
        Dim context As HttpContext = HttpContext.Current
        If CStr(context.Session("UserName")) = "" Then
            context.Response.Redirect(ConfigurationManager.AppSettings("LoginPage") & "?ReturnUrl=" & HttpUtility.UrlEncode(context.Request.RawUrl), True)
        End If
    End Sub

    ' Runs the script in the browser once the page has loaded; afterReady waits for the whole document.
    Public Sub RunScript(ByVal page As Page, ByVal script As String, ByVal afterReady As Boolean)
        If afterReady Then script = "$(function () { " & script & " });"
        page.ClientScript.RegisterStartupScript(page.GetType(), script, script, True)
    End Sub

    Public Sub ConvertToDate(ByVal text As String, ByRef value As Date, ByVal format As String)
        value = Date.ParseExact(text, format, Globalization.CultureInfo.InvariantCulture)
    End Sub

    ' Appends the message and the exception to the log file that the LogFile setting names.
    ' Mono can drop the abort of Response.End at the end of the Catch that logs it, and the page then renders
    ' after an export; asking for the abort again ends the request as .NET does.
    Public Sub AddToLogFile(ByVal message As String, ByVal ex As Exception, ByVal detail1 As String, ByVal detail2 As String)
        File.AppendAllText(HttpContext.Current.Server.MapPath(ConfigurationManager.AppSettings("LogFile")),
            Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & message & " " & detail1 & " " & detail2 & vbCrLf & ex.ToString() & vbCrLf)
        Dim abort As Threading.ThreadAbortException = TryCast(ex, Threading.ThreadAbortException)
        If abort IsNot Nothing Then Threading.Thread.CurrentThread.Abort(abort.ExceptionState)
    End Sub
End Class
