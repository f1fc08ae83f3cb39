' STAND-IN, not part of the product: the sign-in of the larger medical record program, which is not
' rebuilt here. It takes the user code from the query string (UserCode=…) into Session("UserCode")
' and returns to ReturnUrl, as that sign-in does after a successful login.
Imports System.Web.SessionState

Public Class SignInStandIn
    Implements IHttpHandler, IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        If String.IsNullOrEmpty(context.Request("UserCode")) Then
            context.Response.Write("Sign-in stand-in: open this address again with UserCode=… added.")
        Else
            context.Session("UserCode") = context.Request("UserCode")
            context.Response.Redirect(If(context.Request("ReturnUrl"), "/"), False)
        End If
    End Sub

End Class
