''' <summary>
''' Tickers, their notes and the settings, as left after the program is closed and started again.
''' </summary>
Public Class TickerTests
    <Fact>
    Public Sub TickersAndNotesAreAsLeftAfterRestart()
        NewDatabase()
        Seen.Clear()
        Dim Main As Fibonacci.FormMain = Nothing
        Answering(Sub() Main = Start())
        Try
            ' AAA is saved with prices and BBB with blank ones; CCC is added and then cancelled,
            ' so only two rows may remain.
            Answering(Sub()
                          Add(Main, "AAA", "100", "150")
                          Add(Main, "BBB", "", "")
                          Main.BindingNavigatorAddNewItem.PerformClick()
                          Main.TickerSymbolTextBox.Text = "CCC"
                          Main.BindingNavigatorCancel.PerformClick()
                      End Sub)
            Assert.Equal(2, Main.TickersBindingSource.Count)
            Main.ComboBox1.SelectedIndex = 0
            Assert.Equal("AAA", Main.TickerSymbolTextBox.Text)
            ' Modify makes the row editable; the end price becomes 160 and is saved, so after the
            ' restart AAA must read 100 160.
            Answering(Sub()
                          Main.BindingNavigatorModify.PerformClick()
                          Main.txtEndPrice.Text = "160"
                          Main.btnCalculate.PerformClick()
                          Main.TSBSave.PerformClick()
                      End Sub)
            ' The reply types the note into the Notes window's RichTextBox and closes it; that
            ' close is what must keep the note.
            Answering(Sub() Main.NotesMenuItem.PerformClick(), Sub(Notes)
                                                                   Find(Of RichTextBox)(Notes).Text = "buy at 130"
                                                                   Notes.Close()
                                                               End Sub)
            ' BBB is deleted and the restart happens in the same Answering, so any window from the
            ' delete or the close is handled.
            Answering(Sub()
                          Main.ComboBox1.SelectedIndex = 1
                          Main.BindingNavigatorModify.PerformClick()
                          Assert.True(Main.TickersBindingNavigator.Enabled And Main.TSBDeleteItem.Enabled)
                          Main.TSBDeleteItem.PerformClick()
                          Main = Restart(Main)
                      End Sub)
            ' Joining every row shows that only AAA is left, with its new end price and its note.
            Assert.Equal("AAA 100 160 buy at 130", String.Join(" ", Main.FibCEDataSet.Tickers.Select(Function(Row) String.Join(" ", Row.TickerSymbol, Row.StartPrice, Row.EndPrice, Row.Notes))))
            Main.btnCalculate.PerformClick()
            ' Start 100 and end 160 give a projected target of 160.00, shown to two places.
            Assert.Equal("160.00", Main.lblProjectedTarget.Text)
            ' Seen holds exactly one text across all the steps, so any extra window fails the
            ' test.
            Assert.Equal(1, Seen.Count)
        Finally
            Main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SettingsAndUserNameAreKeptAfterExit()
        NewDatabase()
        Seen.Clear()
        Dim Main As Fibonacci.FormMain = Nothing
        Answering(Sub() Main = Start())
        Try
            Answering(Sub()
                          Add(Main, "AAA", "100", "150")
                          Main.btnCalculate.PerformClick()
                          Main.TSDecimal4.PerformClick()
                      End Sub)
            ' 125.0000 is midway between 100 and 150, shown to four places after TSDecimal4.
            Assert.Equal("125.0000", Main.lbl50.Text)
            Main.TSMouseNoCopy.PerformClick()
            ' With NoCopy a right press leaves lbl618 navy; with Copy it turns red and 119.1000,
            ' which is 150 - 0.618 × 50, goes to the clipboard.
            MouseDown(Main.lbl618, MouseButtons.Right)
            Assert.Equal(Color.Navy, Main.lbl618.ForeColor)
            Main.TSMouseCopy.PerformClick()
            MouseDown(Main.lbl618, MouseButtons.Right)
            Assert.Equal(Color.Red, Main.lbl618.ForeColor)
            Assert.Equal("119.1000", Clipboard.GetText)
            ' NoCopy is set again so that this state has to survive the exit.
            Main.TSMouseNoCopy.PerformClick()
            ' The reply fills the box's TextBox with Ann and clicks OK.
            Answering(Sub() Main.SelectUserNameTSM.PerformClick(), Sub(Box)
                                                                       Find(Of TextBox)(Box).Text = "Ann"
                                                                       ClickButton(Box, "OK")
                                                                   End Sub)
            ' Exit goes through the menu rather than Restart, and Pump lets the close finish
            ' before Start shows FormMain again.
            Answering(Sub()
                          Main.ExitToolStripMenuItem.PerformClick()
                          Pump()
                          Main = Start()
                          Main.btnCalculate.PerformClick()
                      End Sub)
            Assert.True(Main.TSDecimal4.Checked And Main.TSMouseNoCopy.Checked)
            Assert.Equal("125.0000", Main.lbl50.Text)
            Assert.Equal("Ann", Main.FibCEDataSet.SysSetup(0).UserName)
            Assert.Equal(1, Seen.Count)
        Finally
            Main.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Adds a row, types its fields and saves it with TSBSave; empty strings leave the prices
    ''' blank.
    ''' </summary>
    Private Shared Sub Add(ByVal Main As Fibonacci.FormMain, ByVal Symbol As String, ByVal StartPrice As String, ByVal EndPrice As String)
        Main.BindingNavigatorAddNewItem.PerformClick()
        Main.TickerSymbolTextBox.Text = Symbol
        Main.txtStartPrice.Text = StartPrice
        Main.txtEndPrice.Text = EndPrice
        Main.TSBSave.PerformClick()
    End Sub
End Class
