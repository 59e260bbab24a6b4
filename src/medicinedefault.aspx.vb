Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports Cylaza.Mediware.CAS.Domain
Imports Cylaza.Mediware.CAS.Core


Partial Public Class EMR_MedicineDefault
    Inherits System.Web.UI.Page


#Region "Page Load"

    ''' <summary>
    ''' Lets a user search medicines by name and an optional category, list them in a paged grid,
    ''' and store each row's default route, UOM, strength and dosage. The search and medicine
    ''' buttons call loadMedicine, which queries MedicineBLL and binds the grid. Save and page
    ''' changes go through MedicineSave, which reads the edited rows back out of the grid and writes
    ''' them in one batch. Paging saves the current page before moving, so edits are kept. Messages
    ''' reach the browser through RunScript, which registers client script calls such as ShowError
    ''' and ShowSuccess.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        If Not IsPostBack Then
            Dim GenCls As New GenFunction
            Dim dt As New DataTable
            GenCls.CheckSession()

            lblTitle.InnerHtml = "Medicine Default"
            grdMedicine.DataSource = dt
            grdMedicine.DataBind()

        End If

    End Sub

#End Region

    Private Sub RunScript(ByVal Script As String)
        ' The key joins the current time, to the second, with an Rnd value. Two scripts registered
        ' in the same request therefore get different keys, so a later message is not dropped as a
        ' duplicate.
        ScriptManager.RegisterClientScriptBlock(Page, Me.GetType(), Now.ToString("yyyyMMddHHmmss") & Rnd(1500), Script, True)
    End Sub

    Private Function loadMedicine() As Boolean
        Dim Medicinebll As New MedicineBLL
        Dim Medicinelist As DataTable = New DataTable
        ' Only the hidden category code filters the query; text typed into the category box
        ' without a code behind it is ignored.
        If hidMedCategory.Value <> "" Then
            Medicinelist = Medicinebll.GetMedicineItems("", True, "O", "", txtMedicine.Value, "", hidMedCategory.Value, True, 0, True, "", False, True, False, "", "", False, False, Request("OraConn"), "", "")
        Else
            Medicinelist = Medicinebll.GetMedicineItems("", True, "O", "", txtMedicine.Value, "", "", True, 0, True, "", False, True, False, "", "", False, False, Request("OraConn"), "", "")
        End If

        If Medicinelist.Rows.Count > 0 Then
            ' Val("12") gives 12, so twelve rows show per page; empty, non-numeric or values of 1
            ' or less leave the grid's current page size unchanged.
            If Val(hidHeight.Value) > 1 Then
                grdMedicine.PageSize = CInt(Val(hidHeight.Value))
            End If
            grdMedicine.DataSource = Medicinelist
            grdMedicine.DataBind()
            tbMedicineAuto.Visible = True
        Else
            ' Binding the empty result still clears rows left from an earlier search.
            grdMedicine.DataSource = Medicinelist
            grdMedicine.DataBind()
            tbMedicineAuto.Visible = False
        End If
        ' Returns True on every path, so the result carries no success information.
        Return True
    End Function

#Region "Buttons of screen"
    Protected Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.ServerClick
        loadMedicine()
    End Sub

    Protected Sub btMedicine_Click(sender As Object, e As EventArgs) Handles btMedicine.ServerClick
        loadMedicine()
    End Sub

    Protected Sub grdMedicine_PageIndexChanging(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewPageEventArgs) Handles grdMedicine.PageIndexChanging
        ' If validation or saving fails, the page index is not changed and the grid is not
        ' rebound, so the user's unsaved entries stay on screen.
        If MedicineSave() Then
            grdMedicine.PageIndex = e.NewPageIndex
            Call loadMedicine()
        End If
    End Sub

    Protected Sub btSave_Click(sender As Object, e As EventArgs) Handles btSave.ServerClick
        ' An empty grid is rebound to an empty table, and the user is warned instead of saving.
        If grdMedicine.Rows.Count > 0 Then
            If MedicineSave() Then
                RunScript("ShowSuccess();")
            Else
                RunScript("ShowError('Error','Items cannot be saved.');")
            End If
        Else
            Dim dt As New DataTable
            grdMedicine.DataSource = dt
            grdMedicine.DataBind()
            tbMedicineAuto.Visible = False
            RunScript("ShowError('Warning','Nothing to save');")
            txtMedCategory.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Resets every search and default field and empties the grid.
    ''' </summary>
    Protected Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.ServerClick
        txtMedicine.Value = ""
        txtMedCategory.Value = ""
        hidMedCategory.Value = ""
        Dim dt As New DataTable
        grdMedicine.DataSource = dt
        grdMedicine.DataBind()
        txtMedCategory.Focus()
        tbMedicineAuto.Visible = False
        txtRoute.Value = ""
        hidRouteCode.Value = ""
        txtUOM.Value = ""
        hidUOMCode.Value = ""
    End Sub
#End Region

#Region "XML Functions"
    Public Function MedicineSave() As Boolean
        Try
            Dim MedicineList As New List(Of MedicineDto)
            Dim MedicineBll As New MedicineBLL
            Dim txtRowUOM As HtmlInputText
            Dim txtRowRoute As HtmlInputText
            With grdMedicine
                ' GridView.Rows holds only the rows of the page being shown, so each save covers
                ' only that page.
                For i As Integer = 0 To grdMedicine.Rows.Count - 1
                    Dim Medicine As New Cylaza.Mediware.CAS.Core.MedicineDto
                    Medicine.MedicineCode = CType(.Rows(i).FindControl("hidItemCode"), HtmlInputHidden).Value
                    Medicine.DefaultRouteCode = CType(.Rows(i).FindControl("hidRouteCode"), HtmlInputHidden).Value
                    Medicine.DefaultUOMCode = CType(.Rows(i).FindControl("hidUOMCode"), HtmlInputHidden).Value
                    ' Single quotes are doubled before the strength is stored.
                    Medicine.DefaultStrength = CType(.Rows(i).FindControl("txtStrength"), HtmlInputText).Value.Replace("'", "''")
                    Medicine.UserCode = Session("UserCode")
                    ' Val reads the leading number, so "2.5 ml" gives 2.5 and non-numeric text
                    ' gives 0.
                    Medicine.DefaultDosage = Val(CType(.Rows(i).FindControl("txtDosage"), HtmlInputText).Value)
                    txtRowUOM = CType(.Rows(i).FindControl("txtUOM"), HtmlInputText)
                    txtRowRoute = CType(.Rows(i).FindControl("txtRoute"), HtmlInputText)

                    ' Text typed without a chosen code rejects the whole save. Nothing is
                    ' persisted, because SaveDefaultMedicine runs only after every row passes.
                    If txtRowUOM.Value.Trim <> "" And Medicine.DefaultUOMCode = "" Then
                        txtRowUOM.Focus()
                        RunScript("ShowError('Error','Enter valid UOM.');")
                        Return False
                    End If

                    If txtRowRoute.Value.Trim <> "" And Medicine.DefaultRouteCode = "" Then
                        txtRowRoute.Focus()
                        RunScript("ShowError('Error','Enter valid route.');")
                        Return False
                    End If

                    MedicineList.Add(Medicine)
                Next
            End With
            ' All rows of the page are sent together in one call.
            MedicineBll.SaveDefaultMedicine(MedicineList)
            Return True
        Catch ex As Exception
            RunScript("ShowError('Error','Items cannot be saved.');")
            Return False
        End Try
    End Function

#End Region


End Class
