' The jobs of the Requisition Status page, run through its host against the database.
Public Class RequisitionStatusTests
    Implements IClassFixture(Of Site)

    ''' <summary>
    ''' Joins the three hospital columns with single spaces, the form an export's heading takes once
    ''' Text drops its tags. LIMIT 1 is enough because the Site constructor adds a row only when the
    ''' table is empty.
    ''' </summary>
    Private Shared Function Hospital() As String
        Return CStr(Site.Sql("SELECT hoc_name || ' ' || address || ' ' || hoc_phone FROM hospital LIMIT 1"))
    End Function

    ''' <summary>
    ''' The invariant culture keeps the month and weekday names in English whatever the server
    ''' culture, matching the stamp printed in the exports.
    ''' </summary>
    Private Shared Function Stamp() As String
        Return Date.Now.ToString("MMM d yyyy dddd", Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' The store and pharmacy targets render the same header and lines; only the word after the
    ''' requester changes with reqTo.
    ''' </summary>
    <Theory>
    <InlineData("S", "Store")>
    <InlineData("P", "Pharmacy")>
    Public Sub ViewShowsTheRequisitionAndEveryLine(ByVal reqTo As String, ByVal kind As String)
        Dim docNo As String = Site.AddRequisition(reqTo)
        Dim html As String = Site.GetPage(Site.SignedIn(), docNo)
        ' Script text and button names are checked in the raw markup, because Text strips tags and
        ' their attributes.
        Assert.Contains("var MsgButtonId = 'MsgButton';", html)
        Dim text As String = Site.Text(html)
        ' The header date is the reqdate column formatted by to_char as DD/MM/YYYY in
        ' GetRequisitionStoreStatus.
        Assert.Contains("Doc # " & docNo & " Date 14/12/2026 From Clinic Cardiology Outlet Main Outlet Requestion Type Central Store " &
                        "To Clinic Central Store Requested By anna " & kind & " Central Store", text)
        ' Site.Lines must follow the headings directly, so the rows have to come in lineno order,
        ' which the query's ORDER BY gives.
        Assert.Contains("S.No Group Code Cl.Code Product Name Units Pack/Box Qty Stock Dept Appr Store Appr Issue " & Site.Lines, text)
        Assert.Contains("name=""imgbtn_excel""", html)
        Assert.Contains("name=""btnWord""", html)
    End Sub

    <Fact>
    Public Sub UnknownRequisitionWarnsNoDataFound()
        ' NONE never matches a test requisition, since AddRequisition numbers are T followed by
        ' twelve hex digits.
        Dim html As String = Site.GetPage(Site.SignedIn(), "NONE")
        Assert.Contains("ShowError('Warning','No Data Found ');", html)
        ' The column headings still render when there are no rows, but the export buttons do not.
        Assert.Contains("Dept Appr Store Appr Issue From To Doc #", Site.Text(html))
        Assert.DoesNotContain("name=""imgbtn_excel""", html)
    End Sub

    <Fact>
    Public Sub SignedOutVisitorSignsInAndComesBack()
        Dim docNo As String = Site.AddRequisition("S")
        Dim client As HttpClient = Site.Client()
        ' The new client has no session cookie, so CheckSession answers 302, and the client does
        ' not follow redirects.
        Dim answer As HttpResponseMessage = client.GetAsync(Site.Page & docNo).Result
        Assert.Equal(HttpStatusCode.Found, answer.StatusCode)
        Dim returnUrl As String = "/Indent/StoreRequisitionDetails.aspx?ReqNo=" & docNo
        ' ReturnUrl carries the path and query without the host. The case is ignored because
        ' HttpUtility.UrlEncode writes lowercase percent escapes and WebUtility.UrlEncode writes
        ' uppercase ones.
        Assert.Equal("/SignIn.axd?ReturnUrl=" & WebUtility.UrlEncode(returnUrl), answer.Headers.Location.OriginalString, ignoreCase:=True)
        ' Signing in with the same client keeps the session cookie in its container, and the
        ' handler redirects to exactly the return URL.
        answer = Site.SignIn(client, returnUrl)
        Assert.Equal(returnUrl, answer.Headers.Location.OriginalString)
        Assert.Contains(Site.Lines, Site.Text(Site.GetPage(client, docNo)))
    End Sub

    <Fact>
    Public Sub RefreshReadsTheDatabaseAgain()
        Dim client As HttpClient = Site.SignedIn()
        Dim docNo As String = Site.AddRequisition("S")
        Dim html As String = Site.GetPage(client, docNo)
        ' The row changes after the first GET, so the new status shows only if the refresh queries
        ' the database again rather than reusing the rendered grid.
        Site.Sql("UPDATE requisition_item SET issuestatus = 'Issued in part' WHERE docno = @p0 AND lineno = 2", docNo)
        Dim answer As String = Site.PostBack(client, docNo, html, "btnFill").Content.ReadAsStringAsync().Result
        Assert.Contains("PCM500 Paracetamol 10 Pack 5 0 Approved Pending Issued in part", Site.Text(answer))
    End Sub

    <Fact>
    Public Sub CancelEmptiesTheItemCodeAndReadsAgain()
        Dim client As HttpClient = Site.SignedIn()
        Dim docNo As String = Site.AddRequisition("S")
        Dim html As String = Site.GetPage(client, docNo)
        ' After Cancel, line two shows quantity 5 with the new 4 beside it, which proves the grid
        ' was read again; the hdn_itcode posted as PCM500 must come back empty.
        Site.Sql("UPDATE requisition_item SET supqty = 4 WHERE docno = @p0 AND lineno = 2", docNo)
        Dim answer As String = Site.PostBack(client, docNo, html, "btnCancel", "hdn_itcode", "PCM500").Content.ReadAsStringAsync().Result
        Assert.Contains("id=""hdn_itcode"" type=""hidden"" value=""""", answer)
        Assert.Contains("PCM500 Paracetamol 10 Pack 5 4 Approved", Site.Text(answer))
    End Sub

    <Theory>
    <InlineData("imgbtn_excel", "RequisitionStatus.xls")>
    <InlineData("btnWord", "RequisitionStatus.doc")>
    Public Sub ExportHoldsTheRequisition(ByVal button As String, ByVal fileName As String)
        Dim client As HttpClient = Site.SignedIn()
        Dim docNo As String = Site.AddRequisition("S")
        Dim answer As HttpResponseMessage = Site.PostBack(client, docNo, Site.GetPage(client, docNo), button)
        Assert.Equal(fileName, answer.Content.Headers.ContentDisposition.FileName)
        Dim body As String = answer.Content.ReadAsStringAsync().Result
        Dim text As String = Site.Text(body)
        ' Text turns the export's first tag into a space, hence the leading space before the
        ' hospital line.
        Assert.StartsWith(" " & Hospital() & " ", text)
        ' The outlet given at sign-in, Ward 3, appears in the export heading.
        Assert.Contains("Status (Outlet : Ward 3 ) S.No Group", text)
        Assert.Contains(Site.Lines & " Printed User : ravi Date Time : " & Stamp(), text)
        ' The body ends at the export's last row, so none of the page markup follows the file.
        Assert.EndsWith("</td></tr>", body)
    End Sub

    <Fact>
    Public Sub PostedContentIsExported()
        Dim client As HttpClient = Site.SignedIn()
        Dim docNo As String = Site.AddRequisition("S")
        ' The hdn_value text is posted with hidden_button and written into the document as sent,
        ' after the title.
        Dim answer As HttpResponseMessage = Site.PostBack(client, docNo, Site.GetPage(client, docNo), "hidden_button", "hdn_value", "Pending: 3 lines")
        Assert.Equal("PendingPrerequestList.doc", answer.Content.Headers.ContentDisposition.FileName)
        Dim body As String = answer.Content.ReadAsStringAsync().Result
        Assert.StartsWith(" " & Hospital() & " Requisition Status Pending: 3 lines Date and Time : " & Stamp(), Site.Text(body))
        Assert.EndsWith("Printed User : ravi</span><br><span style='color:Purple;'></span>", body)
    End Sub

    <Fact>
    Public Sub DatabaseFailureIsLoggedWhileThePageAnswers()
        Dim client As HttpClient = Site.SignedIn()
        Dim docNo As String = Site.AddRequisition("S")
        ' Only log text written after this offset is read, so entries from other tests cannot
        ' satisfy the checks. The offset is 0 when no log exists yet.
        Dim logged As Long = If(File.Exists(Site.LogFile), New FileInfo(Site.LogFile).Length, 0)
        Site.StopDatabase()
        Try
            ' GetStringAsync throws on a non-success status, so this call alone shows the page
            ' still answered after the query failed.
            Dim html As String = Site.GetPage(client, docNo)
            Assert.DoesNotContain("Gloves", html)
            Dim log As String = File.ReadAllText(Site.LogFile).Substring(CInt(logged))
            Assert.Contains("Method : FillRpt , Exception: ", log)
            Assert.Contains("at IndentBLL.GetRequisitionStoreStatus", log)
        Finally
            ' The database is restarted even when an assertion fails, so later tests in the
            ' fixture have it.
            Site.Run(Site.StartScript)
        End Try
    End Sub

    <Fact>
    Public Sub BrowserShowsTheNoDataFoundWarning()
        Using browser As ChromeDriver = Site.Browser("NONE")
            Assert.Equal("Warning", browser.FindElement(By.CssSelector(".ui-dialog-title")).Text)
            ' The dialog text is read trimmed, without the trailing space of the script's message.
            Assert.Equal("No Data Found", browser.FindElement(By.CssSelector(".ui-dialog-content")).Text)
        End Using
    End Sub

    <Fact>
    Public Sub BrowserRunsThePageScripts()
        Using browser As ChromeDriver = Site.Browser(Site.AddRequisition("S"))
            browser.ExecuteScript("ChagePageView()")
            Assert.True(browser.FindElement(By.Id("tblPendingSearch")).Displayed)
            Assert.False(browser.FindElement(By.Id("dvProductGroupTable")).Displayed)
            ' Clicking the date field must open the jQuery UI date picker.
            browser.FindElement(By.Id("txtFromDate")).Click()
            Assert.True(browser.FindElement(By.Id("ui-datepicker-div")).Displayed)
        End Using
    End Sub
End Class
