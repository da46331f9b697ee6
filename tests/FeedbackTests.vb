''' <summary>
''' Help > Feedback and Questions: the wizard's steps and its message, sent to the services'
''' stand-in, which writes it into its mail folder.
''' </summary>
Public Class FeedbackTests
    ''' <summary>
    ''' Opens Feedback from the menu; Steps drives it, other dialogs are recorded and closed.
    ''' </summary>
    Private Sub Feedback(ByVal Main As Fibonacci.FormMain, ByVal Steps As Action(Of Fibonacci.Feedback))
        ' Any dialog other than the wizard is closed so that it does not block; the wizard itself
        ' is handed to Steps.
        Answering(Sub() Main.FeedbackAndQuestionsToolStripMenuItem.PerformClick(),
                  Sub(Dialog) If TypeOf Dialog Is Fibonacci.Feedback Then Steps(Dialog) Else Dialog.Close())
    End Sub

    ''' <summary>
    ''' Each input goes into whichever box the current page shows, and then Next is clicked. The
    ''' inputs must therefore follow the page order: name, address, repeated address, comment.
    ''' </summary>
    Private Sub Type(ByVal Wizard As Fibonacci.Feedback, ByVal ParamArray Inputs() As String)
        For Each Input As String In Inputs
            If Wizard.TextBoxInput.Visible Then Wizard.TextBoxInput.Text = Input Else Wizard.TextBoxComments.Text = Input
            Wizard.btnNext.PerformClick()
        Next
    End Sub

    <Fact>
    Public Sub FeedbackArrivesAsOneMessage()
        StartServices()
        NewDatabase()
        ' The mail folder keeps messages from earlier runs, so the test checks the change in file
        ' count rather than the total.
        Dim Before As Integer = IO.Directory.GetFiles(MailFolder).Length
        Dim Main As Fibonacci.FormMain = Start()
        Try
            Seen.Clear()
            Feedback(Main, Sub(Wizard) Type(Wizard, "Ann Lee", "ann@lee.example", "ann@lee.example", "How do I add days?"))
            Assert.Contains(Seen, Function(Text) Text.Contains("Your message has been sent."))
            Dim Sent As String() = IO.Directory.GetFiles(MailFolder)
            Assert.Equal(Before + 1, Sent.Length)
            ' The newest file by write time is taken as this test's message.
            Dim Message As String = IO.File.ReadAllText(Sent.OrderBy(Function(Name) IO.File.GetLastWriteTime(Name)).Last)
            Assert.Contains("Subject: Feedback from Ann Lee about Fibonacci Market Timer 3.0", Message)
            Assert.Contains("From: ann@lee.example", Message)
            Assert.Contains("Reply-To: ann@lee.example", Message)
            ' The To line is the program's own address, not the one typed into the wizard.
            Assert.Contains("To: feedback@mail.example", Message)
            Assert.Contains("Status: ", Message)
            Assert.Contains("PID: " & Main.FibCEDataSet.SysSetup(0).PID, Message)
            Assert.Contains("HDSN: " & Fibonacci.ProdStatus.StatusInfo.HDSN, Message)
            ' Deliver writes the headers, a blank line and then the body, so the typed comment
            ' ends the file.
            Assert.EndsWith("How do I add days?", Message)
            ' After a successful send, the wizard must have closed itself.
            Assert.False(Application.OpenForms.OfType(Of Fibonacci.Feedback).Any)
        Finally
            Main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub WizardStopsABadAddressAMismatchAndAnEmptyComment()
        StartServices()
        NewDatabase()
        Dim Before As Integer = IO.Directory.GetFiles(MailFolder).Length
        Dim Main As Fibonacci.FormMain = Start()
        Dim Pages As New List(Of String)
        Try
            Feedback(Main, Sub(Wizard)
                               ' An address without @ is refused, so the wizard stays on the
                               ' address page.
                               Type(Wizard, "Ann Lee", "ann.lee.example")
                               Pages.Add(Wizard.TabPage1.Text)
                               ' The address is now accepted, but the repeated address does not
                               ' match it, so the wizard stays on the verify page.
                               Type(Wizard, "ann@lee.example", "ann@lee.exampl")
                               Pages.Add(Wizard.TabPage1.Text)
                               ' The repeat now matches, but the empty comment keeps the wizard on
                               ' the comments page, whose title ends in a space.
                               Type(Wizard, "ann@lee.example", "")
                               Pages.Add(Wizard.TabPage1.Text)
                               Wizard.Close()
                           End Sub)
            Assert.Equal({"Your Email Address", "Please Verify Your Email Address", "Your Comments/Questions "}, Pages)
            ' No page got past its check, so no message reached the mail folder.
            Assert.Equal(Before, IO.Directory.GetFiles(MailFolder).Length)
        Finally
            Main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub FailureIsReportedAndFeedbackStaysOpen()
        ' The services are stopped so that sending fails.
        StopServices()
        NewDatabase()
        Dim Main As Fibonacci.FormMain = Start()
        Dim StillOpen As Boolean
        Try
            Seen.Clear()
            Answering(Sub() Main.FeedbackAndQuestionsToolStripMenuItem.PerformClick(),
                      Sub(Dialog)
                          If TypeOf Dialog Is Fibonacci.Feedback Then
                              Type(Dialog, "Ann Lee", "ann@lee.example", "ann@lee.example", "How do I add days?")
                          Else
                              ' The failure report is closed. Whether the wizard is still visible
                              ' is checked half a second later, after this handler has returned,
                              ' and then the wizard is closed so that its dialog run ends.
                              Dialog.Close()
                              Dim Wizard As Form = Application.OpenForms.OfType(Of Fibonacci.Feedback).Single
                              Dim Later As New Timer With {.Interval = 500, .Enabled = True}
                              AddHandler Later.Tick, Sub()
                                                         Later.Stop()
                                                         StillOpen = Wizard.Visible
                                                         Wizard.Close()
                                                     End Sub
                          End If
                      End Sub)
            Assert.Contains("TransmissionForm SendEmailCompleted", Seen(1))
            Assert.True(StillOpen)
        Finally
            Main.Close()
            ' The services are restarted even on failure, so later tests find them running.
            StartServices()
        End Try
    End Sub
End Class
