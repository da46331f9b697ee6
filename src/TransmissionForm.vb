Imports Fibonacci.com.belvirio

''' <summary>
''' A small window, shown without blocking, that talks to the vendor's services: the licence
''' service for the usage days and upgrades, the e-mail service for feedback. The answers come
''' back through the proxies' Completed events on the thread that made the call.
''' </summary>
Public Class TransmissionForm
    Friend Transmission As TransmissionType
    ''' <summary>
    ''' The form hidden while this one runs; it is shown again when the transmission ends.
    ''' </summary>
    Public CallingForm As Form
    Private WithEvents Licence As www.FB3006
    Private WithEvents Mail As Email.EmailService

    Private Sub TransmissionForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Select Case Transmission
            Case TransmissionType.Refresh
                lblStatus.Text = "Refreshing your usage days..."
            Case TransmissionType.FeedbackQuestions
                lblStatus.Text = "Sending your feedback and questions..."
            Case TransmissionType.UpgradeRegistration
                lblStatus.Text = "Sending your upgrade request..."
        End Select
    End Sub

    ''' <summary>
    ''' Asks the licence service for this installation's usage days.
    ''' </summary>
    Sub RefreshUsage()
        Try
            Licence = New www.FB3006
            Licence.GetSitesAsync(ProdStatus.StatusInfo.PID, ProdStatus.StatusInfo.HDSN, Reflection.Assembly.GetExecutingAssembly.GetName.Version.ToString)
        Catch ex As Exception
            ReportError("TransmissionForm RefreshUsage line: " & Erl() & " ", ex)
            EndTransmission()
        End Try
    End Sub

    ''' <summary>
    ''' Sends what Transmission names: the feedback e-mail or the upgrade request.
    ''' </summary>
    Sub BeginTransmission()
        Try
            Select Case Transmission
                Case TransmissionType.FeedbackQuestions
                    Mail = New Email.EmailService
                    Mail.SendEmailAsync(FeedbackEmail, True)
                Case TransmissionType.UpgradeRegistration
                    Licence = New www.FB3006
                    Licence.UpgradeUserAsync(ProdStatus.StatusInfo.PID, ProdStatus.StatusInfo.HDSN, Reflection.Assembly.GetExecutingAssembly.GetName.Version.ToString)
            End Select
        Catch ex As Exception
            ReportError("TransmissionForm BeginTransmission line: " & Erl() & " ", ex)
            EndTransmission()
        End Try
    End Sub

    Private Sub Licence_GetSitesCompleted(ByVal sender As Object, ByVal e As www.GetSitesCompletedEventArgs) Handles Licence.GetSitesCompleted
        Try
            If Not IsNothing(e.Error) Then Throw e.Error
            ProdStatus.StatusInfo.DaysLeft = CInt(e.CurrentUser.DaysLeft)
            If Not IsNothing(e.CurrentUser.Sites) Then
                Sites.Clear()
                For Each Row As System.Data.DataRow In e.CurrentUser.Sites.Tables(0).Rows
                    Sites.Add(New aSite With {.SiteURL = Row("SiteURL")})
                Next
            End If
            MessageBox.Show(e.CurrentUser.Msg, "Usage Days", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ReportError("TransmissionForm GetSitesCompleted line: " & Erl() & " ", ex)
        End Try
        EndTransmission()
    End Sub

    Private Sub Licence_UpgradeUserCompleted(ByVal sender As Object, ByVal e As www.UpgradeUserCompletedEventArgs) Handles Licence.UpgradeUserCompleted
        Try
            If Not IsNothing(e.Error) Then Throw e.Error
            MessageBox.Show(e.Result.Msg, "Upgrade", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ReportError("TransmissionForm UpgradeUserCompleted line: " & Erl() & " ", ex)
        End Try
        EndTransmission()
    End Sub

    ''' <summary>
    ''' Once the message is sent the Feedback form closes too; after a failure it stays open so
    ''' the user can try again.
    ''' </summary>
    Private Sub Mail_SendEmailCompleted(ByVal sender As Object, ByVal e As Email.SendEmailCompletedEventArgs) Handles Mail.SendEmailCompleted
        Try
            If Not IsNothing(e.Error) Then Throw e.Error
            MessageBox.Show(e.Result, "Feedback and Questions", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Feedback.Close()
        Catch ex As Exception
            ReportError("TransmissionForm SendEmailCompleted line: " & Erl() & " ", ex)
        End Try
        EndTransmission()
    End Sub

    Private Sub EndTransmission()
        Close()
        If Not IsNothing(CallingForm) Then CallingForm.Show()
    End Sub
End Class
