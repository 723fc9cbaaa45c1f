' Starts the site with start.sh for the tests and stops it after them; signs in, posts back and adds test data.
Public Class Site
    Implements IDisposable

    Public Const Url As String = "http://127.0.0.1:8080/"
    ''' <summary>
    ''' The query key comes last, so callers append only the document number.
    ''' </summary>
    Public Const Page As String = Url & "Indent/StoreRequisitionDetails.aspx?ReqNo="
    ''' <summary>
    ''' Four levels up from the test output folder is the repository root, where start.sh and src
    ''' are.
    ''' </summary>
    Public Shared ReadOnly RepoDir As String = Path.GetFullPath(Path.Combine(AppContext.BaseDirectory, "../../../.."))
    Public Shared ReadOnly StartScript As String = Path.Combine(RepoDir, "start.sh")
    Public Shared ReadOnly LogFile As String = Path.Combine(RepoDir, "src/App_Data/Indent.log")

    ''' <summary>
    ''' xUnit builds one Site per test class through IClassFixture and disposes it after the class.
    ''' NOT EXISTS keeps a rerun from adding a second hospital row.
    ''' </summary>
    Public Sub New()
        Run(StartScript)
        Sql("INSERT INTO hospital SELECT 'City Hospital', '12 Main Road, Kochi', '0484 123456' WHERE NOT EXISTS (SELECT 1 FROM hospital)")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Run(StartScript, "stop")
    End Sub

    ''' <summary>
    ''' Waits for the process and fails the calling test on any nonzero exit code.
    ''' </summary>
    Public Shared Sub Run(ByVal file As String, ParamArray args() As String)
        Using p As Process = Process.Start(New ProcessStartInfo(file, args) With {.WorkingDirectory = RepoDir})
            p.WaitForExit()
            Assert.Equal(0, p.ExitCode)
        End Using
    End Sub

    ' Stops PostgreSQL in the folder where start.sh keeps it: as root, in the postgres user's home.
    Public Shared Sub StopDatabase()
        ' -m fast ends open sessions instead of waiting for clients. Without root, run/db resolves
        ' against RepoDir, the working directory Run sets.
        Dim pgCtl() As String = {"/usr/lib/postgresql/15/bin/pg_ctl", "-D", If(Environment.UserName = "root", "/var/lib/postgresql/requisition-status", "run/db"), "-m", "fast", "stop"}
        ' As root, pg_ctl runs as the postgres user through runuser; otherwise it runs directly
        ' with the remaining arguments.
        If Environment.UserName = "root" Then Run("runuser", {"-u", "postgres", "--"}.Concat(pgCtl).ToArray()) Else Run(pgCtl(0), pgCtl.Skip(1).ToArray())
    End Sub

    Public Shared Function Sql(ByVal text As String, ParamArray values() As Object) As Object
        ' With pooling off, no idle connection outlives the call.
        Using conn As New NpgsqlConnection("Host=127.0.0.1;Port=5433;Database=indent;Username=postgres;Pooling=false")
            conn.Open()
            Using cmd As New NpgsqlCommand(text, conn)
                For i As Integer = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("p" & i, values(i))
                Next
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ' A requisition of three lines, one each in numbers, packs and boxes; reqTo "S" asks the store.
    Public Shared Function AddRequisition(ByVal reqTo As String) As String
        ' A fresh number for each call keeps tests that share the database from colliding.
        Dim docNo As String = "T" & Guid.NewGuid().ToString("N").Substring(0, 12)
        ' The VALUES lists are positional, so their order must match the table's columns.
        Sql("INSERT INTO requisition VALUES (@p0, '2026-12-14', 'Main Outlet', 'Cardiology', 'Central Store', 'anna', 'Central Store', @p1)", docNo, reqTo)
        Sql("INSERT INTO requisition_item VALUES (@p0, 1, 'Surgical', 'GLV01', 'Gloves', 1, 'N', 20, 10, 'Approved', 'Approved', 'Issued'), " &
            "(@p0, 2, 'Drugs', 'PCM500', 'Paracetamol', 10, 'S', 5, 0, 'Approved', 'Pending', 'Not issued'), " &
            "(@p0, 3, 'Consumables', 'SYR5', 'Syringe', 100, 'B', 2, 2, 'Pending', 'Pending', 'Not issued')", docNo)
        Return docNo
    End Function

    ' The requisition's lines as the page and the exports show them, tags left out.
    Public Const Lines As String = "1 Surgical Central Store GLV01 Gloves 1 No. 20 10 Approved Approved Issued " &
        "2 Drugs Central Store PCM500 Paracetamol 10 Pack 5 0 Approved Pending Not issued " &
        "3 Consumables Central Store SYR5 Syringe 100 Box 2 2 Pending Pending Not issued"

    ' The markup's text: tags left out, white space collapsed.
    Public Shared Function Text(ByVal html As String) As String
        ' Each tag becomes a space before spaces collapse, so <td>5</td><td>0</td> gives " 5 0 "
        ' and neighbouring cells stay apart.
        Return Regex.Replace(Regex.Replace(html, "<[^>]*>", " "), "\s+", " ")
    End Function

    Public Shared Function Client() As HttpClient
        ' Redirects are left unfollowed so tests can see the 302 and its Location header. Each
        ' client keeps its own cookies, and so its own session.
        Return New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer(), .AllowAutoRedirect = False})
    End Function

    ' Posts the sign-in stand-in's form as user ravi of outlet Ward 3.
    Public Shared Function SignIn(ByVal client As HttpClient, ByVal returnUrl As String) As HttpResponseMessage
        Dim form As New Dictionary(Of String, String) From {{"UserName", "ravi"}, {"OutletName", "Ward 3"}}
        ' EscapeDataString encodes the slash and question mark, so the return URL stays a single
        ' query value.
        Return client.PostAsync(Url & "SignIn.axd?ReturnUrl=" & Uri.EscapeDataString(returnUrl), New FormUrlEncodedContent(form)).Result
    End Function

    Public Shared Function SignedIn() As HttpClient
        Dim result As HttpClient = Client()
        ' The return target does not matter here; the 302 shows the handler stored the user in the
        ' session.
        Assert.Equal(HttpStatusCode.Found, SignIn(result, "/").StatusCode)
        Return result
    End Function

    Public Shared Function GetPage(ByVal client As HttpClient, ByVal docNo As String) As String
        Return client.GetStringAsync(Page & docNo).Result
    End Function

    ' Posts the page back as its form does, with the named button clicked and the given name, value pairs.
    Public Shared Function PostBack(ByVal client As HttpClient, ByVal docNo As String, ByVal html As String, ByVal button As String, ParamArray fields() As String) As HttpResponseMessage
        ' A submit button's name in the form is what makes WebForms raise its click, so any value
        ' will do.
        Dim form As New Dictionary(Of String, String) From {{button, "x"}}
        ' Copies the page's hidden __ fields, such as the view state, matching the attribute order
        ' WebForms writes and decoding entities back to raw values.
        For Each m As Match In Regex.Matches(html, "<input type=""hidden"" name=""(__\w+)"" id=""\w+"" value=""([^""]*)""")
            form(m.Groups(1).Value) = WebUtility.HtmlDecode(m.Groups(2).Value)
        Next
        ' Fields come in name, value pairs; a later pair overrides an earlier one.
        For i As Integer = 0 To fields.Length - 1 Step 2
            form(fields(i)) = fields(i + 1)
        Next
        Dim answer As HttpResponseMessage = client.PostAsync(Page & docNo, New FormUrlEncodedContent(form)).Result
        Assert.Equal(HttpStatusCode.OK, answer.StatusCode)
        Return answer
    End Function

    ' Chromium at the requisition, signed in through the stand-in's form.
    Public Shared Function Browser(ByVal docNo As String) As ChromeDriver
        Dim options As New ChromeOptions With {.BinaryLocation = "/usr/bin/chromium"}
        options.AddArguments("--headless", "--no-sandbox", "--disable-gpu", "--disable-quic", "--no-first-run",
                             "--disable-background-networking", "--disable-component-update", "--disable-sync")
        Dim driver As New ChromeDriver(ChromeDriverService.CreateDefaultService("/usr/bin", "chromedriver"), options)
        Try
            ' The implicit wait lets each FindElement retry for up to ten seconds while pages
            ' load.
            driver.Manage().Timeouts().ImplicitWait = TimeSpan.FromSeconds(10)
            driver.Navigate().GoToUrl(Page & docNo)
            driver.FindElement(By.Name("UserName")).SendKeys("ravi")
            driver.FindElement(By.Name("OutletName")).SendKeys("Ward 3")
            driver.FindElement(By.CssSelector("input[type=submit]")).Click()
            ' Finding StoreRequisition confirms the redirect back to the page has finished.
            driver.FindElement(By.Id("StoreRequisition"))
            Return driver
        Catch
            ' The driver and its browser are disposed when sign-in fails, then the error is
            ' rethrown.
            driver.Dispose()
            Throw
        End Try
    End Function
End Class
