Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP

    <Global.System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class pharmacy_searchphpettycash_aspx
        Inherits Global.Pharmacy_SearchPhPettyCash

        Private Shared __initialized As Boolean

        Private Shared __stringResource As Object

        Private Shared __fileDependencies As Object

        <DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/Pharmacy/SearchPhPettyCash.aspx"
            If Not pharmacy_searchphpettycash_aspx.__initialized Then
                pharmacy_searchphpettycash_aspx.__stringResource = Me.ReadStringResource()
                Dim dependencies() As String = New String(1) {}
                dependencies(0) = "~/Pharmacy/SearchPhPettyCash.aspx"
                dependencies(1) = "~/Pharmacy/SearchPhPettyCash.aspx.vb"
                pharmacy_searchphpettycash_aspx.__fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                pharmacy_searchphpettycash_aspx.__initialized = True
            End If
            Me.Server.ScriptTimeout = 30000000
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        <DebuggerNonUserCode()>
        Private Function __BuildControlScriptManger1() As ScriptManager
            Dim __ctrl As ScriptManager = New ScriptManager()
            Me.ScriptManger1 = __ctrl
            __ctrl.ID = "ScriptManger1"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control2(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <div class=""divLoadStatus"">" & vbCrLf & "                    Processing.. Please Wait...</div>" & vbCrLf & "            "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlUpdateProgess1() As UpdateProgress
            Dim __ctrl As UpdateProgress = New UpdateProgress()
            Me.UpdateProgess1 = __ctrl
            __ctrl.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control2))
            __ctrl.ID = "UpdateProgess1"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtDate() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtDate = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "input_single")
            __ctrl.Name = "txtDate"
            __ctrl.ID = "txtDate"
            __ctrl.Value = ""
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Date")
            __ctrl.MaxLength = 10
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtPcNo() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtPcNo = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "input_single ")
            __ctrl.Name = "txtPcNo"
            __ctrl.ID = "txtPcNo"
            CType(__ctrl, IAttributeAccessor).SetAttribute("autofocus", "")
            __ctrl.Value = ""
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Petty Cash No")
            __ctrl.MaxLength = 10
            CType(__ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numOnly(event)")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As ListItem
            Dim __ctrl As ListItem = New ListItem()
            __ctrl.Value = "0"
            __ctrl.Text = "------"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As ListItem
            Dim __ctrl As ListItem = New ListItem()
            __ctrl.Value = "R"
            __ctrl.Text = "Receipt"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As ListItem
            Dim __ctrl As ListItem = New ListItem()
            __ctrl.Value = "P"
            __ctrl.Text = "Payment"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control4(ByVal __ctrl As ListItemCollection)
            Dim emptyItem As ListItem = Me.__BuildControl__control5()
            __ctrl.Add(emptyItem)
            Dim receiptItem As ListItem = Me.__BuildControl__control6()
            __ctrl.Add(receiptItem)
            Dim paymentItem As ListItem = Me.__BuildControl__control7()
            __ctrl.Add(paymentItem)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlddlMode() As DropDownList
            Dim __ctrl As DropDownList = New DropDownList()
            Me.ddlMode = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "ddlMode"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "chooseCombo ")
            __ctrl.Width = New Unit(80.0R, UnitType.Percentage)
            Me.__BuildControl__control4(__ctrl.Items)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnpage() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdnpage = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnpage"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnSearch() As Button
            Dim __ctrl As Button = New Button()
            Me.btnSearch = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "btnSearch"
            __ctrl.CssClass = "NewButton"
            __ctrl.Text = "Search [Alt+R]"
            __ctrl.AccessKey = "r"
            __ctrl.UseSubmitBehavior = True
            __ctrl.ToolTip = "Search "
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "width: 100px;height:30px; ")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnClear() As Button
            Dim __ctrl As Button = New Button()
            Me.btnClear = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "btnClear"
            __ctrl.CssClass = "NewButton"
            __ctrl.Text = " Clear [Alt+C]"
            __ctrl.AccessKey = "C"
            __ctrl.UseSubmitBehavior = True
            __ctrl.ToolTip = "Clear"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "width: 100px;height:30px;")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControldivPettySearch() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.divPettySearch = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "divPettySearch"
            Dim dateInput As HtmlInputText
            Dim pcNoInput As HtmlInputText
            Dim modeList As DropDownList
            Dim pageHidden As HtmlInputHidden
            Dim searchButton As Button
            Dim clearButton As Button
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 415, True))
            dateInput = Me.__BuildControltxtDate()
            parser.AddParsedSubObject(dateInput)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </div>" & vbCrLf & "                        <div class=""input_div"">" & vbCrLf & "                            <p>" & vbCrLf & "                                Petty Cash #</p>" & vbCrLf & "                            "))
            pcNoInput = Me.__BuildControltxtPcNo()
            parser.AddParsedSubObject(pcNoInput)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </div>" & vbCrLf & "                        <!--input_div-->" & vbCrLf & "                        <div class=""input_div"">" & vbCrLf & "                            <p>" & vbCrLf & "                                Type </p>" & vbCrLf & vbCrLf & "                                "))
            modeList = Me.__BuildControlddlMode()
            parser.AddParsedSubObject(modeList)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(415, 778, True))
            pageHidden = Me.__BuildControlhdnpage()
            parser.AddParsedSubObject(pageHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            searchButton = Me.__BuildControlbtnSearch()
            parser.AddParsedSubObject(searchButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            clearButton = Me.__BuildControlbtnClear()
            parser.AddParsedSubObject(clearButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                            </tr>" & vbCrLf & "                        </table>" & vbCrLf & "                    </div>" & vbCrLf & "                    <div class=""clear"">" & vbCrLf & "                    </div>" & vbCrLf & "                "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control8(ByVal __ctrl As TableItemStyle)
            __ctrl.Height = New Unit(30.0R, UnitType.Pixel)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control9(ByVal __ctrl As TableItemStyle)
            __ctrl.Height = New Unit(30.0R, UnitType.Pixel)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control10(ByVal __ctrl As TableItemStyle)
            __ctrl.Height = New Unit(47.0R, UnitType.Pixel)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control11(ByVal __ctrl As PagerSettings)
            __ctrl.Mode = PagerButtons.NumericFirstLast
            __ctrl.FirstPageText = "First"
            __ctrl.NextPageText = "Next"
            __ctrl.PreviousPageText = "Prev."
            __ctrl.LastPageText = "Last"
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control12(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "pgr"
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control16() As DataBoundLiteralControl
            Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            __ctrl.TemplateControl = Me
            __ctrl.SetStaticString(0, vbCrLf & "                                    ")
            __ctrl.SetStaticString(1, vbCrLf & "                                ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control16
            Return __ctrl
        End Function

        Public Sub __DataBind__control16(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As IDataItemContainer
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            container = CType(target.BindingContainer, IDataItemContainer)
            target.SetDataBoundString(0, Convert.ToString(container.DataItemIndex + 1, CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control15(ByVal __ctrl As Control)
            Dim rowNumber As DataBoundLiteralControl = Me.__BuildControl__control16()
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(rowNumber)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control14() As TemplateField
            Dim __ctrl As TemplateField = New TemplateField()
            __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control15), Nothing)
            __ctrl.HeaderText = "Sl#"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control17() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "Pc_No"
            __ctrl.HeaderText = "Petty Cash #"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.Width = New Unit(20.0R, UnitType.Pixel)
            __ctrl.HeaderStyle.Width = New Unit(20.0R, UnitType.Pixel)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control18() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "Pcd_Date"
            __ctrl.HeaderText = "Date"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.Width = New Unit(20.0R, UnitType.Pixel)
            __ctrl.HeaderStyle.Width = New Unit(20.0R, UnitType.Pixel)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control19() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "Pcc_Type"
            __ctrl.HeaderText = "Type"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.Width = New Unit(20.0R, UnitType.Pixel)
            __ctrl.HeaderStyle.Width = New Unit(20.0R, UnitType.Pixel)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control20() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "Pcc_Desc"
            __ctrl.HeaderText = "Description"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.Width = New Unit(100.0R, UnitType.Pixel)
            __ctrl.HeaderStyle.Width = New Unit(100.0R, UnitType.Pixel)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control21() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "Pcn_Amount"
            __ctrl.HeaderText = "Amount"
            __ctrl.HeaderStyle.CssClass = "AlignClass"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Right
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Right
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control24() As DataBoundLiteralControl
            Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            __ctrl.TemplateControl = Me
            __ctrl.SetStaticString(0, vbCrLf & "                                     <input id=""hidPccSlno"" type=""hidden""  data-pccslno='")
            __ctrl.SetStaticString(1, "' class =""noclass"" />" & vbCrLf & "                                     ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control24
            Return __ctrl
        End Function

        Public Sub __DataBind__control24(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As IDataItemContainer
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            container = CType(target.BindingContainer, IDataItemContainer)
            target.SetDataBoundString(0, Convert.ToString(Me.Eval("PCC_SLNO"), CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control25() As CheckBox
            Dim __ctrl As CheckBox = New CheckBox()
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "chkCancel"
            __ctrl.Enabled = False
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control25
            Return __ctrl
        End Function

        Public Sub __DataBinding__control25(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As IDataItemContainer
            Dim target As CheckBox = CType(sender, CheckBox)
            container = CType(target.BindingContainer, IDataItemContainer)
            target.Checked = CBool(Me.Eval("Pcc_Cancel"))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control23(ByVal __ctrl As Control)
            Dim slnoLiteral As DataBoundLiteralControl = Me.__BuildControl__control24()
            Dim cancelCheck As CheckBox
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(slnoLiteral)
            cancelCheck = Me.__BuildControl__control25()
            parser.AddParsedSubObject(cancelCheck)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control22() As TemplateField
            Dim __ctrl As TemplateField = New TemplateField()
            __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control23), Nothing)
            __ctrl.HeaderText = "Cancel"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control13(ByVal __ctrl As DataControlFieldCollection)
            Dim slField As TemplateField = Me.__BuildControl__control14()
            __ctrl.Add(slField)
            Dim pcNoField As BoundField = Me.__BuildControl__control17()
            __ctrl.Add(pcNoField)
            Dim dateField As BoundField = Me.__BuildControl__control18()
            __ctrl.Add(dateField)
            Dim typeField As BoundField = Me.__BuildControl__control19()
            __ctrl.Add(typeField)
            Dim descField As BoundField = Me.__BuildControl__control20()
            __ctrl.Add(descField)
            Dim amountField As BoundField = Me.__BuildControl__control21()
            __ctrl.Add(amountField)
            Dim cancelField As TemplateField = Me.__BuildControl__control22()
            __ctrl.Add(cancelField)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlgrdPetty() As GridView
            Dim __ctrl As GridView = New GridView()
            Me.grdPetty = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "grdPetty"
            __ctrl.CssClass = "CommonTable dataTable grdPatient"
            __ctrl.BorderStyle = BorderStyle.None
            __ctrl.CellSpacing = 0
            __ctrl.CellPadding = 4
            __ctrl.AllowPaging = True
            __ctrl.AutoGenerateColumns = False
            __ctrl.PageSize = 5
            __ctrl.GridLines = GridLines.None
            __ctrl.Width = New Unit(100.0R, UnitType.Percentage)
            Me.__BuildControl__control8(__ctrl.RowStyle)
            Me.__BuildControl__control9(__ctrl.AlternatingRowStyle)
            Me.__BuildControl__control10(__ctrl.HeaderStyle)
            Me.__BuildControl__control11(__ctrl.PagerSettings)
            Me.__BuildControl__control12(__ctrl.PagerStyle)
            Me.__BuildControl__control13(__ctrl.Columns)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlSearchListDiv() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.SearchListDiv = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "SearchListDiv"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "margin-top: 1%; height: auto;overflow: auto; ")
            Dim grid As GridView
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            grid = Me.__BuildControlgrdPetty()
            parser.AddParsedSubObject(grid)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control3(ByVal __ctrl As Control)
            Dim searchDiv As HtmlGenericControl
            Dim listDiv As HtmlGenericControl
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            searchDiv = Me.__BuildControldivPettySearch()
            parser.AddParsedSubObject(searchDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <!--End of Search Div-->" & vbCrLf & "                "))
            listDiv = Me.__BuildControlSearchListDiv()
            parser.AddParsedSubObject(listDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </div>" & vbCrLf & "                " & vbCrLf & "            "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control27() As AsyncPostBackTrigger
            Dim __ctrl As AsyncPostBackTrigger = New AsyncPostBackTrigger()
            __ctrl.ControlID = "btnSearch"
            __ctrl.EventName = "Click"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control28() As AsyncPostBackTrigger
            Dim __ctrl As AsyncPostBackTrigger = New AsyncPostBackTrigger()
            __ctrl.ControlID = "btnClear"
            __ctrl.EventName = "Click"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control26(ByVal __ctrl As UpdatePanelTriggerCollection)
            Dim searchTrigger As AsyncPostBackTrigger = Me.__BuildControl__control27()
            __ctrl.Add(searchTrigger)
            Dim clearTrigger As AsyncPostBackTrigger = Me.__BuildControl__control28()
            __ctrl.Add(clearTrigger)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanel1() As UpdatePanel
            Dim __ctrl As UpdatePanel = New UpdatePanel()
            Me.UpdatePanel1 = __ctrl
            __ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control3))
            __ctrl.ID = "UpdatePanel1"
            __ctrl.UpdateMode = UpdatePanelUpdateMode.Conditional
            Me.__BuildControl__control26(__ctrl.Triggers)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlfrmPatientSearch() As HtmlForm
            Dim __ctrl As HtmlForm = New HtmlForm()
            Me.frmPatientSearch = __ctrl
            __ctrl.ID = "frmPatientSearch"
            Dim scriptManager As ScriptManager
            Dim progress As UpdateProgress
            Dim panel As UpdatePanel
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            scriptManager = Me.__BuildControlScriptManger1()
            parser.AddParsedSubObject(scriptManager)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1193, 858, True))
            progress = Me.__BuildControlUpdateProgess1()
            parser.AddParsedSubObject(progress)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            panel = Me.__BuildControlUpdatePanel1()
            parser.AddParsedSubObject(panel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        " & vbCrLf & "    </div>" & vbCrLf & "   " & vbCrLf & "    "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As pharmacy_searchphpettycash_aspx)
            Me.InitializeCulture()
            Dim form As HtmlForm
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2051, 8537, True))
            form = Me.__BuildControlfrmPatientSearch()
            parser.AddParsedSubObject(form)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
        End Sub

        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(pharmacy_searchphpettycash_aspx.__stringResource, 0)
            Me.__BuildControlTree(Me)
            Me.AddWrappedFileDependencies(pharmacy_searchphpettycash_aspx.__fileDependencies)
            Me.Request.ValidateInput()
        End Sub

        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return 115674349
        End Function

        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As Global.System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
