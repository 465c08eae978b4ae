Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP

    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class patientdetls_aspx
        Inherits Global.PatientDetls

        Private Shared __initialized As Boolean
        Private Shared __stringResource As Object
        Private Shared __fileDependencies As Object

        <DebuggerNonUserCode()>
        Public Sub New()
            Me.AppRelativeVirtualPath = "~/PatientDetls.aspx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                Dim dependencies(1) As String
                dependencies(0) = "~/PatientDetls.aspx"
                dependencies(1) = "~/PatientDetls.aspx.vb"
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
            Me.Server.ScriptTimeout = 30000000
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        <DebuggerNonUserCode()>
        Private Function __BuildControlScriptManager2() As ScriptManager
            Dim __ctrl As ScriptManager = New ScriptManager()
            Me.ScriptManager2 = __ctrl
            __ctrl.ID = "ScriptManager2"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control3(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            <div class=""divNormalMessage"">" & vbCrLf & "                                Processing.. Please Wait...</div>" & vbCrLf & "                        "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControldivLoadMessage() As UpdateProgress
            Dim __ctrl As UpdateProgress = New UpdateProgress()
            Me.divLoadMessage = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control3))
            __ctrl.ID = "divLoadMessage"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control4(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "grdAltItemStyle DocRow"
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control5(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "grdItemStyle DocRow"
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control6(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "grdHeader"
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control7(ByVal __ctrl As PagerSettings)
            __ctrl.Mode = PagerButtons.NumericFirstLast
            __ctrl.FirstPageText = "First"
            __ctrl.NextPageText = "Next"
            __ctrl.PreviousPageText = "Prev."
            __ctrl.LastPageText = "Last"
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control8(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "pgr"
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control12() As ImageButton
            Dim __ctrl As ImageButton = New ImageButton()
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "imgEdit"
            __ctrl.ToolTip = "Select"
            __ctrl.ImageUrl = "img/Select.png"
            __ctrl.Width = New Unit(12.0, UnitType.Pixel)
            __ctrl.Height = New Unit(12.0, UnitType.Pixel)
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "border: none;")
            __ctrl.CommandName = "SelectItem"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control12
            Return __ctrl
        End Function

        Public Sub __DataBinding__control12(ByVal sender As Object, ByVal e As EventArgs)
            Dim Container As IDataItemContainer
            Dim target As ImageButton = CType(sender, ImageButton)
            Container = CType(target.BindingContainer, IDataItemContainer)
            target.CommandArgument = Convert.ToString(DataBinder.Eval(Container, "DataItem.PtNo"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control11(ByVal __ctrl As Control)
            Dim __ctrl1 As ImageButton
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            __ctrl1 = Me.__BuildControl__control12()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control13(ByVal __ctrl As TableItemStyle)
            __ctrl.Width = New Unit(12.0, UnitType.Pixel)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control14(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Right
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control10() As TemplateField
            Dim __ctrl As TemplateField = New TemplateField()
            __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control11), Nothing)
            Me.__BuildControl__control13(__ctrl.HeaderStyle)
            Me.__BuildControl__control14(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control15() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "PtNo"
            __ctrl.HeaderText = "Patient No"
            __ctrl.ItemStyle.CssClass = "EnableSelection"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control16() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "PtFullName"
            __ctrl.HeaderText = "Name"
            __ctrl.ItemStyle.Wrap = True
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control17() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "PtGender"
            __ctrl.HeaderText = "Gender"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control18() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "PtAge"
            __ctrl.HeaderText = "Age"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.Wrap = False
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control19() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "PtMobile"
            __ctrl.HeaderText = "Mobile No"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control20() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "PtPhone"
            __ctrl.HeaderText = "Resident No"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control21() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "PtEmail"
            __ctrl.HeaderText = "Email"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control22() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "PtNationality"
            __ctrl.HeaderText = "Nationality"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control23() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "AddressAll"
            __ctrl.HeaderText = "Address"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control26() As Image
            Dim __ctrl As Image = New Image()
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "Image1"
            __ctrl.ImageUrl = "~/img/vip.png"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "vertical-align: middle;")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control26
            Return __ctrl
        End Function

        Public Sub __DataBinding__control26(ByVal sender As Object, ByVal e As EventArgs)
            Dim Container As IDataItemContainer
            Dim target As Image = CType(sender, Image)
            Container = CType(target.BindingContainer, IDataItemContainer)
            target.Visible = If(Me.Eval("pttype") = "VI", True, False)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control27() As Image
            Dim __ctrl As Image = New Image()
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "Image2"
            __ctrl.ImageUrl = "~/img/vvip.png"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "vertical-align: middle;")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control27
            Return __ctrl
        End Function

        Public Sub __DataBinding__control27(ByVal sender As Object, ByVal e As EventArgs)
            Dim Container As IDataItemContainer
            Dim target As Image = CType(sender, Image)
            Container = CType(target.BindingContainer, IDataItemContainer)
            target.Visible = If(Me.Eval("pttype") = "VV", True, False)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control28() As Image
            Dim __ctrl As Image = New Image()
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "Image3"
            __ctrl.ImageUrl = "~/img/followup.png"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "vertical-align: middle;")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control28
            Return __ctrl
        End Function

        Public Sub __DataBinding__control28(ByVal sender As Object, ByVal e As EventArgs)
            Dim Container As IDataItemContainer
            Dim target As Image = CType(sender, Image)
            Container = CType(target.BindingContainer, IDataItemContainer)
            target.Visible = If(Me.Eval("VSC_FOLLOWUP") = "Y", True, False)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control25(ByVal __ctrl As Control)
            Dim __ctrl1, __ctrl2, __ctrl3 As Image
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            __ctrl1 = Me.__BuildControl__control26()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            __ctrl2 = Me.__BuildControl__control27()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            __ctrl3 = Me.__BuildControl__control28()
            __parser.AddParsedSubObject(__ctrl3)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control29(ByVal __ctrl As TableItemStyle)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control30(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control24() As TemplateField
            Dim __ctrl As TemplateField = New TemplateField()
            __ctrl.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control25), Nothing)
            __ctrl.HeaderText = "Info"
            Me.__BuildControl__control29(__ctrl.HeaderStyle)
            Me.__BuildControl__control30(__ctrl.ItemStyle)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control9(ByVal __ctrl As DataControlFieldCollection)
            Dim __ctrl1 As TemplateField = Me.__BuildControl__control10()
            __ctrl.Add(__ctrl1)
            Dim __ctrl2 As BoundField = Me.__BuildControl__control15()
            __ctrl.Add(__ctrl2)
            Dim __ctrl3 As BoundField = Me.__BuildControl__control16()
            __ctrl.Add(__ctrl3)
            Dim __ctrl4 As BoundField = Me.__BuildControl__control17()
            __ctrl.Add(__ctrl4)
            Dim __ctrl5 As BoundField = Me.__BuildControl__control18()
            __ctrl.Add(__ctrl5)
            Dim __ctrl6 As BoundField = Me.__BuildControl__control19()
            __ctrl.Add(__ctrl6)
            Dim __ctrl7 As BoundField = Me.__BuildControl__control20()
            __ctrl.Add(__ctrl7)
            Dim __ctrl8 As BoundField = Me.__BuildControl__control21()
            __ctrl.Add(__ctrl8)
            Dim __ctrl9 As BoundField = Me.__BuildControl__control22()
            __ctrl.Add(__ctrl9)
            Dim __ctrl10 As BoundField = Me.__BuildControl__control23()
            __ctrl.Add(__ctrl10)
            Dim __ctrl11 As TemplateField = Me.__BuildControl__control24()
            __ctrl.Add(__ctrl11)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlgrdPatients() As GridView
            Dim __ctrl As GridView = New GridView()
            Me.grdPatients = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "grdPatients"
            __ctrl.CssClass = "grdDetails"
            __ctrl.AutoGenerateColumns = False
            __ctrl.BorderStyle = BorderStyle.None
            __ctrl.CellSpacing = 1
            __ctrl.AllowPaging = True
            __ctrl.PageSize = 10
            Me.__BuildControl__control4(__ctrl.AlternatingRowStyle)
            Me.__BuildControl__control5(__ctrl.RowStyle)
            Me.__BuildControl__control6(__ctrl.HeaderStyle)
            Me.__BuildControl__control7(__ctrl.PagerSettings)
            Me.__BuildControl__control8(__ctrl.PagerStyle)
            Me.__BuildControl__control9(__ctrl.Columns)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlSearchListDiv() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.SearchListDiv = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "SearchListDiv"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "display: none")
            Dim __ctrl1 As GridView
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        <div id=""divPatientGrid"" style=""overflow: auto; width: 100%; height: 405px; padding: 0px"">" & vbCrLf & "                            <!--border:1px solid rgb(185, 181, 181)-->" & vbCrLf & "                            "))
            __ctrl1 = Me.__BuildControlgrdPatients()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </div>" & vbCrLf & "                    "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblPatientID() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("h1")
            Me.lblPatientID = __ctrl
            __ctrl.ID = "lblPatientID"
            __ctrl.Visible = False
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "AppStatus EnableSelection")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "padding-left: 15px;    margin-left: 1%; margin-top: 10px; width: 20%;")
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtptno() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtptno = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtptno"
            CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            CType(__ctrl, IAttributeAccessor).SetAttribute("pasteable", "true")
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Patient Number")
            __ctrl.MaxLength = 40
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "AppSearchText Mandatory cls EnableSelection AlphabetsOnly")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtFirstName() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtFirstName = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtFirstName"
            CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            CType(__ctrl, IAttributeAccessor).SetAttribute("pasteable", "true")
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Patient Name")
            __ctrl.MaxLength = 40
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "AppSearchText Mandatory cls EnableSelection AlphabetsOnly")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtMobile() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtMobile = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtMobile"
            CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            CType(__ctrl, IAttributeAccessor).SetAttribute("pasteable", "true")
            CType(__ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numPlusOnly(event);")
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Mobile")
            __ctrl.MaxLength = 25
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "AppSearchText Mandatory cls EnableSelection")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtresidentno() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtresidentno = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtresidentno"
            CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            CType(__ctrl, IAttributeAccessor).SetAttribute("pasteable", "true")
            CType(__ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numPlusOnly(event);")
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Residence Number")
            __ctrl.MaxLength = 20
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "AppSearchText cls EnableSelection")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtEmail() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtEmail = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtEmail"
            CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            CType(__ctrl, IAttributeAccessor).SetAttribute("pasteable", "true")
            CType(__ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return ValidAlphabet(event);")
            __ctrl.MaxLength = 70
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "E-mail")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "AppSearchText cls EnableSelection")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtage() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtage = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtage"
            CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            CType(__ctrl, IAttributeAccessor).SetAttribute("pasteable", "true")
            CType(__ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return ValidAlphabet(event);")
            __ctrl.MaxLength = 70
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Age/Gender")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "AppSearchText cls EnableSelection")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtInsurance() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtInsurance = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtInsurance"
            CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            CType(__ctrl, IAttributeAccessor).SetAttribute("pasteable", "true")
            CType(__ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return ValidAlphabet(event);")
            __ctrl.MaxLength = 70
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Insurance")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "AppSearchText cls EnableSelection")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtEmirates() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtEmirates = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtEmirates"
            CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            CType(__ctrl, IAttributeAccessor).SetAttribute("pasteable", "true")
            CType(__ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return ValidAlphabet(event);")
            __ctrl.MaxLength = 70
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Emirates ID")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "AppSearchText cls EnableSelection")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtAddress() As HtmlTextArea
            Dim __ctrl As HtmlTextArea = New HtmlTextArea()
            Me.txtAddress = __ctrl
            __ctrl.Rows = 3
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "AppSearchText EnableSelection")
            CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            CType(__ctrl, IAttributeAccessor).SetAttribute("pasteable", "true")
            CType(__ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return ValidAlphabet(event);")
            __ctrl.ID = "txtAddress"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%")
            CType(__ctrl, IAttributeAccessor).SetAttribute("maxlength", "40")
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidaddreq() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidaddreq = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidaddreq"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControldivnohis() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.divnohis = __ctrl
            __ctrl.ID = "divnohis"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%; padding: 5px; color: Red; font-weight: bold;")
            __ctrl.Visible = False
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        No Previous Visits"))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control31(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "grdAltItemStyle DocRow"
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control32(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "grdItemStyle DocRow"
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control33(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "grdHeader"
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control34(ByVal __ctrl As PagerSettings)
            __ctrl.Mode = PagerButtons.NumericFirstLast
            __ctrl.FirstPageText = "First"
            __ctrl.NextPageText = "Next"
            __ctrl.PreviousPageText = "Prev."
            __ctrl.LastPageText = "Last"
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control35(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "pgr"
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control37() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "VSD_DATE"
            __ctrl.HeaderText = "Visit Date"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control38() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "DOC_NAME"
            __ctrl.HeaderText = "Doctor Name"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control39() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "VSC_FEES"
            __ctrl.HeaderText = "Fees(Y/N)"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control40() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "MHC_ALIAS"
            __ctrl.HeaderText = "clinic"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control36(ByVal __ctrl As DataControlFieldCollection)
            Dim __ctrl1 As BoundField = Me.__BuildControl__control37()
            __ctrl.Add(__ctrl1)
            Dim __ctrl2 As BoundField = Me.__BuildControl__control38()
            __ctrl.Add(__ctrl2)
            Dim __ctrl3 As BoundField = Me.__BuildControl__control39()
            __ctrl.Add(__ctrl3)
            Dim __ctrl4 As BoundField = Me.__BuildControl__control40()
            __ctrl.Add(__ctrl4)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlgrdvisit() As GridView
            Dim __ctrl As GridView = New GridView()
            Me.grdvisit = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "grdvisit"
            __ctrl.CssClass = "grdDetails2"
            __ctrl.AutoGenerateColumns = False
            __ctrl.BorderStyle = BorderStyle.None
            __ctrl.CellSpacing = 1
            __ctrl.AllowPaging = False
            __ctrl.PageSize = 10
            Me.__BuildControl__control31(__ctrl.AlternatingRowStyle)
            Me.__BuildControl__control32(__ctrl.RowStyle)
            Me.__BuildControl__control33(__ctrl.HeaderStyle)
            Me.__BuildControl__control34(__ctrl.PagerSettings)
            Me.__BuildControl__control35(__ctrl.PagerStyle)
            Me.__BuildControl__control36(__ctrl.Columns)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControldivnodata() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.divnodata = __ctrl
            __ctrl.ID = "divnodata"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%; padding: 5px; color: Red; font-weight: bold;")
            __ctrl.Visible = False
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        No  Previous Appointments"))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control41(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "grdAltItemStyle DocRow"
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control42(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "grdItemStyle DocRow"
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control43(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "grdHeader"
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control44(ByVal __ctrl As PagerSettings)
            __ctrl.Mode = PagerButtons.NumericFirstLast
            __ctrl.FirstPageText = "First"
            __ctrl.NextPageText = "Next"
            __ctrl.PreviousPageText = "Prev."
            __ctrl.LastPageText = "Last"
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control45(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "pgr"
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control47() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "Ptd_datetime"
            __ctrl.HeaderText = "Appointment Date"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control48() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "SERIALNO"
            __ctrl.HeaderText = "Serial#"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control49() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "MHC_ALIAS"
            __ctrl.HeaderText = " Clinic"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control50() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "DOC_NAME"
            __ctrl.HeaderText = "Doctor Name"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control51() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "Status"
            __ctrl.HeaderText = "Current Status"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control52() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "ptc_remarks"
            __ctrl.HeaderText = "Remarks"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control53() As BoundField
            Dim __ctrl As BoundField = New BoundField()
            __ctrl.DataField = "val"
            __ctrl.HeaderText = "ReturnValue"
            __ctrl.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            __ctrl.Visible = False
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control46(ByVal __ctrl As DataControlFieldCollection)
            Dim __ctrl1 As BoundField = Me.__BuildControl__control47()
            __ctrl.Add(__ctrl1)
            Dim __ctrl2 As BoundField = Me.__BuildControl__control48()
            __ctrl.Add(__ctrl2)
            Dim __ctrl3 As BoundField = Me.__BuildControl__control49()
            __ctrl.Add(__ctrl3)
            Dim __ctrl4 As BoundField = Me.__BuildControl__control50()
            __ctrl.Add(__ctrl4)
            Dim __ctrl5 As BoundField = Me.__BuildControl__control51()
            __ctrl.Add(__ctrl5)
            Dim __ctrl6 As BoundField = Me.__BuildControl__control52()
            __ctrl.Add(__ctrl6)
            Dim __ctrl7 As BoundField = Me.__BuildControl__control53()
            __ctrl.Add(__ctrl7)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlAppHistoryGrid() As GridView
            Dim __ctrl As GridView = New GridView()
            Me.AppHistoryGrid = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "AppHistoryGrid"
            __ctrl.CssClass = "grdDetails2"
            __ctrl.AutoGenerateColumns = False
            __ctrl.BorderStyle = BorderStyle.None
            __ctrl.CellSpacing = 1
            __ctrl.AllowPaging = False
            __ctrl.PageSize = 10
            Me.__BuildControl__control41(__ctrl.AlternatingRowStyle)
            Me.__BuildControl__control42(__ctrl.RowStyle)
            Me.__BuildControl__control43(__ctrl.HeaderStyle)
            Me.__BuildControl__control44(__ctrl.PagerSettings)
            Me.__BuildControl__control45(__ctrl.PagerStyle)
            Me.__BuildControl__control46(__ctrl.Columns)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlDivTotal() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.DivTotal = __ctrl
            __ctrl.ID = "DivTotal"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "float: right; font-weight: bold; color: rgb(32, 30, 30);" & vbCrLf & "                                        padding: 10px; width: 41%; line-height: 20px;")
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControldivser() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.divser = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "overflow: auto; height: 170px;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "LGBorder LGShadow")
            __ctrl.ID = "divser"
            Dim __ctrl1 As HtmlGenericControl
            Dim __ctrl2 As GridView
            Dim __ctrl3 As HtmlGenericControl
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            __ctrl1 = Me.__BuildControldivnodata()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                     "))
            __ctrl2 = Me.__BuildControlAppHistoryGrid()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            __ctrl3 = Me.__BuildControlDivTotal()
            __parser.AddParsedSubObject(__ctrl3)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlAppHistoryDiv() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.AppHistoryDiv = __ctrl
            __ctrl.ID = "AppHistoryDiv"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 98%; height: 114px; padding: 5px;" & vbCrLf & "                        margin-top: 4%;")
            __ctrl.Visible = True
            Dim __ctrl1 As HtmlGenericControl
            Dim __ctrl2 As GridView
            Dim __ctrl3 As HtmlGenericControl
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(15839, 25, True))
            __ctrl1 = Me.__BuildControldivnohis()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            __ctrl2 = Me.__BuildControlgrdvisit()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(18118, 27, True))
            __ctrl3 = Me.__BuildControldivser()
            __parser.AddParsedSubObject(__ctrl3)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnBack() As HtmlButton
            Dim __ctrl As HtmlButton = New HtmlButton()
            Me.btnBack = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
            __ctrl.ID = "btnBack"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "WhiteButton")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "left: 0px;" & vbCrLf & "                            position: absolute; padding: 2px 10px 2px 10px;  height: 20px; bottom:1%;")
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                           Back" & vbCrLf & "                        "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlAppContentDiv() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.AppContentDiv = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "AppContentDiv"
            Dim __ctrl1 As HtmlGenericControl
            Dim __ctrl2 As HtmlTextArea
            Dim __ctrl3 As HtmlInputHidden
            Dim __ctrl4 As HtmlGenericControl
            Dim __ctrl5 As HtmlButton
            Dim __ctrl6, __ctrl7, __ctrl8, __ctrl9, __ctrl10, __ctrl11, __ctrl12, __ctrl13 As HtmlInputText
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        <p>" & vbCrLf & "                            &nbsp;</p>" & vbCrLf & "                        "))
            __ctrl1 = Me.__BuildControllblPatientID()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(9215, 618, True))
            __ctrl6 = Me.__BuildControltxtptno()
            __parser.AddParsedSubObject(__ctrl6)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10075, 402, True))
            __ctrl7 = Me.__BuildControltxtFirstName()
            __parser.AddParsedSubObject(__ctrl7)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10722, 403, True))
            __ctrl8 = Me.__BuildControltxtMobile()
            __parser.AddParsedSubObject(__ctrl8)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(11387, 411, True))
            __ctrl9 = Me.__BuildControltxtresidentno()
            __parser.AddParsedSubObject(__ctrl9)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(12064, 405, True))
            __ctrl10 = Me.__BuildControltxtEmail()
            __parser.AddParsedSubObject(__ctrl10)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(12758, 407, True))
            __ctrl11 = Me.__BuildControltxtage()
            __parser.AddParsedSubObject(__ctrl11)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(13456, 409, True))
            __ctrl12 = Me.__BuildControltxtInsurance()
            __parser.AddParsedSubObject(__ctrl12)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(14127, 410, True))
            __ctrl13 = Me.__BuildControltxtEmirates()
            __parser.AddParsedSubObject(__ctrl13)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(14799, 408, True))
            __ctrl2 = Me.__BuildControltxtAddress()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            __ctrl3 = Me.__BuildControlhidaddreq()
            __parser.AddParsedSubObject(__ctrl3)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(15563, 133, True))
            __ctrl4 = Me.__BuildControlAppHistoryDiv()
            __parser.AddParsedSubObject(__ctrl4)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                        "))
            __ctrl5 = Me.__BuildControlbtnBack()
            __parser.AddParsedSubObject(__ctrl5)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                    "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control2(ByVal __ctrl As Control)
            Dim __ctrl1 As UpdateProgress
            Dim __ctrl2, __ctrl3 As HtmlGenericControl
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2063, 17, True))
            __ctrl1 = Me.__BuildControldivLoadMessage()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <div id=""divMessage"" class=""divNormalMessage"" style=""display: none"">" & vbCrLf & "                    </div>" & vbCrLf & "                    " & vbCrLf & "                    "))
            __ctrl2 = Me.__BuildControlSearchListDiv()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            __ctrl3 = Me.__BuildControlAppContentDiv()
            __parser.AddParsedSubObject(__ctrl3)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                   " & vbCrLf & "                    " & vbCrLf & "            "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanel1() As UpdatePanel
            Dim __ctrl As UpdatePanel = New UpdatePanel()
            Me.UpdatePanel1 = __ctrl
            __ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control2))
            __ctrl.ID = "UpdatePanel1"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblAppDate() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("h1")
            Me.lblAppDate = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "SmallValues")
            __ctrl.ID = "lblAppDate"
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            18 Feb 2013"))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblAppStartTimeCaption() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("h1")
            Me.lblAppStartTimeCaption = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "Label")
            __ctrl.ID = "lblAppStartTimeCaption"
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            Start on" & vbCrLf & "        "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblAppStartTime() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("h1")
            Me.lblAppStartTime = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "SmallValues")
            __ctrl.ID = "lblAppStartTime"
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            09:30"))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblAppEndTimeCaption() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("h1")
            Me.lblAppEndTimeCaption = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "Label")
            __ctrl.ID = "lblAppEndTimeCaption"
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            End at"))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlcmbSlotTimeTo() As DropDownList
            Dim __ctrl As DropDownList = New DropDownList()
            Me.cmbSlotTimeTo = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "margin-left: 10px; margin-top: 1px; color: #3A9EEC; font-weight: bold")
            CType(__ctrl, IAttributeAccessor).SetAttribute("name", "cmbSlotTimeTo")
            CType(__ctrl, IAttributeAccessor).SetAttribute("size", "1")
            __ctrl.ID = "cmbSlotTimeTo"
            __ctrl.AutoPostBack = True
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblStotDurCaption() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("h1")
            Me.lblStotDurCaption = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "Label")
            __ctrl.ID = "lblStotDurCaption"
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    Slot Duration"))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblAppDuration() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("h1")
            Me.lblAppDuration = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "SmallValues")
            __ctrl.ID = "lblAppDuration"
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    (15 Mintues)"))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblAppDocName() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("h1")
            Me.lblAppDocName = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "SmallValues")
            __ctrl.ID = "lblAppDocName"
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    Dr. Doctor Name"))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblAppDocSpeciality() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("h1")
            Me.lblAppDocSpeciality = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "SmallValues")
            __ctrl.ID = "lblAppDocSpeciality"
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    Speciality Name"))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblAE() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("h1")
            Me.lblAE = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "SmallValues")
            __ctrl.ID = "lblAE"
            __ctrl.Visible = False
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtDocReqstdDate() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtDocReqstdDate = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "dd/MM/yyyy")
            CType(__ctrl, IAttributeAccessor).SetAttribute("onclick", "javascript:NewCal('txtDocReqstdDate','ddmmyyyy')")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 33%; margin-left: 12px; margin-top: 4px;")
            __ctrl.ID = "txtDocReqstdDate"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlChkCollectFee() As HtmlInputCheckBox
            Dim __ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            Me.ChkCollectFee = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            __ctrl.ID = "ChkCollectFee"
            CType(__ctrl, IAttributeAccessor).SetAttribute("onclick", "EnableFees(this);")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control55() As ListItem
            Dim __ctrl As ListItem = New ListItem()
            __ctrl.Value = "C"
            __ctrl.Text = "Cash"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control56() As ListItem
            Dim __ctrl As ListItem = New ListItem()
            __ctrl.Value = "R"
            __ctrl.Text = "Credit"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control57() As ListItem
            Dim __ctrl As ListItem = New ListItem()
            __ctrl.Value = "M"
            __ctrl.Text = "Complimentary"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control58() As ListItem
            Dim __ctrl As ListItem = New ListItem()
            __ctrl.Value = "O"
            __ctrl.Text = "OPCredit"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlcmbPayType() As HtmlSelect
            Dim __ctrl As HtmlSelect = New HtmlSelect()
            Me.cmbPayType = __ctrl
            __ctrl.ID = "cmbPayType"
            Dim __ctrl1 As ListItem = Me.__BuildControl__control55()
            Dim __ctrl2, __ctrl3, __ctrl4 As ListItem
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(__ctrl1)
            __ctrl2 = Me.__BuildControl__control56()
            __parser.AddParsedSubObject(__ctrl2)
            __ctrl3 = Me.__BuildControl__control57()
            __parser.AddParsedSubObject(__ctrl3)
            __ctrl4 = Me.__BuildControl__control58()
            __parser.AddParsedSubObject(__ctrl4)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control59(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(25942, 33, True))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control61() As DataBoundLiteralControl
            Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            __ctrl.TemplateControl = Me
            __ctrl.SetStaticString(0, vbCrLf & "                                    <tr class=""grdItemStyle "">" & vbCrLf & "                                        <td>" & vbCrLf & "                                            ")
            __ctrl.SetStaticString(1, vbCrLf & "                                            ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control61
            Return __ctrl
        End Function

        Public Sub __DataBind__control61(ByVal sender As Object, ByVal e As EventArgs)
            Dim Container As RepeaterItem
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Container = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, Convert.ToString(Container.DataItem("PDC_DESC"), CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control62() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidPdCode"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control62
            Return __ctrl
        End Function

        Public Sub __DataBinding__control62(ByVal sender As Object, ByVal e As EventArgs)
            Dim Container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(Container.DataItem("PD_CODE"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control63() As DataBoundLiteralControl
            Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            __ctrl.TemplateControl = Me
            __ctrl.SetStaticString(0, vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""text-align: right;"">" & vbCrLf & "                                            ")
            __ctrl.SetStaticString(1, vbCrLf & "                                            ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control63
            Return __ctrl
        End Function

        Public Sub __DataBind__control63(ByVal sender As Object, ByVal e As EventArgs)
            Dim Container As RepeaterItem
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Container = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, Convert.ToString(Container.DataItem("FEE"), CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control64() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidFee"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control64
            Return __ctrl
        End Function

        Public Sub __DataBinding__control64(ByVal sender As Object, ByVal e As EventArgs)
            Dim Container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(Container.DataItem("FEE"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control65() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidAppType"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control65
            Return __ctrl
        End Function

        Public Sub __DataBinding__control65(ByVal sender As Object, ByVal e As EventArgs)
            Dim Container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Container = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(Container.DataItem("TYP"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control60(ByVal __ctrl As Control)
            Dim __ctrl1 As DataBoundLiteralControl = Me.__BuildControl__control61()
            Dim __ctrl2 As HtmlInputHidden
            Dim __ctrl3 As DataBoundLiteralControl
            Dim __ctrl4, __ctrl5 As HtmlInputHidden
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(__ctrl1)
            __ctrl2 = Me.__BuildControl__control62()
            __parser.AddParsedSubObject(__ctrl2)
            __ctrl3 = Me.__BuildControl__control63()
            __parser.AddParsedSubObject(__ctrl3)
            __ctrl4 = Me.__BuildControl__control64()
            __parser.AddParsedSubObject(__ctrl4)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            __ctrl5 = Me.__BuildControl__control65()
            __parser.AddParsedSubObject(__ctrl5)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control67() As HtmlTableCell
            Dim __ctrl As HtmlTableCell = New HtmlTableCell("td")
            __ctrl.TemplateControl = Me
            __ctrl.ID = "tdtotal"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "font-size: 14px; font-weight: bold; text-align: right;" & vbCrLf & "                                            color: Red;")
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            0.00" & vbCrLf & "                                        "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control66(ByVal __ctrl As Control)
            Dim __ctrl1 As HtmlTableCell
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(27028, 41, True))
            __ctrl1 = Me.__BuildControl__control67()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </tr>" & vbCrLf & "                                    </table>" & vbCrLf & "                                "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlRptProced() As Repeater
            Dim __ctrl As Repeater = New Repeater()
            Me.RptProced = __ctrl
            __ctrl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control59))
            __ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control60))
            __ctrl.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control66))
            __ctrl.ID = "RptProced"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidTotal() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidTotal = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidTotal"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidConsAmt() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidConsAmt = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidConsAmt"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidDiscPer() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidDiscPer = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidDiscPer"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidActFeeSlno() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidActFeeSlno = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidActFeeSlno"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidActFeeDt() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidActFeeDt = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidActFeeDt"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidFirstConFee() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidFirstConFee = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidFirstConFee"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidConsPdcode() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidConsPdcode = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidConsPdcode"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidFreeVisitMode() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidFreeVisitMode = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidFreeVisitMode"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidDocConsType() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidDocConsType = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidDocConsType"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidIsRenewal() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidIsRenewal = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidIsRenewal"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControldivProcs() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.divProcs = __ctrl
            __ctrl.ID = "divProcs"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "margin-top: 4%; padding: 5px; display: none;")
            Dim __ctrl1 As HtmlSelect
            Dim __ctrl2, __ctrl3, __ctrl4 As HtmlInputHidden
            Dim __ctrl5 As Repeater
            Dim __ctrl6, __ctrl7, __ctrl8, __ctrl9, __ctrl10, __ctrl11, __ctrl12 As HtmlInputHidden
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            <!--<div style=""float: right; position: relative; margin-top: -14%;"">" & vbCrLf & "                                "))
            __ctrl1 = Me.__BuildControlcmbPayType()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl("</div>-->" & vbCrLf & "                            "))
            __ctrl5 = Me.__BuildControlRptProced()
            __parser.AddParsedSubObject(__ctrl5)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            __ctrl6 = Me.__BuildControlhidTotal()
            __parser.AddParsedSubObject(__ctrl6)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            __ctrl7 = Me.__BuildControlhidConsAmt()
            __parser.AddParsedSubObject(__ctrl7)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            __ctrl8 = Me.__BuildControlhidDiscPer()
            __parser.AddParsedSubObject(__ctrl8)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            __ctrl9 = Me.__BuildControlhidActFeeSlno()
            __parser.AddParsedSubObject(__ctrl9)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            __ctrl10 = Me.__BuildControlhidActFeeDt()
            __parser.AddParsedSubObject(__ctrl10)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            __ctrl11 = Me.__BuildControlhidFirstConFee()
            __parser.AddParsedSubObject(__ctrl11)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            __ctrl12 = Me.__BuildControlhidConsPdcode()
            __parser.AddParsedSubObject(__ctrl12)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            __ctrl2 = Me.__BuildControlhidFreeVisitMode()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            __ctrl3 = Me.__BuildControlhidDocConsType()
            __parser.AddParsedSubObject(__ctrl3)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            __ctrl4 = Me.__BuildControlhidIsRenewal()
            __parser.AddParsedSubObject(__ctrl4)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControldivFee() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.divFee = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "divFee"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "LGBorder LGShadow")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "margin-top: 10px;" & vbCrLf & "                    min-height: 120px; color: #000; display: none; height: 250px;")
            Dim __ctrl1 As HtmlInputCheckBox
            Dim __ctrl2 As HtmlGenericControl
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <h3 style=""background: #ccc; text-transform: uppercase;"">" & vbCrLf & "                        Collect Fee</h3>" & vbCrLf & "                    <div id=""divInnerDiv"">" & vbCrLf & "                        "))
            __ctrl1 = Me.__BuildControlChkCollectFee()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl("<label" & vbCrLf & "                            for=""ChkCollectFee"">" & vbCrLf & "                            Collect Fee</label>" & vbCrLf & "                        "))
            __ctrl2 = Me.__BuildControldivProcs()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    </div>" & vbCrLf & "                "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control54(ByVal __ctrl As Control)
            Dim __ctrl1 As DropDownList
            Dim __ctrl2, __ctrl3, __ctrl4, __ctrl5, __ctrl6 As HtmlGenericControl
            Dim __ctrl7 As HtmlInputText
            Dim __ctrl8 As HtmlGenericControl
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            __ctrl1 = Me.__BuildControlcmbSlotTimeTo()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            __ctrl2 = Me.__BuildControllblStotDurCaption()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            __ctrl3 = Me.__BuildControllblAppDuration()
            __parser.AddParsedSubObject(__ctrl3)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <h1 class=""Label"">" & vbCrLf & "                    Appointment for</h1>" & vbCrLf & "                "))
            __ctrl4 = Me.__BuildControllblAppDocName()
            __parser.AddParsedSubObject(__ctrl4)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <h1 class=""Label"">" & vbCrLf & "                    Speciality</h1>" & vbCrLf & "                "))
            __ctrl5 = Me.__BuildControllblAppDocSpeciality()
            __parser.AddParsedSubObject(__ctrl5)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            __ctrl6 = Me.__BuildControllblAE()
            __parser.AddParsedSubObject(__ctrl6)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <h1 class=""Label"">" & vbCrLf & "                    Doctor Requested date" & vbCrLf & "                </h1>" & vbCrLf & "                "))
            __ctrl7 = Me.__BuildControltxtDocReqstdDate()
            __parser.AddParsedSubObject(__ctrl7)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            __ctrl8 = Me.__BuildControldivFee()
            __parser.AddParsedSubObject(__ctrl8)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    " & vbCrLf & "            "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanel3() As UpdatePanel
            Dim __ctrl As UpdatePanel = New UpdatePanel()
            Me.UpdatePanel3 = __ctrl
            __ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control54))
            __ctrl.ID = "UpdatePanel3"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlimgAppImage() As HtmlImage
            Dim __ctrl As HtmlImage = New HtmlImage()
            Me.imgAppImage = __ctrl
            __ctrl.Src = "img/Appointment.png"
            __ctrl.ID = "imgAppImage"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "position: absolute;" & vbCrLf & "            right: 40px; bottom: 35px;")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlAppRightDiv() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.AppRightDiv = __ctrl
            __ctrl.ID = "AppRightDiv"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "height: 522px;display:none;")
            Dim __ctrl1, __ctrl2, __ctrl3, __ctrl4 As HtmlGenericControl
            Dim __ctrl5 As UpdatePanel
            Dim __ctrl6 As HtmlImage
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        <h1 class=""AppStatus"" style=""margin-top: 20px;"">" & vbCrLf & "            Slot Details</h1>" & vbCrLf & "        <h1 class=""Label"">" & vbCrLf & "            Appointment on</h1>" & vbCrLf & "        "))
            __ctrl1 = Me.__BuildControllblAppDate()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            __ctrl2 = Me.__BuildControllblAppStartTimeCaption()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            __ctrl3 = Me.__BuildControllblAppStartTime()
            __parser.AddParsedSubObject(__ctrl3)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            __ctrl4 = Me.__BuildControllblAppEndTimeCaption()
            __parser.AddParsedSubObject(__ctrl4)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            __ctrl5 = Me.__BuildControlUpdatePanel3()
            __parser.AddParsedSubObject(__ctrl5)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            __ctrl6 = Me.__BuildControlimgAppImage()
            __parser.AddParsedSubObject(__ctrl6)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlNewAppointment() As HtmlForm
            Dim __ctrl As HtmlForm = New HtmlForm()
            Me.NewAppointment = __ctrl
            __ctrl.ID = "NewAppointment"
            __ctrl.Name = "NewAppointment"
            Dim __ctrl1 As ScriptManager
            Dim __ctrl2 As UpdatePanel
            Dim __ctrl3 As HtmlGenericControl
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            __ctrl1 = Me.__BuildControlScriptManager2()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            __ctrl2 = Me.__BuildControlUpdatePanel1()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    </div>" & vbCrLf & "    "))
            __ctrl3 = Me.__BuildControlAppRightDiv()
            __parser.AddParsedSubObject(__ctrl3)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As patientdetls_aspx)
            Me.InitializeCulture()
            Dim __ctrl1 As HtmlForm
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(131, 1688, True))
            __ctrl1 = Me.__BuildControlNewAppointment()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(" </div>" & vbCrLf & "  " & vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
        End Sub

        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(__stringResource, 0)
            Me.__BuildControlTree(Me)
            Me.AddWrappedFileDependencies(__fileDependencies)
            Me.Request.ValidateInput()
        End Sub

        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return -1824123923
        End Function

        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub

    End Class

End Namespace
