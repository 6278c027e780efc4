Imports System.Reflection

''' <summary>
''' Runs against the stand-ins that stubs/up.sh starts: the sample company (unpaid) on MariaDB and
''' the SMS gateway, which logs each message it accepts.
''' </summary>
Public Class MeldeRioTests
    Private Const GatewayLog As String = "/tmp/smsgateway.log"
    ''' <summary>
    ''' Each test gets a fresh copy of the local outbox file, since xUnit builds a new instance per
    ''' test.
    ''' </summary>
    Private ReadOnly outbox As CData = FreshCopy("smsbox.tornetra")
    Private ReadOnly company As CData

    Sub New()
        Assert.True(SetConnctiontomySql("meldeco"))
        company = New CData()
        ' Resets the shared company rows before each test: balances go to zero, the sent and fault
        ' logs are emptied, and mainpass is set to the password the gateway accepts here.
        For Each sql As String In {"update clientstable set currbal = 0, retbal = 0", "delete from sentsms", "delete from faultsms",
                                   "update maingen set mainpass = 'gwpass'"}
            company.DatabaseCommand(sql)
        Next
    End Sub

    Private Function LoginWith(ByVal password As String) As LoginForm1
        Dim login As New LoginForm1
        Ctl(Of Control)(login, "txtCompCode").Text = "101"
        Ctl(Of Control)(login, "txtEuser").Text = "sample"
        Ctl(Of Control)(login, "txtEPass").Text = password
        Return login
    End Function

    Private Sub Queue(ByVal number As String, ByVal text As String)
        ' Single quotes in the text are doubled so the SQL literal stays closed; the number goes
        ' in unchanged.
        outbox.DatabaseCommand("insert into outbox (smstxt, edate, etime, snumber, ecode, ename) values ('" &
                               text.Replace("'", "''") & "', '12/15/2026', '10:00', '" & number & "', '7', 'Client')")
    End Sub

    ''' <summary>
    ''' Logs the sample client in as the login window checks it, with the balance the test gives,
    ''' then opens the main window on the test's outbox and runs the queue.
    ''' </summary>
    Private Function Run(ByVal balance As Integer, ByVal Optional cancelled As Boolean = False) As frmMain
        company.DatabaseCommand("update clientstable set currbal = " & balance)
        ' chkLoginUser is called directly instead of OK_Click, and the assert stops the test when
        ' the login is not accepted.
        Assert.True(CBool(CallPrivate(LoginWith("sample123"), "chkLoginUser")))
        Dim main As New frmMain
        ' The outbox must be set before frmMain_Load, so that the window lists the test's queue.
        SetPrivate(main, "objDataAcc", outbox)
        Click(main, "frmMain_Load")
        If cancelled Then Click(main, "btnCancel_Click")
        CallPrivate(main, "TestNumbers")
        Return main
    End Function

    Private Function Status(ByVal main As frmMain) As String
        Return Ctl(Of StatusStrip)(main, "MainSP").Items("Ts").Text
    End Function

    Private Function GatewayLines() As String()
        ' A missing log file means no message has reached the gateway yet, which counts as zero
        ' lines.
        Return If(IO.File.Exists(GatewayLog), IO.File.ReadAllLines(GatewayLog), New String() {})
    End Function

    Private Function Count(ByVal data As CData, ByVal table As String) As Long
        Return CLng(Scalar(data, "select count(*) from " & table))
    End Function

    <Fact>
    Sub OpenFillsInTheLastCompanyAndUser()
        ' The saved company and user are what LoginForm1_Load is expected to put back in the
        ' boxes.
        savedataToReg("COMPANYsms", "101")
        savedataToReg("USERsms", "sample")
        Dim login As New LoginForm1
        Click(login, "LoginForm1_Load")
        Assert.Equal("101", Ctl(Of Control)(login, "txtCompCode").Text)
        Assert.Equal("sample", Ctl(Of Control)(login, "txtEuser").Text)
    End Sub

    <Fact>
    Sub WrongPasswordIsRefused()
        Dim login As LoginForm1 = LoginWith("wrong")
        Click(login, "OK_Click")
        Assert.Equal("دخول غير مسموح", Ctl(Of Control)(login, "txtSSS").Text)
    End Sub

    <Fact>
    Sub RightPasswordOpensTheMainWindowWithTheCompanyAndTheQueue()
        Queue("01001234567", "one")
        Queue("01001234567", "two")
        ' The login shows the default frmMain instance from My.Forms, so the test fetches that
        ' instance by reflection and gives it the outbox first.
        Dim forms As Object = GetType(frmMain).Assembly.GetType("MeldeRio.My.MyProject").GetProperty("Forms", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
        Dim main As frmMain = DirectCast(forms.GetType().GetProperty("frmMain").GetValue(forms), frmMain)
        SetPrivate(main, "objDataAcc", outbox)
        ' Clearing the saved user lets the last assert show that a successful login stores it.
        savedataToReg("USERsms", "")
        Dim login As LoginForm1 = LoginWith("sample123")
        Click(login, "OK_Click")
        Assert.Equal("متصل", Ctl(Of Control)(login, "txtSSS").Text)
        Assert.True(main.Visible)
        Assert.EndsWith("Sample Company", main.Text)
        ' A count of 2 is the two queued messages; a balance of 0 comes from the constructor's
        ' reset.
        Assert.Equal({"SampleCo", "0", "2"}, {Ctl(Of Control)(main, "lblNike").Text, Ctl(Of Control)(main, "lblCurrBal").Text, Ctl(Of Control)(main, "lblCount").Text})
        Assert.Equal("sample", getdataFromReg("USERsms"))
        main.Hide()
    End Sub

    <Fact>
    Sub HelpOpensItsWindowAndCancelClosesTheLogin()
        Dim login As New LoginForm1
        ' The window is shown so that Cancel has something to close and dispose.
        login.Show()
        Click(login, "btnHelp_Click")
        Assert.True(Application.OpenForms.OfType(Of frmHelp).Single().Visible)
        Application.OpenForms.OfType(Of frmHelp).Single().Close()
        Click(login, "Cancel_Click")
        Assert.True(login.IsDisposed)
    End Sub

    <Fact>
    Sub RunChargesSendsAndMovesEachQueuedMessage()
        ' The expected total of 3 parts allows one part for the short text and two for the 80
        ' Arabic letters; 10 − 3 leaves the balance at 7.
        Dim arabic As String = New String("س"c, 80)
        Queue("01001234567", "Offer #1, it's today")
        Queue("01112345678", arabic)
        Dim before As Integer = GatewayLines().Length
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' en-GB writes dates day first; the culture is put back in Finally, so later tests run in
        ' the one they started with.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        Dim main As frmMain
        Try
            main = Run(10)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try

        ' The # and the apostrophe reach the gateway unchanged, and the log keeps the order in
        ' which the rows were sent.
        Assert.Equal({"01001234567" & vbTab & "SampleCo" & vbTab & "Offer #1, it's today", "01112345678" & vbTab & "SampleCo" & vbTab & arabic},
                     GatewayLines().Skip(before))
        Assert.Equal(7, CInt(Scalar(company, "select currbal from clientstable where ecode = 101")))
        Assert.Equal(3L, CLng(Scalar(company, "select sum(smscount) from sentsms")))
        ' Sent rows leave the outbox and appear in sentbox in queue order.
        Assert.Equal(0L, Count(outbox, "outbox"))
        Assert.Equal({"Offer #1, it's today", arabic}, outbox.QueryDatabase("select smstxt from sentbox order by eid").Rows.Cast(Of DataRow)().Select(Function(r) r.Item(0).ToString()))
        ' A day/month culture still writes the date literal month first.
        Assert.Equal(Date.Today.ToString("MM\/dd\/yyyy"), Scalar(outbox, "select edate from sentbox"))
        Assert.Equal("2", Ctl(Of Control)(main, "lblC01").Text)
    End Sub

    <Fact>
    Sub RunStopsOnABadNumberOrAShortBalance()
        ' A ten-digit number stops the run, with nothing sent and the row kept.
        Queue("0100123456", "ten digits")
        Dim before As Integer = GatewayLines().Length
        Dim main As frmMain = Run(5)
        Assert.Equal("اكمل البيانات", Status(main))
        Assert.Equal(1L, Count(outbox, "outbox"))

        outbox.DatabaseCommand("delete from outbox")
        Queue("01001234567", New String("x"c, 80))
        ' With a balance of 1 the 80-character text is refused: the balance is not touched and the
        ' gateway log gains no line.
        main = Run(1)
        Assert.Equal("الرصيد غير كافى", Status(main))
        Assert.Equal(1L, Count(outbox, "outbox"))
        Assert.Equal(1, CInt(Scalar(company, "select currbal from clientstable")))
        Assert.Equal(before, GatewayLines().Length)
    End Sub

    <Fact>
    Sub GatewayErrorOrNoAnswerIsRecordedAsAFaultAndTheMessageStaysQueued()
        ' A wrong mainpass makes the gateway answer -1, its code for a failed login.
        company.DatabaseCommand("update maingen set mainpass = 'wrong'")
        Queue("01001234567", "refused")
        Dim main As frmMain = Run(5)
        Assert.Equal("Error no -1", Status(main))
        Dim fault As DataRow = company.QueryDatabase("select * from faultsms").Rows(0)
        Assert.Equal({"-1", "1", "refused"}, {fault.Item("retErr").ToString(), fault.Item("smscount").ToString(), fault.Item("smstxt").ToString()})
        ' The failed message's one part is added to retbal.
        Assert.Equal(1, CInt(Scalar(company, "select retbal from clientstable")))
        Assert.Equal({1L, 0L}, {Count(outbox, "outbox"), Count(outbox, "sentbox")})
        Assert.Equal("0", Ctl(Of Control)(main, "lblC01").Text)

        ' No gateway listens on the discard port: the call throws.
        Dim settings As Configuration.SettingsBase = DirectCast(GetType(frmMain).Assembly.GetType("MeldeRio.My.MySettings").GetProperty("Default").GetValue(Nothing), Configuration.SettingsBase)
        Dim url As Object = settings("CyveliaSms_VLsms_Service")
        ' The old URL is put back in Finally, so later tests reach the gateway again.
        settings("CyveliaSms_VLsms_Service") = "http://localhost:9/Service.asmx"
        Try
            company.DatabaseCommand("update maingen set mainpass = 'gwpass'")
            main = Run(5)
        Finally
            settings("CyveliaSms_VLsms_Service") = url
        End Try
        Assert.StartsWith("Error no ", Status(main))
        ' A thrown call also counts as a fault: it adds a second faultsms row and brings retbal to
        ' 2, and the message stays queued.
        Assert.Equal({2L, 2L}, {Count(company, "faultsms"), CLng(Scalar(company, "select retbal from clientstable"))})
        Assert.Equal({1L, 0L}, {Count(outbox, "outbox"), Count(outbox, "sentbox")})
    End Sub

    <Fact>
    Sub CancelStopsBetweenRows()
        Queue("01001234567", "first")
        Queue("01001234567", "second")
        ' Cancel is clicked before the run starts, yet the first row goes out; the second stays in
        ' the outbox.
        Run(5, cancelled:=True)
        Assert.Equal("second", Scalar(outbox, "select smstxt from outbox"))
    End Sub
End Class
