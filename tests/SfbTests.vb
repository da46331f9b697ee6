Imports System.Reflection

''' <summary>
''' The SFB link: SFB's window messages handed to FormMain's WndProc, as no SFB runs here.
''' </summary>
Public Class SfbTests
    ''' <summary>
    ''' The message carries WParam 4660 and LParam zero and goes to the protected WndProc by
    ''' reflection, so FormMain handles it as if another window had sent it; the message number
    ''' alone picks the branch.
    ''' </summary>
    Private Sub Receive(ByVal Main As Fibonacci.FormMain, ByVal Msg As Integer)
        Dim m As Message = Message.Create(Main.Handle, Msg, New IntPtr(4660), IntPtr.Zero)
        GetType(Fibonacci.FormMain).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main, {m})
    End Sub

    <Fact>
    Public Sub ConnectShowsTheButtonThatSendsTheLegAndDisconnectHidesIt()
        NewDatabase()
        Seen.Clear()
        Dim Main As Fibonacci.FormMain = Start()
        Try
            Assert.Equal("Not connected to SFB", Main.ToolStripConnectionStatusLabel.Text)
            Assert.False(Main.btnCommunicate.Visible)
            ' A ticker is added and calculated first, so the button shown on connect has a leg to
            ' send.
            Main.BindingNavigatorAddNewItem.PerformClick()
            Main.TickerSymbolTextBox.Text = "ABC"
            Main.txtStartPrice.Text = "100"
            Main.txtEndPrice.Text = "150"
            Answering(Sub() Main.btnCalculate.PerformClick())
            Receive(Main, Fibonacci.Module1.aMessage.SFBConnect)
            Assert.Equal("Connected to SFB", Main.ToolStripConnectionStatusLabel.Text)
            Assert.NotNull(Main.ToolStripConnectionStatusLabel.Image)
            Assert.True(Main.btnCommunicate.Visible)
            ' SFBWinh holds "4660" as text; SendMessage must take it as SFB's window.
            Answering(Sub() Main.btnCommunicate.PerformClick())
            Receive(Main, Fibonacci.Module1.aMessage.SFBDisconnect)
            Assert.Equal("Not connected to SFB", Main.ToolStripConnectionStatusLabel.Text)
            Assert.Null(Main.ToolStripConnectionStatusLabel.Image)
            Assert.False(Main.btnCommunicate.Visible)
            ' An empty Seen shows that connect, send and disconnect opened no modal window.
            Assert.Empty(Seen)
        Finally
            Main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ClosingWhileConnectedStillSavesTheSettings()
        NewDatabase()
        Seen.Clear()
        Dim Main As Fibonacci.FormMain = Start()
        Try
            ' The link is opened before the restart, so FormClosed runs while connected;
            ' TSDecimal3 still checked afterwards shows the settings were saved anyway.
            Receive(Main, Fibonacci.Module1.aMessage.SFBConnect)
            Main.TSDecimal3.PerformClick()
            Answering(Sub() Main = Restart(Main))
            Assert.True(Main.TSDecimal3.Checked)
            Assert.Empty(Seen)
        Finally
            Main.Close()
        End Try
    End Sub
End Class
