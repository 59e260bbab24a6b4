Imports Xunit

Public Class MedicineDefaultTests

    Private Shared Function Search(name As String) As ScreenClient
        Dim client As ScreenClient = ScreenClient.SignedIn()
        client.PostBack(New Dictionary(Of String, String) From {{"txtMedicine", name}}, "btnSearch")
        Return client
    End Function

    <Fact>
    Public Sub OpeningTheScreenSendsToSignInThenShowsIt()
        Dim client As New ScreenClient
        client.Open(ScreenClient.Screen)
        Assert.Equal("/stubs/SignIn.aspx", client.Address.AbsolutePath)
        Assert.Contains("ReturnUrl=%2fEMR%2fMedicineDefault.aspx", client.Address.Query)

        client = ScreenClient.SignedIn()
        Assert.Equal(ScreenClient.Screen, client.Address.AbsolutePath)
        Assert.Contains(">Medicine Default</label>", client.Html)
        Assert.Contains("id=""grdMedicine""", client.Html)
        Assert.Empty(client.Medicines())
    End Sub
End Class
