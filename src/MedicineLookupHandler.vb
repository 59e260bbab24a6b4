Imports System.Web
Imports System.Web.Script.Serialization
Imports Cylaza.Mediware.CAS.Domain

' Answers the screen's pickers: the categories, routes or UOMs (?type=category|route|uom) whose names
' contain the typed text (?text=), as a JSON list of code and name.
Public Class MedicineLookupHandler
    Implements IHttpHandler

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(context As HttpContext) Implements IHttpHandler.ProcessRequest
        Dim items As New List(Of Dictionary(Of String, String))
        For Each row As DataRow In New MedicineBLL().GetLookup(context.Request("type"), context.Request("text")).Rows
            items.Add(New Dictionary(Of String, String) From {{"code", CStr(row("code"))}, {"name", CStr(row("name"))}})
        Next
        context.Response.ContentType = "application/json"
        context.Response.Write(New JavaScriptSerializer().Serialize(items))
    End Sub

End Class
