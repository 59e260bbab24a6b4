' STAND-IN: the hospital's sign-in service is not part of this module and is not rebuilt here.
' This page only takes a user code, keeps it in Session("UserCode") and returns to the address it was
' given (?ReturnUrl=); it checks no password and knows no users.
Imports System.Web
Imports System.Web.SessionState

Public Class SignInStandIn
    Implements IHttpHandler, IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(context As HttpContext) Implements IHttpHandler.ProcessRequest
        Dim message As String = ""
        If context.Request.HttpMethod = "POST" Then
            Dim userCode As String = If(context.Request.Form("UserCode"), "").Trim()
            If userCode <> "" Then
                context.Session("UserCode") = userCode
                context.Response.Redirect(If(context.Request.QueryString("ReturnUrl"), "/"), False)
                Return
            End If
            message = "Enter your user code."
        End If
        context.Response.ContentType = "text/html"
        context.Response.Write("<!DOCTYPE html><html><head><title>Sign in</title></head><body><form method=""post"">" &
                               "<h2>Sign in</h2><p style=""color: red;"">" & message & "</p>" &
                               "<label>User code <input type=""text"" name=""UserCode"" autofocus /></label> " &
                               "<button type=""submit"">Sign in</button></form></body></html>")
    End Sub

End Class
