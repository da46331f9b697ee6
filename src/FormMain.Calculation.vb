Imports System.Drawing.Printing

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    Private Function Calculate() As Boolean
        ' Every early exit and any caught exception return False. Only a full pass returns True.
        Calculate = False
        Try
            ' Usage and authorization are rechecked once more than 11 hours have passed since the
            ' time stored in the button's Tag. The Tag is refreshed only while days remain, so
            ' after that every calculation rechecks.
            If DateDiff(DateInterval.Hour, btnCalculate.Tag, Now) > 11 Then
                CheckUsageLeft()
                Authorize()
                If ProdStatus.StatusInfo.DaysLeft > 0 Then
                    btnCalculate.Tag = Now
                End If
            End If
            'Validate Start and End Price Data
            If Trim(txtStartPrice.Text) = "" And Trim(txtEndPrice.Text) = "" Then
                'There is nothing to calculate
                'Check for existing ticker
                If TickerSymbolTextBox.Enabled Then
                    'There is no ticker started to calculate anything for
                    MessageBox.Show("Nothing to Calculate", "No Tickers to Calculate", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Else
                    If MessageBox.Show("Would you like start a new ticker now?", _
                                  "You have not started a ticker", MessageBoxButtons.YesNo, _
                                  MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        NewTicker()
                    End If
                End If
                Exit Function
            End If
            If Not IsNumeric(txtStartPrice.Text) Or Not IsNumeric(txtEndPrice.Text) Then
                MessageBox.Show("Please enter a start price and an end price.",
                                "Check the Start and End Prices", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Function
            End If

            StartPrice = Num(txtStartPrice.Text)
            EndPrice = Num(txtEndPrice.Text)
            ' The leg is always positive. Equal start and end prices take the down-trend branch.
            UpLeg = Math.Abs(StartPrice - EndPrice)

            With curTicker
                .StartPrice = StartPrice
                .EndPrice = EndPrice
                ' A percentage of 0 means unset and falls back to the 50% label's Tag, so 0 can
                ' never be kept as a choice.
                If .RetracementPercentage = 0 Then .RetracementPercentage = lbl50.Tag
                If .ProjectionPercentage = 0 Then .ProjectionPercentage = lblProj50.Tag
            End With

            'Calculate Retracements
            If EndPrice > StartPrice Then
                'Trend direction determined as uptrend
                'Direction not set, set it now
                If IsDBNull(TickersBindingSource.Current("directionup")) Then
                    If Not rdioDirectionUp.Checked And Not rdioDirectionDown.Checked Then
                        'No direction selected, default to Leg direction
                        TickersBindingSource.Current("directionup") = True
                        rdioDirectionUp.Checked = True
                    End If
                End If
                ' The radio button always overwrites the stored direction. The leg direction is
                ' used only when neither the record nor the radios have one.
                TickersBindingSource.Current("directionup") = rdioDirectionUp.Checked
                ' An empty actual price becomes 0, which forces the retracement to be recomputed
                ' from the stored percentage.
                If txtActual.Text = "" Then txtActual.Text = 0

                ' In an up leg the actual price counts as a user entry only when its Tag is
                ' "Modified" and it is not 0. Otherwise it is rebuilt from the stored percentage.
                If txtActual.Tag = "Modified" And txtActual.Text <> "0" Then
                    Retracement = Num(txtActual.Text)
                    ' A typed price becomes the stored percentage, e.g. start 100, end 150, actual
                    ' 130 gives (150 - 130) / 50 = 0.4.
                    curTicker.RetracementPercentage = Math.Round(((EndPrice - Retracement) / UpLeg), 3)
                Else
                    'txtActual be 0 or another Retracement was Clicked
                    Retracement = Num(EndPrice - UpLeg * curTicker.RetracementPercentage)
                    ' The computed price is written back so the field shows the retracement for
                    ' the current percentage.
                    txtActual.Text = Retracement
                End If
                lbl236.Text = Num(EndPrice - UpLeg * lbl236.Tag)
                lbl382.Text = Num(EndPrice - UpLeg * lbl382.Tag)
                lbl50.Text = Num(EndPrice - UpLeg * lbl50.Tag)
                lbl618.Text = Num(EndPrice - UpLeg * lbl618.Tag)
                lbl786.Text = Num(EndPrice - UpLeg * lbl786.Tag)
                lblReversalPoint.Text = "Possible trend reversal below >"
                ' This runs for every up leg, but the projections follow the stored direction set
                ' from the radio buttons, which may point the other way.
                CalculateUptrendProjections()
            Else
                'Trend direction determined as down trend
                'Direction not set, set it now
                If IsDBNull(TickersBindingSource.Current("directionup")) Then
                    If Not rdioDirectionUp.Checked And Not rdioDirectionDown.Checked Then
                        'No direction selected, default to Leg direction
                        TickersBindingSource.Current("directionup") = False
                        rdioDirectionDown.Checked = True
                    End If
                End If
                TickersBindingSource.Current("directionup") = rdioDirectionUp.Checked
                If txtActual.Text = "" Then txtActual.Text = 0
                ' A negative actual price is also reset to 0 and recomputed.
                If txtActual.Text < 0 Then txtActual.Text = 0
                ' In a down leg the actual price counts as a user entry only when it matches none
                ' of the level labels and is not 0. The labels still hold the previous run's
                ' values here, so this test must stay before they are recomputed below.
                If txtActual.Text <> lbl236.Text And txtActual.Text <> lbl382.Text And txtActual.Text <> lbl50.Text And txtActual.Text <> lbl618.Text And txtActual.Text <> lbl786.Text And txtActual.Text <> "0" Then
                    Retracement = Num(txtActual.Text)
                    ' e.g. start 150, end 100, actual 120 gives (120 - 100) / 50 = 0.4. Rounding
                    ' to 3 places means a typed price highlights a level only when the ratio
                    ' matches that label's Tag exactly. Equal start and end prices leave no leg to
                    ' divide by, and the stored percentage stays.
                    If UpLeg <> 0 Then curTicker.RetracementPercentage = Math.Round(((Retracement - EndPrice) / UpLeg), 3)
                Else
                    Retracement = Num(EndPrice + UpLeg * curTicker.RetracementPercentage)
                    txtActual.Text = Retracement
                End If
                lbl236.Text = Num(EndPrice + UpLeg * lbl236.Tag)
                lbl382.Text = Num(EndPrice + UpLeg * lbl382.Tag)
                lbl50.Text = Num(EndPrice + UpLeg * lbl50.Tag)
                lbl618.Text = Num(EndPrice + UpLeg * lbl618.Tag)
                lbl786.Text = Num(EndPrice + UpLeg * lbl786.Tag)
                lblReversalPoint.Text = "Possible trend reversal above >"
                CalculateDowntrendProjections()
            End If

            'Cleanup Projections
            lblProj236.Text = IIf(lblProj236.Text < 0, 0, lblProj236.Text)
            ' Any projection below zero is shown as 0, since a downward projection from a low
            ' retracement can pass zero.
            lblProj382.Text = IIf(lblProj382.Text < 0, 0, lblProj382.Text)
            lblProj50.Text = IIf(lblProj50.Text < 0, 0, lblProj50.Text)
            lblProj618.Text = IIf(lblProj618.Text < 0, 0, lblProj618.Text)
            lblProj786.Text = IIf(lblProj786.Text < 0, 0, lblProj786.Text)
            lblProj100.Text = IIf(lblProj100.Text < 0, 0, lblProj100.Text)
            lblProj1236.Text = IIf(lblProj1236.Text < 0, 0, lblProj1236.Text)
            lblProj1382.Text = IIf(lblProj1382.Text < 0, 0, lblProj1382.Text)
            lblProj150.Text = IIf(lblProj150.Text < 0, 0, lblProj150.Text)
            lblProj1618.Text = IIf(lblProj1618.Text < 0, 0, lblProj1618.Text)
            lblProj1786.Text = IIf(lblProj1786.Text < 0, 0, lblProj1786.Text)
            lblProj200.Text = IIf(lblProj200.Text < 0, 0, lblProj200.Text)

            'Highlight selected Retracement
            If Not IsNothing(PrevRetLabel) Then
                ' The previous highlight is cleared first. If the percentage matches no Tag, no
                ' retracement stays highlighted.
                PrevRetLabel.BorderStyle = BorderStyle.Fixed3D
                PrevRetLabel.BackColor = Color.WhiteSmoke
            End If
            Select Case curTicker.RetracementPercentage
                Case lbl236.Tag
                    HiliteRetracement(lbl236)
                Case lbl382.Tag
                    HiliteRetracement(lbl382)
                Case lbl50.Tag
                    HiliteRetracement(lbl50)
                Case lbl618.Tag
                    HiliteRetracement(lbl618)
                Case lbl786.Tag
                    HiliteRetracement(lbl786)
            End Select
            'Highlight Selected Projection
            Select Case curTicker.ProjectionPercentage
                Case lblProj236.Tag
                    HiliteProjection(lblProj236)
                Case lblProj382.Tag
                    HiliteProjection(lblProj382)
                Case lblProj50.Tag
                    HiliteProjection(lblProj50)
                Case lblProj618.Tag
                    HiliteProjection(lblProj618)
                Case lblProj786.Tag
                    HiliteProjection(lblProj786)
                Case lblProj100.Tag
                    HiliteProjection(lblProj100)
                Case lblProj1236.Tag
                    HiliteProjection(lblProj1236)
                Case lblProj1382.Tag
                    HiliteProjection(lblProj1382)
                Case lblProj150.Tag
                    HiliteProjection(lblProj150)
                Case lblProj1618.Tag
                    HiliteProjection(lblProj1618)
                Case lblProj1786.Tag
                    HiliteProjection(lblProj1786)
                Case lblProj200.Tag
                    HiliteProjection(lblProj200)
            End Select
            Calculate = True

        Catch ex As Exception
            ReportError("FormMain Calculate line: " & Erl() & " ", ex)
        End Try
    End Function

    ''' <summary>
    ''' Projections are measured from Retracement, not from EndPrice, so Retracement must be set
    ''' before this is called. e.g. a leg of 50, a retracement of 130 and a Tag of 0.5 give 130 + 25
    ''' = 155.
    ''' </summary>
    Private Sub CalculateUptrendProjections()
        Try
            'Calculate Projections
            If TickersBindingSource.Current("DirectionUp") Then
                'Trend direction determined as uptrend
                Projection = Num(UpLeg * curTicker.ProjectionPercentage + Retracement)
                lblProj236.Text = Num(UpLeg * lblProj236.Tag + Retracement)
                lblProj382.Text = Num(UpLeg * lblProj382.Tag + Retracement)
                lblProj50.Text = Num(UpLeg * lblProj50.Tag + Retracement)
                lblProj618.Text = Num(UpLeg * lblProj618.Tag + Retracement)
                lblProj786.Text = Num(UpLeg * lblProj786.Tag + Retracement)
                lblProj100.Text = Num(UpLeg * lblProj100.Tag + Retracement)
                lblProj1236.Text = Num(UpLeg * lblProj1236.Tag + Retracement)
                lblProj1382.Text = Num(UpLeg * lblProj1382.Tag + Retracement)
                lblProj150.Text = Num(UpLeg * lblProj150.Tag + Retracement)
                lblProj1618.Text = Num(UpLeg * lblProj1618.Tag + Retracement)
                lblProj1786.Text = Num(UpLeg * lblProj1786.Tag + Retracement)
                lblProj200.Text = Num(UpLeg * lblProj200.Tag + Retracement)
            Else
                'Trend direction determined as down trend
                Projection = Num(Retracement - UpLeg * curTicker.ProjectionPercentage)
                ' With the direction down, the same inputs give 130 - 25 = 105.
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
            ReportError("FormMain CalculateUptrendProjections line: " & Erl() & " ", ex)
        End Try
    End Sub

    ''' <summary>
    ''' With no usage days left the user is told so and About opens, where the days can be
    ''' recharged or refreshed.
    ''' </summary>
    Private Sub Authorize()
        Try
            If ProdStatus.StatusInfo.DaysLeft <= 0 Then
                MessageBox.Show("Your usage days have run out." & vbCrLf & _
                                "Please recharge or refresh them in About.", "Usage Days", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                About.Show()
            End If
        Catch ex As Exception
            ReportError("FormMain Authorize line: " & Erl() & " ", ex)
        End Try
    End Sub

    ''' <summary>
    ''' The level labels' Tags are written with a decimal point. Numbers are read and written
    ''' the same way whatever the regional setting, while dates keep the user's format.
    ''' </summary>
    Private Sub setRegionals()
        Try
            Dim aCulture As System.Globalization.CultureInfo = System.Globalization.CultureInfo.CurrentCulture.Clone
            aCulture.NumberFormat = System.Globalization.CultureInfo.InvariantCulture.NumberFormat
            Threading.Thread.CurrentThread.CurrentCulture = aCulture
        Catch ex As Exception
            ReportError("FormMain setRegionals line: " & Erl() & " ", ex)
        End Try
    End Sub

#Region "Tickers"

    Private Sub NewTicker()
        Try
            ' Mono's BindingSource.AddNew leaves the position where it was: move to the new row.
            TickersBindingSource.Position = TickersBindingSource.IndexOf(TickersBindingSource.AddNew())
            ClearLevels()
            OpenTicker(True)
            TickerSymbolTextBox.Focus()
        Catch ex As Exception
            ReportError("FormMain NewTicker line: " & Erl() & " ", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the symbol and price fields for an edit, with Cancel and Save, and holds New Ticker,
    ''' Modify and ComboBox1 until the edit ends (Delete, on the navigator too, serves Modify); or
    ''' closes them again.
    ''' </summary>
    Private Sub OpenTicker(ByVal Editing As Boolean)
        TickerSymbolTextBox.Enabled = Editing
        txtStartPrice.Enabled = Editing
        txtEndPrice.Enabled = Editing
        ToolStrip1.Enabled = Editing
        BindingNavigatorAddNewItem.Enabled = Not Editing
        ComboBox1.Enabled = Not Editing
        If Not Editing Then TSBDeleteItem.Enabled = False
        BindingNavigatorModify.Enabled = Not Editing And Not IsNothing(TickersBindingSource.Current)
    End Sub

    ''' <summary>
    ''' Clears the last ticker's levels, results and chart. The level labels are the ones with a
    ''' Tag.
    ''' </summary>
    Private Sub ClearLevels()
        For Each aLabel As Control In GroupBox4.Controls
            If Not IsNothing(aLabel.Tag) Then aLabel.Text = ""
        Next
        For Each aLabel As Control In GroupBox5.Controls
            If Not IsNothing(aLabel.Tag) Then aLabel.Text = ""
        Next
        txtActual.Text = ""
        lblProjectedTarget.Text = ""
        Panel2.Visible = False
        Surface.Clear()
        Surface.Refresh()
    End Sub

    ''' <summary>
    ''' An empty price is Null, as Windows' binding reads it. Mono's binding can't read it, and
    ''' would keep the focus in the empty field.
    ''' </summary>
    Private Sub Price_Parse(ByVal sender As Object, ByVal e As System.Windows.Forms.ConvertEventArgs)
        If e.Value.ToString = "" Then e.Value = DBNull.Value
    End Sub

    ''' <summary>
    ''' The direction buttons show the chosen ticker's saved direction, which Calculate takes
    ''' from them; a ticker with none yet leaves both unchecked.
    ''' </summary>
    Private Sub TickersBindingSource_CurrentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TickersBindingSource.CurrentChanged
        Try
            If IsNothing(TickersBindingSource.Current) OrElse IsDBNull(TickersBindingSource.Current("DirectionUp")) Then
                rdioDirectionUp.Checked = False
                rdioDirectionDown.Checked = False
            Else
                rdioDirectionUp.Checked = TickersBindingSource.Current("DirectionUp")
                rdioDirectionDown.Checked = Not rdioDirectionUp.Checked
            End If
        Catch ex As Exception
            ReportError("FormMain TickersBindingSource_CurrentChanged line: " & Erl() & " ", ex)
        End Try
    End Sub

    Private Sub BindingNavigatorAddNewItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorAddNewItem.Click
        NewTicker()
    End Sub

    Private Sub BindingNavigatorModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorModify.Click
        OpenTicker(True)
        TSBDeleteItem.Enabled = True
    End Sub

    Private Sub TSBDeleteItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBDeleteItem.Click
        Try
            TickersBindingSource.RemoveCurrent()
            TickersTableAdapter.Update(FibCEDataSet.Tickers)
            ClearLevels()
            OpenTicker(False)
        Catch ex As Exception
            ReportError("FormMain TSBDeleteItem_Click line: " & Erl() & " ", ex)
        End Try
    End Sub

    Private Sub BindingNavigatorCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorCancel.Click
        Try
            TickersBindingSource.CancelEdit()
            OpenTicker(False)
        Catch ex As Exception
            ReportError("FormMain BindingNavigatorCancel_Click line: " & Erl() & " ", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the ticker with its picked levels; Calculate has put the direction into it. The
    ''' table is filled again so a new ticker gets the ID the database gave it, and the saved
    ''' ticker stays current.
    ''' </summary>
    Private Sub TSBSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBSave.Click
        Dim Position As Integer
        Try
            ' Writes what was typed into the row; Mono's Validate does nothing, and a click on
            ' the toolbar leaves the focus in the last field typed in.
            For Each aBinding As Binding In BindingContext(TickersBindingSource).Bindings
                aBinding.WriteValue()
            Next
            TickersBindingSource.Current("RetracementPercentage") = curTicker.RetracementPercentage
            TickersBindingSource.Current("ProjectionPercentage") = curTicker.ProjectionPercentage
            TickersBindingSource.EndEdit()
            Position = TickersBindingSource.Position
            TickersTableAdapter.Update(FibCEDataSet.Tickers)
            TickersTableAdapter.Fill(FibCEDataSet.Tickers)
            TickersBindingSource.Position = Position
            OpenTicker(False)
        Catch ex As Exception
            ReportError("FormMain TSBSave_Click line: " & Erl() & " ", ex)
        End Try
    End Sub

    ''' <summary>
    ''' The current ticker's notes in a plain window; closing it keeps the text and saves the
    ''' ticker.
    ''' </summary>
    Private Sub NotesMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotesMenuItem.Click
        Dim NotesForm As New Form
        Try
            If IsNothing(TickersBindingSource.Current) Then Exit Sub
            NotesForm.Text = "Notes - " & TickersBindingSource.Current("TickerSymbol").ToString
            NotesForm.StartPosition = FormStartPosition.CenterParent
            Myrtb.Dock = DockStyle.Fill
            Myrtb.Text = TickersBindingSource.Current("Notes").ToString
            NotesForm.Controls.Add(Myrtb)
            NotesForm.ShowDialog(Me)
            TickersBindingSource.Current("Notes") = Myrtb.Text
            TickersBindingSource.EndEdit()
            TickersTableAdapter.Update(FibCEDataSet.Tickers)
        Catch ex As Exception
            ReportError("FormMain NotesMenuItem_Click line: " & Erl() & " ", ex)
        Finally
            NotesForm.Controls.Remove(Myrtb)
            NotesForm.Dispose()
        End Try
    End Sub

#End Region

#Region "Settings"

    ''' <summary>
    ''' The settings row with the defaults: 2 decimal places and right-click copying on. It is
    ''' filled again so the row has the ID the database gave it.
    ''' </summary>
    Private Sub CreateSettings()
        Try
            SysSettingsBindingSource.AddNew()
            SysSettingsBindingSource.Current("DecimalPlaces") = 2
            SysSettingsBindingSource.Current("MouseCopy") = True
            SysSettingsBindingSource.EndEdit()
            SysSettingsTableAdapter.Update(FibCEDataSet.SysSettings)
            SysSettingsTableAdapter.Fill(FibCEDataSet.SysSettings)
        Catch ex As Exception
            ReportError("FormMain CreateSettings line: " & Erl() & " ", ex)
        End Try
    End Sub

    Private Sub LoadSettings()
        Try
            Setting.DecimalPlaces = SysSettingsBindingSource.Current("DecimalPlaces")
            Setting.MouseCopy = SysSettingsBindingSource.Current("MouseCopy")
            CheckSettings()
        Catch ex As Exception
            ReportError("FormMain LoadSettings line: " & Erl() & " ", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Moves the check marks of the Settings menu to what Setting holds.
    ''' </summary>
    Private Sub CheckSettings()
        TSDecimal2.Checked = Setting.DecimalPlaces = 2
        TSDecimal3.Checked = Setting.DecimalPlaces = 3
        TSDecimal4.Checked = Setting.DecimalPlaces = 4
        TSDecimal5.Checked = Setting.DecimalPlaces = 5
        TSMouseCopy.Checked = Setting.MouseCopy
        TSMouseNoCopy.Checked = Not Setting.MouseCopy
    End Sub

    Private Sub SaveSettings()
        Try
            SysSettingsBindingSource.Current("DecimalPlaces") = Setting.DecimalPlaces
            SysSettingsBindingSource.Current("MouseCopy") = Setting.MouseCopy
            SysSettingsBindingSource.EndEdit()
            SysSettingsTableAdapter.Update(FibCEDataSet.SysSettings)
        Catch ex As Exception
            ReportError("FormMain SaveSettings line: " & Erl() & " ", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each item's text is its number of decimal places. What is shown is calculated again.
    ''' </summary>
    Private Sub TSDecimal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSDecimal2.Click, TSDecimal3.Click, TSDecimal4.Click, TSDecimal5.Click
        Try
            Setting.DecimalPlaces = sender.Text
            CheckSettings()
            If lbl50.Text <> "" Then
                If Calculate() Then
                    SetChart1()
                    SetChart2()
                End If
            End If
        Catch ex As Exception
            ReportError("FormMain TSDecimal_Click line: " & Erl() & " ", ex)
        End Try
    End Sub

    Private Sub TSMouseCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMouseCopy.Click, TSMouseNoCopy.Click
        Try
            Setting.MouseCopy = sender Is TSMouseCopy
            SysSettingsBindingSource.Current("MouseCopy") = Setting.MouseCopy
            CheckSettings()
        Catch ex As Exception
            ReportError("FormMain TSMouseCopy_Click line: " & Erl() & " ", ex)
        End Try
    End Sub

    Private Sub SelectUserNameTSM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectUserNameTSM.Click
        Dim UserName As String
        Try
            UserName = InputBox("Please enter your name", "User Name", SysSetupBindingSource.Current("UserName").ToString)
            If UserName = "" Then Exit Sub
            SysSetupBindingSource.Current("UserName") = UserName
            SysSetupBindingSource.EndEdit()
            SysSetupTableAdapter.Update(FibCEDataSet.SysSetup)
        Catch ex As Exception
            ReportError("FormMain SelectUserNameTSM_Click line: " & Erl() & " ", ex)
        End Try
    End Sub

#End Region
End Class
