' Serves the main form's events for a price-leg calculator. The user enters a leg's start and end
' prices or clicks a level label; each such action stores a ratio in curTicker and calls
' Calculate, and when that succeeds SetChart1 then SetChart2 redraw the leg, its retracement and
' the projection on an NPlot surface. Right-clicking a level label copies its text when the
' MouseCopy setting is on. Load fills the database tables and registers the window messages shared
' with an SFB window, and WndProc tracks that window's connection; closing the form disconnects
' from it and saves settings. The menus print a screen capture of the form, open web pages and
' show other dialogs.
Imports NPlot

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles both directions despite its name: DirectionUp on the current Tickers row decides
    ''' whether distances are added to or subtracted from Retracement. Each label's Tag holds a
    ''' ratio that is multiplied by UpLeg. For example Retracement 90, UpLeg 20 and a Tag of 0.618
    ''' give 102.36 going up and 77.64 going down.
    ''' </summary>
    Private Sub CalculateDowntrendProjections()
        Try
            If TickersBindingSource.Current("DirectionUp") Then 'going up
                ' Projection uses the ratio stored by the last projection-label click. Only
                ' Projection is clamped at zero; the twelve label texts are written unclamped.
                Projection = Num(UpLeg * curTicker.ProjectionPercentage + Retracement)
                If Projection < 0 Then Projection = 0
                lblProj236.Text = Num(Retracement + UpLeg * lblProj236.Tag)
                lblProj382.Text = Num(Retracement + UpLeg * lblProj382.Tag)
                lblProj50.Text = Num(Retracement + UpLeg * lblProj50.Tag)
                lblProj618.Text = Num(Retracement + UpLeg * lblProj618.Tag)
                lblProj786.Text = Num(Retracement + UpLeg * lblProj786.Tag)
                lblProj100.Text = Num(Retracement + UpLeg * lblProj100.Tag)
                lblProj1236.Text = Num(Retracement + UpLeg * lblProj1236.Tag)
                lblProj1382.Text = Num(Retracement + UpLeg * lblProj1382.Tag)
                lblProj150.Text = Num(Retracement + UpLeg * lblProj150.Tag)
                lblProj1618.Text = Num(Retracement + UpLeg * lblProj1618.Tag)
                lblProj1786.Text = Num(Retracement + UpLeg * lblProj1786.Tag)
                lblProj200.Text = Num(Retracement + UpLeg * lblProj200.Tag)
            Else
                ' Going down, the distances are subtracted, so a long leg with a large ratio can
                ' take Projection below zero, where it is held at 0. For example Retracement 10,
                ' UpLeg 20 and ratio 1 give -10, which is stored as 0.
                Projection = Num(Retracement - UpLeg * curTicker.ProjectionPercentage)
                If Projection < 0 Then Projection = 0
                lblProj236.Text = Num(Retracement - UpLeg * lblProj236.Tag)
                lblProj382.Text = Num(Retracement - UpLeg * lblProj382.Tag)
                lblProj50.Text = Num(Retracement - UpLeg * lblProj50.Tag)
                lblProj618.Text = Num(Retracement - UpLeg * lblProj618.Tag)
                lblProj786.Text = Num(Retracement - UpLeg * lblProj786.Tag)
                lblProj100.Text = Num(Retracement - UpLeg * lblProj100.Tag)
                lblProj1236.Text = Num(Retracement - UpLeg * lblProj1236.Tag)
                lblProj1382.Text = Num(Retracement - UpLeg * lblProj1382.Tag)
                lblProj150.Text = Num(Retracement - UpLeg * lblProj150.Tag)
                lblProj1618.Text = Num(Retracement - UpLeg * lblProj1618.Tag)
                lblProj1786.Text = Num(Retracement - UpLeg * lblProj1786.Tag)
                lblProj200.Text = Num(Retracement - UpLeg * lblProj200.Tag)
            End If
        Catch ex As Exception
            ' A failure, such as Current being Nothing when there is no ticker row or a Tag that
            ' won't convert to a number, is reported and leaves any labels already written as they
            ' are.
            ReportError("FormMain CalculateDowntrendProjections line: " & Erl() & " ", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the leg and its retracement on a cleared Surface at fixed x positions 1, 2 and 4,
    ''' which leaves 4 to 5 for SetChart2's projection. The x values are only positions, so their
    ''' tick text is hidden. Callers run this first because it clears the surface and sets the pen
    ''' width that SetChart2 copies, and only SetChart2 refreshes the display.
    ''' </summary>
    Private Sub SetChart1()
        Try
            Surface.Clear()
            ln1.DataSource = New Double() {curTicker.StartPrice, curTicker.EndPrice}
            ln1.AbscissaData = New Double() {1, 2}
            ln1.Pen.Width = 3
            ln2.DataSource = New Double() {curTicker.EndPrice, Retracement}
            ln2.AbscissaData = New Double() {2, 4}
            ln2.Pen.Width = ln1.Pen.Width
            ln2.Pen.DashStyle = Drawing2D.DashStyle.Dash
            ' A rising leg (StartPrice below EndPrice) is drawn green with a red retracement. Any
            ' other leg, equal prices included, is drawn red with a green retracement.
            If curTicker.StartPrice < curTicker.EndPrice Then
                ln1.Color = Color.LightGreen
                Surface.Add(ln1)
                Surface.XAxis1.HideTickText = True
                ln2.Color = Color.Red
                Surface.Add(ln2)
            Else
                ln1.Color = Color.Red
                Surface.Add(ln1)
                Surface.XAxis1.HideTickText = True
                ln2.Color = Color.LightGreen
                Surface.Add(ln2)
            End If
        Catch ex As Exception
            ReportError("FormMain SetChart1 line: " & Erl() & " ", ex)
        End Try
    End Sub

    Private Sub SetChart2()
        Try
            ' Continues the chart from the retracement point at x 4 to the projection at x 5, with
            ' the same width and dash as the retracement line.
            ln3.DataSource = New Double() {Retracement, Projection}
            ln3.AbscissaData = New Double() {4, 5}
            ln3.Pen.Width = ln1.Pen.Width
            ln3.Pen.DashStyle = Drawing2D.DashStyle.Dash
            ' Green when the projection lies above the retracement, and red otherwise, equal
            ' values included.
            If Retracement < Projection Then
                ln3.Color = Color.LightGreen
                Surface.Add(ln3)
            Else
                ln3.Color = Color.Red
                Surface.Add(ln3)
            End If
            ' Using the left axis as the right one shows the same price scale on both sides before
            ' the single refresh.
            Surface.YAxis2 = Surface.YAxis1
            Surface.Refresh()
        Catch ex As Exception
            ReportError("FormMain SetChart2 line: " & Erl() & " ", ex)
        End Try
    End Sub

#Region "Events"

    ''' <summary>
    ''' Shared by both price boxes. Selecting the whole text on focus lets a new price be typed
    ''' straight over the old one. sender is late-bound, so only a control with these text-box
    ''' members works here.
    ''' </summary>
    Private Sub txtStartPrice_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEndPrice.GotFocus, txtStartPrice.GotFocus
        sender.SelectionStart = 0
        sender.SelectionLength = sender.TextLength
    End Sub

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' Both ratios are zeroed so that levels picked by earlier label clicks don't carry over
        ' into a fresh calculation.
        txtActual.Text = "" 'clear the actual retracement
        curTicker.RetracementPercentage = 0 'reset the retracement percentage 
        curTicker.ProjectionPercentage = 0
        ' The chart is redrawn, the results shown and the actual point opened for typing only when
        ' Calculate reports success.
        If Calculate() Then
            ' The same SetChart1-then-SetChart2 pair follows every successful Calculate in this
            ' form.
            SetChart1()
            SetChart2()
            Panel2.Visible = True
            txtActual.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Only typing marks the actual point as the user's own; Calculate writes it too.
    ''' </summary>
    Private Sub txtActual_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtActual.TextChanged
        If txtActual.Focused Then txtActual.Tag = "Modified"
    End Sub

    ''' <summary>
    ''' Calculates from the typed actual point. The mark is cleared once used, so a level label
    ''' clicked afterwards is taken as the label's.
    ''' </summary>
    Private Sub btnRecalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecalculate.Click
        Try
            If Calculate() Then
                SetChart1()
                SetChart2()
            End If
            ' This runs even when Calculate fails, so a typed value that was rejected still
            ' doesn't mark later label clicks as typed.
            txtActual.Tag = ""
        Catch ex As Exception
            ReportError("FormMain btnRecalculate_Click line: " & Erl() & " ", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shared by the five retracement labels, and empty labels are ignored. A right click copies
    ''' the level's text when MouseCopy is set and turns the label red to show it was copied. Any
    ''' other button, not only the left one, selects that level as the retracement and recalculates.
    ''' </summary>
    Private Sub lbl236_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl786.MouseDown, lbl618.MouseDown, lbl50.MouseDown, lbl382.MouseDown, lbl236.MouseDown
        Try
            If sender.text = "" Then Exit Sub
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                If SysSettingsBindingSource.Current("MouseCopy") Then
                    sender.forecolor = Color.Red
                    Clipboard.Clear()
                    Clipboard.SetText(sender.text)
                End If
            Else
                curTicker.RetracementPercentage = sender.Tag 'save where the user clicked the mouse
                ' txtActual doesn't have focus here, so its TextChanged handler leaves the
                ' Modified mark off and Calculate sees the value as the label's rather than the
                ' user's.
                txtActual.Text = sender.text 'show what the retracement user picked.
                If Calculate() Then
                    SetChart1()
                    SetChart2()
                End If
            End If
        Catch ex As Exception
            ReportError("FormMain lbl236_MouseDown line: " & Erl() & " ", ex)
        End Try
    End Sub

    Private Sub lbl50_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl50.TextChanged
        ' lblTarget mirrors lbl50's text whenever that text changes, whoever writes it.
        lblTarget.Text = sender.text
    End Sub

    ''' <summary>
    ''' lblReversal, beside "Possible trend reversal ...", follows the 61.8% level.
    ''' </summary>
    Private Sub lbl618_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl236.TextChanged, lbl618.TextChanged
        lblReversal.Text = lbl618.Text
    End Sub

    Private Sub Panel2_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint
        ' Repaints the results panel with a vertical gradient from white at the top to WhiteSmoke
        ' at the bottom. The panel only becomes visible after the first successful Calculate.
        Dim r As Rectangle = New Rectangle(0, 0, Panel2.Width - 1, Panel2.Height - 1)
        Dim b As New System.Drawing.Drawing2D.LinearGradientBrush(r, Color.White, Color.WhiteSmoke, System.Drawing.Drawing2D.LinearGradientMode.Vertical)
        e.Graphics.FillRectangle(b, r)
    End Sub

    ''' <summary>
    ''' Marks a retracement label with a single-line border and a lavender background, and remembers
    ''' it in PrevRetLabel.
    ''' </summary>
    Private Sub HiliteRetracement(ByVal labelBox As Label)
        Try
            labelBox.BorderStyle = BorderStyle.FixedSingle
            labelBox.BackColor = Color.Lavender
            PrevRetLabel = labelBox
        Catch ex As Exception
            ReportError("FormMain HiliteRetracement line: " & Erl() & " ", ex)
        End Try
    End Sub

    Private Sub HiliteProjection(ByVal labelBox As Label)
        Try
            ' Only one projection label stays highlighted: the one in PrevProjLabel is put back to
            ' a 3D border and WhiteSmoke before the new one is marked, and the new label's text
            ' becomes the projected target. Passing the same label twice restores it and then
            ' highlights it again.
            If Not IsNothing(PrevProjLabel) Then
                PrevProjLabel.BorderStyle = BorderStyle.Fixed3D
                PrevProjLabel.BackColor = Color.WhiteSmoke
            End If
            lblProjectedTarget.Text = labelBox.Text
            labelBox.BorderStyle = BorderStyle.FixedSingle
            labelBox.BackColor = Color.SeaShell
            PrevProjLabel = labelBox
        Catch ex As Exception
            ReportError("FormMain HiliteProjection line: " & Erl() & " ", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shared by all twelve projection labels. The sender's Name chooses the matching LabelProj
    ''' control whose background is set, so renaming one of these labels also means changing its
    ''' Case string.
    ''' </summary>
    Private Sub lblProj236_BackColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblProj200.BackColorChanged, lblProj100.BackColorChanged, lblProj1786.BackColorChanged, lblProj786.BackColorChanged, lblProj1618.BackColorChanged, lblProj618.BackColorChanged, lblProj150.BackColorChanged, lblProj50.BackColorChanged, lblProj1382.BackColorChanged, lblProj1236.BackColorChanged, lblProj382.BackColorChanged, lblProj236.BackColorChanged

        Dim labname As String
        Try
            labname = sender.name
            Select Case labname
                Case "lblProj236"
                    If Color.White = Color.MistyRose Then
                        LabelProj236.BackColor = Color.White
                    Else
                        LabelProj236.BackColor = Color.Transparent
                    End If
                Case "lblProj382"
                    If Color.White = Color.MistyRose Then
                        LabelProj382.BackColor = Color.White
                    Else
                        LabelProj382.BackColor = Color.Transparent
                    End If
                Case "lblProj50"
                    If Color.White = Color.MistyRose Then
                        LabelProj50.BackColor = Color.White
                    Else
                        LabelProj50.BackColor = Color.Transparent
                    End If
                Case "lblProj618"
                    If Color.White = Color.MistyRose Then
                        LabelProj618.BackColor = Color.White
                    Else
                        LabelProj618.BackColor = Color.Transparent
                    End If
                Case "lblProj786"
                    If Color.White = Color.MistyRose Then
                        LabelProj786.BackColor = Color.White
                    Else
                        LabelProj786.BackColor = Color.Transparent
                    End If
                Case "lblProj100"
                    If Color.White = Color.MistyRose Then
                        LabelProj100.BackColor = Color.White
                    Else
                        LabelProj100.BackColor = Color.Transparent
                    End If
                Case "lblProj1236"
                    If Color.White = Color.MistyRose Then
                        LabelProj1236.BackColor = Color.White
                    Else
                        LabelProj1236.BackColor = Color.Transparent
                    End If
                Case "lblProj1382"
                    If Color.White = Color.MistyRose Then
                        LabelProj1382.BackColor = Color.White
                    Else
                        LabelProj1382.BackColor = Color.Transparent
                    End If
                Case "lblProj150"
                    If Color.White = Color.MistyRose Then
                        LabelProj150.BackColor = Color.White
                    Else
                        LabelProj150.BackColor = Color.Transparent
                    End If
                Case "lblProj1618"
                    If Color.White = Color.MistyRose Then
                        LabelProj1618.BackColor = Color.White
                    Else
                        LabelProj1618.BackColor = Color.Transparent
                    End If

                Case "lblProj1786"
                    If Color.White = Color.MistyRose Then
                        LabelProj1786.BackColor = Color.White
                    Else
                        LabelProj1786.BackColor = Color.Transparent
                    End If

                Case "lblProj200"
                    If Color.White = Color.MistyRose Then
                        LabelProj200.BackColor = Color.White
                    Else
                        LabelProj200.BackColor = Color.Transparent
                    End If

            End Select
        Catch ex As Exception
            ReportError("lblProj100 BackColorChanged line: " & Erl() & " ", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same pattern as the retracement labels, but the clicked ratio becomes
    ''' ProjectionPercentage and txtActual is left alone, so the retracement chosen earlier stays in
    ''' force.
    ''' </summary>
    Private Sub lblProj236_mousedown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblProj200.MouseDown, lblProj100.MouseDown, lblProj1786.MouseDown, lblProj786.MouseDown, lblProj1618.MouseDown, lblProj618.MouseDown, lblProj150.MouseDown, lblProj50.MouseDown, lblProj1382.MouseDown, lblProj1236.MouseDown, lblProj382.MouseDown, lblProj236.MouseDown
        Try
            If sender.text = "" Then Exit Sub
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                If SysSettingsBindingSource.Current("MouseCopy") Then
                    sender.forecolor = Color.Red
                    Clipboard.Clear()
                    Clipboard.SetText(sender.text)
                End If
            Else
                curTicker.ProjectionPercentage = sender.Tag 'save where the user clicked the mouse
                If Calculate() Then
                    SetChart1()
                    SetChart2()
                End If
            End If
        Catch ex As Exception
            ReportError("FormMain lblProj236_Mousedown line: " & Erl() & " ", ex)
        End Try
    End Sub

#End Region

    Private Sub FormMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' When the folder named by InstallationFile still exists, the user is told it can go.
            ' Its uninstaller runs if one is present; otherwise the folder and everything in it is
            ' deleted.
            If IO.Directory.Exists(InstallationFile) Then
                MsgBox("The Initial Installation Files are no longer" & vbCrLf & _
                       "needed and may now be removed. Please Press" & vbCrLf & _
                       "'Yes' when prompted next..", MsgBoxStyle.Information, "Initial Installation Files")
                If IO.File.Exists(InstallationFile & "\unins000.exe") Then
                    CallProcess(InstallationFile & "\unins000.exe")
                Else
                    IO.Directory.Delete(InstallationFile, True)
                End If
                MessageBox.Show("To restart the Fibonacci Market Timer:" & vbCrLf & _
                "Click on your Windows Start Menu then select:" & vbCrLf & _
               "All Programs - Belvirio Software - Fibonacci Market Timer." & vbCrLf & _
               "A shortcut should also be available" & vbCrLf & _
               "on your windows desktop.", _
               "Fibonacci Market Timer was successfully installed", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            ' SFB is told this side is leaving, and then the settings are saved. An exception in
            ' the installation cleanup above jumps to the handler and skips both steps.
            SendMessage(SFBWinh, aMessage.SFBDisconnect, IntPtr.Zero, 0)
            SaveSettings()
        Catch ex As Exception
            ReportError("FormMain FormClosed line: " & Erl() & " ", ex)
        End Try

    End Sub

    Private Sub FormMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' SysSetup and SysSettings are filled first because CheckSystem reads SysSetup and the
            ' settings count decides whether CreateSettings runs.
            Me.SysSetupTableAdapter.Fill(Me.FibCEDataSet.SysSetup)
            Me.SysSettingsTableAdapter.Fill(Me.FibCEDataSet.SysSettings)
            dateFormat = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern

            ' RegisterWindowMessage returns the same ID in every process that registers the same
            ' string, which is how this form and SFB agree on message numbers. WndProc compares
            ' against these values and btnCommunicate sends them.
            aMessage.SFBConnect = RegisterWindowMessage("WM_SFBConnect")
            aMessage.SFBBegin = RegisterWindowMessage("WM_SFBTransmissionBegin")
            aMessage.SFBDisconnect = RegisterWindowMessage("WM_SFBDisconnect")
            aMessage.SFBEnd = RegisterWindowMessage("WM_SFBTransmissionEnd")
            aMessage.SFBHigh = RegisterWindowMessage("WM_SFBHigh")
            aMessage.SFBLow = RegisterWindowMessage("WM_SFBLow")
            aMessage.MktHigh = RegisterWindowMessage("WM_MktHigh")
            aMessage.MktLow = RegisterWindowMessage("WM_MktLow")
            aMessage.SFBMsg = RegisterWindowMessage("WM_SFBMsg")

            CheckSystem()
            setRegionals()
            ' A settings row is created only when the table is empty, so that LoadSettings finds
            ' one to read.
            If SysSettingsBindingSource.Count = 0 Then CreateSettings()
            LoadSettings() 'load the system settings
            ' Parse runs when a price box's text is pushed back into its bound field, so
            ' Price_Parse decides how the typed text is stored.
            AddHandler txtStartPrice.DataBindings("Text").Parse, AddressOf Price_Parse
            AddHandler txtEndPrice.DataBindings("Text").Parse, AddressOf Price_Parse
            Me.TickersTableAdapter.Fill(Me.FibCEDataSet.Tickers)
            btnCalculate.Tag = Now
            ' With no current ticker row there is nothing to modify, so the Modify button is
            ' disabled.
            If IsNothing(TickersBindingSource.Current) Then BindingNavigatorModify.Enabled = False
        Catch ex As Exception
            ' Any load failure sets DaysLeft to zero before the error is reported.
            ProdStatus.StatusInfo.DaysLeft = 0
            ReportError("formMain Load line: " & Erl() & " ", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reads this installation's SysSetup row into ProdStatus, creating it with a new product ID
    ''' on the first start, and the serial number of the system's disk volume.
    ''' </summary>
    Private Sub CheckSystem()
        Try
            If SysSetupBindingSource.Count = 0 Then
                SysSetupBindingSource.AddNew()
                ' The new PID is the first 15 of the GUID's 32 hex digits in upper case; the "N"
                ' format has no hyphens.
                SysSetupBindingSource.Current("PID") = Guid.NewGuid.ToString("N").Substring(0, 15).ToUpper
                SysSetupBindingSource.EndEdit()
                ' The row is saved and then reloaded from the database before its values are read
                ' below.
                SysSetupTableAdapter.Update(FibCEDataSet.SysSetup)
                SysSetupTableAdapter.Fill(FibCEDataSet.SysSetup)
            End If
            With ProdStatus.StatusInfo
                .PID = SysSetupBindingSource.Current("PID")
                ' DBNull.ToString gives an empty string, so a null RC becomes 0 through Val, and
                ' null CodeVal or DVal become empty strings.
                .ExpReason.ReasonCode = Val(SysSetupBindingSource.Current("RC").ToString)
                .ExpReason.CodeValue = SysSetupBindingSource.Current("CodeVal").ToString
                .ExpReason.DBValue = SysSetupBindingSource.Current("DVal").ToString
            End With
            ' The volume serial of drive C: is read through WMI. Without such a drive the lookup
            ' throws, and HDSN keeps whatever value it had before.
            Dim disk As New System.Management.ManagementObject("Win32_LogicalDisk.DeviceID=""C:""")
            disk.Get()
            ProdStatus.StatusInfo.HDSN = disk("VolumeSerialNumber").ToString
        Catch ex As Exception
            ReportError("FormMain CheckSystem line: " & Erl() & " ", ex)
        End Try
    End Sub

#Region "SFB"

    ''' <summary>
    ''' SFB announces itself with WM_SFBConnect, its window in wParam, and leaves with
    ''' WM_SFBDisconnect. Registered messages are never below &amp;HC000.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' Connected is set before the status text changes because the label's TextChanged handler
        ' reads it. The base WndProc runs for every message, whether it was handled here or not.
        If m.Msg >= &HC000 Then
            Select Case m.Msg
                Case aMessage.SFBConnect
                    ' SFBWinh keeps the sender's window handle from wParam as text, and the later
                    ' SendMessage calls address that window.
                    SFBWinh = m.WParam.ToString
                    Connected = True
                    ToolStripConnectionStatusLabel.Text = "Connected to SFB"
                Case aMessage.SFBDisconnect
                    SFBWinh = Nothing
                    Connected = False
                    ' On disconnect the status text goes back to the text kept in the label's Tag.
                    ToolStripConnectionStatusLabel.Text = ToolStripConnectionStatusLabel.Tag
            End Select
        End If
        MyBase.WndProc(m)
    End Sub

    Private Sub ToolStripConnectionStatusLabel_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripConnectionStatusLabel.TextChanged
        ' The connection icon and the Communicate button follow Connected, so they only change
        ' when the status text does.
        If Connected Then
            ToolStripConnectionStatusLabel.Image = My.Resources.Connect
        Else
            ToolStripConnectionStatusLabel.Image = Nothing
        End If
        btnCommunicate.Visible = Connected
    End Sub

    ''' <summary>
    ''' Sends the current leg to SFB: its high and low price between Begin and End.
    ''' </summary>
    Private Sub btnCommunicate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCommunicate.Click
        Try
            ' This window's handle goes in wParam on every message. High and Low are the larger
            ' and smaller of the two prices whatever the leg's direction, so a start of 120 and an
            ' end of 100 send 120 and then 100.
            SendMessage(SFBWinh, aMessage.SFBBegin, Handle, "")
            SendMessage(SFBWinh, aMessage.SFBHigh, Handle, Num(Math.Max(curTicker.StartPrice, curTicker.EndPrice)))
            SendMessage(SFBWinh, aMessage.SFBLow, Handle, Num(Math.Min(curTicker.StartPrice, curTicker.EndPrice)))
            SendMessage(SFBWinh, aMessage.SFBEnd, Handle, "")
        Catch ex As Exception
            ReportError("FormMain btnCommunicate_Click line: " & Erl() & " ", ex)
        End Try
    End Sub

#End Region

#Region "Menus"

    ''' <summary>
    ''' Prints the calculator as it stands on the screen, after a preview of the page.
    ''' </summary>
    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        Try
            ' CopyFromScreen takes the screen pixels at the form's position, so anything
            ' overlapping the form at that moment also appears in the printout.
            pimage = New Bitmap(Width, Height)
            Graphics.FromImage(pimage).CopyFromScreen(Location, Point.Empty, Size)
            ' Because PD_PrintPage handles PD.PrintPage, PD is a WithEvents field, and assigning a
            ' new document here connects the handler to it.
            PD = New System.Drawing.Printing.PrintDocument
            PrintPreviewDialog1.Document = PD
            PrintDialog1.Document = PD
            ' The preview's Close returns Cancel, never OK, so the print dialog follows it anyway.
            PrintPreviewDialog1.ShowDialog(Me)
            If PrintDialog1.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                ' Mono's preview leaves its own controller in PD, which would print into a preview again.
                PD.PrintController = New System.Drawing.Printing.StandardPrintController
                PD.Print()
            End If
        Catch ex As Exception
            ReportError("FormMain PrintToolStripMenuItem_Click line: " & Erl() & " ", ex)
        End Try
    End Sub

    ''' <summary>
    ''' The captured form, scaled down to the page's margins where it is wider.
    ''' </summary>
    Private Sub PD_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PD.PrintPage
        ' Ratio never exceeds 1, so a capture narrower than the margins prints at full size. For
        ' example, margins 650 units wide and a 900-pixel capture give 0.722, drawn 650 wide and
        ' 0.722 of its height. HasMorePages stays False, so a single page is printed.
        Dim Ratio As Double = Math.Min(1, e.MarginBounds.Width / pimage.Width)
        e.Graphics.DrawImage(pimage, e.MarginBounds.Left, e.MarginBounds.Top, CInt(pimage.Width * Ratio), CInt(pimage.Height * Ratio))
    End Sub

    Private Sub TSInstructions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSInstructions.Click
        Try
            ' Opens the instructions web page with the system's default handler, and any failure,
            ' such as having no handler, is reported. The two free-trial items below work the same
            ' way.
            System.Diagnostics.Process.Start("http://www.vendor.example/FibTimer/Instructions.aspx")
        Catch ex As Exception
            ReportError("FormMain TSInstructions_Click line: " & Erl() & " ", ex)
        End Try
    End Sub

    Private Sub DownloadAFreeTrialOfSFBToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownloadAFreeTrialOfSFBToolStripMenuItem.Click
        Try
            System.Diagnostics.Process.Start("http://www.vendor.example/SFB/FreeTrial.aspx")
        Catch ex As Exception
            ReportError("FormMain DownloadAFreeTrialOfSFB line: " & Erl() & " ", ex)
        End Try
    End Sub

    Private Sub DownloadAFreeTrialOfSFXToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownloadAFreeTrialOfSFXToolStripMenuItem.Click
        Try
            System.Diagnostics.Process.Start("http://www.vendor.example/SFX/FreeTrial.aspx")
        Catch ex As Exception
            ReportError("FormMain DownloadAFreeTrialOfSFX line: " & Erl() & " ", ex)
        End Try
    End Sub

    Private Sub TSAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSAbout.Click
        ' Shows the About form without blocking, whereas Feedback below is modal and owned by this
        ' form.
        About.Show()
    End Sub

    ''' <summary>
    ''' Asks the licence service to upgrade this user.
    ''' </summary>
    Private Sub UpgradeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpgradeToolStripMenuItem.Click
        Dim aTransmission As New TransmissionForm
        ' The type is set before the form appears, and since Show returns at once,
        ' BeginTransmission is called with the form already on screen.
        aTransmission.Transmission = TransmissionType.UpgradeRegistration
        aTransmission.Show()
        aTransmission.BeginTransmission()
    End Sub

    Private Sub FeedbackAndQuestionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FeedbackAndQuestionsToolStripMenuItem.Click
        Feedback.ShowDialog(Me)
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Close raises FormClosed, where SFB is disconnected and the settings are saved.
        Close()
    End Sub

#End Region

    ''' <summary>
    ''' PrevTab keeps the tab being left. The second tab shows the vendor's sites, the next one
    ''' each time it is entered.
    ''' </summary>
    Private Sub TabControl1_Deselecting(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs) Handles TabControl1.Deselecting
        ' Mono has already moved SelectedIndex to the new tab in Selecting; Deselecting's tab is the one left.
        PrevTab = e.TabPageIndex
    End Sub

    Private Sub TabControl1_Selected(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlEventArgs) Handles TabControl1.Selected
        Try
            ' DisplayingSites is true only while the second tab is showing.
            DisplayingSites = e.TabPage Is TabPage2
            If DisplayingSites And Sites.Count > 0 Then
                ' curSiteNumber steps through 1 to Sites.Count and wraps, because Mod binds before
                ' +. With 3 sites it goes 0 to 1, 1 to 2, 2 to 3 and 3 back to 1, so each visit
                ' shows the next site. With no sites nothing is loaded.
                curSiteNumber = curSiteNumber Mod Sites.Count + 1
                WebBrowser1.Navigate(Sites(curSiteNumber).SiteURL)
            End If
        Catch ex As Exception
            ReportError("FormMain TabControl1_Selected line: " & Erl() & " ", ex)
        End Try
    End Sub
End Class
