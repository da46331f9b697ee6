Public NotInheritable Class About
    Private Sub About_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
    End Sub

    Private Sub About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Version.Text = "Version " & Reflection.Assembly.GetExecutingAssembly.GetName.Version.ToString
            ProductID.Text = ProdStatus.StatusInfo.PID
            Copyright.Text = My.Application.Info.Copyright
            SetDaysLabel()
            Clipboard.Clear()   'makes the PID available on the clipboard.
            Clipboard.SetText(ProdStatus.StatusInfo.PID)
        Catch ex As Exception
            ReportError("About Load  line: " & Erl() & " ", ex)
        End Try
    End Sub

    Private Sub About_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseClick, lblName.MouseClick, Version.MouseClick, ProductID.MouseClick, Copyright.MouseClick

    End Sub

    Private Sub About_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        ' The rectangle is one pixel smaller than the form in each direction, so the gradient fits
        ' within the form's bounds.
        Dim r As Rectangle = New Rectangle(0, 0, Width - 1, Height - 1)
        Dim b As New System.Drawing.Drawing2D.LinearGradientBrush(r, Color.GhostWhite, Color.DodgerBlue, System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal)
        e.Graphics.FillRectangle(b, r)
        ' A new brush is created on every paint, so it is disposed here each time.
        b.Dispose()

    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Dim TForm As New TransmissionForm
        ' Hiding the form means VisibleChanged re-runs SetDaysLabel when the form is shown again.
        Visible = False
        TForm.Transmission = TransmissionType.Refresh
        TForm.CallingForm = Me
        TForm.Show()
        TForm.RefreshUsage()
        SetDaysLabel()
    End Sub

    Private Sub btnAddDays_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddDays.Click
        Try
        ' The renewal page receives the product ID and the encyphered HDSN as query values.
        System.Diagnostics.Process.Start("http://www.renewals.example/RenewFibTimer.aspx?ProdID=" & ProdStatus.StatusInfo.PID & "&custom=" & ProdStatus.Encypher(ProdStatus.StatusInfo.HDSN))
        Catch ex As Exception
            ReportError("About btnAddDays_Click line: " & Erl() & " ", ex)
        End Try

    End Sub

    Private Sub About_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged

        If Me.Visible Then SetDaysLabel()
        If Me.Visible Then Me.Owner = FormMain


    End Sub

    Private Sub SetDaysLabel()

        lblDays.Text = ProdStatus.StatusInfo.DaysLeft

        ' The bar grows linearly and is full at 60 or more days. For example, 30 days gives 30 /
        ' 60 * 100 = 50 pixels.
        If ProdStatus.StatusInfo.DaysLeft >= 60 Then

            lblDays.Width = 100

        Else

            lblDays.Width = CInt(ProdStatus.StatusInfo.DaysLeft / 60 * 100)

        End If


        ' A floor of 19 pixels keeps small counts visible: 5 days would otherwise give 8 pixels.
        If lblDays.Width < 19 Then lblDays.Width = 19


        If ProdStatus.StatusInfo.DaysLeft > 10 Then lblDays.BackColor = Color.Chartreuse
        If ProdStatus.StatusInfo.DaysLeft <= 10 Then lblDays.BackColor = Color.Gold
        ' Zero days first gets Gold from the line above, then this line overrides it with HotPink.
        If ProdStatus.StatusInfo.DaysLeft = 0 Then lblDays.BackColor = Color.HotPink

    End Sub
End Class
