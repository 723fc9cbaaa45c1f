' Stand-in for the sign-in service, which lives outside this page: not the real one. It asks a user name and
' an outlet name, keeps them in the session where the Indent pages read them, and sends the visitor back.
Public Class SignInHandler
    Implements IHttpHandler, IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        If context.Request.HttpMethod = "POST" AndAlso context.Request.Form("UserName") <> "" Then
            context.Session("UserName") = context.Request.Form("UserName")
            context.Session("IndentOutletName") = context.Request.Form("OutletName")
            context.Response.Redirect(context.Request.QueryString("ReturnUrl"), False)
            Return
        End If
        context.Response.ContentType = "text/html"
        context.Response.Write("<!DOCTYPE html><html><head><title>Sign in</title></head><body><form method=""post"">" &
            "<p>User <input name=""UserName"" /></p><p>Outlet <input name=""OutletName"" /></p>" &
            "<p><input type=""submit"" value=""Sign in"" /></p></form></body></html>")
    End Sub
End Class
