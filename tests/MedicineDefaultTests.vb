Imports Xunit

''' <summary>
''' Runs the medicine-default screen over HTTP through ScreenClient, each test in a fresh session,
''' against a database holding the medicines, categories and routes named in the asserts.
''' </summary>
Public Class MedicineDefaultTests

    ''' <summary>
    ''' Signs in, puts name in txtMedicine and presses btnSearch, returning the client so a test can
    ''' read or post the result.
    ''' </summary>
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

    <Fact>
    Public Sub SearchListsTheMedicinesWhoseNameContainsTheText()
        ' Matching ignores case, so AMOXI finds both Amoxicillin items, listed by name.
        Dim client As ScreenClient = Search("AMOXI")
        Assert.Equal({"Amoxicillin 125mg/5ml Syrup", "Amoxicillin 250mg Capsule"}, client.Medicines())
        Assert.Contains("id=""tbMedicineAuto""", client.Html)

        client.PostBack(New Dictionary(Of String, String) From {{"txtMedicine", "Whitfield"}}, "btnSearch")
        Assert.Contains("onclick=""GoToMap('M016','Whitfield\u0027s Ointment' )""", client.Html)

        ' With no match the grid is empty and tbMedicineAuto is not rendered.
        client.PostBack(New Dictionary(Of String, String) From {{"txtMedicine", "no such medicine"}}, "btnSearch")
        Assert.Empty(client.Medicines())
        Assert.DoesNotContain("id=""tbMedicineAuto""", client.Html)
    End Sub

    <Fact>
    Public Sub ChoosingACategoryListsItsMedicines()
        Dim client As ScreenClient = Search("")
        ' The category code travels in the hidden hidMedCategory field and takes effect through
        ' the btMedicine button.
        client.PostBack(New Dictionary(Of String, String) From {{"hidMedCategory", "INJ"}}, "btMedicine")
        Assert.Equal({"Ceftriaxone 1g Injection", "Diclofenac 75mg Injection", "Insulin Regular 100IU/ml Injection", "Ondansetron 4mg Injection"},
                     client.Medicines())
    End Sub

    <Fact>
    Public Sub PagingShowsHidHeightRowsAndSavesThePageLeft()
        Dim client As ScreenClient = ScreenClient.SignedIn()
        ' hidHeight sets the page size: six TAB medicines give four rows on page one and two on
        ' page two.
        client.PostBack(New Dictionary(Of String, String) From {{"hidHeight", "4"}, {"hidMedCategory", "TAB"}}, "btnSearch")
        Assert.Equal({"Amlodipine 5mg Tablet", "Atorvastatin 10mg Tablet", "Cetirizine 10mg Tablet", "Ibuprofen 400mg Tablet"}, client.Medicines())

        ' Edits the second row (Atorvastatin) and pages in the same postback; the search at the
        ' end shows that paging alone saved the edit.
        client.PostBack(New Dictionary(Of String, String) From {{client.RowFields("txtDosage")(1), "3"}}, eventTarget:="grdMedicine", eventArgument:="Page$2")
        Assert.Equal({"Metformin 500mg Tablet", "Paracetamol 500mg Tablet"}, client.Medicines())

        Assert.Equal("3", Search("Atorvastatin").FirstRow("txtDosage"))
    End Sub

    <Fact>
    Public Sub SaveKeepsTheEditedDefaults()
        Dim client As ScreenClient = Search("Omeprazole")
        ' Strength carries an apostrophe to check it comes back as typed; the route is given both
        ' as text and as its hidden code.
        client.PostBack(New Dictionary(Of String, String) From {
            {client.RowFields("txtDosage")(0), "2.5"}, {client.RowFields("txtStrength")(0), "1'000 mg"},
            {client.RowFields("txtRoute")(0), "Oral"}, {client.RowFields("hidRouteCode")(0), "PO"}}, eventTarget:="btSave")
        Assert.Contains("ShowSuccess();", client.Html)

        client = Search("omeprazole")
        Assert.Equal("2.5", client.FirstRow("txtDosage"))
        Assert.Equal("1'000 mg", client.FirstRow("txtStrength"))
        Assert.Equal("Oral", client.FirstRow("txtRoute"))
        Assert.Equal("PO", client.FirstRow("hidRouteCode"))
    End Sub

    <Theory>
    <InlineData("txtRoute", "Oral", "Enter valid route.")>
    <InlineData("txtUOM", "Tablet", "Enter valid UOM.")>
    Public Sub SaveRefusesARouteOrUomTypedWithNoCode(field As String, text As String, message As String)
        ' Typing a route or UOM name without its hidden code makes the whole save fail, so the
        ' dosage of 7 is not stored either.
        Dim client As ScreenClient = Search("Salbutamol")
        client.PostBack(New Dictionary(Of String, String) From {
            {client.RowFields("txtDosage")(0), "7"}, {client.RowFields(field)(0), text}}, eventTarget:="btSave")
        Assert.Contains("ShowError('Error','" & message & "');", client.Html)
        Assert.Equal("", Search("Salbutamol").FirstRow("txtDosage"))
    End Sub

    <Fact>
    Public Sub SaveWithAnEmptyGridWarnsNothingToSave()
        ' A freshly signed-in screen has no rows, so Save has nothing to send.
        Dim client As ScreenClient = ScreenClient.SignedIn()
        client.PostBack(New Dictionary(Of String, String), eventTarget:="btSave")
        Assert.Contains("ShowError('Warning','Nothing to save');", client.Html)
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheFieldsAndTheGrid()
        Dim client As ScreenClient = Search("Paracetamol")
        ' Cancel clears the search text, the category fields and the grid.
        client.PostBack(New Dictionary(Of String, String) From {{"hidMedCategory", "TAB"}, {"txtMedCategory", "Tablets"}}, eventTarget:="btnCancel")
        Assert.Empty(client.Medicines())
        Assert.All({"txtMedicine", "txtMedCategory", "hidMedCategory"}, Sub(name) Assert.Equal("", client.Fields()(name)))
        Assert.DoesNotContain("id=""tbMedicineAuto""", client.Html)
    End Sub

    <Fact>
    Public Sub LookupAnswersTheRoutesWhoseNameContainsTheText()
        Dim client As New ScreenClient
        ' The lookup handler matches route names ignoring case and orders them by name; no match
        ' gives an empty JSON array.
        client.Open("/EMR/Lookup.ashx?type=route&text=INTRA")
        Assert.Equal("[{""code"":""IM"",""name"":""Intramuscular""},{""code"":""IV"",""name"":""Intravenous""}]", client.Html)
        client.Open("/EMR/Lookup.ashx?type=route&text=xyz")
        Assert.Equal("[]", client.Html)
    End Sub
End Class
