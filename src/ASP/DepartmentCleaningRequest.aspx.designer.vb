Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP

    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class hk_departmentcleaningrequest_aspx
        Inherits Global.HK_DepartmentCleaningRequest
        Implements System.Web.SessionState.IRequiresSessionState

        Private Shared __initialized As Boolean

        Private Shared __stringResource As Object

        Private Shared __fileDependencies As Object

        <DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/HK/DepartmentCleaningRequest.aspx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                Dim dependencies(1) As String
                dependencies(0) = "~/HK/DepartmentCleaningRequest.aspx"
                dependencies(1) = "~/HK/DepartmentCleaningRequest.aspx.vb"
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
        Private Function __BuildControl__control3() As HtmlTitle
            Dim ctrl As HtmlTitle = New HtmlTitle()
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl("House Keeping :: Department Cleaning Request"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As HtmlLink
            Dim ctrl As HtmlLink = New HtmlLink()
            ctrl.Href = "../Img/favicon.ico"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "shortcut icon")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As HtmlLink
            Dim ctrl As HtmlLink = New HtmlLink()
            ctrl.Href = "../PAssessment/css/style.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As HtmlLink
            Dim ctrl As HtmlLink = New HtmlLink()
            ctrl.Href = "css/HkStyle.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As HtmlLink
            Dim ctrl As HtmlLink = New HtmlLink()
            ctrl.Href = "../CSS/EMRStyle.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control8() As HtmlLink
            Dim ctrl As HtmlLink = New HtmlLink()
            ctrl.Href = "../CSS/EMRPatientRecord.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control9() As HtmlLink
            Dim ctrl As HtmlLink = New HtmlLink()
            ctrl.Href = "../css/NSStyle.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control10() As HtmlLink
            Dim ctrl As HtmlLink = New HtmlLink()
            ctrl.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control11() As HtmlLink
            Dim ctrl As HtmlLink = New HtmlLink()
            ctrl.Href = "../CSS/jquery.datetimepicker.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control12() As HtmlLink
            Dim ctrl As HtmlLink = New HtmlLink()
            ctrl.Href = "../CSS/jquery-DT-pagination.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As HtmlHead
            Dim ctrl As HtmlHead = New HtmlHead("head")
            Dim titleCtrl As HtmlTitle = Me.__BuildControl__control3()
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(titleCtrl)
            Dim iconLink As HtmlLink = Me.__BuildControl__control4()
            parser.AddParsedSubObject(iconLink)
            Dim styleLink As HtmlLink = Me.__BuildControl__control5()
            parser.AddParsedSubObject(styleLink)
            Dim hkStyleLink As HtmlLink = Me.__BuildControl__control6()
            parser.AddParsedSubObject(hkStyleLink)
            Dim emrStyleLink As HtmlLink = Me.__BuildControl__control7()
            parser.AddParsedSubObject(emrStyleLink)
            Dim patientRecordLink As HtmlLink = Me.__BuildControl__control8()
            parser.AddParsedSubObject(patientRecordLink)
            Dim nsStyleLink As HtmlLink = Me.__BuildControl__control9()
            parser.AddParsedSubObject(nsStyleLink)
            Dim jqueryUiLink As HtmlLink = Me.__BuildControl__control10()
            parser.AddParsedSubObject(jqueryUiLink)
            Dim dateTimePickerLink As HtmlLink = Me.__BuildControl__control11()
            parser.AddParsedSubObject(dateTimePickerLink)
            Dim paginationLink As HtmlLink = Me.__BuildControl__control12()
            parser.AddParsedSubObject(paginationLink)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 456, True))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlScriptManager1() As ScriptManager
            Dim ctrl As ScriptManager = New ScriptManager()
            ScriptManager1 = ctrl
            ctrl.ID = "ScriptManager1"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control13(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <div class=""divLoadStatus"" style=""margin-top: -40px;"">" & vbCrLf & "                Processing.. Please Wait..." & vbCrLf & "            </div>" & vbCrLf & "        "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlUpdateProgress1() As UpdateProgress
            Dim ctrl As UpdateProgress = New UpdateProgress()
            UpdateProgress1 = ctrl
            ctrl.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control13))
            ctrl.ID = "UpdateProgress1"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidHeight() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            hidHeight = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidHeight"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidTime() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            hidTime = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidTime"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidLocationCode() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            hidLocationCode = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidLocationCode"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidSaveLocationCodeReq() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            hidSaveLocationCodeReq = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidSaveLocationCodeReq"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidSaveNursingStationCodeReq() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            hidSaveNursingStationCodeReq = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidSaveNursingStationCodeReq"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidSaveBedCodeReq() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            hidSaveBedCodeReq = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidSaveBedCodeReq"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidRemarks() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            hidRemarks = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidRemarks"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidChkLocation() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            hidChkLocation = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidChkLocation"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidChkBed() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            hidChkBed = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidChkBed"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidChkLowPriority() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            hidChkLowPriority = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidChkLowPriority"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidChkHighPriority() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            hidChkHighPriority = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidChkHighPriority"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidTxtReqDep() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            hidTxtReqDep = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidTxtReqDep"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidFullDate() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            hidFullDate = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidFullDate"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidhocode() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            hidhocode = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidhocode"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhiduscode() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            hiduscode = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hiduscode"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidCtime() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            hidCtime = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidCtime"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidCdate() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            hidCdate = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidCdate"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidFlag() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            hidFlag = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidFlag"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtRequestedDate() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtRequestedDate = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.Size = 10
            ctrl.ID = "txtRequestedDate"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "height: 15px;" & vbCrLf & "                                        width: 100px;")
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtToDate() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtToDate = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.Size = 10
            ctrl.ID = "txtToDate"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "height: 15px; width: 100px;")
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlHidden1() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            Hidden1 = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "Hidden1"
            CType(ctrl, IAttributeAccessor).SetAttribute("autofocus", "autofocus")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtLocationToClean() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtLocationToClean = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtLocationToClean"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "clrtxt")
            ctrl.MaxLength = 10
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 94%;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnTemp() As HtmlInputButton
            Dim ctrl As HtmlInputButton = New HtmlInputButton()
            btnTemp = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "5")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton ctrlDisable")
            ctrl.ID = "btnTemp"
            ctrl.Name = "btnTemp"
            CType(ctrl, IAttributeAccessor).SetAttribute("title", "Search Request For Cleaning")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90px; margin-top: 2%;" & vbCrLf & "                                        margin-left: 0px; height: 30px;")
            ctrl.Value = "Search[Alt+R]"
            CType(ctrl, IAttributeAccessor).SetAttribute("accesskey", "R")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnCancel() As HtmlInputButton
            Dim ctrl As HtmlInputButton = New HtmlInputButton()
            btnCancel = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton ctrlDisable")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90px; margin-top: 2%;" & vbCrLf & "                                        margin-left: 0px; height: 30px;")
            ctrl.ID = "btnCancel"
            ctrl.Name = "btnCancel"
            ctrl.Value = "Clear[Alt+C]"
            CType(ctrl, IAttributeAccessor).SetAttribute("accesskey", "C")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidAutoFocus() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            hidAutoFocus = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidAutoFocus"
            CType(ctrl, IAttributeAccessor).SetAttribute("autofocus", "autofocus")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtReqDate() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtReqDate = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtReqDate"
            ctrl.Name = "txtReqDate"
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
            ctrl.Size = 10
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 130px;")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Mandatory")
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "dd/mm/yyyy")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlchkLocation() As HtmlInputCheckBox
            Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkLocation = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "chkLocation"
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
            ctrl.Checked = True
            ctrl.Value = "Location"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtSaveLocationReq() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtSaveLocationReq = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtSaveLocationReq"
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "4")
            ctrl.MaxLength = 250
            ctrl.Name = "txtLocationToClean"
            ctrl.Size = 10
            CType(ctrl, IAttributeAccessor).SetAttribute("class", " Mandatory")
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "LocationName")
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 230px; margin-top: 0px;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtSaveNursingStationReq() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtSaveNursingStationReq = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtSaveNursingStationReq"
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "4")
            ctrl.MaxLength = 30
            ctrl.Name = "txtLocationToClean"
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            ctrl.Size = 10
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Mandatory")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 230px;" & vbCrLf & "                                                        margin-top: 0px;")
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Nursing Station")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlchkBed() As HtmlInputCheckBox
            Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkBed = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "chkBed"
            ctrl.Value = "Bed"
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "3")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtSaveBedReq() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtSaveBedReq = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtSaveBedReq"
            ctrl.MaxLength = 8
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "5")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 230px;" & vbCrLf & "                                                        margin-top: 0px;")
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            ctrl.Name = "txtLocationToClean"
            ctrl.Size = 10
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Mandatory")
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Bed No.")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtRemarks() As HtmlTextArea
            Dim ctrl As HtmlTextArea = New HtmlTextArea()
            txtRemarks = ctrl
            ctrl.TemplateControl = Me
            ctrl.Rows = 2
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "100")
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "6")
            ctrl.Name = "txtRemarks"
            ctrl.ID = "txtRemarks"
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Remarks")
            ctrl.Value = ""
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 306px; float: none;" & vbCrLf & "                                            margin-top: 0px;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlchkLowPriority() As HtmlInputCheckBox
            Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkLowPriority = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "chkLowPriority"
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "8")
            ctrl.Value = "L"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "border-color: green;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlchkHighPriority() As HtmlInputCheckBox
            Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkHighPriority = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "chkHighPriority"
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "7")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "border-color: red;")
            ctrl.Value = "F"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control15(ByVal __ctrl As TableItemStyle)
            __ctrl.Height = New Unit(25.0R, UnitType.Pixel)
            __ctrl.Width = New Unit(100.0R, UnitType.Percentage)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control16(ByVal __ctrl As TableItemStyle)
            __ctrl.Height = New Unit(25.0R, UnitType.Pixel)
            __ctrl.Width = New Unit(100.0R, UnitType.Percentage)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control17(ByVal __ctrl As TableItemStyle)
            __ctrl.Height = New Unit(30.0R, UnitType.Pixel)
            __ctrl.Width = New Unit(100.0R, UnitType.Percentage)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control18(ByVal __ctrl As PagerSettings)
            __ctrl.Mode = PagerButtons.NumericFirstLast
            __ctrl.FirstPageText = "First"
            __ctrl.NextPageText = "Next"
            __ctrl.PreviousPageText = "Prev."
            __ctrl.LastPageText = "Last"
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control19(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "pgr"
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control23() As DataBoundLiteralControl
            Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                    ")
            ctrl.SetStaticString(1, vbCrLf & "                                ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control23
            Return ctrl
        End Function

        Public Sub __DataBind__control23(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.SetDataBoundString(0, Convert.ToString(Container.DataItemIndex + 1, CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control22(ByVal __ctrl As Control)
            Dim literalCtrl As DataBoundLiteralControl = Me.__BuildControl__control23()
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(literalCtrl)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control21() As TemplateField
            Dim field As TemplateField = New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control22), Nothing)
            field.HeaderText = "Sl#"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            field.HeaderStyle.Width = New Unit(4.0R, UnitType.Percentage)
            field.ItemStyle.Width = New Unit(4.0R, UnitType.Percentage)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control26() As Label
            Dim ctrl As Label = New Label()
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblReqDate"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control26
            Return ctrl
        End Function

        Public Sub __DataBinding__control26(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As Label = CType(sender, Label)
            Dim Container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Text = Convert.ToString(Convert.ToDateTime(Me.Eval("REQ_DATE")).ToString("dd/MM/yyyy hh:mm:ss tt"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control25(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim labelCtrl As Label = Me.__BuildControl__control26()
            parser.AddParsedSubObject(labelCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control24() As TemplateField
            Dim field As TemplateField = New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control25), Nothing)
            field.HeaderText = "Request Date"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            field.HeaderStyle.Width = New Unit(14.0R, UnitType.Percentage)
            field.ItemStyle.Width = New Unit(14.0R, UnitType.Percentage)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control29() As Label
            Dim ctrl As Label = New Label()
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblLocaToClean"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control29
            Return ctrl
        End Function

        Public Sub __DataBinding__control29(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As Label = CType(sender, Label)
            Dim Container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Text = HttpUtility.HtmlEncode(Convert.ToString(Me.Eval("LOCATIONTOCLEAN"), CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control28(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim labelCtrl As Label = Me.__BuildControl__control29()
            parser.AddParsedSubObject(labelCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control27() As TemplateField
            Dim field As TemplateField = New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control28), Nothing)
            field.HeaderText = "Location To Clean"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            field.HeaderStyle.Width = New Unit(14.0R, UnitType.Percentage)
            field.ItemStyle.Width = New Unit(14.0R, UnitType.Percentage)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control32() As Label
            Dim ctrl As Label = New Label()
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblReqBy"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control32
            Return ctrl
        End Function

        Public Sub __DataBinding__control32(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As Label = CType(sender, Label)
            Dim Container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Text = Convert.ToString(Me.Eval("USC_NAME"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control31(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim labelCtrl As Label = Me.__BuildControl__control32()
            parser.AddParsedSubObject(labelCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control30() As TemplateField
            Dim field As TemplateField = New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control31), Nothing)
            field.HeaderText = "Requested By"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            field.HeaderStyle.Width = New Unit(10.0R, UnitType.Percentage)
            field.ItemStyle.Width = New Unit(10.0R, UnitType.Percentage)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control35() As Label
            Dim ctrl As Label = New Label()
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblRemars"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control35
            Return ctrl
        End Function

        Public Sub __DataBinding__control35(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As Label = CType(sender, Label)
            Dim Container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Text = Convert.ToString(Me.Eval("REQ_REMARKS"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control34(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim labelCtrl As Label = Me.__BuildControl__control35()
            parser.AddParsedSubObject(labelCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control33() As TemplateField
            Dim field As TemplateField = New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control34), Nothing)
            field.HeaderText = "Remarks"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            field.HeaderStyle.Width = New Unit(20.0R, UnitType.Percentage)
            field.ItemStyle.Width = New Unit(20.0R, UnitType.Percentage)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control38() As Label
            Dim ctrl As Label = New Label()
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblPriority"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control38
            Return ctrl
        End Function

        Public Sub __DataBinding__control38(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As Label = CType(sender, Label)
            Dim Container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Text = Convert.ToString(Me.Eval("PRIORITY"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control37(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim labelCtrl As Label = Me.__BuildControl__control38()
            parser.AddParsedSubObject(labelCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control39(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control40(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.CssClass = "PInfoTd"
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control36() As TemplateField
            Dim field As TemplateField = New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control37), Nothing)
            field.HeaderText = "Priority"
            field.HeaderStyle.Width = New Unit(12.0R, UnitType.Percentage)
            field.ItemStyle.Width = New Unit(12.0R, UnitType.Percentage)
            Me.__BuildControl__control39(field.HeaderStyle)
            Me.__BuildControl__control40(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control43() As Label
            Dim ctrl As Label = New Label()
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblClStatu"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control43
            Return ctrl
        End Function

        Public Sub __DataBinding__control43(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As Label = CType(sender, Label)
            Dim Container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Text = Convert.ToString(Me.Eval("Status"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control42(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim labelCtrl As Label = Me.__BuildControl__control43()
            parser.AddParsedSubObject(labelCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control41() As TemplateField
            Dim field As TemplateField = New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control42), Nothing)
            field.HeaderText = "Cleaning Status"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            field.HeaderStyle.Width = New Unit(14.0R, UnitType.Percentage)
            field.ItemStyle.Width = New Unit(14.0R, UnitType.Percentage)
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control20(ByVal __ctrl As DataControlFieldCollection)
            Dim slNoField As TemplateField = Me.__BuildControl__control21()
            __ctrl.Add(slNoField)
            Dim requestDateField As TemplateField = Me.__BuildControl__control24()
            __ctrl.Add(requestDateField)
            Dim locationField As TemplateField = Me.__BuildControl__control27()
            __ctrl.Add(locationField)
            Dim requestedByField As TemplateField = Me.__BuildControl__control30()
            __ctrl.Add(requestedByField)
            Dim remarksField As TemplateField = Me.__BuildControl__control33()
            __ctrl.Add(remarksField)
            Dim priorityField As TemplateField = Me.__BuildControl__control36()
            __ctrl.Add(priorityField)
            Dim statusField As TemplateField = Me.__BuildControl__control41()
            __ctrl.Add(statusField)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlGrdDepCleaning() As GridView
            Dim ctrl As GridView = New GridView()
            GrdDepCleaning = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "GrdDepCleaning"
            ctrl.CssClass = "CommonTable dataTable "
            ctrl.BorderStyle = BorderStyle.None
            ctrl.CellSpacing = 0
            ctrl.CellPadding = 0
            ctrl.Width = New Unit(100.0R, UnitType.Percentage)
            ctrl.AllowPaging = True
            ctrl.AutoGenerateColumns = False
            ctrl.PageSize = 13
            ctrl.GridLines = GridLines.None
            ctrl.Visible = True
            Me.__BuildControl__control15(ctrl.RowStyle)
            Me.__BuildControl__control16(ctrl.AlternatingRowStyle)
            Me.__BuildControl__control17(ctrl.HeaderStyle)
            Me.__BuildControl__control18(ctrl.PagerSettings)
            Me.__BuildControl__control19(ctrl.PagerStyle)
            Me.__BuildControl__control20(ctrl.Columns)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnAddReq() As HtmlInputButton
            Dim ctrl As HtmlInputButton = New HtmlInputButton()
            btnAddReq = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            ctrl.ID = "btnAddReq"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "height: 30px; width: 110px;")
            ctrl.Value = "Add Request"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton ctrlDisable")
            CType(ctrl, IAttributeAccessor).SetAttribute("onclick", "PopupRequest();")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnSearch() As Button
            Dim ctrl As Button = New Button()
            btnSearch = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            ctrl.ID = "btnSearch"
            CType(ctrl, IAttributeAccessor).SetAttribute("name", "btnSearch")
            CType(ctrl, IAttributeAccessor).SetAttribute("title", "Search Requests")
            ctrl.Text = "Search"
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "height: 30px; width: 110px; display: none;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtajaxsave() As Button
            Dim ctrl As Button = New Button()
            btajaxsave = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            ctrl.ID = "btajaxsave"
            ctrl.TabIndex = CShort(10)
            ctrl.Text = "Save"
            CType(ctrl, IAttributeAccessor).SetAttribute("name", "btajaxsave")
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "display: none;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnCancelSave() As HtmlInputButton
            Dim ctrl As HtmlInputButton = New HtmlInputButton()
            btnCancelSave = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            ctrl.ID = "btnCancelSave"
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "11")
            ctrl.Value = "Cancel"
            CType(ctrl, IAttributeAccessor).SetAttribute("text", "Cancel")
            ctrl.Name = "btnCancelSave"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "height: 30px; width: 110px;" & vbCrLf & "                    display: none;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control14(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(456, 35, True))
            Dim hidHeightCtrl As HtmlInputHidden = Me.__BuildControlhidHeight()
            parser.AddParsedSubObject(hidHeightCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            Dim hidTimeCtrl As HtmlInputHidden = Me.__BuildControlhidTime()
            parser.AddParsedSubObject(hidTimeCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                " & vbCrLf & "                "))
            Dim hidLocationCodeCtrl As HtmlInputHidden = Me.__BuildControlhidLocationCode()
            parser.AddParsedSubObject(hidLocationCodeCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                " & vbCrLf & "                "))
            Dim hidSaveLocationCodeReqCtrl As HtmlInputHidden = Me.__BuildControlhidSaveLocationCodeReq()
            parser.AddParsedSubObject(hidSaveLocationCodeReqCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            Dim hidSaveNursingStationCodeReqCtrl As HtmlInputHidden = Me.__BuildControlhidSaveNursingStationCodeReq()
            parser.AddParsedSubObject(hidSaveNursingStationCodeReqCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            Dim hidSaveBedCodeReqCtrl As HtmlInputHidden = Me.__BuildControlhidSaveBedCodeReq()
            parser.AddParsedSubObject(hidSaveBedCodeReqCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            Dim hidRemarksCtrl As HtmlInputHidden = Me.__BuildControlhidRemarks()
            parser.AddParsedSubObject(hidRemarksCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            Dim hidChkLocationCtrl As HtmlInputHidden = Me.__BuildControlhidChkLocation()
            parser.AddParsedSubObject(hidChkLocationCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            Dim hidChkBedCtrl As HtmlInputHidden = Me.__BuildControlhidChkBed()
            parser.AddParsedSubObject(hidChkBedCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            Dim hidChkLowPriorityCtrl As HtmlInputHidden = Me.__BuildControlhidChkLowPriority()
            parser.AddParsedSubObject(hidChkLowPriorityCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            Dim hidChkHighPriorityCtrl As HtmlInputHidden = Me.__BuildControlhidChkHighPriority()
            parser.AddParsedSubObject(hidChkHighPriorityCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            Dim hidTxtReqDepCtrl As HtmlInputHidden = Me.__BuildControlhidTxtReqDep()
            parser.AddParsedSubObject(hidTxtReqDepCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            Dim hidFullDateCtrl As HtmlInputHidden = Me.__BuildControlhidFullDate()
            parser.AddParsedSubObject(hidFullDateCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            Dim hidhocodeCtrl As HtmlInputHidden = Me.__BuildControlhidhocode()
            parser.AddParsedSubObject(hidhocodeCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            Dim hiduscodeCtrl As HtmlInputHidden = Me.__BuildControlhiduscode()
            parser.AddParsedSubObject(hiduscodeCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            Dim hidCtimeCtrl As HtmlInputHidden = Me.__BuildControlhidCtime()
            parser.AddParsedSubObject(hidCtimeCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            Dim hidCdateCtrl As HtmlInputHidden = Me.__BuildControlhidCdate()
            parser.AddParsedSubObject(hidCdateCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            Dim hidFlagCtrl As HtmlInputHidden = Me.__BuildControlhidFlag()
            parser.AddParsedSubObject(hidFlagCtrl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(491, 311, True))
            Dim txtRequestedDateCtrl As HtmlInputText = Me.__BuildControltxtRequestedDate()
            parser.AddParsedSubObject(txtRequestedDateCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td style=""text-align: left; width: 10%;"">" & vbCrLf & "                                    "))
            Dim txtToDateCtrl As HtmlInputText = Me.__BuildControltxtToDate()
            parser.AddParsedSubObject(txtToDateCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim hidden1Ctrl As HtmlInputHidden = Me.__BuildControlHidden1()
            parser.AddParsedSubObject(hidden1Ctrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td style=""text-align: left; width: 25%;"">" & vbCrLf & "                                    "))
            Dim txtLocationToCleanCtrl As HtmlInputText = Me.__BuildControltxtLocationToClean()
            parser.AddParsedSubObject(txtLocationToCleanCtrl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(802, 137, True))
            Dim btnTempCtrl As HtmlInputButton = Me.__BuildControlbtnTemp()
            parser.AddParsedSubObject(btnTempCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td style=""text-align: left; width: 9%;"">" & vbCrLf & "                                    "))
            Dim btnCancelCtrl As HtmlInputButton = Me.__BuildControlbtnCancel()
            parser.AddParsedSubObject(btnCancelCtrl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(939, 527, True))
            Dim hidAutoFocusCtrl As HtmlInputHidden = Me.__BuildControlhidAutoFocus()
            parser.AddParsedSubObject(hidAutoFocusCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim txtReqDateCtrl As HtmlInputText = Me.__BuildControltxtReqDate()
            parser.AddParsedSubObject(txtReqDateCtrl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1466, 1056, True))
            Dim chkLocationCtrl As HtmlInputCheckBox = Me.__BuildControlchkLocation()
            parser.AddParsedSubObject(chkLocationCtrl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2522, 41, True))
            Dim txtSaveLocationReqCtrl As HtmlInputText = Me.__BuildControltxtSaveLocationReq()
            parser.AddParsedSubObject(txtSaveLocationReqCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    "))
            Dim txtSaveNursingStationReqCtrl As HtmlInputText = Me.__BuildControltxtSaveNursingStationReq()
            parser.AddParsedSubObject(txtSaveNursingStationReqCtrl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2563, 61, True))
            Dim chkBedCtrl As HtmlInputCheckBox = Me.__BuildControlchkBed()
            parser.AddParsedSubObject(chkBedCtrl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2624, 95, True))
            Dim txtSaveBedReqCtrl As HtmlInputText = Me.__BuildControltxtSaveBedReq()
            parser.AddParsedSubObject(txtSaveBedReqCtrl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2719, 61, True))
            Dim txtRemarksCtrl As HtmlTextArea = Me.__BuildControltxtRemarks()
            parser.AddParsedSubObject(txtRemarksCtrl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2780, 61, True))
            Dim chkLowPriorityCtrl As HtmlInputCheckBox = Me.__BuildControlchkLowPriority()
            parser.AddParsedSubObject(chkLowPriorityCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        <label for=""chkLowPriority"">" & vbCrLf & "                                            Low Priority</label>" & vbCrLf & "                                        "))
            Dim chkHighPriorityCtrl As HtmlInputCheckBox = Me.__BuildControlchkHighPriority()
            parser.AddParsedSubObject(chkHighPriorityCtrl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2841, 843, True))
            Dim grdDepCleaningCtrl As GridView = Me.__BuildControlGrdDepCleaning()
            parser.AddParsedSubObject(grdDepCleaningCtrl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3684, 581, True))
            Dim btnAddReqCtrl As HtmlInputButton = Me.__BuildControlbtnAddReq()
            parser.AddParsedSubObject(btnAddReqCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            Dim btnSearchCtrl As Button = Me.__BuildControlbtnSearch()
            parser.AddParsedSubObject(btnSearchCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            Dim btajaxsaveCtrl As Button = Me.__BuildControlbtajaxsave()
            parser.AddParsedSubObject(btajaxsaveCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            Dim btnCancelSaveCtrl As HtmlInputButton = Me.__BuildControlbtnCancelSave()
            parser.AddParsedSubObject(btnCancelSaveCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            </div>" & vbCrLf & "        "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanel1() As UpdatePanel
            Dim ctrl As UpdatePanel = New UpdatePanel()
            UpdatePanel1 = ctrl
            ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control14))
            ctrl.ID = "UpdatePanel1"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlform1() As HtmlForm
            Dim ctrl As HtmlForm = New HtmlForm()
            form1 = ctrl
            ctrl.ID = "form1"
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            Dim scriptManagerCtrl As ScriptManager = Me.__BuildControlScriptManager1()
            parser.AddParsedSubObject(scriptManagerCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            Dim updateProgressCtrl As UpdateProgress = Me.__BuildControlUpdateProgress1()
            parser.AddParsedSubObject(updateProgressCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            Dim updatePanelCtrl As UpdatePanel = Me.__BuildControlUpdatePanel1()
            parser.AddParsedSubObject(updatePanelCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As hk_departmentcleaningrequest_aspx)
            Me.InitializeCulture()
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html >" & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
            Dim headCtrl As HtmlHead = Me.__BuildControl__control2()
            parser.AddParsedSubObject(headCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
            Dim formCtrl As HtmlForm = Me.__BuildControlform1()
            parser.AddParsedSubObject(formCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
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
            Return 1545297674
        End Function

        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
