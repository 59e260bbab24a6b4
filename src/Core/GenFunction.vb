Imports System.Configuration
Imports System.Web

Namespace Cylaza.Mediware.CAS.Core
    Public Class GenFunction

        ' Sends a user with no UserCode in the session to the sign-in address that web.config names,
        ' to come back to this screen's address; the screen is not shown.
        Public Sub CheckSession()
            Dim context As HttpContext = HttpContext.Current
            If context.Session("UserCode") Is Nothing Then
                context.Response.Redirect(ConfigurationManager.AppSettings("SignInUrl") & "?ReturnUrl=" & HttpUtility.UrlEncode(context.Request.RawUrl), True)
            End If
        End Sub

    End Class
End Namespace
