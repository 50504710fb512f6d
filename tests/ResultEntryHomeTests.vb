Imports System.IO
Imports System.Text.Json

'Through the started site (nginx, fastcgi-mono-server4, the page, the BLLs, PostgreSQL) with the rows of data.sql.
'Hospital H1 has Service# search on, H2 has it off; user U1 holds the LAB groups BIO, HEM and MIC
'and the RAD groups HEM and HE.
Public Class ResultEntryHomeTests
    ''' <summary>
    ''' SITE_URL, when set, points the tests at another running site.
    ''' </summary>
    Private Shared ReadOnly Site As String = If(Environment.GetEnvironmentVariable("SITE_URL"), "http://127.0.0.1:8080")
    Private Const PagePath As String = "/LabResult/ResultEntryHome.aspx"

    Private Shared Function NewClient() As HttpClient
        ' The cookie container keeps the session cookie across calls, and redirects are not
        ' followed so a test can see the 302 itself.
        Return New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer, .AllowAutoRedirect = False}) With {.BaseAddress = New Uri(Site)}
    End Function

    'Signs in through the sign-in stand-in
    Private Shared Function SignIn(hoCode As String) As HttpClient
        Dim client As HttpClient = NewClient()
        Dim form As New FormUrlEncodedContent(New Dictionary(Of String, String) From {{"UserCode", "U1"}, {"HoCode", hoCode}})
        client.PostAsync("/Login.aspx", form).Result.Dispose()
        Return client
    End Function

    Private Shared Function GetPage(client As HttpClient, Optional query As String = "?Module=LAB") As String
        ' GetStringAsync throws on a non-2xx answer, so this helper only works for a signed-in
        ' client; the gate test uses GetAsync instead.
        Return client.GetStringAsync(PagePath + query).Result
    End Function

    Private Shared Function CallPageMethod(client As HttpClient, method As String, paramData As Dictionary(Of String, String)) As String
        ' The anonymous type serializes as {"paramData":{...}}, matching the page method's
        ' parameter name.
        Dim body As New StringContent(JsonSerializer.Serialize(New With {paramData}), Text.Encoding.UTF8, "application/json")
        Dim answer As String = client.PostAsync(PagePath + "/" + method, body).Result.Content.ReadAsStringAsync().Result
        ' ASP.NET page methods wrap their return value in a "d" property; GetString throws if that
        ' value is not a string.
        Return JsonDocument.Parse(answer).RootElement.GetProperty("d").GetString()
    End Function

    Private Shared Function Lookup(client As HttpClient, type As String, filter As String) As String
        Return CallPageMethod(client, "LoadAjax", New Dictionary(Of String, String) From {{"Type", type}, {"sFilter", filter}})
    End Function

    Private Shared Function SaveGroups(client As HttpClient, codes As String) As String
        Return CallPageMethod(client, "SaveSelectedProGroupInSession", New Dictionary(Of String, String) From {{"PgCode", codes}})
    End Function

    'Codes of the procedure groups that the panel shows checked
    Private Shared Function CheckedGroups(html As String) As String
        ' Only checkboxes written with two spaces before checked match; codes are joined in page
        ' order, e.g. BIO,HEM,MIC.
        Return String.Join(",", From m As Match In Regex.Matches(html, "data-Nscode=(\w+)><a[^>]*><input type='checkbox'  checked") Select m.Groups(1).Value)
    End Function

    Private Shared Function SelectedOption(html As String) As String
        ' Empty string when no option is marked selected.
        Return Regex.Match(html, "<option selected=""selected"" value=""(\w+)""").Groups(1).Value
    End Function

    Private Shared Function HiddenValue(html As String, id As String) As String
        ' Hidden fields carry the master page content placeholder prefix in their id; a missing
        ' field and an empty value both give an empty string.
        Return Regex.Match(html, "id=""ctl00_DoctorContentPlaceHolder_" + id + """ type=""hidden"" value=""([^""]*)""").Groups(1).Value
    End Function

    <Fact>
    Public Sub PageOpensSignedInWithListsFromDatabase()
        Dim html As String = GetPage(SignIn("H1"))
        Assert.Contains("<option value=""H1"">City Hospital</option>", html)
        Assert.Contains("<option value=""OP"">Out Patient</option>", html)
        Assert.Contains("<option value=""SR"" data-accesskey=""6"" title=""Service# [Alt+6]"">Service# Wise</option>", html)
        ' With no SearchSelection in the query, BW is preselected.
        Assert.Equal("BW", SelectedOption(html))
        Assert.Equal("Y", HiddenValue(html, "hdnDiagnosticCenter"))
        Assert.Equal("7", HiddenValue(html, "hidLabBackDays"))
        Assert.Equal("N", HiddenValue(html, "hidBillwiseNormalValue"))
        Assert.Equal("BIO,HEM,MIC", CheckedGroups(html))
        Assert.DoesNotContain("DivSampleColSelection", html)
        Assert.Contains("Please Use Search for Showing Data", html)
    End Sub

    <Fact>
    Public Sub SignInGateRedirectsPageAndRefusesLookups()
        Dim client As HttpClient = NewClient()
        Using answer As HttpResponseMessage = client.GetAsync(PagePath).Result
            Assert.Equal(HttpStatusCode.Found, answer.StatusCode)
            ' CheckSession's redirect keeps the requested path in ReturnUrl.
            Assert.StartsWith("/Login.aspx?ReturnUrl=", answer.Headers.Location.OriginalString)
        End Using
        ' The same client still has no session, so the page method answers with text instead of a
        ' redirect.
        Assert.Contains("Session Expired", Lookup(client, "DOCTOR", "john"))
    End Sub

    <Fact>
    Public Sub DoctorLookupListsTheSignedInHospitalsDoctors()
        Dim list As String = Lookup(SignIn("H1"), "DOCTOR", "john")
        Assert.Contains("InsertDoctor('John Smith','D1')", list)
        ' John Brown also contains john, so its absence shows a narrowing beyond the typed text.
        Assert.DoesNotContain("John Brown", list)
    End Sub

    <Fact>
    Public Sub TestLookupListsTheSignedInHospitalsTests()
        Dim list As String = Lookup(SignIn("H1"), "TEST", "blood")
        Assert.Contains("InsertLabTest('Blood Glucose','P1')", list)
        ' Blood Culture also contains blood, so its absence shows a narrowing beyond the typed
        ' text.
        Assert.DoesNotContain("Blood Culture", list)
    End Sub

    <Fact>
    Public Sub InsuranceLookupMatchesTypedTextInAnyCase()
        ' Mixed-case sTAR matches because InsuranceBLL upper-cases both sides.
        Assert.Contains("InsertInsCompany('Star Health','I1','CR')", Lookup(SignIn("H1"), "INSURANCE", "sTAR"))
    End Sub

    <Fact>
    Public Sub CustomerLookupListsTheSignedInHospitalsCustomers()
        Dim list As String = Lookup(SignIn("H1"), "CUSTOMER", "acme")
        Assert.Contains("InsertCustomer('Acme Corp','C1')", list)
        Assert.DoesNotContain("Acme Works", list)
    End Sub

    <Fact>
    Public Sub LookupWithNothingMatchingSaysNoDataFound()
        Assert.Contains("No Data Found", Lookup(SignIn("H1"), "CUSTOMER", "zzz"))
    End Sub

    <Fact>
    Public Sub LookupTakesAQuoteInTheTypedText()
        Assert.Contains("InsertDoctor('Mary O\u0027Neil','D2')", Lookup(SignIn("H1"), "DOCTOR", "o'neil"))
    End Sub

    <Fact>
    Public Sub FailingLookupAnswersErrorAndWritesTheLog()
        ' The log is read from disk, so the test must run on the machine serving the site.
        Dim log As String = Path.Combine(SiteRoot(), "App_Data", "ErrorLog.txt")
        Dim before As Integer = If(File.Exists(log), File.ReadAllLines(log).Length, 0)
        ' sFilter is left out, making the lookup fail inside the page method.
        Dim answer As String = CallPageMethod(SignIn("H1"), "LoadAjax", New Dictionary(Of String, String) From {{"Type", "DOCTOR"}})
        Assert.Equal("Error Happens", answer)
        Dim lines As String() = File.ReadAllLines(log)
        ' Exactly one appended line, which relies on AddToLogFile flattening line breaks.
        Assert.Equal(before + 1, lines.Length)
        Assert.Contains("Method : LoadAjax", lines.Last())
    End Sub

    <Fact>
    Public Sub ProcedureGroupSelectionKeepsOnlyTheChosenGroups()
        Dim client As HttpClient = SignIn("H1")
        Dim html As String = GetPage(client)
        ' The trailing comma leaves an empty last code, and the page still answers T.
        Assert.Equal("T", SaveGroups(client, "HEM,MIC,"))
        ' These fields mimic an UpdatePanel async postback: panel and trigger in the ScriptManager
        ' field, and view state and event validation copied from the page just fetched.
        Dim form As New Dictionary(Of String, String) From {
            {"ctl00$ScriptManager1", "ctl00$DoctorContentPlaceHolder$UpdHome|ctl00$DoctorContentPlaceHolder$BtntempLoadHome"},
            {"__EVENTTARGET", "ctl00$DoctorContentPlaceHolder$BtntempLoadHome"}, {"__EVENTARGUMENT", ""},
            {"__VIEWSTATE", Regex.Match(html, "id=""__VIEWSTATE"" value=""([^""]*)""").Groups(1).Value},
            {"__EVENTVALIDATION", Regex.Match(html, "id=""__EVENTVALIDATION"" value=""([^""]*)""").Groups(1).Value},
            {"ctl00$DoctorContentPlaceHolder$hdnNSCode", "HEM,MIC"}, {"__ASYNCPOST", "true"}}
        Dim request As New HttpRequestMessage(HttpMethod.Post, PagePath + "?Module=LAB") With {.Content = New FormUrlEncodedContent(form)}
        ' This header makes the page answer with a partial-rendering delta instead of full HTML.
        request.Headers.Add("X-MicrosoftAjax", "Delta=true")
        Dim delta As String = client.SendAsync(request).Result.Content.ReadAsStringAsync().Result
        ' The delta is pipe-separated, and its updatePanel entry carries the new UpdHome markup.
        Assert.Contains("|updatePanel|ctl00_DoctorContentPlaceHolder_UpdHome|", delta)
        Assert.Equal("HEM,MIC", CheckedGroups(delta))
        Assert.Contains("LoadDocHome();", delta)
        Assert.Contains("setcmbsel();", delta)
        ' A fresh full page shows the same groups, so the choice is held in the session.
        Assert.Equal("HEM,MIC", CheckedGroups(GetPage(client)))
        'HE is a part of HEM but was not chosen
        SaveGroups(client, "HEM")
        ' Under RAD, U1 holds both HEM and HE; only HEM is checked, so codes match exactly, not by
        ' prefix, and the choice carries across modules.
        Assert.Equal("HEM", CheckedGroups(GetPage(client, "?Module=RAD")))
    End Sub

    <Fact>
    Public Sub EmptyProcedureGroupSelectionLeavesTheSessionsGroups()
        Dim client As HttpClient = SignIn("H1")
        SaveGroups(client, "BIO")
        ' A blank selection still answers T but leaves the earlier BIO in place.
        Assert.Equal("T", SaveGroups(client, " "))
        Assert.Equal("BIO", CheckedGroups(GetPage(client)))
    End Sub

    <Fact>
    Public Sub ServiceNumberSearchOnlyWhereTheLabEnablesIt()
        Dim html As String = GetPage(SignIn("H2"))
        Assert.Contains("value=""WW""", html)
        ' H2 has Service# search off, so its option is absent.
        Assert.DoesNotContain("value=""SR""", html)
        Assert.Equal("N", HiddenValue(html, "hdnDiagnosticCenter"))
    End Sub

    <Fact>
    Public Sub SearchSelectionPreselectsAnAllowedValueElseBillWise()
        Dim client As HttpClient = SignIn("H1")
        Assert.Equal("PN", SelectedOption(GetPage(client, "?SearchSelection=PN")))
        ' XY is not an allowed value, so the default BW is selected.
        Assert.Equal("BW", SelectedOption(GetPage(client, "?SearchSelection=XY")))
    End Sub

    <Fact>
    Public Sub BillwiseNormalValueComesFromTheQuery()
        Assert.Equal("Y", HiddenValue(GetPage(SignIn("H1"), "?BillwiseNormalValue=Y"), "hidBillwiseNormalValue"))
    End Sub

    'The site root: src beside this project
    Private Shared Function SiteRoot() As String
        Dim folder As New DirectoryInfo(AppContext.BaseDirectory)
        ' Walks up from the test output folder; if no ancestor holds src/Web.config, Parent
        ' becomes Nothing at the root and the loop fails there.
        Do Until File.Exists(Path.Combine(folder.FullName, "src", "Web.config"))
            folder = folder.Parent
        Loop
        Return Path.Combine(folder.FullName, "src")
    End Function
End Class
