' Runs a multi-step feedback wizard on one text box that collects a name, an email address, a
' repeat of that address and free comments. These values are written into the FeedbackEmail object
' created when the form loads. Seq records the current step. GoNext validates the input for that
' step, stores it and moves forward, while GoBack restores earlier values and moves backward. At
' the Comments step the message body is assembled and handed to a new TransmissionForm for
' sending.
Imports Fibonacci.com.belvirio

Public Class Feedback

    Enum EmailSequence
        Name
        Email
        VerifyEmail
        Business
        Employees
        Comments
    End Enum
    ''' <summary>
    ''' Starts at Name, so the first press of Next or Enter treats the text box content as the
    ''' sender's name.
    ''' </summary>
    Dim Seq As EmailSequence = EmailSequence.Name
    ''' <summary>
    ''' Keeps the typed name so GoBack can put it back into the text box, because the name is
    ''' otherwise only embedded in the subject line.
    ''' </summary>
    Private SenderName As String

    Private Sub Feedback_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dispose(True)
    End Sub

    Private Sub Feedback_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        FeedbackEmail = New Email.EmailInfo
    End Sub

    ''' <summary>
    ''' Fills the whole client rectangle with a linear gradient; the brush and the Graphics object
    ''' are both released before returning.
    ''' </summary>
    Private Sub DrawGradient(ByVal color1 As Color, ByVal color2 As Color, ByVal mode As Drawing2D.LinearGradientMode)
        Dim brush = New System.Drawing.Drawing2D.LinearGradientBrush( _
            New RectangleF(0, 0, Me.Width, Me.Height), _
            color1, color2, mode)
        Dim g As Graphics = Me.CreateGraphics
        g.FillRectangle(brush, _
            New RectangleF(0, 0, Me.Width, Me.Height))
        g.Dispose()
        brush.Dispose()
    End Sub

    ''' <summary>
    ''' Runs on every repaint, so the gradient is redrawn and focus returns to whichever input box
    ''' is currently shown.
    ''' </summary>
    Private Sub Feedback_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            DrawGradient(Color.White, Color.OldLace, Drawing2D.LinearGradientMode.Vertical)
            If TextBoxInput.Visible Then
                TextBoxInput.Focus()
            ElseIf TextBoxComments.Visible Then
                TextBoxComments.Focus()
            End If
        Catch ex As Exception
            ReportError("Feedback Paint line: " & Erl() & " ", ex)
        End Try
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        GoNext()
    End Sub

    ''' <summary>
    ''' Each branch either shows a tooltip and leaves Seq unchanged, or saves the input, retitles
    ''' the tab and advances Seq by one step.
    ''' </summary>
    Private Sub GoNext()
        Try
            Select Case Seq
                Case EmailSequence.Name
                    If TextBoxInput.TextLength = 0 Then
                        ToolTip1.Show("A Name is Required", TextBoxInput)
                    Else
                        SenderName = TextBoxInput.Text
                        FeedbackEmail.Subject = "Feedback from " & TextBoxInput.Text & " about " & Me.ProductName & " " & Reflection.Assembly.GetExecutingAssembly.GetName.Version.ToString
                        ' Prefills the box with whatever Sender already holds, so stepping forward
                        ' again after GoBack shows the earlier address.
                        TextBoxInput.Text = FeedbackEmail.Sender
                        TabPage1.Text = "Your Email Address"
                        Seq = EmailSequence.Email
                        TextBoxInput.Focus()
                    End If
                Case EmailSequence.Email
                    ' Requires both "@" and "." to appear somewhere in the text; for example "a@b"
                    ' fails because InStr finds no ".".
                    If TextBoxInput.TextLength = 0 Or InStr(TextBoxInput.Text, "@") = 0 Or InStr(TextBoxInput.Text, ".") = 0 Then
                        ToolTip1.Show("A valid Email Address is Required", TextBoxInput)
                    Else
                        FeedbackEmail.Sender = TextBoxInput.Text
                        FeedbackEmail.ReplyTo = TextBoxInput.Text
                        FeedbackEmail.Recipient = "feedback@mail.example"
                        TextBoxInput.Text = ""
                        TabPage1.Text = "Please Verify Your Email Address"
                        Seq = EmailSequence.VerifyEmail
                        TextBoxInput.Focus()
                    End If
                Case EmailSequence.VerifyEmail
                    ' The second entry must match the address saved in the Email step, otherwise
                    ' the wizard stays on this step.
                    If TextBoxInput.Text <> FeedbackEmail.Sender Then
                        ToolTip1.Show("Email Addresses don't Match", TextBoxInput)
                    Else
                        TabPage1.Text = "Your Comments/Questions "
                        Seq = EmailSequence.Comments
                        ' Swaps the single-line input for the multi-line comments box, which is
                        ' the only editor used from here on.
                        TextBoxInput.Visible = False
                        TextBoxComments.Visible = True
                    End If
                Case EmailSequence.Comments
                    Dim Status As String = ""
                    ' Assigns rather than appends, so pressing Next again after an empty-comments
                    ' warning rebuilds the body instead of duplicating the status lines.
                    FeedbackEmail.Body = "Status: " & Status & vbCrLf
                    If Status = "Expired" Then
                        Dim Reason = ProdStatus.StatusInfo.ExpReason.ReasonCode & " <> " & _
                        ProdStatus.StatusInfo.ExpReason.CodeValue & " <> " & _
                        ProdStatus.StatusInfo.ExpReason.DBValue
                        FeedbackEmail.Body += "Reason: " & Reason & vbCrLf
                    End If
                    FeedbackEmail.Body += "PID: " & ProdStatus.StatusInfo.PID & vbCrLf
                    FeedbackEmail.Body += "HDSN: " & ProdStatus.StatusInfo.HDSN & vbCrLf
                    If TextBoxComments.TextLength = 0 Then
                        ToolTip1.Show("Please Type your Comments/Questions", TextBoxComments)
                    Else
                        FeedbackEmail.Body += TextBoxComments.Text
                        TabPage1.Text = "Transmitting.."
                        ' The transmission form is shown before BeginTransmission is called, so
                        ' its window exists while sending starts.
                        Dim f As New TransmissionForm
                        f.Transmission = TransmissionType.FeedbackQuestions
                        f.Show()
                        f.BeginTransmission()
                    End If
            End Select
        Catch ex As Exception
            ReportError("FeedBack GoNext line: " & Erl() & " ", ex)
        End Try

    End Sub

    Private Sub GoBack()
        Try
            Select Case Seq
                Case EmailSequence.Email
                    Seq = EmailSequence.Name
                    TabPage1.Text = "Please Enter Your Name"
                    TextBoxInput.Text = SenderName
                    TextBoxInput.Focus()
                Case EmailSequence.VerifyEmail
                    Seq = EmailSequence.Email
                    TabPage1.Text = "Your Email Address"
                    TextBoxInput.Text = FeedbackEmail.Sender
                    TextBoxInput.Focus()
                ' From Comments this returns to the Email step rather than VerifyEmail, so the
                ' address has to be confirmed again before comments can be sent.
                Case EmailSequence.Comments
                    TextBoxInput.Visible = True
                    TextBoxComments.Visible = False
                    Seq = EmailSequence.Email
                    TabPage1.Text = "Your Email Address"
                    TextBoxInput.Text = FeedbackEmail.Sender
                    TextBoxInput.Focus()
            End Select
        Catch ex As Exception
            ReportError("Feedback GoBack line: " & Erl() & " ", ex)
        End Try
    End Sub

    Private Sub TextBoxInput_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxInput.KeyPress
        ' Any keystroke dismisses a validation tooltip shown for this box.
        If ToolTip1.Active Then
            ToolTip1.Hide(TextBoxInput)
        End If
        ' Enter acts like the Next button; marking the key handled stops the default handling of
        ' the Enter character.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            GoNext()
        End If
    End Sub

    Private Sub ToolTip1_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolTip1.Disposed
        ' Gives focus back to the form once the tooltip component is gone.
        Me.Focus()
    End Sub

    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        GoBack()
    End Sub

    Private Sub TextBoxComments_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxComments.KeyPress
        If ToolTip1.Active Then
            ToolTip1.Hide(TextBoxComments)
        End If
    End Sub
End Class
