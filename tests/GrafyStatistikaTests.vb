Imports WindowsApplication1
Imports WindowsApplication1.My
Imports Tests.HlavniFormTests

''' <summary>The chart windows and the detailed statistics, opened from the main window.</summary>
Public Class GrafyStatistikaTests

    ''' <summary>
    ''' Reads the first Y value of every point in one series, in point order, so whole series can be
    ''' compared as plain arrays.
    ''' </summary>
    Private Shared Function Values(ByVal chart As System.Windows.Forms.DataVisualization.Charting.Chart, ByVal series As Integer) As Double()
        Return chart.Series(series).Points.Select(Function(p) p.YValues(0)).ToArray()
    End Function

    ''' <summary>
    ''' With price 100, pack 10 and a former 20 a day, the full-screen chart must show the same four
    ''' series as the main chart, with the per-cigarette cost taken from the pack size.
    ''' </summary>
    <Fact>
    Public Sub FullScreenChartPlotsTheMainChartsValuesWithThePackSize()
        Dim plotted As New List(Of Double())
        Ui.Run(Sub()
                   Dim main = Ui.StartMain(Database(100, 10, 20, Record(1, 10, 50, 1), Record(2, 4, 0)))
                   main.UkažGrafToolStripMenuItem.PerformClick()
                   ' The handler below fills plotted while the menu click is still running, so the
                   ' list already holds four arrays when this loop compares them with the main
                   ' chart.
                   For s As Integer = 0 To 3
                       Assert.Equal(Values(main.Chart1, s), plotted(s))
                   Next
               End Sub,
               Function(form)
                   For s As Integer = 0 To 3
                       plotted.Add(Values(DirectCast(form, GrafFullScreen).Chart1, s))
                   Next
                   Return DialogResult.Cancel
               End Function)
        ' Series 2 follows the expected cigarettes × price ÷ pack: 10 × 100 ÷ 10 = 100 for day 1
        ' and 4 × 100 ÷ 10 = 40 for day 2.
        Assert.Equal({100.0, 40.0}, plotted(2))
    End Sub

    ''' <summary>
    ''' Former habit: 20 cigarettes × 100 ÷ 20 = 100 Kč a day. Current: 50 Kč spent plus 10 × 5 = 50
    ''' Kč of cigarettes over 2 days, which gives 50 Kč a day.
    ''' </summary>
    <Fact>
    Public Sub SmallChartComparesFormerAndCurrentDailyCost()
        Dim plotted As New List(Of Double())
        Ui.Run(Sub()
                   Dim main = Ui.StartMain(Database(100, 20, 20, Record(1, 10, 50), Record(2, 0, 0)))
                   ' spocitej runs before the label is clicked, as in the main-window figures test
                   ' where it fills progresLabel.
                   main.spocitej()
                   main.progresLabel.PerformClick()
               End Sub,
               Function(form)
                   plotted.Add(Values(DirectCast(form, GrafMaly).Chart1, 0))
                   plotted.Add(Values(DirectCast(form, GrafMaly).Chart1, 1))
                   Return DialogResult.Cancel
               End Function)
        Assert.Equal({100.0}, plotted(0))
        Assert.Equal({50.0}, plotted(1))
    End Sub

    <Fact>
    Public Sub StatisticsListRunningBalanceSummaryAndKeepTheirLayout()
        Dim folder As String = Nothing
        Ui.Run(Sub()
                   ' Price 100, pack 20 and a former 10 a day give a former cost of 50 Kč a day.
                   Dim main = Ui.StartMain(Database(100, 20, 10, Record(1, 10, 50, 0, "a"), Record(2, 0, 0, 1), Record(3, 0, 0), Record(4, 5, 200, 0, "x")))
                   folder = Directory.GetCurrentDirectory()
                   main.Refresh()
                   main.stat1.PerformClick()
                   Dim statistika = Application.OpenForms.OfType(Of Statistika)().Single()
                   ' The expected balances fit previous + 50 − e-spend − packs × 100: day 1 is 50
                   ' − 50 = 0, day 2 is 0 + 50 − 100 = −50, day 3 is −50 + 50 = 0, and day 4 is 0
                   ' + 50 − 200 = −150.
                   Assert.Equal({"0", "-50", "0", "-150"}, statistika.Listview2.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(7).Text).ToArray())
                   ' The last e-purchase of 200 Kč, divided by the former 50 Kč a day, gives 4
                   ' days.
                   Assert.Contains("Poslední nákup E-potřeb (kdyz nebudes kouřit pyro) se ti zaplatí za 4 dní", statistika.TextBox1.Text)
                   Assert.Contains("Když nebudeš utrácet, tak na svém budeš za  4 dní.", statistika.TextBox1.Text)
                   statistika.btnSave.PerformClick()
                   statistika.btnCopy.PerformClick()
                   Assert.Equal(statistika.TextBox1.Text, Clipboard.GetText())
                   statistika.Button2.PerformClick()
                   statistika.Listview2.Columns(7).Width = 77
                   statistika.Close()
                   Assert.Equal(77, main.statSloupec8)
               End Sub, Ui.Fill(Of Form)(Sub(saveDialog) Return), Ui.Reply(DialogResult.OK), Ui.Reply(DialogResult.OK))
        Dim today = Date.Today
        ' Year, month and day are joined without zero padding, so single-digit months and days
        ' stay one digit long in the file name.
        Dim saved = Path.Combine(folder, "Statistika_" & today.Year & "-" & today.Month & "-" & today.Day & ".txt")
        Assert.Contains("se ti zaplatí za 4 dní", File.ReadAllText(saved))
        ' Line index 17 of okna.ini is the one that holds the width the closing statistics window
        ' left in statSloupec8.
        Assert.Equal("77", File.ReadAllLines(Path.Combine(folder, "okna.ini"))(17))
        Dim exported = File.ReadAllLines(Path.Combine(folder, "Dokument1.txt"))
        ' The export has a header line plus one line per record: 1 + 4 = 5.
        Assert.Equal(5, exported.Length)
        ' The exported row adds three computed columns to the five stored fields: e-spend 200,
        ' cigarettes 5 × 100 ÷ 20 = 25, and the running balance −150.
        Assert.Equal({Day(4), "5", "200", "0", "x", "200", "25", "-150"}, exported(4).Split(ControlChars.Tab))
    End Sub

    <Fact>
    Public Sub StatisticsOpenBeforeTheFirstRecord()
        ' The database holds only the header, so the statistics are built with zero recorded days.
        Ui.Run(Sub()
                   Ui.StartMain(Database(65, 20, 20))
                   Using window As New Statistika
                       window.Show()
                       ' Even with no days, the average and the total must both read 0 Kč.
                       Assert.Contains("Za E-kouření denně průměrně utraceno 0 Kč, celkem 0 Kč.", window.TextBox1.Text)
                   End Using
               End Sub)
    End Sub
End Class
