Imports System.Drawing.Printing
Imports System.Reflection

''' <summary>
''' The Windows parts: the error dialog (reached through the Help links), the tabs and Print.
''' </summary>
Public Class WindowsTests
    <Fact>
    Public Sub EachHelpLinkEndsInTheErrorDialogAndOKClosesIt()
        NewDatabase()
        Dim Main As Fibonacci.FormMain = Start()
        Try
            For Each Link As ToolStripItem In {Main.TSInstructions, Main.DownloadAFreeTrialOfSFBToolStripMenuItem, Main.DownloadAFreeTrialOfSFXToolStripMenuItem}
                Seen.Clear()
                Answering(Sub() Link.PerformClick(), Sub(aForm) ClickButton(aForm, "OK"))
                Assert.Single(Seen)
                Assert.Contains("FormMain " & Link.Name.Replace("ToolStripMenuItem", ""), Seen(0))
                Assert.Contains("Cannot find the specified file", Seen(0))
                Assert.Empty(Application.OpenForms.OfType(Of Fibonacci.DialogError))
            Next
            ' A dialog that can't be shown is reported once on standard error, not shown again.
            Dim Output As New IO.StringWriter, Standard As IO.TextWriter = Console.Error
            Console.SetError(Output)
            Try
                Answering(Sub() Fibonacci.Module1.ReportError("WindowsTests", New UnshownError))
            Finally
                Console.SetError(Standard)
            End Try
            Assert.Equal(1, Split(Output.ToString, "Module1 ReportError").Length - 1)
        Finally
            Main.Close()
        End Try
    End Sub

    ''' <summary>
    ''' An error whose message can't be had (its resource is missing), so DialogError's Load fails.
    ''' </summary>
    Private Class UnshownError
        Inherits Exception
        Public Overrides ReadOnly Property Message As String
            Get
                Throw New UnshownError
            End Get
        End Property
    End Class

    <Fact>
    Public Sub SwitchingToTheSecondTabAndBackKeepsTheTabLeft()
        NewDatabase()
        Seen.Clear()
        Dim Main As Fibonacci.FormMain = Start()
        Dim PrevTab As FieldInfo = GetType(Fibonacci.FormMain).GetField("PrevTab", BindingFlags.NonPublic Or BindingFlags.Instance)
        Try
            Answering(Sub() Main.TabControl1.SelectedIndex = 1)
            Assert.Equal(0, CInt(PrevTab.GetValue(Main)))
            Answering(Sub() Main.TabControl1.SelectedTab = Main.TabPage1)
            Assert.Equal(1, CInt(PrevTab.GetValue(Main)))
            Assert.Empty(Seen)
        Finally
            Main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub PrintPreviewsThePageOfTheCalculatorThenSendsItToThePrinter()
        NewDatabase()
        Dim Main As Fibonacci.FormMain = Start()
        Try
            Main.BindingNavigatorAddNewItem.PerformClick()
            Main.TickerSymbolTextBox.Text = "ABC"
            Main.txtStartPrice.Text = "100"
            Main.txtEndPrice.Text = "150"
            Answering(Sub() Main.btnCalculate.PerformClick())
            Seen.Clear()
            ' The print dialog is answered OK, and so is the error dialog where no printer is installed.
            ' Mono loses the preview's Close while it is drawing; it is closed again after its message.
            Dim Previews As New List(Of Boolean)
            Answering(Sub() Main.PrintToolStripMenuItem.PerformClick(), Sub(aForm)
                                                                           If TextOf(aForm).StartsWith("Print | Printer") Then
                                                                               AddHandler Main.PrintPreviewDialog1.Document.BeginPrint, Sub(Doc, Args) Previews.Add(Doc.PrintController.IsPreview)
                                                                               ClickButton(aForm, "OK")
                                                                           ElseIf TypeOf aForm Is Fibonacci.DialogError Then
                                                                               ClickButton(aForm, "OK")
                                                                           Else
                                                                               aForm.Close()
                                                                               Main.PrintPreviewDialog1.Close()
                                                                           End If
                                                                       End Sub)
            Assert.Contains(Seen, Function(Text) Text.Contains("| Page |"))
            Assert.False(Previews.Single, "OK printed into a preview")
            ' With no printer neither Mono nor .NET draws a page, so PD's PrintPage is raised by hand.
            Dim Page As New Bitmap(850, 1100)
            Using Paper As Graphics = Graphics.FromImage(Page)
                Paper.Clear(Color.White)
                GetType(Fibonacci.FormMain).GetMethod("PD_PrintPage", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main, {Main.PrintPreviewDialog1.Document, New PrintPageEventArgs(Paper, New Rectangle(100, 100, 650, 900), New Rectangle(0, 0, 850, 1100), New PageSettings)})
            End Using
            ' The chart's red retracement is on the page.
            Dim Red As Integer = 0
            For X As Integer = 0 To Page.Width - 1
                For Y As Integer = 0 To Page.Height - 1
                    If Page.GetPixel(X, Y).R > 180 And Page.GetPixel(X, Y).G < 100 And Page.GetPixel(X, Y).B < 100 Then Red += 1
                Next
            Next
            Assert.True(Red > 20, "no chart on the page: " & Red)
        Finally
            Main.Close()
        End Try
    End Sub
End Class
