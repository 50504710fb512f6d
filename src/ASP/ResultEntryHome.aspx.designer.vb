Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Public Class labresult_resultentryhome_aspx
    Inherits Global.LR_ResultEntryHome
    Implements System.Web.SessionState.IRequiresSessionState

    Private Shared __initialized As Boolean

    Private Shared __stringResource As Object

    Private Shared __fileDependencies As Object

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
        MyBase.New()
        Me.AppRelativeVirtualPath = "~/LabResult/ResultEntryHome.aspx"
        If (labresult_resultentryhome_aspx.__initialized = False) Then
            labresult_resultentryhome_aspx.__stringResource = Me.ReadStringResource()
            Dim dependencies() As String
            ReDim dependencies(7)
            dependencies(0) = "~/LabResult/ResultEntryHome.aspx"
            dependencies(1) = "~/LabResult/LabResultHome.master"
            dependencies(2) = "~/LabResult/LabResultHome.master.vb"
            dependencies(3) = "~/UIComponents/Alerts.ascx"
            dependencies(4) = "~/UIComponents/Alerts.ascx.vb"
            dependencies(5) = "~/UIComponents/ToolBar.ascx"
            dependencies(6) = "~/UIComponents/ToolBar.ascx.vb"
            dependencies(7) = "~/LabResult/ResultEntryHome.aspx.vb"
            labresult_resultentryhome_aspx.__fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            labresult_resultentryhome_aspx.__initialized = True
        End If
    End Sub

    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            Return False
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControlContent1(ByVal __ctrl As Control)
        __ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__RenderContent1))
    End Sub

    Private Sub __RenderContent1(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
        Me.WriteUTF8ResourceString(__w, 0, 23506, True)
        __w.Write(DateTime.Today.ToString("dd MMM yyyy"))
        __w.Write("');" & vbCrLf & vbCrLf & "            $('#txtSelectedDate').val('")
        __w.Write(DateTime.Today.ToString("dd/MM/yyyy"))
        Me.WriteUTF8ResourceString(__w, 23506, 6335, True)
        __w.Write(LoadParam)
        __w.Write("');" & vbCrLf & "            if ('")
        __w.Write(LoadParam)
        Me.WriteUTF8ResourceString(__w, 29841, 75396, True)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlBtntempLoadHome() As HtmlInputButton
        Dim __ctrl As HtmlInputButton
        __ctrl = New HtmlInputButton()
        Me.BtntempLoadHome = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
        __ctrl.ID = "BtntempLoadHome"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlBtnLoadHome() As HtmlInputButton
        Dim __ctrl As HtmlInputButton
        __ctrl = New HtmlInputButton()
        Me.BtnLoadHome = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
        __ctrl.ID = "BtnLoadHome"
        __ctrl.Value = "alex"
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlhidLabBackDays() As HtmlInputHidden
        Dim __ctrl As HtmlInputHidden
        __ctrl = New HtmlInputHidden()
        Me.hidLabBackDays = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidLabBackDays"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlhidBillwiseNormalValue() As HtmlInputHidden
        Dim __ctrl As HtmlInputHidden
        __ctrl = New HtmlInputHidden()
        Me.hidBillwiseNormalValue = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidBillwiseNormalValue"
        __ctrl.Value = "N"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlcmbWiseSelection() As HtmlSelect
        Dim __ctrl As HtmlSelect
        __ctrl = New HtmlSelect()
        Me.cmbWiseSelection = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "cmbWiseSelection"
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "Search")
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 12%;")
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControltxtID() As HtmlInputText
        Dim __ctrl As HtmlInputText
        __ctrl = New HtmlInputText()
        Me.txtID = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtID"
        CType(__ctrl, IAttributeAccessor).SetAttribute("pasteable", "true")
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 14%;")
        CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Bill #")
        CType(__ctrl, IAttributeAccessor).SetAttribute("autofocus", "")
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control3() As ListItem
        Dim __ctrl As ListItem
        __ctrl = New ListItem()
        __ctrl.Value = ""
        __ctrl.Text = "--Type--"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control4() As ListItem
        Dim __ctrl As ListItem
        __ctrl = New ListItem()
        __ctrl.Value = "C"
        __ctrl.Text = "Cash"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control5() As ListItem
        Dim __ctrl As ListItem
        __ctrl = New ListItem()
        __ctrl.Value = "M"
        __ctrl.Text = "Complimentary"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control6() As ListItem
        Dim __ctrl As ListItem
        __ctrl = New ListItem()
        __ctrl.Value = "R"
        __ctrl.Text = "Credit"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control7() As ListItem
        Dim __ctrl As ListItem
        __ctrl = New ListItem()
        __ctrl.Value = "I"
        __ctrl.Text = "Inpatient"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control8() As ListItem
        Dim __ctrl As ListItem
        __ctrl = New ListItem()
        __ctrl.Value = "O"
        __ctrl.Text = "OP-Credit"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlcmbType() As HtmlSelect
        Dim __ctrl As HtmlSelect
        __ctrl = New HtmlSelect()
        Me.cmbType = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "cmbType"
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "Search")
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 10%; display: none;")
        Dim __ctrl1 As ListItem = Me.__BuildControl__control3()
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(__ctrl1)
        Dim __ctrl2 As ListItem = Me.__BuildControl__control4()
        __parser.AddParsedSubObject(__ctrl2)
        Dim __ctrl3 As ListItem = Me.__BuildControl__control5()
        __parser.AddParsedSubObject(__ctrl3)
        Dim __ctrl4 As ListItem = Me.__BuildControl__control6()
        __parser.AddParsedSubObject(__ctrl4)
        Dim __ctrl5 As ListItem = Me.__BuildControl__control7()
        __parser.AddParsedSubObject(__ctrl5)
        Dim __ctrl6 As ListItem = Me.__BuildControl__control8()
        __parser.AddParsedSubObject(__ctrl6)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlcmbClinic() As HtmlSelect
        Dim __ctrl As HtmlSelect
        __ctrl = New HtmlSelect()
        Me.cmbClinic = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "cmbClinic"
        __ctrl.Visible = True
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "Search")
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 15%;")
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control9() As ListItem
        Dim __ctrl As ListItem
        __ctrl = New ListItem()
        __ctrl.Value = "AL"
        __ctrl.Text = "--ALL--"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control10() As ListItem
        Dim __ctrl As ListItem
        __ctrl = New ListItem()
        __ctrl.Value = "OP"
        __ctrl.Text = "OP"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control11() As ListItem
        Dim __ctrl As ListItem
        __ctrl = New ListItem()
        __ctrl.Value = "IP"
        __ctrl.Text = "IP"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlcmbOPIP() As HtmlSelect
        Dim __ctrl As HtmlSelect
        __ctrl = New HtmlSelect()
        Me.cmbOPIP = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "cmbOPIP"
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "Search")
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 10%;")
        Dim __ctrl1 As ListItem = Me.__BuildControl__control9()
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(__ctrl1)
        Dim __ctrl2 As ListItem = Me.__BuildControl__control10()
        __parser.AddParsedSubObject(__ctrl2)
        Dim __ctrl3 As ListItem = Me.__BuildControl__control11()
        __parser.AddParsedSubObject(__ctrl3)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlCmbPtType() As HtmlSelect
        Dim __ctrl As HtmlSelect
        __ctrl = New HtmlSelect()
        Me.CmbPtType = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "CmbPtType"
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "Search")
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 15%;")
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControltxtExternalClinic() As HtmlInputText
        Dim __ctrl As HtmlInputText
        __ctrl = New HtmlInputText()
        Me.txtExternalClinic = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtExternalClinic"
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "")
        CType(__ctrl, IAttributeAccessor).SetAttribute("pasteable", "true")
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 14%;display:none;")
        CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "External Clinic/Hospital")
        CType(__ctrl, IAttributeAccessor).SetAttribute("accesskey", "5")
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlhdnExternalClinic() As HtmlInputHidden
        Dim __ctrl As HtmlInputHidden
        __ctrl = New HtmlInputHidden()
        Me.hdnExternalClinic = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hdnExternalClinic"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlbtnSearch() As Global.System.Web.UI.WebControls.Image
        Dim __ctrl As Global.System.Web.UI.WebControls.Image
        __ctrl = New Global.System.Web.UI.WebControls.Image()
        Me.btnSearch = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.CssClass = "NewButton"
        CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "top: 8px;")
        __ctrl.ImageUrl = "~/img/search.png"
        __ctrl.ID = "btnSearch"
        __ctrl.AccessKey = "R"
        __ctrl.ToolTip = "Search [Alt+R]"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControldivNurseStationSel() As HtmlGenericControl
        Dim __ctrl As HtmlGenericControl
        __ctrl = New HtmlGenericControl("div")
        Me.divNurseStationSel = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "divNurseStationSel"
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "LGShadow  divNurseStationSel")
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "left: 9px; display: none;")
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlhdnNSCode() As HtmlInputHidden
        Dim __ctrl As HtmlInputHidden
        __ctrl = New HtmlInputHidden()
        Me.hdnNSCode = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hdnNSCode"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlhdnWhetherAll() As HtmlInputHidden
        Dim __ctrl As HtmlInputHidden
        __ctrl = New HtmlInputHidden()
        Me.hdnWhetherAll = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hdnWhetherAll"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlBTNprocessSearch() As HtmlInputButton
        Dim __ctrl As HtmlInputButton
        __ctrl = New HtmlInputButton()
        Me.BTNprocessSearch = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "BTNprocessSearch"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
        __ctrl.Value = "button"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControltxtPatName() As HtmlInputText
        Dim __ctrl As HtmlInputText
        __ctrl = New HtmlInputText()
        Me.txtPatName = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtPatName"
        CType(__ctrl, IAttributeAccessor).SetAttribute("pasteable", "true")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "AdvContent Search")
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "margin-left: 0px;" & vbCrLf & "                            display: none;")
        CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Pat Name")
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControltxtDoctor() As HtmlInputText
        Dim __ctrl As HtmlInputText
        __ctrl = New HtmlInputText()
        Me.txtDoctor = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtDoctor"
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "AdvContent Search")
        CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Doctor")
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlhidDocCode() As HtmlInputHidden
        Dim __ctrl As HtmlInputHidden
        __ctrl = New HtmlInputHidden()
        Me.hidDocCode = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidDocCode"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControltxtCust() As HtmlInputText
        Dim __ctrl As HtmlInputText
        __ctrl = New HtmlInputText()
        Me.txtCust = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtCust"
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "AdvContent Search")
        CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Customer")
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlhidCustCode() As HtmlInputHidden
        Dim __ctrl As HtmlInputHidden
        __ctrl = New HtmlInputHidden()
        Me.hidCustCode = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidCustCode"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControltxtInsu() As HtmlInputText
        Dim __ctrl As HtmlInputText
        __ctrl = New HtmlInputText()
        Me.txtInsu = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtInsu"
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "AdvContent Search")
        CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Insurance")
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlhidInsCode() As HtmlInputHidden
        Dim __ctrl As HtmlInputHidden
        __ctrl = New HtmlInputHidden()
        Me.hidInsCode = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidInsCode"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControltxtTestName() As HtmlInputText
        Dim __ctrl As HtmlInputText
        __ctrl = New HtmlInputText()
        Me.txtTestName = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtTestName"
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "AdvContent Search")
        CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Test Name")
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlhidTestCode() As HtmlInputHidden
        Dim __ctrl As HtmlInputHidden
        __ctrl = New HtmlInputHidden()
        Me.hidTestCode = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidTestCode"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControltxtPolNum() As HtmlInputText
        Dim __ctrl As HtmlInputText
        __ctrl = New HtmlInputText()
        Me.txtPolNum = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtPolNum"
        CType(__ctrl, IAttributeAccessor).SetAttribute("pasteable", "true")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "AdvContent Search")
        CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Policy#")
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlchkPending() As HtmlInputCheckBox
        Dim __ctrl As HtmlInputCheckBox
        __ctrl = New HtmlInputCheckBox()
        Me.chkPending = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "vertical-align: middle;")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "AdvContent")
        __ctrl.ID = "chkPending"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlhdnDiagnosticCenter() As HtmlInputHidden
        Dim __ctrl As HtmlInputHidden
        __ctrl = New HtmlInputHidden()
        Me.hdnDiagnosticCenter = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hdnDiagnosticCenter"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control2(ByVal __ctrl As Control)
        Dim __ctrl1 As HtmlInputButton = Me.__BuildControlBtntempLoadHome()
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(__ctrl1)
        Dim __ctrl2 As HtmlInputButton = Me.__BuildControlBtnLoadHome()
        __parser.AddParsedSubObject(__ctrl2)
        Dim __ctrl3 As HtmlInputHidden = Me.__BuildControlhidLabBackDays()
        __parser.AddParsedSubObject(__ctrl3)
        Dim __ctrl4 As HtmlInputHidden = Me.__BuildControlhidBillwiseNormalValue()
        __parser.AddParsedSubObject(__ctrl4)
        Dim __ctrl5 As HtmlSelect = Me.__BuildControlcmbWiseSelection()
        __parser.AddParsedSubObject(__ctrl5)
        Dim __ctrl6 As HtmlInputText = Me.__BuildControltxtID()
        __parser.AddParsedSubObject(__ctrl6)
        Dim __ctrl7 As HtmlSelect = Me.__BuildControlcmbType()
        __parser.AddParsedSubObject(__ctrl7)
        Dim __ctrl8 As HtmlSelect = Me.__BuildControlcmbClinic()
        __parser.AddParsedSubObject(__ctrl8)
        Dim __ctrl9 As HtmlSelect = Me.__BuildControlcmbOPIP()
        __parser.AddParsedSubObject(__ctrl9)
        Dim __ctrl10 As HtmlSelect = Me.__BuildControlCmbPtType()
        __parser.AddParsedSubObject(__ctrl10)
        Dim __ctrl11 As HtmlInputText = Me.__BuildControltxtExternalClinic()
        __parser.AddParsedSubObject(__ctrl11)
        Dim __ctrl12 As HtmlInputHidden = Me.__BuildControlhdnExternalClinic()
        __parser.AddParsedSubObject(__ctrl12)
        Dim __ctrl13 As Global.System.Web.UI.WebControls.Image = Me.__BuildControlbtnSearch()
        __parser.AddParsedSubObject(__ctrl13)
        Dim __ctrl14 As HtmlGenericControl = Me.__BuildControldivNurseStationSel()
        __parser.AddParsedSubObject(__ctrl14)
        Dim __ctrl15 As HtmlInputHidden = Me.__BuildControlhdnNSCode()
        __parser.AddParsedSubObject(__ctrl15)
        Dim __ctrl16 As HtmlInputHidden = Me.__BuildControlhdnWhetherAll()
        __parser.AddParsedSubObject(__ctrl16)
        Dim __ctrl17 As HtmlInputButton = Me.__BuildControlBTNprocessSearch()
        __parser.AddParsedSubObject(__ctrl17)
        Dim __ctrl18 As HtmlInputText = Me.__BuildControltxtPatName()
        __parser.AddParsedSubObject(__ctrl18)
        Dim __ctrl19 As HtmlInputText = Me.__BuildControltxtDoctor()
        __parser.AddParsedSubObject(__ctrl19)
        Dim __ctrl20 As HtmlInputHidden = Me.__BuildControlhidDocCode()
        __parser.AddParsedSubObject(__ctrl20)
        Dim __ctrl21 As HtmlInputText = Me.__BuildControltxtCust()
        __parser.AddParsedSubObject(__ctrl21)
        Dim __ctrl22 As HtmlInputHidden = Me.__BuildControlhidCustCode()
        __parser.AddParsedSubObject(__ctrl22)
        Dim __ctrl23 As HtmlInputText = Me.__BuildControltxtInsu()
        __parser.AddParsedSubObject(__ctrl23)
        Dim __ctrl24 As HtmlInputHidden = Me.__BuildControlhidInsCode()
        __parser.AddParsedSubObject(__ctrl24)
        Dim __ctrl25 As HtmlInputText = Me.__BuildControltxtTestName()
        __parser.AddParsedSubObject(__ctrl25)
        Dim __ctrl26 As HtmlInputHidden = Me.__BuildControlhidTestCode()
        __parser.AddParsedSubObject(__ctrl26)
        Dim __ctrl27 As HtmlInputText = Me.__BuildControltxtPolNum()
        __parser.AddParsedSubObject(__ctrl27)
        Dim __ctrl28 As HtmlInputCheckBox = Me.__BuildControlchkPending()
        __parser.AddParsedSubObject(__ctrl28)
        Dim __ctrl29 As HtmlInputHidden = Me.__BuildControlhdnDiagnosticCenter()
        __parser.AddParsedSubObject(__ctrl29)
        __ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__Render__control2))
    End Sub

    Private Sub __Render__control2(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
        __w.Write(vbCrLf & "            ")
        parameterContainer.Controls(0).RenderControl(__w)
        __w.Write(vbCrLf & "            <div id=""divLoadStatus"" class=""divLoadStatus"" style=""display: none;"">" & vbCrLf & "                Refreshing....</div>" & vbCrLf & "            ")
        parameterContainer.Controls(1).RenderControl(__w)
        __w.Write(vbCrLf & "            ")
        parameterContainer.Controls(2).RenderControl(__w)
        __w.Write(vbCrLf & "            ")
        parameterContainer.Controls(3).RenderControl(__w)
        Me.WriteUTF8ResourceString(__w, 105237, 278, True)
        parameterContainer.Controls(4).RenderControl(__w)
        __w.Write(vbCrLf & "                    ")
        parameterContainer.Controls(5).RenderControl(__w)
        __w.Write(vbCrLf & "                    ")
        parameterContainer.Controls(6).RenderControl(__w)
        __w.Write(vbCrLf & "                    ")
        parameterContainer.Controls(7).RenderControl(__w)
        __w.Write(vbCrLf & "                    ")
        parameterContainer.Controls(8).RenderControl(__w)
        __w.Write(vbCrLf & "                    ")
        parameterContainer.Controls(9).RenderControl(__w)
        __w.Write(vbCrLf & "                    ")
        parameterContainer.Controls(10).RenderControl(__w)
        __w.Write(vbCrLf & "                                ")
        parameterContainer.Controls(11).RenderControl(__w)
        __w.Write(vbCrLf & "                    <img id=""imgAdvSearch"" src=""../img/ArrowDown.png"" style=""top: 8px;"" alt=""Advance Search""" & vbCrLf & "                        class=""NewButton"" title=""Advance Search options [Alt+A]"" accesskey=""A"" />" & vbCrLf & "                    ")
        parameterContainer.Controls(12).RenderControl(__w)
        Me.WriteUTF8ResourceString(__w, 105515, 1843, True)
        parameterContainer.Controls(13).RenderControl(__w)
        __w.Write(vbCrLf & "                        ")
        parameterContainer.Controls(14).RenderControl(__w)
        __w.Write(vbCrLf & "                        ")
        parameterContainer.Controls(15).RenderControl(__w)
        __w.Write(vbCrLf & "                    </span>" & vbCrLf & "                    ")
        parameterContainer.Controls(16).RenderControl(__w)
        Me.WriteUTF8ResourceString(__w, 107358, 659, True)
        parameterContainer.Controls(17).RenderControl(__w)
        __w.Write(vbCrLf & "                        ")
        parameterContainer.Controls(18).RenderControl(__w)
        __w.Write(vbCrLf & "                        ")
        parameterContainer.Controls(19).RenderControl(__w)
        __w.Write(vbCrLf & "                        ")
        parameterContainer.Controls(20).RenderControl(__w)
        __w.Write(vbCrLf & "                        ")
        parameterContainer.Controls(21).RenderControl(__w)
        __w.Write(vbCrLf & "                        ")
        parameterContainer.Controls(22).RenderControl(__w)
        __w.Write(vbCrLf & "                        ")
        parameterContainer.Controls(23).RenderControl(__w)
        __w.Write(vbCrLf & "                        ")
        parameterContainer.Controls(24).RenderControl(__w)
        __w.Write(vbCrLf & "                        ")
        parameterContainer.Controls(25).RenderControl(__w)
        __w.Write(vbCrLf & "                        ")
        parameterContainer.Controls(26).RenderControl(__w)
        __w.Write(vbCrLf & "                        ")
        parameterContainer.Controls(27).RenderControl(__w)
        Me.WriteUTF8ResourceString(__w, 108017, 3071, True)
        __w.Write(If(CDbl(LoadParam) = 2, "<div style='width:100%;margin-left: 47%;color: rgb(161, 11, 11);'>Please Use Search for Showing Data </div>", ""))
        Me.WriteUTF8ResourceString(__w, 111088, 9060, True)
        parameterContainer.Controls(28).RenderControl(__w)
        __w.Write(vbCrLf & "        ")
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlUpdHome() As UpdatePanel
        Dim __ctrl As UpdatePanel
        __ctrl = New UpdatePanel()
        Me.UpdHome = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control2))
        __ctrl.ID = "UpdHome"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControlContent2(ByVal __ctrl As Control)
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        Dim __ctrl1 As UpdatePanel = Me.__BuildControlUpdHome()
        __parser.AddParsedSubObject(__ctrl1)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf))
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControlTree(ByVal __ctrl As labresult_resultentryhome_aspx)
        __ctrl.MasterPageFile = "~/LabResult/LabResultHome.master"
        Me.InitializeCulture()
        Me.AddContentTemplate("MasterHead", New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControlContent1)))
        Me.AddContentTemplate("DoctorContentPlaceHolder", New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControlContent2)))
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf))
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf))
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(labresult_resultentryhome_aspx.__stringResource, 0)
        Me.__BuildControlTree(Me)
        Me.AddWrappedFileDependencies(labresult_resultentryhome_aspx.__fileDependencies)
        Me.Request.ValidateInput()
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Overrides Function GetTypeHashCode() As Integer
        Return -217404065
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
