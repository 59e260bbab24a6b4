Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions

' A browser's part over HTTP: one signed-in session on the running site (SITE_URL, the local one by default),
' posting the screen's form back as the page rendered it.
Public Class ScreenClient

    Public Shared ReadOnly Site As String = If(Environment.GetEnvironmentVariable("SITE_URL"), "http://127.0.0.1:8080")
    Public Const Screen As String = "/EMR/MedicineDefault.aspx"

    Private ReadOnly Http As New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer()})

    ' The last page's address and HTML.
    Public Property Address As Uri
    Public Property Html As String

    Public Sub Open(path As String, Optional form As Dictionary(Of String, String) = Nothing)
        Dim response As HttpResponseMessage = If(form Is Nothing,
            Http.GetAsync(Site & path).Result,
            Http.PostAsync(Site & path, New FormUrlEncodedContent(form)).Result)
        response.EnsureSuccessStatusCode()
        Address = response.RequestMessage.RequestUri
        Html = response.Content.ReadAsStringAsync().Result
    End Sub

    ' Opens the screen, signs in where it is sent to, and comes back to the screen.
    Public Shared Function SignedIn() As ScreenClient
        Dim client As New ScreenClient
        client.Open(Screen)
        client.Open(client.Address.PathAndQuery, New Dictionary(Of String, String) From {{"UserCode", "TESTER"}})
        Return client
    End Function

    ' The form's fields as the page rendered them, but its buttons.
    Public Function Fields() As Dictionary(Of String, String)
        Dim values As New Dictionary(Of String, String)
        For Each input As Match In Regex.Matches(Html, "<input\b[^>]*>")
            Dim name As String = Attribute(input.Value, "name")
            If name IsNot Nothing AndAlso Attribute(input.Value, "type") <> "submit" Then
                values(name) = If(Attribute(input.Value, "value"), "")
            End If
        Next
        Return values
    End Function

    Private Shared Function Attribute(element As String, name As String) As String
        Dim found As Match = Regex.Match(element, "\s" & name & "=""([^""]*)""")
        Return If(found.Success, WebUtility.HtmlDecode(found.Groups(1).Value), Nothing)
    End Function

    ' Posts the screen back with these fields changed, pressing a submit button or raising a postback event.
    Public Sub PostBack(changes As Dictionary(Of String, String), Optional button As String = Nothing,
                        Optional eventTarget As String = "", Optional eventArgument As String = "")
        Dim form As Dictionary(Of String, String) = Fields()
        For Each change In changes
            form(change.Key) = change.Value
        Next
        If button IsNot Nothing Then form(button) = "Submit"
        form("__EVENTTARGET") = eventTarget
        form("__EVENTARGUMENT") = eventArgument
        Open(Screen, form)
    End Sub

    ' The names of the grid rows' fields with this id, in row order.
    Public Function RowFields(id As String) As List(Of String)
        Return Fields().Keys.Where(Function(name) name.StartsWith("grdMedicine$") AndAlso name.EndsWith("$" & id)).ToList()
    End Function

    ' The medicines the grid shows, in order.
    Public Function Medicines() As List(Of String)
        Return Regex.Matches(Html, "id=""[^""]*lblMedicine[^""]*"">([^<]*)<").Select(Function(found) WebUtility.HtmlDecode(found.Groups(1).Value)).ToList()
    End Function

    ' The value of the field with this id in the first row.
    Public Function FirstRow(id As String) As String
        Return Fields()(RowFields(id)(0))
    End Function

End Class
