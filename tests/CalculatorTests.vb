''' <summary>
''' The calculator: the levels of a leg, the picked and typed reversal point, the chart.
''' </summary>
Public Class CalculatorTests
    ''' <summary>
    ''' Enter records an up leg from 100 to 150, which is 50 points. The levels are counted back
    ''' from 150: 150 − 0.236×50 = 138.20, then 130.90, 125.00, 119.10 and 150 − 0.786×50 = 110.70.
    ''' </summary>
    <Fact>
    Public Sub UpLegGivesLevelsChartAndTakesThePickedOrTypedPoint()
        NewDatabase()
        ' Seen is cleared here so that the Assert.Empty at the end covers only the messages from
        ' this test.
        Seen.Clear()
        Dim Main As Fibonacci.FormMain = Nothing
        Answering(Sub() Main = Start())
        Try
            Answering(Sub() Enter(Main, "100", "150"))
            Assert.Equal("138.20 130.90 125.00 119.10 110.70", Retracements(Main))
            ' Lavender marks the level that is currently picked. At first this is 50%, which is
            ' also the 125.00 shown in lblTarget; 119.10 in lblReversal is the 61.8% level.
            Assert.Equal(Color.Lavender, Main.lbl50.BackColor)
            Assert.Equal("136.80 225.00 150.00", Main.lblProj236.Text & " " & Main.lblProj200.Text & " " & Main.lblProjectedTarget.Text)
            Assert.Equal(Color.SeaShell, Main.lblProj50.BackColor)
            Assert.True(Main.Panel2.Visible)
            Assert.Equal("125.00 119.10", Main.lblTarget.Text & " " & Main.lblReversal.Text)
            Dim Chart As New Bitmap(Main.Surface.Width, Main.Surface.Height)
            Main.Surface.DrawToBitmap(Chart, New Rectangle(0, 0, Chart.Width, Chart.Height))
            ' Both colours must appear somewhere in the chart drawn from the form's Surface.
            Assert.True(Drawn(Chart, Color.LightGreen) And Drawn(Chart, Color.Red))

            ' Picking the 61.8% label moves the Lavender mark from 50% and copies 119.10 into
            ' txtActual.
            Answering(Sub() MouseDown(Main.lbl618))
            Assert.Equal(Color.Lavender, Main.lbl618.BackColor)
            Assert.Equal(Color.WhiteSmoke, Main.lbl50.BackColor)
            Assert.Equal(119.1, CDbl(Main.txtActual.Text))
            Assert.Equal("144.10", Main.lblProjectedTarget.Text)

            Main.txtActual.Focus()
            Main.txtActual.Text = "130"
            Answering(Sub() Main.btnRecalculate.PerformClick())
            ' 130 lies 20 points below the 150 end of the 50-point leg, and 20/50 gives 0.4.
            Assert.Equal(0.4, Fibonacci.curTicker.RetracementPercentage)
            Assert.Equal("130", Main.txtActual.Text)
            ' 130 matches none of the levels, so no label in the group keeps the Lavender mark.
            Assert.DoesNotContain(Color.Lavender, From aLabel In Main.GroupBox4.Controls.Cast(Of Control)() Select aLabel.BackColor)
            Assert.Empty(Seen)
        Finally
            Main.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Under a decimal comma the level Tags still read as fractions, and dates keep their format.
    ''' </summary>
    <Fact>
    Public Sub DownLegUnderADecimalCommaAndEmptyOrWrongPrices()
        NewDatabase()
        Seen.Clear()
        ' The culture is saved here and restored in Finally, so later tests run under the thread's
        ' own culture again.
        Dim Culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Dim Main As Fibonacci.FormMain = Nothing
        Answering(Sub() Main = Start())
        Try
            Assert.Equal("dd.MM.yyyy", Threading.Thread.CurrentThread.CurrentCulture.DateTimeFormat.ShortDatePattern)
            ' The first click finds no ticker started; that dialog is answered Yes, after which
            ' the ticker symbol box is enabled.
            Answering(Sub() Main.btnCalculate.PerformClick(), Sub(aBox) ClickButton(aBox, "Yes"))
            Assert.True(Main.TickerSymbolTextBox.Enabled)
            Answering(Sub() Main.btnCalculate.PerformClick())
            ' After both clicks, exactly two messages have been recorded, in this order.
            Assert.Equal(2, Seen.Count)
            Assert.StartsWith("You have not started a ticker", Seen(0))
            Assert.StartsWith("No Tickers to Calculate", Seen(1))

            Main.txtStartPrice.Text = "150"
            Main.txtEndPrice.Text = "abc"
            Answering(Sub() Main.btnCalculate.PerformClick())
            ' A price that is not a number raises a third message.
            Assert.StartsWith("Check the Start and End Prices", Seen(2))
            Main.txtEndPrice.Text = "100"
            Answering(Sub() Main.btnCalculate.PerformClick())
            ' This is a down leg from 150 to 100, so the levels count up from 100: 100 + 0.236×50
            ' = 111.80, up to 139.30. The expected texts keep a decimal point even under de-DE.
            Assert.Equal("111.80 119.10 125.00 130.90 139.30", Retracements(Main))
            ' Valid prices add no message, so the count stays at 3.
            Assert.Equal(3, Seen.Count)
        Finally
            Main.Close()
            Threading.Thread.CurrentThread.CurrentCulture = Culture
        End Try
    End Sub

    ''' <summary>
    ''' Adds a new record through the navigator before typing the prices, then calculates.
    ''' </summary>
    Private Shared Sub Enter(ByVal Main As Fibonacci.FormMain, ByVal StartPrice As String, ByVal EndPrice As String)
        Main.BindingNavigatorAddNewItem.PerformClick()
        Main.txtStartPrice.Text = StartPrice
        Main.txtEndPrice.Text = EndPrice
        Main.btnCalculate.PerformClick()
    End Sub

    ''' <summary>
    ''' The labels are joined in the order 23.6, 38.2, 50, 61.8, 78.6.
    ''' </summary>
    Private Shared Function Retracements(ByVal Main As Fibonacci.FormMain) As String
        Return String.Join(" ", Main.lbl236.Text, Main.lbl382.Text, Main.lbl50.Text, Main.lbl618.Text, Main.lbl786.Text)
    End Function

    ''' <summary>
    ''' Pixels are compared by ToArgb because GetPixel returns an unnamed Color, which does not
    ''' equal a named one such as Color.Red even when the values match. Only every second column is
    ''' scanned.
    ''' </summary>
    Private Shared Function Drawn(ByVal Chart As Bitmap, ByVal aColor As Color) As Boolean
        For x As Integer = 0 To Chart.Width - 1 Step 2
            For y As Integer = 0 To Chart.Height - 1
                If Chart.GetPixel(x, y).ToArgb = aColor.ToArgb Then Return True
            Next
        Next
        Return False
    End Function
End Class
