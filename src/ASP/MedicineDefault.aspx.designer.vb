Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
    Public Class emr_medicinedefault_aspx
        Inherits Global.EMR_MedicineDefault
        Implements System.Web.SessionState.IRequiresSessionState

        Private Shared __initialized As Boolean

        Private Shared __stringResource As Object

        Private Shared __fileDependencies As Object

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/EMR/MedicineDefault.aspx"
            If (emr_medicinedefault_aspx.__initialized = False) Then
                emr_medicinedefault_aspx.__stringResource = Me.ReadStringResource()
                Dim dependencies(1) As String
                dependencies(0) = "~/EMR/MedicineDefault.aspx"
                dependencies(1) = "~/EMR/MedicineDefault.aspx.vb"
                emr_medicinedefault_aspx.__fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                emr_medicinedefault_aspx.__initialized = True
            End If
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlScriptManager1() As ScriptManager
            Dim ctrl As New ScriptManager()
            Me.ScriptManager1 = ctrl
            ctrl.ID = "ScriptManager1"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control2(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <div class=""divLoadStatus"" style=""top: 4px"">" & vbCrLf & "                Working...Please Wait...</div>" & vbCrLf & "        "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlupdateProgress1() As UpdateProgress
            Dim ctrl As New UpdateProgress()
            Me.updateProgress1 = ctrl
            ctrl.ProgressTemplate = CType(New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control2)), ITemplate)
            ctrl.ID = "updateProgress1"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblTitle() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("label")
            Me.lblTitle = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "lblTitle"
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidHeight() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            Me.hidHeight = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidHeight"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtMedCategory() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            Me.txtMedCategory = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.Name = "txtMedCategory"
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Choose Medicine Category")
            ctrl.ID = "txtMedCategory"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%;")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidMedCategory() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            Me.hidMedCategory = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "hidMedCategory"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtMedicine() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            Me.txtMedicine = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.Name = "txtMedicine"
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Search Medicine")
            ctrl.ID = "txtMedicine"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%;")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnSearch() As HtmlInputSubmit
            Dim ctrl As New HtmlInputSubmit()
            Me.btnSearch = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "submit")
            ctrl.ID = "btnSearch"
            ctrl.Value = "Search [Alt+R]"
            CType(ctrl, IAttributeAccessor).SetAttribute("title", "Search")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 60%; margin-top: 2%; margin-left: 4px; height: 30px;")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtMedicine() As HtmlInputSubmit
            Dim ctrl As New HtmlInputSubmit()
            Me.btMedicine = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "submit")
            ctrl.ID = "btMedicine"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "visibility: hidden;")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control8() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            Dim medicineButton As HtmlInputSubmit
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            medicineButton = Me.__BuildControlbtMedicine()
            parser.AddParsedSubObject(medicineButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtRoute() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            Me.txtRoute = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.Name = "txtRoute"
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Set Route")
            ctrl.ID = "txtRoute"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 94%;")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidRouteCode() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            Me.hidRouteCode = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidRouteCode"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control9() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "left"
            Dim routeText As HtmlInputText
            Dim routeCode As HtmlInputHidden
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            routeText = Me.__BuildControltxtRoute()
            parser.AddParsedSubObject(routeText)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            routeCode = Me.__BuildControlhidRouteCode()
            parser.AddParsedSubObject(routeCode)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtUOM() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            Me.txtUOM = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.Name = "txtUOM"
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Set UOM")
            ctrl.ID = "txtUOM"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 94%;")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidUOMCode() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            Me.hidUOMCode = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidUOMCode"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control10() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "left"
            Dim uomText As HtmlInputText
            Dim uomCode As HtmlInputHidden
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            uomText = Me.__BuildControltxtUOM()
            parser.AddParsedSubObject(uomText)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            uomCode = Me.__BuildControlhidUOMCode()
            parser.AddParsedSubObject(uomCode)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlchkSetAll() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            Me.chkSetAll = ctrl
            ctrl.ID = "chkSetAll"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "border-color: #898A8B;" & vbCrLf & "                                        display: none;")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control11() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Align = "left"
            ctrl.Width = "17%"
            Dim setAllCheck As HtmlInputCheckBox
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            setAllCheck = Me.__BuildControlchkSetAll()
            parser.AddParsedSubObject(setAllCheck)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    <label for=""chkSetAll"" style=""color: Black; font-weight: normal;"" class=""NewButton"">" & vbCrLf & "                                        Apply All</label>" & vbCrLf & "                                "))
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control12() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.Width = "15%"
            ctrl.Align = "left"
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control6(ByVal __ctrl As HtmlTableCellCollection)
            Dim cell1 As HtmlTableCell = Me.__BuildControl__control7()
            __ctrl.Add(cell1)
            Dim cell2 As HtmlTableCell = Me.__BuildControl__control8()
            __ctrl.Add(cell2)
            Dim cell3 As HtmlTableCell = Me.__BuildControl__control9()
            __ctrl.Add(cell3)
            Dim cell4 As HtmlTableCell = Me.__BuildControl__control10()
            __ctrl.Add(cell4)
            Dim cell5 As HtmlTableCell = Me.__BuildControl__control11()
            __ctrl.Add(cell5)
            Dim cell6 As HtmlTableCell = Me.__BuildControl__control12()
            __ctrl.Add(cell6)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control6(ctrl.Cells)
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control4(ByVal __ctrl As HtmlTableRowCollection)
            Dim row As HtmlTableRow = Me.__BuildControl__control5()
            __ctrl.Add(row)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltbMedicineAuto() As HtmlTable
            Dim ctrl As New HtmlTable()
            Me.tbMedicineAuto = ctrl
            ctrl.TemplateControl = Me
            ctrl.Width = "100%"
            ctrl.ID = "tbMedicineAuto"
            ctrl.Visible = False
            ctrl.Border = 0
            ctrl.CellSpacing = 0
            ctrl.CellPadding = 5
            Me.__BuildControl__control4(ctrl.Rows)
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control13(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "TableHead"
            __ctrl.Width = New Unit(100.0R, UnitType.Percentage)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control14(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "TableData FS11"
            __ctrl.Width = New Unit(100.0R, UnitType.Percentage)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control15(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "pgr"
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control16(ByVal __ctrl As PagerSettings)
            __ctrl.Position = PagerPosition.Bottom
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control18() As BoundField
            Dim ctrl As New BoundField()
            ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            ctrl.HeaderText = "Sl#"
            ctrl.DataField = "slno"
            ctrl.HeaderStyle.Width = New Unit(2.0R, UnitType.Percentage)
            ctrl.ItemStyle.Width = New Unit(2.0R, UnitType.Percentage)
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control21() As Label
            Dim ctrl As New Label()
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblMedicine"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control21
            Return ctrl
        End Function

        Public Sub __DataBinding__control21(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As Label = CType(sender, Label)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Text = System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(container.DataItem("ItemName"), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control22() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            ctrl.TemplateControl = Me
            ctrl.ID = "hidItemCode"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control22
            Return ctrl
        End Function

        Public Sub __DataBinding__control22(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Value = System.Convert.ToString(container.DataItem("ItemCode"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control20(ByVal __ctrl As Control)
            Dim medicineLabel As Label
            Dim itemCode As HtmlInputHidden
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            medicineLabel = Me.__BuildControl__control21()
            parser.AddParsedSubObject(medicineLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            itemCode = Me.__BuildControl__control22()
            parser.AddParsedSubObject(itemCode)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control19() As TemplateField
            Dim ctrl As New TemplateField()
            ctrl.ItemTemplate = CType(New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control20), Nothing), ITemplate)
            ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            ctrl.HeaderText = "Medicine"
            ctrl.HeaderStyle.Width = New Unit(43.0R, UnitType.Percentage)
            ctrl.ItemStyle.Width = New Unit(43.0R, UnitType.Percentage)
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control25() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            ctrl.TemplateControl = Me
            ctrl.ID = "txtDosage"
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%; height: 13px;")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event);")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control25
            Return ctrl
        End Function

        Public Sub __DataBinding__control25(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As HtmlInputText = CType(sender, HtmlInputText)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Value = System.Convert.ToString(container.DataItem("Dosage"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control24(ByVal __ctrl As Control)
            Dim dosageText As HtmlInputText
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            dosageText = Me.__BuildControl__control25()
            parser.AddParsedSubObject(dosageText)
            parser.AddParsedSubObject(New LiteralControl("                                        " & vbCrLf & "                                    "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control23() As TemplateField
            Dim ctrl As New TemplateField()
            ctrl.ItemTemplate = CType(New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control24), Nothing), ITemplate)
            ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            ctrl.HeaderText = "Dosage"
            ctrl.HeaderStyle.Width = New Unit(6.0R, UnitType.Percentage)
            ctrl.ItemStyle.Width = New Unit(6.0R, UnitType.Percentage)
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control28() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            ctrl.TemplateControl = Me
            ctrl.ID = "txtRoute"
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%; height: 13px;")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control28
            Return ctrl
        End Function

        Public Sub __DataBinding__control28(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As HtmlInputText = CType(sender, HtmlInputText)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Value = System.Convert.ToString(container.DataItem("Route"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control29() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            ctrl.TemplateControl = Me
            ctrl.ID = "hidRouteCode"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control29
            Return ctrl
        End Function

        Public Sub __DataBinding__control29(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Value = System.Convert.ToString(container.DataItem("RouteCode"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control27(ByVal __ctrl As Control)
            Dim routeText As HtmlInputText
            Dim routeCode As HtmlInputHidden
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            routeText = Me.__BuildControl__control28()
            parser.AddParsedSubObject(routeText)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            routeCode = Me.__BuildControl__control29()
            parser.AddParsedSubObject(routeCode)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control26() As TemplateField
            Dim ctrl As New TemplateField()
            ctrl.ItemTemplate = CType(New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control27), Nothing), ITemplate)
            ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            ctrl.HeaderText = "Route"
            ctrl.HeaderStyle.Width = New Unit(15.0R, UnitType.Percentage)
            ctrl.ItemStyle.Width = New Unit(15.0R, UnitType.Percentage)
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control32() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            ctrl.TemplateControl = Me
            ctrl.ID = "txtUOM"
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%; height: 13px;")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control32
            Return ctrl
        End Function

        Public Sub __DataBinding__control32(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As HtmlInputText = CType(sender, HtmlInputText)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Value = System.Convert.ToString(container.DataItem("UOM"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control33() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            ctrl.TemplateControl = Me
            ctrl.ID = "hidUOMCode"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control33
            Return ctrl
        End Function

        Public Sub __DataBinding__control33(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Value = System.Convert.ToString(container.DataItem("UOMCODE"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control31(ByVal __ctrl As Control)
            Dim uomText As HtmlInputText
            Dim uomCode As HtmlInputHidden
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            uomText = Me.__BuildControl__control32()
            parser.AddParsedSubObject(uomText)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            uomCode = Me.__BuildControl__control33()
            parser.AddParsedSubObject(uomCode)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control30() As TemplateField
            Dim ctrl As New TemplateField()
            ctrl.ItemTemplate = CType(New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control31), Nothing), ITemplate)
            ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            ctrl.HeaderText = "UOM"
            ctrl.HeaderStyle.Width = New Unit(10.0R, UnitType.Percentage)
            ctrl.ItemStyle.Width = New Unit(10.0R, UnitType.Percentage)
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control36() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            ctrl.TemplateControl = Me
            ctrl.ID = "txtStrength"
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "height: 13px; width: 80%; text-align: left;")
            ctrl.MaxLength = 15
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control36
            Return ctrl
        End Function

        Public Sub __DataBinding__control36(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As HtmlInputText = CType(sender, HtmlInputText)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Value = System.Convert.ToString(container.DataItem("Strength"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control35(ByVal __ctrl As Control)
            Dim strengthText As HtmlInputText
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            strengthText = Me.__BuildControl__control36()
            parser.AddParsedSubObject(strengthText)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control34() As TemplateField
            Dim ctrl As New TemplateField()
            ctrl.ItemTemplate = CType(New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control35), Nothing), ITemplate)
            ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            ctrl.HeaderText = "Strength"
            ctrl.HeaderStyle.Width = New Unit(15.0R, UnitType.Percentage)
            ctrl.ItemStyle.Width = New Unit(15.0R, UnitType.Percentage)
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control39() As DataBoundLiteralControl
            Dim ctrl As New DataBoundLiteralControl(3, 2)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                        <input type=""button"" id=""visbtn"" value=""Order Template"" class=""NewButton"" style=""height: 22px;" & vbCrLf & "                                            width: 100px; padding: 3px; margin-top: 0px; font-weight: 100;"" onclick=""GoToMap('")
            ctrl.SetStaticString(1, "','")
            ctrl.SetStaticString(2, "' )"" />" & vbCrLf & "                                    ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control39
            Return ctrl
        End Function

        Public Sub __DataBind__control39(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.SetDataBoundString(0, System.Web.HttpUtility.HtmlAttributeEncode(System.Web.HttpUtility.JavaScriptStringEncode(System.Convert.ToString(DataBinder.Eval(container, "DataItem.ItemCode"), System.Globalization.CultureInfo.CurrentCulture))))
            target.SetDataBoundString(1, System.Web.HttpUtility.HtmlAttributeEncode(System.Web.HttpUtility.JavaScriptStringEncode(System.Convert.ToString(DataBinder.Eval(container, "DataItem.ItemName"), System.Globalization.CultureInfo.CurrentCulture))))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control38(ByVal __ctrl As Control)
            Dim templateButton As DataBoundLiteralControl = Me.__BuildControl__control39()
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(templateButton)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control37() As TemplateField
            Dim ctrl As New TemplateField()
            ctrl.ItemTemplate = CType(New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control38), Nothing), ITemplate)
            ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            ctrl.HeaderText = "Order Template"
            ctrl.HeaderStyle.Width = New Unit(15.0R, UnitType.Percentage)
            ctrl.ItemStyle.Width = New Unit(15.0R, UnitType.Percentage)
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control17(ByVal __ctrl As DataControlFieldCollection)
            Dim slNoField As BoundField = Me.__BuildControl__control18()
            __ctrl.Add(slNoField)
            Dim medicineField As TemplateField = Me.__BuildControl__control19()
            __ctrl.Add(medicineField)
            Dim dosageField As TemplateField = Me.__BuildControl__control23()
            __ctrl.Add(dosageField)
            Dim routeField As TemplateField = Me.__BuildControl__control26()
            __ctrl.Add(routeField)
            Dim uomField As TemplateField = Me.__BuildControl__control30()
            __ctrl.Add(uomField)
            Dim strengthField As TemplateField = Me.__BuildControl__control34()
            __ctrl.Add(strengthField)
            Dim orderTemplateField As TemplateField = Me.__BuildControl__control37()
            __ctrl.Add(orderTemplateField)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlgrdMedicine() As GridView
            Dim ctrl As New GridView()
            Me.grdMedicine = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "grdMedicine"
            ctrl.AllowPaging = True
            ctrl.PagerSettings.Mode = PagerButtons.NumericFirstLast
            ctrl.CssClass = "TableData FS11 TableDataHover"
            ctrl.ShowHeaderWhenEmpty = True
            ctrl.BorderWidth = New Unit(0.0R, UnitType.Pixel)
            ctrl.Width = New Unit(100.0R, UnitType.Percentage)
            ctrl.AutoGenerateColumns = False
            ctrl.CellSpacing = 0
            ctrl.CellPadding = 2
            Me.__BuildControl__control13(ctrl.HeaderStyle)
            Me.__BuildControl__control14(ctrl.RowStyle)
            Me.__BuildControl__control15(ctrl.PagerStyle)
            Me.__BuildControl__control16(ctrl.PagerSettings)
            Me.__BuildControl__control17(ctrl.Columns)
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlSpFavMsg() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("span")
            Me.SpFavMsg = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "SpFavMsg"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-left: 16px; color: Red;")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlSpSaveFavMsg() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("span")
            Me.SpSaveFavMsg = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "SpSaveFavMsg"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-left: 34%; color: rgb(6, 54, 82)")
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtSave() As HtmlButton
            Dim ctrl As New HtmlButton()
            Me.btSave = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "btSave"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "height: 30px; width: 110px;")
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    Save [Alt+S]"))
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnCancel() As HtmlButton
            Dim ctrl As New HtmlButton()
            Me.btnCancel = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "btnCancel"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "height: 30px; width: 110px;")
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    Clear [Alt+C]"))
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnClose() As HtmlButton
            Dim ctrl As New HtmlButton()
            Me.btnClose = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "btnClose"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "height: 30px; width: 110px;")
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    Close [Alt+O]"))
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control3(ByVal __ctrl As Control)
            Dim titleLabel As HtmlGenericControl
            Dim saveMessage As HtmlGenericControl
            Dim saveButton As HtmlButton
            Dim cancelButton As HtmlButton
            Dim closeButton As HtmlButton
            Dim heightHidden As HtmlInputHidden
            Dim categoryText As HtmlInputText
            Dim categoryHidden As HtmlInputHidden
            Dim medicineText As HtmlInputText
            Dim searchButton As HtmlInputSubmit
            Dim autoTable As HtmlTable
            Dim medicineGrid As GridView
            Dim favouriteMessage As HtmlGenericControl
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 466, True))
            titleLabel = Me.__BuildControllblTitle()
            parser.AddParsedSubObject(titleLabel)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(466, 601, True))
            heightHidden = Me.__BuildControlhidHeight()
            parser.AddParsedSubObject(heightHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                            <td style=""width: 20%"">" & vbCrLf & "                                "))
            categoryText = Me.__BuildControltxtMedCategory()
            parser.AddParsedSubObject(categoryText)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            categoryHidden = Me.__BuildControlhidMedCategory()
            parser.AddParsedSubObject(categoryHidden)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1067, 312, True))
            medicineText = Me.__BuildControltxtMedicine()
            parser.AddParsedSubObject(medicineText)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                            <td style=""width: 17%; text-align: center;"">" & vbCrLf & "                                "))
            searchButton = Me.__BuildControlbtnSearch()
            parser.AddParsedSubObject(searchButton)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1379, 355, True))
            autoTable = Me.__BuildControltbMedicineAuto()
            parser.AddParsedSubObject(autoTable)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    </div>" & vbCrLf & "                    <div id=""divMedicine"" style=""height: 93%; overflow: auto; margin-top: 0px;"">" & vbCrLf & "                        "))
            medicineGrid = Me.__BuildControlgrdMedicine()
            parser.AddParsedSubObject(medicineGrid)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    </div>" & vbCrLf & "                </div>" & vbCrLf & "                "))
            favouriteMessage = Me.__BuildControlSpFavMsg()
            parser.AddParsedSubObject(favouriteMessage)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <b>"))
            saveMessage = Me.__BuildControlSpSaveFavMsg()
            parser.AddParsedSubObject(saveMessage)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1734, 298, True))
            saveButton = Me.__BuildControlbtSave()
            parser.AddParsedSubObject(saveButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            cancelButton = Me.__BuildControlbtnCancel()
            parser.AddParsedSubObject(cancelButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            closeButton = Me.__BuildControlbtnClose()
            parser.AddParsedSubObject(closeButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            </div>" & vbCrLf & "        "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlupdPanel1() As UpdatePanel
            Dim ctrl As New UpdatePanel()
            Me.updPanel1 = ctrl
            ctrl.ContentTemplate = CType(New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control3)), ITemplate)
            ctrl.ID = "updPanel1"
            ctrl.UpdateMode = UpdatePanelUpdateMode.Conditional
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlDocMedFavForm() As HtmlForm
            Dim ctrl As New HtmlForm()
            Me.DocMedFavForm = ctrl
            ctrl.ID = "DocMedFavForm"
            Dim scriptManager As ScriptManager
            Dim progress As UpdateProgress
            Dim panel As UpdatePanel
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            scriptManager = Me.__BuildControlScriptManager1()
            parser.AddParsedSubObject(scriptManager)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            progress = Me.__BuildControlupdateProgress1()
            parser.AddParsedSubObject(progress)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            panel = Me.__BuildControlupdPanel1()
            parser.AddParsedSubObject(panel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As emr_medicinedefault_aspx)
            Me.InitializeCulture()
            Dim form As HtmlForm
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2032, 20564, True))
            form = Me.__BuildControlDocMedFavForm()
            parser.AddParsedSubObject(form)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(emr_medicinedefault_aspx.__stringResource, 0)
            Me.__BuildControlTree(Me)
            Me.AddWrappedFileDependencies(emr_medicinedefault_aspx.__fileDependencies)
            Me.Request.ValidateInput()
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return -1360912473
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
