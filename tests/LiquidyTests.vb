Imports WindowsApplication1

''' <summary>The liquid notebook and the liquid stock, opened from the main window.</summary>
Public Class LiquidyTests

    ''' <summary>
    ''' Builds a handler for the new-liquid dialog that fills in maker, name and nicotine strength.
    ''' </summary>
    Private Shared Function AddLiquid(ByVal maker As String, ByVal name As String, ByVal strength As Integer) As Func(Of Form, DialogResult)
        Return Ui.Fill(Of NovyLiquid)(Sub(d)
                                          d.ComboBoxVyrobce.Text = maker
                                          d.ComboBoxNazev.Text = name
                                          d.NumericUpDownObsahnikotinu.Value = strength
                                      End Sub)
    End Function

    Private Shared Function OpenLiquidy(ByVal main As HlavniForm) As Liquidy
        main.DatabázeLiquidůToolStripMenuItem.PerformClick()
        ' Picks the most recently opened notebook window, the one the click just opened.
        Return Application.OpenForms.OfType(Of Liquidy)().Last()
    End Function

    <Fact>
    Public Sub NotebookAddsBrowsesRatesListsDeletesAndKeepsLiquids()
        Dim overview As New List(Of String)
        Ui.Run(Sub()
                   Dim main = Ui.StartMain(HlavniFormTests.Database(65, 20, 20))
                   Dim l = OpenLiquidy(main)
                   ' Four additions in turn: a new liquid, the same liquid again, one with only a
                   ' name, and a second flavour.
                   l.ButtonNew.PerformClick()
                   l.ButtonNew.PerformClick()
                   l.ButtonNew.PerformClick()
                   l.ButtonNew.PerformClick()
                   l.VyberFirmy.SelectedIndex = 0
                   ' Selecting maker, flavour and strength picks out one liquid. Its text reads as
                   ' not filled in until a rating text is saved.
                   l.VyberLiquidu.SelectedItem = "Tabak"
                   l.VyberObsahuNikotinu.SelectedIndex = 0
                   Assert.Equal("Zatím nevyplněno...", l.TextBox1.Text)
                   l.TextBox1.Text = "Výborný"
                   ' The gold choice is saved as rating 1 in Liquids.dat, as the end of the test
                   ' checks.
                   l.RadioButtonGold.Checked = True
                   l.ButtonUlozitText.PerformClick()
                   l.btnPrehledLiquidu.PerformClick()
                   l.Close()
                   ' Reopening the notebook reads the liquids back from Liquids.dat, so Mentol can
                   ' still be selected after the first window closed.
                   l = OpenLiquidy(main)
                   l.VyberFirmy.SelectedIndex = 0
                   l.VyberLiquidu.SelectedItem = "Mentol"
                   l.VyberObsahuNikotinu.SelectedIndex = 0
                   l.ButtonSmazatLiquid.PerformClick()
                   l.Close()
               End Sub,
               AddLiquid("Dekang", "Tabak", 18), Ui.Reply(DialogResult.OK),
               AddLiquid("Dekang", "Tabak", 18), Ui.Reply(DialogResult.OK),
               Ui.Within(Of NovyLiquid)(Sub(d)
                                           ' The OK click with the other fields empty raises the
                                           ' incomplete-data message, answered by the following OK
                                           ' reply. Cancel then closes the dialog.
                                           d.ComboBoxNazev.Text = "Tabak"
                                           d.OK_Button.PerformClick()
                                           d.Cancel_Button.PerformClick()
                                       End Sub), Ui.Reply(DialogResult.OK),
               AddLiquid("Dekang", "Mentol", 6), Ui.Reply(DialogResult.OK),
               Function(form)
                   Dim p = DirectCast(form, prehledLiquidu)
                   ' The overview's first list must pair the maker with the saved rating text.
                   overview.Add(p.ListView1.Items(0).Text & "|" & p.ListView1.Items(0).SubItems(3).Text)
                   overview.Add(p.ListView4.Items(0).SubItems(1).Text)
                   Return DialogResult.Cancel
               End Function,
               Ui.Reply(DialogResult.Yes))
        ' Only messages starting with these three openings are kept, so other dialogs do not
        ' change the order checked.
        Assert.Equal({"Liquid Dekang Tabak 18mg/ml byl přidán do seznamu.", "Tento liquid je již v databázi!", "Nejsou vyplněny všechny údaje!", "Liquid Dekang Mentol 6mg/ml byl přidán do seznamu."},
                     Ui.Seen.Where(Function(text) text.StartsWith("Liquid") OrElse text.StartsWith("Tento") OrElse text.StartsWith("Nejsou")).ToArray())
        Assert.Equal({"Dekang|Výborný", "Mentol"}, overview)
        Assert.Equal("Opravdu smazat liquid Dekang Mentol 6mg/ml ?", Ui.Seen.Last())
        Dim saved = File.ReadAllText("Liquids.dat")
        Assert.Contains("<Hodnoceni>1</Hodnoceni>", saved)
        ' Deleting Mentol after the Yes reply removes it from the saved file as well.
        Assert.DoesNotContain("Mentol", saved)
    End Sub

    ''' <summary>
    ''' Builds a handler for the stock dialog that fills in maker, name, strength and amount in ml.
    ''' </summary>
    Private Shared Function AddToStock(ByVal maker As String, ByVal name As String, ByVal strength As Integer, ByVal amount As Integer) As Func(Of Form, DialogResult)
        Return Ui.Fill(Of dialogStatLiq)(Sub(d)
                                             d.txbVyrobce.Text = maker
                                             d.txbJmeno.Text = name
                                             d.numObsah.Value = strength
                                             d.numMnozstvi.Value = amount
                                         End Sub)
    End Function

    Private Shared Function Rows(ByVal s As StatLiq) As String()
        Return s.Listview1.Items.Cast(Of ListViewItem)().Select(Function(item) String.Join("|", item.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(x) x.Text))).ToArray()
    End Function

    <Fact>
    Public Sub StockAddsRemovesEditsAndImportsLiquids()
        Ui.Run(Sub()
                   Dim main = Ui.StartMain(HlavniFormTests.Database(65, 20, 20))
                   ' Liquids.dat is seeded with one Mentol liquid in DataSet XML. Both import menu
                   ' items below draw from it.
                   File.WriteAllText("Liquids.dat", "<NewDataSet><Table1><Vyrobce>Dekang</Vyrobce><Nazev>Mentol</Nazev><Obsah_x0020_nikotinu>6</Obsah_x0020_nikotinu></Table1></NewDataSet>")
                   main.StatistikaLiquiduToolStripMenuItem.PerformClick()
                   ' The two clicks open two stock windows in turn, each driven by one of the
                   ' Within handlers.
                   main.StatistikaLiquiduToolStripMenuItem.PerformClick()
               End Sub,
               Ui.Within(Of StatLiq)(
                   Sub(s)
                       s.ToolStripButton1.PerformClick()
                       ' The row columns read total ml, remaining ml, used ml, and percent
                       ' remaining.
                       Assert.Equal({"Dekang - Tabak (18 mg/ml)|30|30|0|100"}, Rows(s))
                       Assert.Equal("  Celkem z 1 liquidů o celkovém množství 30 ml zbývá 30 ml. (tj. 100%).", s.ToolStripStatusLabel1.Text)
                       s.Listview1.Items(0).Selected = True
                       s.NumericUpDown3.Value = 2.5D
                       s.Button1.PerformClick()
                       ' Using 2.5 ml of 30 leaves 27.5 ml, and 27.5 ÷ 30 = 91.7 %, shown as 92.
                       Assert.Equal({"Dekang - Tabak (18 mg/ml)|30|27,5|2,5|92"}, Rows(s))
                       ' After use, the amount that can be taken is capped at what remains, 27.5
                       ' ml.
                       Assert.Equal(27.5D, s.NumericUpDown3.Maximum)
                       s.NumericUpDown3.Value = 1
                       s.Listview1.Items(0).Selected = False
                       s.Button1.PerformClick()
                       s.OFF1.PerformClick()
                       Assert.False(s.ToolStripButton3.Enabled)
                       s.Listview1.Items(0).Selected = True
                       s.NumericUpDown2.Value = 15
                       s.Button3.PerformClick()
                       s.NumericUpDown1.Value = 60
                       s.Button2.PerformClick()
                       ' Setting remaining to 15 ml and total to 60 ml gives used 60 − 15 = 45 ml
                       ' and 15 ÷ 60 = 25 %.
                       Assert.Equal({"Dekang - Tabak (18 mg/ml)|60|15|45|25"}, Rows(s))
                       s.BtNedit.PerformClick()
                       ' Editing through the dialog, with its amount field hidden, renames the row
                       ' and keeps its amounts.
                       Assert.Equal("Dekang - Švestka (12 mg/ml)", s.Listview1.Items(0).Text)
                       s.PřidatDoTabulkyToolStripMenuItem1.PerformClick()
                       s.PřidatJenVybranéLiquidyToolStripMenuItem.PerformClick()
                       ' Both import items add the single Mentol from Liquids.dat, so it appears
                       ' twice; duplicates are not refused.
                       Assert.Equal({"Dekang - Švestka (12 mg/ml)", "Dekang - Mentol (6 mg/ml)", "Dekang - Mentol (6 mg/ml)"}, s.Listview1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray())
                       s.ZobrazitMl.PerformClick()
                       ' In ml view the chart plots the remaining ml of each row. The two imported
                       ' rows show 10.
                       Assert.Equal({15.0, 10.0, 10.0}, s.Chart1.Series(0).Points.Select(Function(p) p.YValues(0)).ToArray())
                       s.Zobrazitproc.PerformClick()
                       Assert.Equal(100.0, s.Chart1.ChartAreas(0).AxisY.Maximum)
                       s.FireToolStripMenuItem.PerformClick()
                       s.Listview1.Items(2).Selected = True
                       s.OFF1.PerformClick()
                       ' Replacing the table leaves only the Mentol liquid, at a fresh 10 of 10
                       ' ml.
                       s.NahraditTabulkuToolStripMenuItem1.PerformClick()
                       Assert.Equal({"Dekang - Mentol (6 mg/ml)|10|10|0|100"}, Rows(s))
                       s.ToolStripButton5.PerformClick()
                       ' The exported Dokument1.txt has a header line, then the row with its
                       ' fields separated by tabs.
                       Assert.Equal("Dekang - Mentol (6 mg/ml)" & vbTab & "10" & vbTab & "10" & vbTab & "0" & vbTab & "100", File.ReadAllLines("Dokument1.txt")(1))
                       s.ToolStripButton4.PerformClick()
                       Assert.Empty(Rows(s))
                       s.Close()
                   End Sub),
               AddToStock("Dekang", "Tabak", 18, 30),
               Ui.Fill(Of dialogStatLiq)(Sub(d)
                                             Assert.False(d.numMnozstvi.Visible)
                                             d.txbVyrobce.Text = "Dekang"
                                             d.txbJmeno.Text = "Švestka"
                                             d.numObsah.Value = 12
                                         End Sub),
               Ui.Reply(DialogResult.Yes),
               Ui.Within(Of pridatNektereLiquidy)(Sub(p)
                                                     p.ListView1.Items(0).Checked = True
                                                     p.btnPrida.PerformClick()
                                                 End Sub), Ui.Reply(DialogResult.OK),
               Ui.Reply(DialogResult.Yes), Ui.Reply(DialogResult.Yes), Ui.Reply(DialogResult.Yes),
               Ui.Within(Of StatLiq)(Sub(s)
                                         s.ToolStripButton1.PerformClick()
                                         s.Close()
                                     End Sub),
               AddToStock("Dekang", "Jahoda", 6, 10))
        ' StatLiq.dat holds "Fire", chosen earlier in the first window, as its first line, then
        ' each field of the single remaining row on its own line.
        Assert.Equal({"Fire", "Dekang - Jahoda (6 mg/ml)", "10", "10", "0", "100"}, File.ReadAllLines("StatLiq.dat"))
    End Sub
End Class
