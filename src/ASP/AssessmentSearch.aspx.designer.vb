Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
    Public Class passessment_assessmentsearch_aspx
        Inherits Global.PAssessment_AssessmentSearch
        Implements System.Web.SessionState.IRequiresSessionState

        Private Shared __initialized As Boolean

        Private Shared __stringResource As Object

        Private Shared __fileDependencies As Object

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/PAssessment/AssessmentSearch.aspx"
            If (passessment_assessmentsearch_aspx.__initialized = False) Then
                passessment_assessmentsearch_aspx.__stringResource = Me.ReadStringResource()
                Dim dependencies() As String
                ReDim dependencies(1)
                dependencies(0) = "~/PAssessment/AssessmentSearch.aspx"
                dependencies(1) = "~/PAssessment/AssessmentSearch.aspx.vb"
                passessment_assessmentsearch_aspx.__fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                passessment_assessmentsearch_aspx.__initialized = True
            End If
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControlScriptManger1() As ScriptManager
            Dim __ctrl As ScriptManager
            __ctrl = New ScriptManager()
            Me.ScriptManger1 = __ctrl
            __ctrl.ID = "ScriptManger1"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControlspTitle() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl
            __ctrl = New HtmlGenericControl("span")
            Me.spTitle = __ctrl
            __ctrl.ID = "spTitle"
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl("Assessment View"))
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControlDivRightCloseButton() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl
            __ctrl = New HtmlGenericControl("div")
            Me.DivRightCloseButton = __ctrl
            __ctrl.ID = "DivRightCloseButton"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "position: fixed; top: 0px; right: 4px; width: 15px;" & vbCrLf & "                    height: 20px; border-bottom-color: white; border-bottom-width: 1px; background-color: rgb(211, 71, 27);")
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <img src=""../Img/whiteclose.png"" id=""btnDialogClose"" style=""margin-left: -3px;"" title=""Close"" />" & vbCrLf & "                "))
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub __BuildControl__control2(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <div class=""divLoadStatus"">" & vbCrLf & "                    Processing.. Please Wait...</div>" & vbCrLf & "            "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControldivLoadMessage() As UpdateProgress
            Dim __ctrl As UpdateProgress
            __ctrl = New UpdateProgress()
            Me.divLoadMessage = __ctrl
            __ctrl.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control2))
            __ctrl.ID = "divLoadMessage"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControlhidViewState() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden
            __ctrl = New HtmlInputHidden()
            Me.hidViewState = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "hidViewState"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControlhidHeight() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden
            __ctrl = New HtmlInputHidden()
            Me.hidHeight = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "hidHeight"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControltxtPId() As HtmlInputText
            Dim __ctrl As HtmlInputText
            __ctrl = New HtmlInputText()
            Me.txtPId = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "input_single")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Patient ID")
            __ctrl.Name = "txtPId"
            __ctrl.ID = "txtPId"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControltxtPtName() As HtmlInputText
            Dim __ctrl As HtmlInputText
            __ctrl = New HtmlInputText()
            Me.txtPtName = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "input_single")
            __ctrl.Name = "txtPtName"
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Patient Name")
            __ctrl.ID = "txtPtName"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControltxtIPNO() As HtmlInputText
            Dim __ctrl As HtmlInputText
            __ctrl = New HtmlInputText()
            Me.txtIPNO = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "input_single")
            __ctrl.ID = "txtIPNO"
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "IP Number")
            __ctrl.Name = "txtIPNO"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControltxtMobile() As HtmlInputText
            Dim __ctrl As HtmlInputText
            __ctrl = New HtmlInputText()
            Me.txtMobile = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "input_single")
            __ctrl.Name = "txtMobile"
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.ID = "txtMobile"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Mobile Number")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControltxtAssessmentFrom() As HtmlInputText
            Dim __ctrl As HtmlInputText
            __ctrl = New HtmlInputText()
            Me.txtAssessmentFrom = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 100px;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("onclick", "FrDate();")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "input_single")
            __ctrl.Name = "txtAssessmentFrom"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "dd/MM/yyyy")
            __ctrl.ID = "txtAssessmentFrom"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControltxtAssessmentTo() As HtmlInputText
            Dim __ctrl As HtmlInputText
            __ctrl = New HtmlInputText()
            Me.txtAssessmentTo = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "input_single")
            CType(__ctrl, IAttributeAccessor).SetAttribute("onclick", "ToDate();")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 100px;")
            __ctrl.Name = "txtAssessmentTo"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "dd/MM/yyyy")
            __ctrl.ID = "txtAssessmentTo"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControltxtDoctor() As HtmlInputText
            Dim __ctrl As HtmlInputText
            __ctrl = New HtmlInputText()
            Me.txtDoctor = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "txtDoctor"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "input_single")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Doctor Name")
            __ctrl.Name = "txtDoctor"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControlhidDoctor() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden
            __ctrl = New HtmlInputHidden()
            Me.hidDoctor = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "hidDoctor"
            __ctrl.Name = "hidDoctor"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControltxtAddress() As HtmlInputText
            Dim __ctrl As HtmlInputText
            __ctrl = New HtmlInputText()
            Me.txtAddress = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "input_single")
            __ctrl.Name = "txtAddress"
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Patient Address")
            __ctrl.ID = "txtAddress"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControltxtInsurance() As HtmlInputText
            Dim __ctrl As HtmlInputText
            __ctrl = New HtmlInputText()
            Me.txtInsurance = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "txtInsurance"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Insurance Name")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "input_single")
            __ctrl.Name = "txtInsurance"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControlhidInsurance() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden
            __ctrl = New HtmlInputHidden()
            Me.hidInsurance = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "hidInsurance"
            __ctrl.Name = "hidInsurance"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControltxtCustomer() As HtmlInputText
            Dim __ctrl As HtmlInputText
            __ctrl = New HtmlInputText()
            Me.txtCustomer = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "txtCustomer"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Customer Name")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "input_single")
            __ctrl.Name = "txtCustomer"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControlhidCustomer() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden
            __ctrl = New HtmlInputHidden()
            Me.hidCustomer = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "hidCustomer"
            __ctrl.Name = "hidCustomer"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControlchkFianl() As HtmlInputCheckBox
            Dim __ctrl As HtmlInputCheckBox
            __ctrl = New HtmlInputCheckBox()
            Me.chkFianl = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            __ctrl.ID = "chkFianl"
            CType(__ctrl, IAttributeAccessor).SetAttribute("title", "Fianl Assessment")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControltxtAssessmentNo() As HtmlInputText
            Dim __ctrl As HtmlInputText
            __ctrl = New HtmlInputText()
            Me.txtAssessmentNo = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "txtAssessmentNo"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Assessment No")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "input_single")
            __ctrl.Name = "txtAssessNo"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControltxtSurgery() As HtmlInputText
            Dim __ctrl As HtmlInputText
            __ctrl = New HtmlInputText()
            Me.txtSurgery = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "txtSurgery"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Surgery")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "input_single")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 80%;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControlhidSurgery() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden
            __ctrl = New HtmlInputHidden()
            Me.hidSurgery = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidSurgery"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControltxtRoomCategory() As HtmlInputText
            Dim __ctrl As HtmlInputText
            __ctrl = New HtmlInputText()
            Me.txtRoomCategory = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "txtRoomCategory"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "input_single")
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Room Category")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 80%;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControlhidRmCatCode() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden
            __ctrl = New HtmlInputHidden()
            Me.hidRmCatCode = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidRmCatCode"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControlbtnAssessmentSearch() As HtmlButton
            Dim __ctrl As HtmlButton
            __ctrl = New HtmlButton()
            Me.btnAssessmentSearch = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "btnAssessmentSearch"
            CType(__ctrl, IAttributeAccessor).SetAttribute("accesskey", "R")
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "submit")
            CType(__ctrl, IAttributeAccessor).SetAttribute("title", "Search Assessment")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "height: 30px;" & vbCrLf & "    width: 100px;")
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        Search[Alt+R]"))
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControlbtnClear() As HtmlButton
            Dim __ctrl As HtmlButton
            __ctrl = New HtmlButton()
            Me.btnClear = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "btnClear"
            CType(__ctrl, IAttributeAccessor).SetAttribute("accesskey", "C")
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "height: 30px;" & vbCrLf & "    width: 100px;")
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                  Clear [ALT+C]"))
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub __BuildControl__control4(ByVal __ctrl As TableItemStyle)
            __ctrl.Height = New Unit(30.0R, UnitType.Pixel)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub __BuildControl__control5(ByVal __ctrl As TableItemStyle)
            __ctrl.Height = New Unit(30.0R, UnitType.Pixel)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub __BuildControl__control6(ByVal __ctrl As TableItemStyle)
            __ctrl.Height = New Unit(30.0R, UnitType.Pixel)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub __BuildControl__control7(ByVal __ctrl As PagerSettings)
            __ctrl.Mode = PagerButtons.NumericFirstLast
            __ctrl.FirstPageText = "First"
            __ctrl.NextPageText = "Next"
            __ctrl.PreviousPageText = "Prev."
            __ctrl.LastPageText = "Last"
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub __BuildControl__control8(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "pgr"
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControl__control12() As DataBoundLiteralControl
            Dim __ctrl As DataBoundLiteralControl
            __ctrl = New DataBoundLiteralControl(2, 1)
            __ctrl.TemplateControl = Me
            __ctrl.SetStaticString(0, vbCrLf & "                                            ")
            __ctrl.SetStaticString(1, vbCrLf & "                                        ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control12
            Return __ctrl
        End Function

        Public Sub __DataBind__control12(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim Container As IDataItemContainer
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Container = CType(target.BindingContainer, IDataItemContainer)
            target.SetDataBoundString(0, System.Convert.ToString(Container.DataItemIndex + 1, System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub __BuildControl__control11(ByVal __ctrl As Control)
            Dim __ctrl1 As DataBoundLiteralControl = Me.__BuildControl__control12()
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(__ctrl1)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControl__control10() As TemplateField
            Dim __ctrl As TemplateField
            __ctrl = New TemplateField()
            __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control11), Nothing)
            __ctrl.HeaderText = "Sl#"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Center
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Center
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControl__control13() As BoundField
            Dim __ctrl As BoundField
            __ctrl = New BoundField()
            __ctrl.DataField = "PAD_ASMTDATE"
            __ctrl.HeaderText = "Date"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.DataFormatString = "{0:dd/MM/yyyy}"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControl__control16() As Label
            Dim __ctrl As Label
            __ctrl = New Label()
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "lblAssno"
            __ctrl.Width = New Unit(50.0R, UnitType.Pixel)
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control16
            Return __ctrl
        End Function

        Public Sub __DataBinding__control16(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim Container As IDataItemContainer
            Dim target As Label = CType(sender, Label)
            Container = CType(target.BindingContainer, IDataItemContainer)
            target.Text = System.Convert.ToString(Me.Eval("PAC_ASSMENTNO"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub __BuildControl__control15(ByVal __ctrl As Control)
            Dim __ctrl1 As Label
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            __ctrl1 = Me.__BuildControl__control16()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub __BuildControl__control17(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub __BuildControl__control18(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControl__control14() As TemplateField
            Dim __ctrl As TemplateField
            __ctrl = New TemplateField()
            __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control15), Nothing)
            __ctrl.HeaderText = "Assessment No"
            __ctrl.ControlStyle.Height = New Unit(15.0R, UnitType.Pixel)
            __ctrl.ControlStyle.Width = New Unit(15.0R, UnitType.Pixel)
            Me.__BuildControl__control17(__ctrl.HeaderStyle)
            Me.__BuildControl__control18(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControl__control21() As Label
            Dim __ctrl As Label
            __ctrl = New Label()
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "lkbtnpatientNo"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control21
            Return __ctrl
        End Function

        Public Sub __DataBinding__control21(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim Container As IDataItemContainer
            Dim target As Label = CType(sender, Label)
            Container = CType(target.BindingContainer, IDataItemContainer)
            target.Text = System.Convert.ToString(Me.Eval("PT_NO"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub __BuildControl__control20(ByVal __ctrl As Control)
            Dim __ctrl1 As Label
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            __ctrl1 = Me.__BuildControl__control21()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub __BuildControl__control22(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub __BuildControl__control23(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControl__control19() As TemplateField
            Dim __ctrl As TemplateField
            __ctrl = New TemplateField()
            __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control20), Nothing)
            __ctrl.HeaderText = "Patient ID"
            Me.__BuildControl__control22(__ctrl.HeaderStyle)
            Me.__BuildControl__control23(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControl__control24() As BoundField
            Dim __ctrl As BoundField
            __ctrl = New BoundField()
            __ctrl.DataField = "IP_NO"
            __ctrl.HeaderText = "IP No"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControl__control27() As Label
            Dim __ctrl As Label
            __ctrl = New Label()
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "Patient"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control27
            Return __ctrl
        End Function

        Public Sub __DataBinding__control27(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim Container As IDataItemContainer
            Dim target As Label = CType(sender, Label)
            Container = CType(target.BindingContainer, IDataItemContainer)
            target.Text = System.Convert.ToString(Me.Eval("SAC_DESC") & " . " & Me.Eval("PTC_PTNAME"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub __BuildControl__control26(ByVal __ctrl As Control)
            Dim __ctrl1 As Label
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            __ctrl1 = Me.__BuildControl__control27()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub __BuildControl__control28(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub __BuildControl__control29(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.CssClass = "PatData_align"
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControl__control25() As TemplateField
            Dim __ctrl As TemplateField
            __ctrl = New TemplateField()
            __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control26), Nothing)
            __ctrl.HeaderText = "Patient Name"
            Me.__BuildControl__control28(__ctrl.HeaderStyle)
            Me.__BuildControl__control29(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControl__control30() As BoundField
            Dim __ctrl As BoundField
            __ctrl = New BoundField()
            __ctrl.DataField = "PTC_MOBILE"
            __ctrl.HeaderText = "Patient Mobile"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControl__control33() As Label
            Dim __ctrl As Label
            __ctrl = New Label()
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "LastVisitedDoctor"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control33
            Return __ctrl
        End Function

        Public Sub __DataBinding__control33(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim Container As IDataItemContainer
            Dim target As Label = CType(sender, Label)
            Container = CType(target.BindingContainer, IDataItemContainer)
            target.Text = System.Convert.ToString("Dr. " & Me.Eval("DOC_NAME"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub __BuildControl__control32(ByVal __ctrl As Control)
            Dim __ctrl1 As Label
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            __ctrl1 = Me.__BuildControl__control33()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub __BuildControl__control34(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub __BuildControl__control35(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.CssClass = "PatData_align"
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControl__control31() As TemplateField
            Dim __ctrl As TemplateField
            __ctrl = New TemplateField()
            __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control32), Nothing)
            __ctrl.HeaderText = "Doctor"
            Me.__BuildControl__control34(__ctrl.HeaderStyle)
            Me.__BuildControl__control35(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControl__control36() As BoundField
            Dim __ctrl As BoundField
            __ctrl = New BoundField()
            __ctrl.DataField = "RSC_DESC"
            __ctrl.ItemStyle.CssClass = "PatData_align"
            __ctrl.HeaderText = "Reason"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControl__control37() As BoundField
            Dim __ctrl As BoundField
            __ctrl = New BoundField()
            __ctrl.DataField = "ASSINCDESC"
            __ctrl.HeaderText = "Insurance"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControl__control38() As BoundField
            Dim __ctrl As BoundField
            __ctrl = New BoundField()
            __ctrl.DataField = "FinalAss"
            __ctrl.HeaderText = "Final Assessment"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControl__control41() As Label
            Dim __ctrl As Label
            __ctrl = New Label()
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "lblAsStatus"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control41
            Return __ctrl
        End Function

        Public Sub __DataBinding__control41(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim Container As IDataItemContainer
            Dim target As Label = CType(sender, Label)
            Container = CType(target.BindingContainer, IDataItemContainer)
            target.Text = System.Convert.ToString(Me.Eval("Pstatus"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControl__control42() As HiddenField
            Dim __ctrl As HiddenField
            __ctrl = New HiddenField()
            __ctrl.TemplateControl = Me
            __ctrl.ID = "hidIPNO"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control42
            Return __ctrl
        End Function

        Public Sub __DataBinding__control42(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim Container As IDataItemContainer
            Dim target As HiddenField = CType(sender, HiddenField)
            Container = CType(target.BindingContainer, IDataItemContainer)
            target.Value = System.Convert.ToString(Me.Eval("IP_NO"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub __BuildControl__control40(ByVal __ctrl As Control)
            Dim __ctrl1 As Label
            Dim __ctrl2 As HiddenField
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            __ctrl1 = Me.__BuildControl__control41()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            __ctrl2 = Me.__BuildControl__control42()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub __BuildControl__control43(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub __BuildControl__control44(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControl__control39() As TemplateField
            Dim __ctrl As TemplateField
            __ctrl = New TemplateField()
            __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control40), Nothing)
            __ctrl.HeaderText = "Assessment Status"
            Me.__BuildControl__control43(__ctrl.HeaderStyle)
            Me.__BuildControl__control44(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControl__control47() As HtmlInputImage
            Dim __ctrl As HtmlInputImage
            __ctrl = New HtmlInputImage()
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "image")
            __ctrl.Src = "../img/view.png"
            CType(__ctrl, IAttributeAccessor).SetAttribute("title", "Click Here To View Asscessment")
            __ctrl.ID = "btnView"
            __ctrl.Value = "View"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton btnView")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control47
            Return __ctrl
        End Function

        Public Sub __DataBinding__control47(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim Container As IDataItemContainer
            Dim target As HtmlInputImage = CType(sender, HtmlInputImage)
            Container = CType(target.BindingContainer, IDataItemContainer)
            CType(target, IAttributeAccessor).SetAttribute("data-status", System.Convert.ToString(Me.Eval("Pstatus"), System.Globalization.CultureInfo.CurrentCulture))
            CType(target, IAttributeAccessor).SetAttribute("data-assno", System.Convert.ToString(Me.Eval("PAN_CODE"), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub __BuildControl__control46(ByVal __ctrl As Control)
            Dim __ctrl1 As HtmlInputImage
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            __ctrl1 = Me.__BuildControl__control47()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub __BuildControl__control48(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub __BuildControl__control49(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControl__control45() As TemplateField
            Dim __ctrl As TemplateField
            __ctrl = New TemplateField()
            __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control46), Nothing)
            Me.__BuildControl__control48(__ctrl.HeaderStyle)
            Me.__BuildControl__control49(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub __BuildControl__control9(ByVal __ctrl As DataControlFieldCollection)
            Dim __ctrl1 As TemplateField = Me.__BuildControl__control10()
            __ctrl.Add(__ctrl1)
            Dim __ctrl11 As BoundField
            Dim __ctrl12 As BoundField
            Dim __ctrl13 As TemplateField
            Dim __ctrl14 As TemplateField
            Dim __ctrl2 As BoundField = Me.__BuildControl__control13()
            __ctrl.Add(__ctrl2)
            Dim __ctrl3 As TemplateField = Me.__BuildControl__control14()
            __ctrl.Add(__ctrl3)
            Dim __ctrl4 As TemplateField = Me.__BuildControl__control19()
            __ctrl.Add(__ctrl4)
            Dim __ctrl5 As BoundField = Me.__BuildControl__control24()
            __ctrl.Add(__ctrl5)
            Dim __ctrl6 As TemplateField = Me.__BuildControl__control25()
            __ctrl.Add(__ctrl6)
            Dim __ctrl7 As BoundField = Me.__BuildControl__control30()
            __ctrl.Add(__ctrl7)
            Dim __ctrl8 As TemplateField = Me.__BuildControl__control31()
            __ctrl.Add(__ctrl8)
            Dim __ctrl9 As BoundField = Me.__BuildControl__control36()
            __ctrl.Add(__ctrl9)
            __ctrl11 = Me.__BuildControl__control37()
            __ctrl.Add(__ctrl11)
            __ctrl12 = Me.__BuildControl__control38()
            __ctrl.Add(__ctrl12)
            __ctrl13 = Me.__BuildControl__control39()
            __ctrl.Add(__ctrl13)
            __ctrl14 = Me.__BuildControl__control45()
            __ctrl.Add(__ctrl14)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControlgrdAssesment() As GridView
            Dim __ctrl As GridView
            __ctrl = New GridView()
            Me.grdAssesment = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "grdAssesment"
            __ctrl.CssClass = "CommonTable dataTable"
            __ctrl.BorderStyle = BorderStyle.None
            __ctrl.CellSpacing = 0
            __ctrl.CellPadding = 0
            __ctrl.AllowPaging = True
            __ctrl.AutoGenerateColumns = False
            __ctrl.PageSize = 10
            __ctrl.GridLines = GridLines.None
            __ctrl.Width = New Unit(100.0R, UnitType.Percentage)
            __ctrl.Visible = True
            Me.__BuildControl__control4(__ctrl.RowStyle)
            Me.__BuildControl__control5(__ctrl.AlternatingRowStyle)
            Me.__BuildControl__control6(__ctrl.HeaderStyle)
            Me.__BuildControl__control7(__ctrl.PagerSettings)
            Me.__BuildControl__control8(__ctrl.PagerStyle)
            Me.__BuildControl__control9(__ctrl.Columns)
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControlimgViewSearch() As HtmlButton
            Dim __ctrl As HtmlButton
            __ctrl = New HtmlButton()
            Me.imgViewSearch = __ctrl
            __ctrl.ID = "imgViewSearch"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                   Back" & vbCrLf & "                    "))
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControlbtnDiv() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl
            __ctrl = New HtmlGenericControl("ul")
            Me.btnDiv = __ctrl
            __ctrl.ID = "btnDiv"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "ftr_btn")
            Dim __ctrl1 As HtmlButton
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "              " & vbCrLf & "            " & vbCrLf & "                  <li>" & vbCrLf & "                    "))
            __ctrl1 = Me.__BuildControlimgViewSearch()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </li>" & vbCrLf & "              " & vbCrLf & "                " & vbCrLf & "               " & vbCrLf & "            "))
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControlserbtnDiv() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl
            __ctrl = New HtmlGenericControl("div")
            Me.serbtnDiv = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "serbtnDiv"
            Dim __ctrl1 As HtmlGenericControl
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
            __ctrl1 = Me.__BuildControlbtnDiv()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "              " & vbCrLf & "          " & vbCrLf & vbCrLf & "        "))
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub __BuildControl__control3(ByVal __ctrl As Control)
            Dim __ctrl1 As HtmlInputHidden
            Dim __ctrl9 As HtmlInputHidden
            Dim __ctrl10 As HtmlInputText
            Dim __ctrl11 As HtmlInputText
            Dim __ctrl12 As HtmlInputHidden
            Dim __ctrl13 As HtmlInputText
            Dim __ctrl14 As HtmlInputHidden
            Dim __ctrl15 As HtmlInputCheckBox
            Dim __ctrl16 As HtmlInputText
            Dim __ctrl17 As HtmlInputText
            Dim __ctrl18 As HtmlInputHidden
            Dim __ctrl2 As HtmlInputHidden
            Dim __ctrl19 As HtmlInputText
            Dim __ctrl20 As HtmlInputHidden
            Dim __ctrl21 As HtmlButton
            Dim __ctrl22 As HtmlButton
            Dim __ctrl23 As GridView
            Dim __ctrl24 As HtmlGenericControl
            Dim __ctrl3 As HtmlInputText
            Dim __ctrl4 As HtmlInputText
            Dim __ctrl5 As HtmlInputText
            Dim __ctrl6 As HtmlInputText
            Dim __ctrl7 As HtmlInputText
            Dim __ctrl8 As HtmlInputText
            Dim __ctrl25 As HtmlInputText
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                   "))
            __ctrl1 = Me.__BuildControlhidViewState()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            __ctrl2 = Me.__BuildControlhidHeight()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 570, True))
            __ctrl3 = Me.__BuildControltxtPId()
            __parser.AddParsedSubObject(__ctrl3)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(570, 287, True))
            __ctrl4 = Me.__BuildControltxtPtName()
            __parser.AddParsedSubObject(__ctrl4)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(857, 330, True))
            __ctrl5 = Me.__BuildControltxtIPNO()
            __parser.AddParsedSubObject(__ctrl5)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1187, 350, True))
            __ctrl6 = Me.__BuildControltxtMobile()
            __parser.AddParsedSubObject(__ctrl6)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1537, 298, True))
            __ctrl7 = Me.__BuildControltxtAssessmentFrom()
            __parser.AddParsedSubObject(__ctrl7)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1835, 296, True))
            __ctrl8 = Me.__BuildControltxtAssessmentTo()
            __parser.AddParsedSubObject(__ctrl8)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2131, 350, True))
            __ctrl25 = Me.__BuildControltxtDoctor()
            __parser.AddParsedSubObject(__ctrl25)
            __parser.AddParsedSubObject(New LiteralControl("</input>" & vbCrLf & "                                    "))
            __ctrl9 = Me.__BuildControlhidDoctor()
            __parser.AddParsedSubObject(__ctrl9)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2481, 282, True))
            __ctrl10 = Me.__BuildControltxtAddress()
            __parser.AddParsedSubObject(__ctrl10)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2763, 338, True))
            __ctrl11 = Me.__BuildControltxtInsurance()
            __parser.AddParsedSubObject(__ctrl11)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            __ctrl12 = Me.__BuildControlhidInsurance()
            __parser.AddParsedSubObject(__ctrl12)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3101, 352, True))
            __ctrl13 = Me.__BuildControltxtCustomer()
            __parser.AddParsedSubObject(__ctrl13)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            __ctrl14 = Me.__BuildControlhidCustomer()
            __parser.AddParsedSubObject(__ctrl14)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3453, 458, True))
            __ctrl15 = Me.__BuildControlchkFianl()
            __parser.AddParsedSubObject(__ctrl15)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3911, 289, True))
            __ctrl16 = Me.__BuildControltxtAssessmentNo()
            __parser.AddParsedSubObject(__ctrl16)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4200, 450, True))
            __ctrl17 = Me.__BuildControltxtSurgery()
            __parser.AddParsedSubObject(__ctrl17)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            __ctrl18 = Me.__BuildControlhidSurgery()
            __parser.AddParsedSubObject(__ctrl18)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4650, 288, True))
            __ctrl19 = Me.__BuildControltxtRoomCategory()
            __parser.AddParsedSubObject(__ctrl19)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            __ctrl20 = Me.__BuildControlhidRmCatCode()
            __parser.AddParsedSubObject(__ctrl20)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4938, 917, True))
            __ctrl21 = Me.__BuildControlbtnAssessmentSearch()
            __parser.AddParsedSubObject(__ctrl21)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            __ctrl22 = Me.__BuildControlbtnClear()
            __parser.AddParsedSubObject(__ctrl22)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(5855, 807, True))
            __ctrl23 = Me.__BuildControlgrdAssesment()
            __parser.AddParsedSubObject(__ctrl23)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                   "))
            __ctrl24 = Me.__BuildControlserbtnDiv()
            __parser.AddParsedSubObject(__ctrl24)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </div>" & vbCrLf & "                " & vbCrLf & vbCrLf & "                    </div>" & vbCrLf & "                </div>" & vbCrLf & "            "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControl__control51() As AsyncPostBackTrigger
            Dim __ctrl As AsyncPostBackTrigger
            __ctrl = New AsyncPostBackTrigger()
            __ctrl.ControlID = "btnAssessmentSearch"
            __ctrl.EventName = "ServerClick"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControl__control52() As AsyncPostBackTrigger
            Dim __ctrl As AsyncPostBackTrigger
            __ctrl = New AsyncPostBackTrigger()
            __ctrl.ControlID = "btnClear"
            __ctrl.EventName = "ServerClick"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub __BuildControl__control50(ByVal __ctrl As UpdatePanelTriggerCollection)
            Dim __ctrl1 As AsyncPostBackTrigger = Me.__BuildControl__control51()
            __ctrl.Add(__ctrl1)
            Dim __ctrl2 As AsyncPostBackTrigger = Me.__BuildControl__control52()
            __ctrl.Add(__ctrl2)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControlUpdatePanel1() As UpdatePanel
            Dim __ctrl As UpdatePanel
            __ctrl = New UpdatePanel()
            Me.UpdatePanel1 = __ctrl
            __ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control3))
            __ctrl.ID = "UpdatePanel1"
            __ctrl.UpdateMode = UpdatePanelUpdateMode.Conditional
            Me.__BuildControl__control50(__ctrl.Triggers)
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Function __BuildControlfrmAssessmentSearch() As HtmlForm
            Dim __ctrl As HtmlForm
            __ctrl = New HtmlForm()
            Me.frmAssessmentSearch = __ctrl
            __ctrl.ID = "frmAssessmentSearch"
            Dim __ctrl1 As ScriptManager
            Dim __ctrl2 As HtmlGenericControl
            Dim __ctrl3 As HtmlGenericControl
            Dim __ctrl4 As UpdateProgress
            Dim __ctrl5 As UpdatePanel
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            __ctrl1 = Me.__BuildControlScriptManger1()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <div class=""container"">" & vbCrLf & "        <div class=""TitleDisplay"" style=""margin-left: 1px;width: 98.4%;top: 0.5px;"">" & vbCrLf & "            "))
            __ctrl2 = Me.__BuildControlspTitle()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "          " & vbCrLf & "             "))
            __ctrl3 = Me.__BuildControlDivRightCloseButton()
            __parser.AddParsedSubObject(__ctrl3)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        </div>" & vbCrLf & "      " & vbCrLf & "      " & vbCrLf & "          "))
            __ctrl4 = Me.__BuildControldivLoadMessage()
            __parser.AddParsedSubObject(__ctrl4)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "           <div id=""SummaryDiv"" style=""height: 537px;width:99.8%; padding:3px;margin-top: 38px;box-sizing:border-box;"">" & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & "        "))
            __ctrl5 = Me.__BuildControlUpdatePanel1()
            __parser.AddParsedSubObject(__ctrl5)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "               </div> " & vbCrLf & "    </div>" & vbCrLf & "    <!--container-->" & vbCrLf & "    "))
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub __BuildControlTree(ByVal __ctrl As passessment_assessmentsearch_aspx)
            Me.InitializeCulture()
            Dim __ctrl1 As HtmlForm = Me.__BuildControlfrmAssessmentSearch()
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(__ctrl1)
            __ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__Render__control1))
        End Sub

        Private Sub __Render__control1(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
            Me.WriteUTF8ResourceString(__w, 6662, 2160, True)
            __w.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("Page")))
            __w.Write("' == ""Main"") {" & vbCrLf & "                //                    alert(""here"");" & vbCrLf & "                //                    $('#DivRightCloseButton').hide();" & vbCrLf & "                //                }" & vbCrLf & "                //                alert('")
            __w.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("Page")))
            Me.WriteUTF8ResourceString(__w, 8822, 21250, True)
            parameterContainer.Controls(0).RenderControl(__w)
            __w.Write(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(passessment_assessmentsearch_aspx.__stringResource, 0)
            Me.__BuildControlTree(Me)
            Me.AddWrappedFileDependencies(passessment_assessmentsearch_aspx.__fileDependencies)
            Me.Request.ValidateInput()
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function GetTypeHashCode() As Integer
            Return -984568835
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
