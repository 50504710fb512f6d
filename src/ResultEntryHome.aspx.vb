Imports System.Configuration
Imports System.Data
Imports System.Data.SqlClient
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Web
Imports System.Web.HttpContext
Imports System.Web.Services
Imports System.Web.UI.Page
Imports System.Web.UI.WebControls

Imports Cylaza.Mediware.CAS.Core
Imports Cylaza.Mediware.CAS.Domain

Partial Class LR_ResultEntryHome
    Inherits System.Web.UI.Page
    ''' <summary>
    ''' One helper instance per page request. It checks the session, writes exceptions to the log
    ''' file and queues client scripts for every server-side method here; the shared web methods
    ''' cannot use it and create their own.
    ''' </summary>
    Dim _genFn As New GenFunction
    ''' <summary>
    ''' Public so the page markup can read it. When the app setting is absent, the integer 0 is
    ''' assigned, which Visual Basic turns into the string "0".
    ''' </summary>
    Public LoadParam As String

    ''' <summary>
    ''' Runs on every request. The session check comes first because the code after it reads HoCode,
    ''' LbCode, PgCode and UserCode from the session.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        _genFn.CheckSession()
        ' Hides the sample-collection selector that lives on the master page. DirectCast throws if
        ' the master has no control with that id.
        DirectCast(Master.FindControl("DivSampleColSelection"), System.Web.UI.HtmlControls.HtmlGenericControl).Visible = False

        LoadParam = ConfigurationManager.AppSettings("LabResultLoadHomeFormat")
        If IsNothing(LoadParam) Then
            LoadParam = 0
        End If


        ' Lists, dropdowns and hidden fields are filled only on the first request. Postbacks keep
        ' their values through view state, so filling them again would add the dropdown items a
        ' second time.
        If Not IsPostBack Then
            LoadClinic()
            LoadPatType()
            FillcmbWiseSelection()
            Dim _BBLL As New Cylaza.Mediware.CAS.Domain.LabResultBLL
            ' The back-days limit comes from the hospital code in the session. It is copied into a
            ' hidden field so client script can read it.
            Dim _Days As Integer = _BBLL.GetLabBackdaysParameter(Session("HoCode"))
            hidLabBackDays.Value = _Days
            ' The procedure-group panel is built here only while the hidden code list is still
            ' empty. Postbacks from the load button rebuild it in BtntempLoadHome_ServerClick
            ' instead.
            If Len(hdnNSCode.Value) = 0 Then
                FillProcedures()
            End If

            ' The selector uses the client id that ASP.NET gives the control inside the content
            ' placeholder, so renaming the placeholder breaks this script.
            _genFn.RunScript(Me, " $('#DoctorContentPlaceHolder_cmbType').show();", False)
        End If

        ' This runs on every request, postbacks included. A missing query value falls back to "N".
        If Not IsNothing(Request("BillwiseNormalValue")) Then
            hidBillwiseNormalValue.Value = Request("BillwiseNormalValue")
        Else
            hidBillwiseNormalValue.Value = "N"
        End If

    End Sub

    ''' <summary>
    ''' Builds the search-mode dropdown and picks its starting value from the SearchSelection query
    ''' value. It also copies the lab's DiagnosticCenter setting into a hidden field.
    ''' </summary>
    Sub FillcmbWiseSelection()

        Try
            Dim _BBLL As New Cylaza.Mediware.CAS.Domain.LabResultBLL
            Dim ParamSet As LABParameterSettingDTO
            Dim item As ListItem

            Dim LabCode As String = ""
            ' The lab code comes from the session when present. Otherwise it is looked up from the
            ' hospital code, which must then be in the session or ToString throws and the catch
            ' below logs it.
            If IsNothing(Session("LbCode")) Then
                LabCode = New Cylaza.Mediware.CAS.Domain.LabResultBLL().GetLabOutLet(Session("HoCode").ToString.Trim).Trim
            Else
                LabCode = Session("LbCode").ToString()
            End If
            ' The lab parameters decide two things: the DiagnosticCenter hidden value and whether
            ' the Service# option is offered.
            ParamSet = _BBLL.GetLabParameter(Session("HoCode"), LabCode)
            hdnDiagnosticCenter.Value = ParamSet.DiagnosticCenter
            ' Each option carries a digit in data-accesskey and an Alt shortcut in its title, for
            ' client-side keyboard selection. The values BW, PW, PN, SW, WW and SR are what the
            ' rest of the page compares against.
            item = New ListItem("Bill# Wise", "BW")
            item.Attributes.Add("data-accesskey", "1")
            item.Attributes.Add("title", "Bill# [Alt+1]")
            cmbWiseSelection.Items.Add(item)
            item = New ListItem("Patient ID Wise", "PW")
            item.Attributes.Add("data-accesskey", "2")
            item.Attributes.Add("title", "Patient ID [Alt+2]")
            cmbWiseSelection.Items.Add(item)
            item = New ListItem("Patient Name Wise", "PN")
            item.Attributes.Add("data-accesskey", "3")
            item.Attributes.Add("title", "Patient Name [Alt+3]")
            cmbWiseSelection.Items.Add(item)
            item = New ListItem("Sample# Wise", "SW")
            item.Attributes.Add("data-accesskey", "4")
            item.Attributes.Add("title", "Sample# [Alt+4]")
            cmbWiseSelection.Items.Add(item)
            item = New ListItem("Work# Wise", "WW")
            item.Attributes.Add("data-accesskey", "5")
            item.Attributes.Add("title", "Work# [Alt+5]")
            cmbWiseSelection.Items.Add(item)
            ' Service# search is added only when the lab flag is exactly "Y".
            If ParamSet.EnableSrvceNosearch = "Y" Then
                item = New ListItem("Service# Wise", "SR")
                item.Attributes.Add("data-accesskey", "6")
                item.Attributes.Add("title", "Service# [Alt+6]")
                cmbWiseSelection.Items.Add(item)
            End If

            ' Contains runs on the whole comma string, so it is a substring test: "W" or "BW,PW"
            ' also pass. Those values, and "SR" when that option was not added, find no item, and
            ' the If() fallback then selects BW.
            Dim _AllowedParameter As String = "BW,PW,PN,SW,WW,SR"
            If Not IsNothing(Request("SearchSelection")) Then
                If _AllowedParameter.Contains(Request("SearchSelection")) Then
                    ' The check above uses the raw value but the lookup trims it, so " PW" fails
                    ' Contains and lands on BW.
                    item = If(cmbWiseSelection.Items.FindByValue(Request("SearchSelection").Trim), cmbWiseSelection.Items.FindByValue("BW"))
                Else
                    item = cmbWiseSelection.Items.FindByValue("BW")
                End If
            Else
                item = cmbWiseSelection.Items.FindByValue("BW")
            End If
            ' Bill# Wise is always added, so a selected item exists whenever the code reaches this
            ' point without an exception.
            item.Selected = True
        Catch ex As Exception
            ' Failures are only logged. The dropdown may be left partly filled, with nothing
            ' selected.
            _genFn.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " _
                                                + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try

    End Sub

    ''' <summary>
    ''' Renders the procedure-group checklist as raw HTML into divNurseStationSel. With the default
    ''' "N", it also stores the checked group codes in the session; BtntempLoadHome_ServerClick
    ''' passes "R" so the value it just saved is left as it is.
    ''' </summary>
    Sub FillProcedures(Optional CalFrm As Char = "N"c)
        Dim tblProcgrps As New DataTable
        Dim ProcgrpCnt As Integer
        Dim allsubProcgrps As String
        Dim Checked As String = ""
        Dim Active As String = ""
        Dim strContent As String = ""
        tblProcgrps.Clear()
        ProcgrpCnt = 0
        allsubProcgrps = ""
        Dim _BBLL As New Cylaza.Mediware.CAS.Domain.LabResultBLL
        ' Groups are limited to the Module query value and the current user's rights.
        tblProcgrps = _BBLL.GetProcedureGroups(Request("Module"), Session("UserCode"))  'Using Common Rights
        Dim dr As DataRow
        ' A list already in the session overrides the hidden field, so the session is the source
        ' of truth for which groups are checked.
        If Not IsNothing(Session("PgCode")) Then
            hdnNSCode.Value = Session("PgCode")
        End If
        If tblProcgrps.Rows.Count > 0 Then
            strContent = "<ul style='padding:0px;margin-top:0px;min-width:245px !important'><span style='line-height: 18px;margin-left:0px;width:100%;box-sizing:border-box;margin-top: 0px;' class='DocSelTitle'><input type='checkbox' id='ChkAll' runat='server' style='float: left;margin-right: 19px;left:6px;top:2px'/>Change Procedure Groups</span> <img id='imgNurseClose' src='../Img/whiteclose.png' title='Close' class='BoxClose' style='background: rgb(100, 93, 93);opacity: unset;width: 14px;background: rgb(211, 71, 27);top:6px; height: 14px;padding:3px;margin-right: 0px;margin-top:18px;'>"
            strContent = strContent + "<div style='width:100%;box-sizing:border-box;max-height:265px;margin-bottom:5px;overflow-y:auto'>"
            ' Rows are enumerated sorted by description. The checkbox numbering below follows that
            ' order, not the table order.
            For Each dr In tblProcgrps.Select("", "PGC_DESC")
                ' An empty code list means every group is shown checked and active. For example,
                ' hdnNSCode "P1,P3" with groups P1, P2 and P3 checks only P1 and P3, and
                ' allsubProcgrps becomes "P1,P3,".
                If hdnNSCode.Value <> "" Then

                    ' The match is exact after splitting on commas, with no trimming, so in "P1,
                    ' P3" the item " P3" does not match group P3.
                    If hdnNSCode.Value.Split(","c).Contains(dr("PG_CODE").ToString) Then
                        Active = " class='Active' "
                        Checked = " checked='checked' "
                        allsubProcgrps = allsubProcgrps & dr("PG_CODE") & ","
                    Else
                        Active = ""
                        Checked = ""

                    End If
                Else
                    Active = " class='Active' "
                    Checked = " checked='checked' "
                    allsubProcgrps = allsubProcgrps & dr("PG_CODE") & ","
                End If


                ' The counter gives the checkboxes sequential ids chkProcedure1 through
                ' chkProcedureN.
                ProcgrpCnt = ProcgrpCnt + 1
                ' The group code goes into data-Nscode for client script to collect. The
                ' description is trimmed and shown in proper case.
                strContent = strContent + "<li data-Nscode=" & dr("PG_CODE") & "><a style='width:100% !important;box-sizing:border-box !important;height:30px !important;' href='#' " & Active & "><input type='checkbox' " & Checked & " id=chkProcedure" & ProcgrpCnt.ToString & " style='float: left;margin-right: 19px;top: 3px;'/>" & Trim(StrConv(Trim(CStr(dr("PGC_DESC"))), VbStrConv.ProperCase)) & "</a></li>"
            Next
            strContent = strContent + "</ul>"
            strContent = strContent + "<div style='width:100%;box-sizing:border-box;text-align:center;background-color: #f1f1f1;'>"
            strContent = strContent + "<input type='button' class='NewButton' id='btnNurseOk' value='OK' runat='server' style='width: 55px;margin-left: 0px !important;margin-top: 5px;margin-bottom: 5px;'/>"
            strContent = strContent + "<input type='button' class='NewButton' id='btnNurseClose' value='Cancel' runat='server' style='width: 55px;margin-left: 4px' />"
            strContent = strContent + "</div>"
            divNurseStationSel.InnerHtml = strContent
        Else
            ' With no groups available, the panel is emptied and hidden on the client.
            divNurseStationSel.InnerHtml = ""
            _genFn.RunScript(Me, "$('#divNurseStationSel').hide();", True)
        End If
        'Selected procedure groups are stored in the session
        If CalFrm = "N" Then
            ' The trailing comma is dropped, so "P1,P3," is stored as "P1,P3". If no group matched
            ' the hidden list, an empty string is stored.
            Session("PgCode") = allsubProcgrps.Trim.TrimEnd(","c)
        End If
    End Sub

    ''' <summary>
    ''' Binds the hospital dropdown. The "--Hospital--" placeholder with an empty value is inserted
    ''' at the top only when at least one row comes back.
    ''' </summary>
    Private Sub LoadClinic()
        Try

            Dim _Table As DataTable = New DataTable
            Dim _BBLL As Cylaza.Mediware.CAS.Domain.LabResultBLL = New Cylaza.Mediware.CAS.Domain.LabResultBLL
            _Table = _BBLL.GetMultiHospitals("")
            Dim lst As ListItem = New ListItem("--Hospital--", "")
            If _Table.Rows.Count > 0 Then
                cmbClinic.DataSource = _Table
                cmbClinic.DataTextField = "MHC_DESC"
                cmbClinic.DataValueField = "MH_CODE"
                cmbClinic.DataBind()
                cmbClinic.Items.Insert(0, lst)

            End If

        Catch ex As Exception
            _genFn.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " _
                                                    + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
            ' Besides logging, the user gets a client-side error popup. LoadPatType does the same
            ' on failure.
            _genFn.RunScript(Me, "ShowError('Error','Something wrong happens ');", True)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as LoadClinic, for patient types: it binds PT_CODE and PTC_DESC and adds a
    ''' "--Patient Type--" placeholder.
    ''' </summary>
    Private Sub LoadPatType()
        Try

            Dim _Table As DataTable = New DataTable
            Dim _BBLL As Cylaza.Mediware.CAS.Domain.LabResultBLL = New Cylaza.Mediware.CAS.Domain.LabResultBLL
            _Table = _BBLL.GetPatientType("")
            Dim lst As ListItem = New ListItem("--Patient Type--", "")
            If _Table.Rows.Count > 0 Then
                CmbPtType.DataSource = _Table
                CmbPtType.DataTextField = "PTC_DESC"
                CmbPtType.DataValueField = "PT_CODE"
                CmbPtType.DataBind()
                CmbPtType.Items.Insert(0, lst)

            End If

        Catch ex As Exception
            _genFn.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " _
                                                    + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
            _genFn.RunScript(Me, "ShowError('Error','Something wrong happens ');", True)
        End Try
    End Sub

    ''' <summary>
    ''' Page method used by client-side autocomplete. It returns an HTML list for the lookup named
    ''' by Type: doctors, tests, insurance companies or customers. Each item's link calls a client
    ''' Insert function with the display text and code.
    ''' </summary>
    <WebMethod()> _
    Public Shared Function LoadAjax(paramData As Dictionary(Of String, String)) As String
        Dim _BBLL As New Cylaza.Mediware.CAS.Domain.LabResultBLL
        Dim _INBLL As New Cylaza.Mediware.CAS.Domain.InsuranceBLL
        Dim _Table As New DataTable
        Dim _StringBuilder As New StringBuilder

        _StringBuilder.Append("")
        Dim _FilterItem As String = ""

        Try
            ' A missing UserCode has length 0, so an expired session returns a "Session Expired"
            ' list instead of data.
            If Len(HttpContext.Current.Session("UserCode")) <= 0 Then
                _StringBuilder.AppendLine("<Ul>")
                _StringBuilder.AppendLine("<li><a><span style='color:red'>Session Expired</span></a><li>")
                _StringBuilder.AppendLine("</Ul>")
            Else
                ' A Type not listed here returns an empty string. A missing "Type" or "sFilter"
                ' key throws, and the caller then receives "Error Happens".
                Select Case paramData("Type")
                    Case "DOCTOR"
                        If paramData("sFilter").Trim.Length > 0 Then
                            ' The filter is trimmed, upper-cased and has its quotes doubled before
                            ' going into the LIKE fragment. For example, "o'neil" becomes like
                            ' '%O''NEIL%'. An empty filter leaves the fragment empty.
                            _FilterItem = " upper( DOCTOR.DOC_NAME)  like '%" + paramData("sFilter").Trim.ToUpper.Replace("'", "''") + "%'"
                        End If
                        _Table = _BBLL.GetDocotrMulti(_FilterItem, HttpContext.Current.Session("HoCode"))
                        If _Table.Rows.Count > 0 Then
                            _StringBuilder.AppendLine("<Ul>")
                        End If
                        For Each _Row As DataRow In _Table.Rows
                            ' Values used as JavaScript arguments go through JsLinkArg, while the
                            ' visible text goes through HighlightMatch. Both encode, so data
                            ' cannot break out of the markup.
                            _StringBuilder.AppendLine("<li><a href=""javascript:InsertDoctor('" + JsLinkArg(_Row("DOC_NAME")) + "','" & JsLinkArg(_Row("DO_CODE")) & "');"">" & _
                                                      HighlightMatch(_Row("DOC_NAME"), paramData("sFilter")) _
                                                     & "</a></li>")

                        Next
                        If _Table.Rows.Count > 0 Then
                            _StringBuilder.AppendLine("</Ul>")
                        Else
                            _StringBuilder.AppendLine("<Ul>")
                            ' An empty result still returns a list, holding a single "No Data
                            ' Found" item.
                            _StringBuilder.AppendLine("<li><a><span style='color:red'>No Data Found</span></a><li>")
                            _StringBuilder.AppendLine("</Ul>")
                        End If
                    Case "TEST"
                        If paramData("sFilter").Trim.Length > 0 Then
                            _FilterItem = " upper(VW_PRODESCRIPTION.PDC_DESC) like '%" + paramData("sFilter").Trim.ToUpper.Replace("'", "''") + "%'"
                        End If
                        _Table = _BBLL.GetProceduresListForWorkListPrinting(_FilterItem, HttpContext.Current.Session("HoCode"))
                        If _Table.Rows.Count > 0 Then
                            _StringBuilder.AppendLine("<Ul>")
                        End If
                        For Each _Row As DataRow In _Table.Rows
                            _StringBuilder.AppendLine("<li><a href=""javascript:InsertLabTest('" + JsLinkArg(_Row("PDC_DESC")) + "','" & JsLinkArg(_Row("pd_code")) & "');"">" & _
                                                      HighlightMatch(_Row("PDC_DESC"), paramData("sFilter")) _
                                                     & "</a></li>")

                        Next
                        If _Table.Rows.Count > 0 Then
                            _StringBuilder.AppendLine("</Ul>")
                        Else
                            _StringBuilder.AppendLine("<Ul>")
                            _StringBuilder.AppendLine("<li><a><span style='color:red'>No Data Found</span></a><li>")
                            _StringBuilder.AppendLine("</Ul>")
                        End If
                    Case "INSURANCE"
                        ' Insurance passes the raw filter text straight to the lookup instead of
                        ' building a SQL fragment here.
                        _Table = _INBLL.GetInsurance(paramData("sFilter"))
                        If _Table.Rows.Count > 0 Then
                            _StringBuilder.AppendLine("<Ul>")
                        End If
                        For Each _Row As DataRow In _Table.Rows
                            ' The insurance link passes a third argument, the company TYPE.
                            _StringBuilder.AppendLine("<li><a href=""javascript:InsertInsCompany('" + JsLinkArg(_Row("NAME")) + "','" & JsLinkArg(_Row("CODE")) & "','" & JsLinkArg(_Row("TYPE")) & "');"">" & _
                                                      HighlightMatch(_Row("NAME"), paramData("sFilter")) _
                               & "</a></li>")

                        Next

                        If _Table.Rows.Count > 0 Then
                            _StringBuilder.AppendLine("</Ul>")
                        Else
                            _StringBuilder.AppendLine("<Ul>")
                            _StringBuilder.AppendLine("<li><a><span style='color:red'>No Data Found</span></a><li>")
                            _StringBuilder.AppendLine("</Ul>")
                        End If
                    Case "CUSTOMER"
                        If paramData("sFilter").Trim.Length > 0 Then
                            ' Same LIKE-fragment rule as the doctor and test lookups, applied to
                            ' the customer name.
                            _FilterItem = " upper(CUSTOMER.CUC_NAME) like '%" + paramData("sFilter").Trim.ToUpper.Replace("'", "''") + "%'"
                        End If
                        _Table = _BBLL.GetCustomerMulti(_FilterItem, HttpContext.Current.Session("HoCode"))
                        If _Table.Rows.Count > 0 Then
                            _StringBuilder.AppendLine("<Ul>")
                        End If
                        For Each _Row As DataRow In _Table.Rows
                            _StringBuilder.AppendLine("<li><a href=""javascript:InsertCustomer('" + JsLinkArg(_Row("CUC_NAME")) + "','" & JsLinkArg(_Row("CU_CODE")) & "');"">" & _
                                                      HighlightMatch(_Row("CUC_NAME"), paramData("sFilter")) _
                               & "</a></li>")

                        Next

                        If _Table.Rows.Count > 0 Then
                            _StringBuilder.AppendLine("</Ul>")
                        Else
                            _StringBuilder.AppendLine("<Ul>")
                            _StringBuilder.AppendLine("<li><a><span style='color:red'>No Data Found</span></a><li>")
                            _StringBuilder.AppendLine("</Ul>")
                        End If
                End Select




            End If

            Return _StringBuilder.ToString
        Catch ex As Exception
            Dim _genFn As New GenFunction
            _genFn.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " _
                                                + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
            ' The client receives this plain string rather than a list, so it must check for it
            ' separately.
            Return "Error Happens"
        End Try
    End Function

    ''' <summary>
    ''' Escapes a value for use as a string argument inside href="javascript:...". The JavaScript
    ''' escaping comes first; "%" then becomes "%25" because browsers URL-decode javascript: links;
    ''' attribute encoding comes last for the double-quoted href. For example, "50%" is written as
    ''' "50%25" and reaches the script as "50%". Nothing becomes "".
    ''' </summary>
    Private Shared Function JsLinkArg(value As Object) As String
        Return HttpUtility.HtmlAttributeEncode(HttpUtility.JavaScriptStringEncode(Convert.ToString(value)).Replace("%", "%25"))
    End Function

    ''' <summary>
    ''' Finds the filter as literal text, ignoring case, and wraps each match in a red span. The
    ''' text between matches is HTML-encoded. For example, "Dr. Ann" with "an" gives "Dr. &lt;span
    ''' style='color:red'&gt;An&lt;/span&gt;n". Unlike the SQL fragment, the filter is not trimmed
    ''' here.
    ''' </summary>
    Private Shared Function HighlightMatch(value As Object, filter As String) As String
        Dim source As String = Convert.ToString(value)
        Dim result As New StringBuilder
        Dim last As Integer = 0
        ' An empty filter matches at every position, so empty spans are inserted between the
        ' characters while the visible text stays the same.
        For Each m As Match In Regex.Matches(source, Regex.Escape(filter), RegexOptions.IgnoreCase)
            result.Append(HttpUtility.HtmlEncode(source.Substring(last, m.Index - last)))
            result.Append("<span style='color:red'>").Append(HttpUtility.HtmlEncode(m.Value)).Append("</span>")
            ' The position moves past each match so the next gap starts where the match ended. The
            ' tail after the final match is appended after the loop.
            last = m.Index + m.Length
        Next
        result.Append(HttpUtility.HtmlEncode(source.Substring(last)))
        Return result.ToString
    End Function

    ''' <summary>
    ''' The hidden-field code list is saved to the session before FillProcedures runs, so the panel
    ''' reads it back from the session. The "R" argument keeps that saved value from being
    ''' overwritten. The two scripts queued around it reload the home list and then restore the
    ''' dropdown selection.
    ''' </summary>
    Protected Sub BtntempLoadHome_ServerClick(sender As Object, e As EventArgs) Handles BtntempLoadHome.ServerClick
        'NS
        Session("PgCode") = hdnNSCode.Value.Trim
        _genFn.RunScript(Me, "LoadDocHome();", True)
        FillProcedures("R"c)
        _genFn.RunScript(Me, "setcmbsel();", True)
    End Sub

    'Saves the selected procedure groups in the session
    <WebMethod()>
    Public Shared Function SaveSelectedProGroupInSession(paramData As Dictionary(Of String, String)) As String
        ' Only a non-empty list replaces the session value; an empty one leaves the previous
        ' selection in place. A trailing comma is removed, and "T" is returned in every case.
        If paramData("PgCode").Trim.Length > 0 Then
            HttpContext.Current.Session("PgCode") = paramData("PgCode").Trim.TrimEnd(","c)
        End If
        Return "T"
    End Function
End Class
