Imports System.IO

''' <summary>
''' The program's start: FormMain created and shown as My.Application does, on a new database.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartsWithItsTabsAndSettingsAndNoError()
        Dim Database As String = NewDatabase()
        Seen.Clear()
        Dim Main As Fibonacci.FormMain = Nothing
        ' Start runs inside Answering, so an error window from Load would land in Seen and be
        ' closed, and the empty-Seen assertion would catch it.
        Answering(Sub() Main = Start())
        Try
            Assert.Empty(Seen)
            Assert.Equal(2, Main.TabControl1.TabCount)
            Assert.Equal("Not connected to SFB", Main.ToolStripConnectionStatusLabel.Text)
            Assert.True(Main.TSDecimal2.Checked)
            Assert.True(Main.TSMouseCopy.Checked)
            Assert.Equal(1, Main.FibCEDataSet.SysSettings.Count)
            ' The new database must hold one SysSetup row with a 15-character product ID.
            Assert.Equal(15, Main.FibCEDataSet.SysSetup(0).PID.Length)
            Assert.False(Main.BindingNavigatorModify.Enabled)
        Finally
            Main.Close()
        End Try
    End Sub
    <Fact>
    Public Sub WithoutItsDatabaseLoadReportsTheFailure()
        ' DataDirectory points at a temp path that is never created, so Load finds no Fib.sdf; the
        ' reply clicks OK on the report.
        AppDomain.CurrentDomain.SetData("DataDirectory", Path.GetTempPath & Guid.NewGuid.ToString("N"))
        Seen.Clear()
        Dim Main As Fibonacci.FormMain = Nothing
        Answering(Sub() Main = Start(), Sub(aForm) ClickButton(aForm, "OK"))
        Try
            Assert.Contains("formMain Load", Assert.Single(Seen))
            Assert.Equal(0, Fibonacci.ProdStatus.StatusInfo.DaysLeft)
        Finally
            ' Close is answered too, so any report raised while closing without a database is
            ' clicked away.
            Answering(Sub() Main.Close(), Sub(aForm) ClickButton(aForm, "OK"))
        End Try
    End Sub
End Class
