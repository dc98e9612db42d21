Imports System.Diagnostics
Imports WindowsApplication1

''' <summary>The small tool windows and dialogs, opened from the main window's menus.</summary>
Public Class NastrojeTests

    Private Shared Function Start() As HlavniForm
        ' Every tool test starts the main window from the same database lines in a fresh working
        ' folder.
        Return Ui.StartMain(HlavniFormTests.Database(65, 20, 20))
    End Function

    <Fact>
    Public Sub QuickOverviewWritesDefaultsComputesRefusesFutureAndKeepsValues()
        Dim figures As New List(Of String)
        ' The replies are used in this order: OK for the first message, then the first overview
        ' window, then OK for the message that window's script raises, then the window the second
        ' menu item opens.
        Ui.Run(Sub()
                   Dim main = Start()
                   main.RychlýPřehledToolStripMenuItem.PerformClick()
                   main.RychlýPřehledToolStripMenuItem1.PerformClick()
               End Sub,
               Ui.Reply(DialogResult.OK),
               Ui.Within(Of rychlyPrehled)(Sub(r)
                                              ' A date three days ahead is refused. The picker
                                              ' falls back to yesterday, and the window raises the
                                              ' question that is seen third.
                                              r.DateTimePickerDatumPrechoduNaEkoureni.Value = Date.Today.AddDays(3)
                                              Assert.Equal(Date.Today.AddDays(-1), r.DateTimePickerDatumPrechoduNaEkoureni.Value.Date)
                                              r.DateTimePickerDatumPrechoduNaEkoureni.Value = Date.Today.AddDays(-30)
                                              ' The expected figures satisfy TextBox1 + TextBox3 =
                                              ' TextBox2, that is 5000 + (-3050) = 1950. The
                                              ' positive figure is green and the negative one red.
                                              figures.Add(String.Join("|", r.TextBox5.Text, r.TextBox1.Text, r.TextBox2.Text, r.TextBox3.Text, r.TextBox4.Text))
                                              Assert.Equal(Color.Green, r.TextBox2.ForeColor)
                                              Assert.Equal(Color.Red, r.TextBox3.ForeColor)
                                              ' RadioButton1 changes TextBox1 from 5000 to 3000.
                                              r.RadioButton1.Checked = True
                                              figures.Add(r.TextBox1.Text)
                                              r.RadioButtonCelkoveNaklady.Checked = True
                                              r.Close()
                                          End Sub),
               Ui.Reply(DialogResult.OK),
               Ui.Within(Of rychlyPrehled)(Sub(r)
                                              ' The second window shows the date 30 days back that
                                              ' the first window set, so the date is kept after
                                              ' the window closes.
                                              figures.Add(r.DateTimePickerDatumPrechoduNaEkoureni.Value.Date.ToShortDateString())
                                              r.Close()
                                          End Sub))
        Assert.Equal("Neexistuje soubor s databazí. Vytvářím nový...", Ui.Seen(0))
        Assert.Equal("Vidíš do budoucnosti?", Ui.Seen(2))
        Assert.Equal({"30|5000|1950|-3050|600", "3000", Date.Today.AddDays(-30).ToShortDateString()}, figures)
    End Sub

    <Fact>
    Public Sub BlendingCountsOnlyTheShownLiquids()
        Ui.Run(Sub() Start().SléváníLiquiduToolStripMenuItem.PerformClick(),
               Ui.Within(Of slevani)(Sub(s)
                                        ' A third liquid is filled in and then hidden by lowering
                                        ' the count to 2, and its 50 ml must stay out of the
                                        ' totals.
                                        s.PocetLiquidu.Value = 3
                                        s.L3mnozstvi.Value = 50
                                        s.L3obsah.Value = 12
                                        s.PocetLiquidu.Value = 2
                                        s.L1mnozstvi.Value = 10
                                        s.L1obsah.Value = 18
                                        s.L2mnozstvi.Value = 20
                                        s.L2obsah.Value = 0
                                        ' The totals are 10 + 20 = 30 ml and (10 × 18 + 20 × 0) /
                                        ' 30 = 6.
                                        Assert.Equal("30|6", s.CelkemLiquiduTxb.Text & "|" & s.vysledek.Text)
                                        Assert.False(s.gL3.Visible)
                                        s.Close()
                                    End Sub))
    End Sub

    <Fact>
    Public Sub ConversionGoesBothWays()
        Ui.Run(Sub() Start().PřevodEpyroToolStripMenuItem.PerformClick(),
               Ui.Within(Of porovnani)(Sub(p)
                                          ' Both results are computed from the window's defaults
                                          ' before anything is typed. Choosing the other radio
                                          ' button recomputes the second result.
                                          Assert.Equal("34,3", p.txbVysledek.Text)
                                          Assert.Equal("1,2", p.txbVysledekPE.Text)
                                          p.RadioButtonMnozstviLiquidu.Checked = True
                                          Assert.Equal("7", p.txbVysledekPE.Text)
                                          p.Close()
                                      End Sub))
    End Sub

    <Fact>
    Public Sub OhmCalculatorWorksFromVoltageOrPower()
        Ui.Run(Sub() Start().UPKalkulačkaToolStripMenuItem.PerformClick(),
               Ui.Within(Of UPcalc)(Sub(u)
                                       u.nudU.Value = 3
                                       u.nudR.Value = 2
                                       ' I = U / R = 3 / 2 = 1,5, and P = U × I = 3 × 1,5 = 4,5.
                                       Assert.Equal("1,5|4,5", u.txbI.Text & "|" & u.txbP.Text)
                                       u.wNudP.Value = 4.5D
                                       u.wNudR.Value = 2
                                       ' From power and resistance: U = √(P × R) = √(4,5 × 2) = 3,
                                       ' and I = U / R = 1,5.
                                       Assert.Equal("3|1,5", u.wTxbUU.Text & "|" & u.wTxbI.Text)
                                       u.Close()
                                   End Sub))
    End Sub

    <Fact>
    Public Sub WindowsCalculatorStartsAndInfoDialogsOpenAndClose()
        Dim about As String = Nothing
        Dim path = Environment.GetEnvironmentVariable("PATH")
        ' The stubs folder four levels above the test output goes first in a colon-separated PATH,
        ' so the calculator the program starts is looked up there first.
        Environment.SetEnvironmentVariable("PATH", IO.Path.GetFullPath(IO.Path.Combine(AppContext.BaseDirectory, "..", "..", "..", "..", "stubs")) & ":" & path)
        Dim calculators = Function() Process.GetProcesses().Where(Function(p) p.ProcessName.EndsWith("xcalc")).ToList()
        ' Calculator processes that are already running are noted, so only one started by the menu
        ' click counts.
        Dim before = calculators().Select(Function(p) p.Id).ToList()
        Try
            Ui.Run(Sub()
                       Dim main = Start()
                       main.KalkulačkaWindowsToolStripMenuItem.PerformClick()
                       main.CoJeNovéhoToolStripMenuItem.PerformClick()
                       main.OměToolStripMenuItem1.PerformClick()
                       main.LicenceToolStripMenuItem.PerformClick()
                   End Sub,
                   Ui.Fill(Of cojenoveho)(Sub(d) Return),
                   Ui.Fill(Of Ome)(Sub(d) about = d.TextBox1.Text),
                   Ui.Fill(Of licence)(Sub(d) Return))
            Dim started As Process = Nothing
            ' This polls up to 50 times at 100 ms, five seconds in all, for the new process.
            For attempt As Integer = 1 To 50
                started = calculators().FirstOrDefault(Function(p) Not before.Contains(p.Id))
                If started IsNot Nothing Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Assert.NotNull(started)
            ' The process is killed so it does not outlive the test.
            started.Kill()
        Finally
            Environment.SetEnvironmentVariable("PATH", path)
        End Try
        ' Only the three info dialogs appear, by title, so starting the calculator opens no modal
        ' window.
        Assert.Equal({"Co je nového", "O programu", "Licence"}, Ui.Seen)
        Assert.Equal("Statistika E-Kouření" & Environment.NewLine & "Verze 1.0.0.0", about)
    End Sub
End Class
