''' <summary>
''' The usage days: About, its Refresh (with the sites it brings) and Recharge, Calculate's recheck
''' and Upgrade, against the services' stand-in, which always refuses days.
''' </summary>
Public Class LicenceTests
    ''' <summary>
    ''' Refused scans every text kept in Seen, so it holds if any modal window shown since the last
    ''' Seen.Clear carried the refusal; each test clears Seen just before the step it checks.
    ''' </summary>
    Private Function Refused() As Boolean
        Return Seen.Exists(Function(Text) Text.Contains("No usage days are available for this product ID."))
    End Function

    ''' <summary>
    ''' True while any TransmissionForm is open; the tests wait for it to be gone to know that an
    ''' exchange with the services has ended.
    ''' </summary>
    Private Function Transmitting() As Boolean
        Return Application.OpenForms.OfType(Of Fibonacci.TransmissionForm).Any
    End Function

    <Fact>
    Public Sub AboutShowsNoDaysAndRefreshBringsTheRefusal()
        ' StartServices returns at once while the process is still running, so every test can call
        ' it cheaply.
        StartServices()
        NewDatabase()
        Dim Main As Fibonacci.FormMain = Start()
        Dim About As Fibonacci.About = Fibonacci.My.MyProject.Forms.About
        Try
            Main.TSAbout.PerformClick()
            Pump()
            ' About is read through My.MyProject.Forms, the same default instance that TSAbout
            ' shows, so its labels can be checked directly.
            Assert.Equal(Main.FibCEDataSet.SysSetup(0).PID, About.ProductID.Text)
            Assert.Equal("0", About.lblDays.Text)
            Assert.Equal(Color.HotPink, About.lblDays.BackColor)
            ' Seen is cleared after About opens, so only windows raised by the Refresh count
            ' toward Refused.
            Seen.Clear()
            Answering(Sub()
                          About.btnRefresh.PerformClick()
                          ' About must be hidden while the refresh runs; WaitFor then pumps for up
                          ' to 20 seconds until it shows again, and returns False if it never
                          ' does.
                          Assert.False(About.Visible)
                          Assert.True(WaitFor(Function() About.Visible))
                      End Sub)
            Assert.True(Refused)
            Assert.Equal(0, Fibonacci.ProdStatus.StatusInfo.DaysLeft)
            Assert.Equal("0", About.lblDays.Text)
        Finally
            Main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub RefreshHandsTheServicesSitesToTheSecondTabInTurn()
        StartServices()
        NewDatabase()
        Dim Main As Fibonacci.FormMain = Start()
        Dim About As Fibonacci.About = Fibonacci.My.MyProject.Forms.About
        Dim Config As New Xml.XmlDocument
        Config.Load(IO.Path.Combine(MailFolder, "..", "Services.exe.config"))
        ' curSiteNumber is private, so it is read by reflection after each switch to the second
        ' tab to learn which Module1.Sites entry was used.
        Dim SiteNumber As Reflection.FieldInfo = GetType(Fibonacci.FormMain).GetField("curSiteNumber", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Try
            Main.TSAbout.PerformClick()
            Answering(Sub()
                          About.btnRefresh.PerformClick()
                          Assert.True(WaitFor(Function() About.Visible))
                      End Sub)
            About.Close()
            Seen.Clear()
            ' Mono's WebBrowser has no engine, so the address handed to its Navigate is read back.
            For Each Address As String In Config.SelectSingleNode("//add[@key='Sites']/@value").Value.Split(" "c)
                Answering(Sub() Main.TabControl1.SelectedTab = Main.TabPage2)
                Assert.Equal(Address, Fibonacci.Module1.Sites(CInt(SiteNumber.GetValue(Main))).SiteURL)
                Answering(Sub() Main.TabControl1.SelectedTab = Main.TabPage1)
            Next
            ' An empty Seen shows that no tab switch opened a modal window.
            Assert.Empty(Seen)
        Finally
            Main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub RechargeEndsInTheErrorDialogAndPassesTheHdsnEncoded()
        ' The services are not started here; the assertion expects Recharge to end in a single
        ' window whose text names About btnAddDays_Click.
        NewDatabase()
        Dim Main As Fibonacci.FormMain = Start()
        Try
            Main.TSAbout.PerformClick()
            Seen.Clear()
            Answering(Sub() Fibonacci.My.MyProject.Forms.About.btnAddDays.PerformClick())
            Assert.Contains("About btnAddDays_Click", Assert.Single(Seen))
            Dim HDSN As String = Fibonacci.ProdStatus.StatusInfo.HDSN
            Assert.False(String.IsNullOrEmpty(HDSN))
            ' The suffix adds characters that base64 and URLs treat specially; escaping the result
            ' must change nothing, so Encypher has to yield URL-safe text.
            Dim Encoded As String = Fibonacci.ProdStatus.Encypher(HDSN & "+/?&=")
            Assert.Equal(Uri.EscapeDataString(Encoded), Encoded)
            ' Mapping '-' back to '+' and '_' to '/' and padding with '=' to a multiple of four
            ' restores standard base64: 22 characters get (4 - 22 Mod 4) Mod 4 = 2 pads, 24 get
            ' none.
            Dim Base64 As String = Encoded.Replace("-", "+").Replace("_", "/")
            Base64 &= New String("="c, (4 - Base64.Length Mod 4) Mod 4)
            Assert.Equal(HDSN & "+/?&=", Text.Encoding.UTF8.GetString(Convert.FromBase64String(Base64)))
        Finally
            Main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub RefreshWithTheServicesStoppedReportsTheFailureAndGoesOn()
        ' StopServices kills the process and waits for it, so the refresh has nothing to reach;
        ' the Finally starts it again for the tests that follow.
        StopServices()
        NewDatabase()
        Dim Main As Fibonacci.FormMain = Start()
        Dim About As Fibonacci.About = Fibonacci.My.MyProject.Forms.About
        Try
            Main.TSAbout.PerformClick()
            Seen.Clear()
            Answering(Sub()
                          About.btnRefresh.PerformClick()
                          Assert.True(WaitFor(Function() About.Visible))
                      End Sub)
            ' Exactly one modal window is expected, the report naming TransmissionForm
            ' GetSitesCompleted, after which no TransmissionForm remains and FormMain is still
            ' shown.
            Assert.Contains("TransmissionForm GetSitesCompleted", Assert.Single(Seen))
            Assert.False(Transmitting)
            Assert.True(Main.Visible)
        Finally
            Main.Close()
            StartServices()
        End Try
    End Sub

    <Fact>
    Public Sub CalculateAfterElevenHoursRechecksAndSendsTheUserToAbout()
        StartServices()
        NewDatabase()
        Dim Main As Fibonacci.FormMain = Start()
        ' Twelve hours back is past the eleven hours the test's name gives for the recheck.
        Dim Loaded As Date = Now.AddHours(-12)
        Try
            Main.btnCalculate.Tag = Loaded
            Seen.Clear()
            ' No for the offer of a new ticker (Mono's Yes/No box doesn't close), and for the rest.
            Answering(Sub()
                          Main.btnCalculate.PerformClick()
                          Assert.True(WaitFor(Function() Not Transmitting()))
                      End Sub, Sub(Dialog) Dialog.DialogResult = DialogResult.No)
            Assert.Contains(Seen, Function(Text) Text.Contains("Your usage days have run out."))
            Assert.True(Refused)
            Assert.True(Fibonacci.My.MyProject.Forms.About.Visible)
            ' The Tag keeps the old time, so the refused recheck records no new one.
            Assert.Equal(Loaded, Main.btnCalculate.Tag)
        Finally
            Main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub UpgradeIsRefused()
        StartServices()
        NewDatabase()
        Dim Main As Fibonacci.FormMain = Start()
        Try
            Seen.Clear()
            Answering(Sub()
                          Main.UpgradeToolStripMenuItem.PerformClick()
                          ' Upgrade is checked the same way: wait until no TransmissionForm is
                          ' open, then look for the refusal in Seen.
                          Assert.True(WaitFor(Function() Not Transmitting()))
                      End Sub)
            Assert.True(Refused)
        Finally
            Main.Close()
        End Try
    End Sub
End Class
