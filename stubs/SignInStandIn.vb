' Stand-in for the larger program's sign-in, which is not part of this code. It takes a user code, puts it in
' Session("UserCode"), where GenFunction.CheckSession looks for it, and goes on to the start page. It checks nothing.
Imports System.Web
Imports System.Web.SessionState

Public Class SignInStandIn
    Implements IHttpHandler, IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        Dim userCode As String = context.Request.Form("UserCode")
        If Not String.IsNullOrWhiteSpace(userCode) Then
            context.Session("UserCode") = userCode.Trim()
            context.Response.Redirect("~/Default.aspx", True)
        End If
        context.Response.Write("<!DOCTYPE html><html><head><title>Sign in</title></head><body>" &
                               "<form method=""post""><label>User code <input name=""UserCode"" autofocus></label> " &
                               "<button type=""submit"">Sign in</button></form></body></html>")
    End Sub
End Class
