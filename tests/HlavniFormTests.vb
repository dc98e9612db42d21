Imports System.Windows.Forms.DataVisualization.Charting
Imports WindowsApplication1

''' <summary>The main window's jobs, each started from its own menu item or toolbar button.</summary>
Public Class HlavniFormTests

    ''' <summary>The default header database.dat starts with.</summary>
    Private Shared ReadOnly Header As String() = {"20", "20", "Start", "Vlastni",
        CStr(Color.DarkGoldenrod.ToArgb()), CStr(Color.Blue.ToArgb()), CStr(Color.DarkGreen.ToArgb()), CStr(Color.Red.ToArgb()),
        CStr(Color.White.ToArgb()), CStr(Color.Black.ToArgb()), CStr(Color.Red.ToArgb()), "65"}

    ''' <summary>
    ''' Formats a day of one fixed month in the current culture's short date form. Fixtures and
    ''' expected texts both go through it, so the assertions hold under any culture.
    ''' </summary>
    Friend Shared Function Day(ByVal d As Integer) As String
        Return New Date(2024, 1, d).ToShortDateString()
    End Function

    ''' <summary>database.dat lines: the header with the given price, pack size and former count, then five lines a record.</summary>
    Friend Shared Function Database(ByVal price As Integer, ByVal pack As Integer, ByVal former As Integer, ParamArray ByVal records As String()()) As String()
        Dim lines As New List(Of String)(Header)
        lines(0) = CStr(pack)
        lines(1) = CStr(former)
        lines(11) = CStr(price)
        For Each fields In records
            lines.AddRange(fields)
        Next
        Return lines.ToArray()
    End Function

    ''' <summary>
    ''' Builds the five record lines in file order: date, cigarettes smoked, e-smoking spend, packs
    ''' bought, note.
    ''' </summary>
    Friend Shared Function Record(ByVal d As Integer, ByVal cigarettes As Integer, ByVal spent As Integer, Optional ByVal packs As Integer = 0, Optional ByVal note As String = "") As String()
        Return {Day(d), CStr(cigarettes), CStr(spent), CStr(packs), note}
    End Function

    ''' <summary>
    ''' Joins each list row's sub-item texts with "|", so a row with an empty note ends in a
    ''' trailing "|".
    ''' </summary>
    Private Shared Function Rows(ByVal main As HlavniForm) As String()
        Return main.Listview1.Items.Cast(Of ListViewItem)().Select(Function(item) String.Join("|", item.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text))).ToArray()
    End Function

    Private Shared Sub SelectRow(ByVal main As HlavniForm, ByVal index As Integer)
        main.Listview1.Items(index).Selected = True
        ' Processes pending window messages, so whatever reacts to the new selection has run
        ' before the caller asserts.
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub StartWritesDefaultsIntoMissingOrEmptyDatabase()
        ' Nothing makes StartMain begin without a database file. The second case is a file holding
        ' a single empty line.
        For Each content In {Nothing, New String() {""}}
            Ui.Run(Sub()
                       Dim main = Ui.StartMain(content)
                       Assert.Equal(0, main.Listview1.Items.Count)
                       Ui.CloseMain()
                   End Sub)
            ' Both cases must produce exactly the default twelve-line header and no records.
            Assert.Equal(Header, File.ReadAllLines("database.dat"))
            ' Exactly one message is expected in each pass, so Seen holds only the messages of the
            ' current run.
            Assert.Equal({"Nová databáze"}, Ui.Seen)
        Next
    End Sub

    <Fact>
    Public Sub StartLoadsRecordsMarksFilledDaysAndWarnsOfGaps()
        Ui.Run(Sub()
                   ' Record 2 carries the note that automatic filling writes. Days 3 and 4 are
                   ' missing between days 2 and 5.
                   Dim main = Ui.StartMain(Database(100, 20, 20, Record(1, 10, 50), Record(2, 0, 0, 0, "Automaticky doplněno"), Record(5, 3, 0)))
                   Assert.Equal({Day(1) & "|10|50|0|", Day(2) & "|0|0|0|Automaticky doplněno", Day(5) & "|3|0|0|"}, Rows(main))
                   ' Only the row with the automatic-fill note turns red. An ordinary row keeps
                   ' another colour.
                   Assert.Equal(Color.Red, main.Listview1.Items(1).BackColor)
                   Assert.NotEqual(Color.Red, main.Listview1.Items(0).BackColor)
                   Assert.Equal("100", main.cenaStartek.Text)
                   Ui.CloseMain()
               End Sub)
        ' The gap is reported between the two records on either side of it, here days 2 and 5, not
        ' between the first and last record.
        Assert.Equal({"Mezi " & Day(2) & " a " & Day(5) & " ti zeje díra! Doplň chybějící data" & Environment.NewLine & Environment.NewLine & "Další kontrola za 2 minuty."}, Ui.Seen)
    End Sub

    <Fact>
    Public Sub StartWithDamagedDatabaseFallsBackToDefaults()
        Ui.Run(Sub()
                   ' A single unparsable line has to be treated as a damaged database.
                   Ui.StartMain({"x"})
                   Ui.CloseMain()
               End Sub)
        Assert.StartsWith("Soubor database.dat je buď starší verze, nebo je poškozen!", Ui.Seen(0))
        ' The damaged-file fallback writes "Vlastní" with an accent as its fourth line, so only
        ' these four lines are compared. The Header array spells it without the accent.
        Assert.Equal({"20", "20", "Start", "Vlastní"}, File.ReadAllLines("database.dat").Take(4).ToArray())
    End Sub

    <Fact>
    Public Sub NewRecordGoesInDateOrderAndRefusesFutureOrExistingDates()
        Ui.Run(Sub()
                   ' Days 1, 3 and 9 leave gaps. The first OK reply below answers the gap warning
                   ' raised at start.
                   Dim main = Ui.StartMain(Database(65, 20, 20, Record(1, 1, 0), Record(3, 3, 0), Record(9, 9, 0)))
                   main.NewToolStripButton.PerformClick()
                   main.NovýZáznamToolStripMenuItem1.PerformClick()
                   main.NovýZáznamToolStripMenuItem1.PerformClick()
                   ' Only the January 2 entry is added, and it lands between days 1 and 3 rather
                   ' than at the end. The future date and the repeated day 3 are both refused.
                   Assert.Equal({Day(1) & "|1|0|0|", Day(2) & "|12|40|1|nový", Day(3) & "|3|0|0|", Day(9) & "|9|0|0|"}, Rows(main))
                   Ui.CloseMain()
               End Sub,
               Ui.Reply(DialogResult.OK),
               Ui.Fill(Of NovyZaznam)(Sub(d)
                                          d.datum.Value = New Date(2024, 1, 2)
                                          d.startek.Value = 12
                                          d.utraceno.Value = 40
                                          d.KoupenoKrabicek.Value = 1
                                          d.TextBox1.Text = "nový"
                                      End Sub),
               Ui.Fill(Of NovyZaznam)(Sub(d) d.datum.Value = Date.Today.AddDays(2)),
               Ui.Reply(DialogResult.OK),
               Ui.Fill(Of NovyZaznam)(Sub(d) d.datum.Value = New Date(2024, 1, 3)),
               Ui.Reply(DialogResult.OK))
        Assert.EndsWith("ještě nebylo. Vidíš do budoucnosti?", Ui.Seen(3))
        Assert.Equal("Záznam s datem " & Day(3) & " již existuje!", Ui.Seen(5))
        ' The new record is second in date order, so its date line sits at 12 + 5 × 1 = 17 in the
        ' saved database.
        Assert.Equal(Day(2), File.ReadAllLines("database.dat")(17))
    End Sub

    <Fact>
    Public Sub EditChangesTheSelectedRowAndResetsItsColour()
        Ui.Run(Sub()
                   Dim main = Ui.StartMain(Database(65, 20, 20, Record(1, 1, 0), Record(2, 0, 0, 0, "Automaticky doplněno")))
                   SelectRow(main, 1)
                   main.UpravitZáznamToolStripMenuItem1.PerformClick()
                   ' The dialog never touches the note, yet the edited row's note becomes
                   ' "Upraveno" in place of the automatic-fill note.
                   Assert.Equal(Day(2) & "|7|30|2|Upraveno", Rows(main)(1))
                   ' Editing an automatically filled row turns its red background back to white.
                   Assert.Equal(Color.White, main.Listview1.Items(1).BackColor)
                   Ui.CloseMain()
               End Sub,
               Ui.Fill(Of NovyZaznam)(Sub(d)
                                          ' The date cannot be changed while editing, which keeps
                                          ' a record's day unique.
                                          Assert.False(d.datum.Enabled)
                                          d.startek.Value = 7
                                          d.utraceno.Value = 30
                                          d.KoupenoKrabicek.Value = 2
                                      End Sub))
    End Sub

    <Fact>
    Public Sub DeleteOneRecordAfterConfirmingAndAllAfterYes()
        Ui.Run(Sub()
                   Dim main = Ui.StartMain(Database(65, 20, 20, Record(1, 1, 0), Record(2, 2, 0), Record(3, 3, 0)))
                   SelectRow(main, 1)
                   ' The OK reply confirms deleting the selected day-2 row. Its confirmation text
                   ' is checked below.
                   main.OdstranitZáznamToolStripMenuItem1.PerformClick()
                   Assert.Equal({Day(1) & "|1|0|0|", Day(3) & "|3|0|0|"}, Rows(main))
                   ' Answering No to the delete-all question must leave both remaining rows.
                   main.VymazatVšechnyPoložkyToolStripMenuItem.PerformClick()
                   Assert.Equal(2, main.Listview1.Items.Count)
                   main.VymazatVšechnyPoložkyToolStripMenuItem.PerformClick()
                   Assert.Empty(Rows(main))
                   Ui.CloseMain()
               End Sub,
               Ui.Reply(DialogResult.OK), Ui.Reply(DialogResult.No), Ui.Reply(DialogResult.Yes))
        Assert.Equal("Opravdu chceš vymazat záznam z " & Day(2) & " ?", Ui.Seen(0))
        ' After the Yes, the saved database holds only the twelve header lines.
        Assert.Equal(12, File.ReadAllLines("database.dat").Length)
    End Sub

    <Fact>
    Public Sub FiguresShowSavingsAgainstTheFormerHabit()
        Ui.Run(Sub()
                   ' Former habit: 20 × 100 ÷ 20 = 100 Kč a day, so 300 Kč over three days.
                   ' Current: cigarettes 40 × 5 = 200 Kč plus e-spend 150 Kč, which is 350 Kč.
                   Dim main = Ui.StartMain(Database(100, 20, 20, Record(1, 10, 50), Record(2, 0, 0), Record(3, 30, 100)))
                   main.spocitej()
                   ' Savings are 300 − 350 = −50 Kč. A negative total is shown in red.
                   Assert.Equal("-50 Kč", main.celkemUsetreno.Text)
                   Assert.Equal(Color.Red, main.celkemUsetreno.ForeColor)
                   Assert.Equal("150 Kč", main.ZaEkoureni.Text)
                   ' 20 a day × 3 days = 60 former cigarettes, minus 40 smoked, leaves 20 not
                   ' smoked.
                   Assert.Equal("20", main.nevykoureno.Text)
                   ' 350 Kč over 3 days is 116.67, shown rounded as 117.
                   Assert.Equal("Průměrně denně prokouřeno 117 Kč z původních 100 Kč. ", main.progresLabel.Text)
                   Ui.CloseMain()
               End Sub, Ui.Reply(DialogResult.OK))
    End Sub

    <Fact>
    Public Sub ChartFollowsTheRecordsTheSavedFormerCountTrackBarAndCursor()
        Ui.Run(Sub()
                   ' A former daily count of 10 at 100 Kč a pack of 20 is 50 Kč a day.
                   Dim main = Ui.StartMain(Database(100, 20, 10, Record(1, 10, 50, 1), Record(2, 30, 700)))
                   Dim values = Function(s As Integer) main.Chart1.Series(s).Points.Select(Function(p) p.YValues(0)).ToArray()
                   ' Series 0 holds the e-smoking spend of each day as entered.
                   Assert.Equal({50.0, 700.0}, values(0))
                   ' The expected values equal packs × price: 1 × 100 and 0 × 100.
                   Assert.Equal({100.0, 0.0}, values(1))
                   ' The expected values equal cigarettes × price ÷ pack: 10 × 100 ÷ 20 = 50 and
                   ' 30 × 100 ÷ 20 = 150.
                   Assert.Equal({50.0, 150.0}, values(2))
                   ' The expected values equal each day's e-spend plus the former 50 Kč: 50 + 50 =
                   ' 100 and 700 + 50 = 750.
                   Assert.Equal({100.0, 750.0}, values(3))
                   ' With the automatic maximum, the axis top of 1000 lies above the largest
                   ' point, 750.
                   Assert.Equal(1000.0, main.Chart1.ChartAreas(0).AxisY.Maximum)
                   ' Unchecking the box hands the axis maximum to the track bar, and vykresliGraf
                   ' redraws with it.
                   main.CheckBoxMaximum.Checked = False
                   main.TrackBarMaximum.Value = 300
                   main.vykresliGraf()
                   Assert.Equal(300.0, main.Chart1.ChartAreas(0).AxisY.Maximum)
                   SelectRow(main, 1)
                   ' Selecting list row 1 puts the cursor on the second point, at X 2, with Y
                   ' taken from series 3's 750.
                   Assert.Equal(2.0, main.Chart1.ChartAreas(0).CursorX.Position)
                   Assert.Equal(750.0, main.Chart1.ChartAreas(0).CursorY.Position)
                   main.ToolStripButton6.PerformClick()
                   ' ToolStripButton6 hides the cursor lines, and the menu item shows them again
                   ' as dotted lines.
                   Assert.Equal(ChartDashStyle.NotSet, main.Chart1.ChartAreas(0).CursorX.LineDashStyle)
                   main.ZobrazitKurzorToolStripMenuItem.PerformClick()
                   Assert.Equal(ChartDashStyle.Dot, main.Chart1.ChartAreas(0).CursorX.LineDashStyle)
                   Ui.CloseMain()
               End Sub)
    End Sub

    <Fact>
    Public Sub FillMissingDaysAddsRedRowsAndReportsHowMany()
        Ui.Run(Sub()
                   ' Days 2 and 3 are missing between the two records, so the start warning is the
                   ' first message seen.
                   Dim main = Ui.StartMain(Database(65, 20, 20, Record(1, 1, 0), Record(4, 4, 0)))
                   main.ToolStripButton11.PerformClick()
                   ' Filled days get zero counts, zero spend, no packs and the automatic note, in
                   ' date order between the existing records.
                   Assert.Equal({Day(1) & "|1|0|0|", Day(2) & "|0|0|0|Automaticky doplněno", Day(3) & "|0|0|0|Automaticky doplněno", Day(4) & "|4|0|0|"}, Rows(main))
                   Assert.Equal(Color.Red, main.Listview1.Items(2).BackColor)
                   ' A second fill right after the first finds nothing to add and says so.
                   main.DoplnitAutomatickyToolStripMenuItem.PerformClick()
                   Ui.CloseMain()
               End Sub)
        Assert.StartsWith("Mezi " & Day(1) & " a " & Day(4) & " ti zeje díra!", Ui.Seen(0))
        Assert.Equal({"Bylo doplněno 2 záznamů.", "Nechybí žádný záznam"}, Ui.Seen.Skip(1).ToArray())
        Ui.Run(Sub()
                   ' Days 1 and 3 each appear twice. Only day 2 is filled, and the repeated dates
                   ' are neither treated as gaps nor removed.
                   Dim main = Ui.StartMain(Database(65, 20, 20, Record(1, 1, 0), Record(1, 2, 0), Record(3, 3, 0), Record(3, 4, 0)))
                   main.ToolStripButton11.PerformClick()
                   main.DoplnitAutomatickyToolStripMenuItem.PerformClick()
                   Ui.CloseMain()
               End Sub)
        ' Skip(1) passes over the start warning that the day-2 gap raises.
        Assert.Equal({"Bylo doplněno 1 záznamů.", "Nechybí žádný záznam"}, Ui.Seen.Skip(1).ToArray())
    End Sub

    <Fact>
    Public Sub CheckComparesPacksWithCigarettes()
        Ui.Run(Sub()
                   ' 5 packs × 20 = 100 cigarettes bought, and 40 + 7 = 47 smoked.
                   Dim main = Ui.StartMain(Database(65, 20, 20, Record(1, 40, 0, 5), Record(2, 7, 0)))
                   main.KontrolaSprávnostiToolStripMenuItem.PerformClick()
                   Ui.CloseMain()
               End Sub)
        ' 100 − 47 = 53 left, which is 2 full packs of 20 and 13 single cigarettes.
        Assert.EndsWith("Mělo by ti zbývat 2 krabiček a 13 cigaret.", Ui.Seen(0))
    End Sub

    <Fact>
    Public Sub PricePackAndFormerCountStopAtTheirBounds()
        Ui.Run(Sub()
                   ' Each value starts one or two steps below its upper bound, so the buttons can
                   ' be checked at the bounds.
                   Dim main = Ui.StartMain(Database(198, 59, 98, Record(1, 10, 0)))
                   ' Each click raises the price by 1, so 198 reaches 200 after two clicks, and
                   ' the button is then disabled.
                   main.ToolStripleft.PerformClick()
                   main.ToolStripleft.PerformClick()
                   Assert.Equal("200", main.cenaStartek.Text)
                   Assert.False(main.ToolStripleft.Enabled)
                   ' The pack size stops at 60 and the former daily count at 99.
                   main.kusuUp.PerformClick()
                   Assert.Equal("60", main.pocetCigaretVkrabce.Text)
                   Assert.False(main.kusuUp.Enabled)
                   main.ToolStripButton8.PerformClick()
                   Assert.Equal("99", main.txbPuvodneVykoureno.Text)
                   Assert.False(main.ToolStripButton8.Enabled)
                   ' Per cigarette 200 ÷ 60 = 3.33 Kč. The former 99 a day costs 330 Kč; the
                   ' single record's 10 cigarettes cost 33.3 Kč, shown as 33.
                   Assert.Equal("Průměrně denně prokouřeno 33 Kč z původních 330 Kč. ", main.progresLabel.Text)
                   ' 98 steps down from 99 reach the lower bound 1, where the down button is
                   ' disabled.
                   For i As Integer = 1 To 98
                       main.ToolStripButton7.PerformClick()
                   Next
                   Assert.Equal("1", main.txbPuvodneVykoureno.Text)
                   Assert.False(main.ToolStripButton7.Enabled)
                   Ui.CloseMain()
               End Sub)
    End Sub

    <Fact>
    Public Sub BrandChoiceRelabelsAndSetsThePrice()
        Ui.Run(Sub()
                   Dim main = Ui.StartMain(Database(65, 20, 20, Record(1, 10, 0)))
                   main.VybratJinéCigaretyToolStripMenuItem.PerformClick()
                   ' Choosing list entry 0 sets price 76 and renames both the list column and
                   ' chart series 1 after that brand.
                   Assert.Equal("76", main.cenaStartek.Text)
                   Assert.Equal("Vykouřeno Camelek", main.Listview1.Columns(1).Text)
                   Assert.Equal("Camelky", main.Chart1.Series(1).Name)
                   main.VybratJinéCigaretyToolStripMenuItem.PerformClick()
                   ' With entry 21, the text typed into the dialog supplies the names, and the
                   ' price becomes 70.
                   Assert.Equal("Vykouřeno Petry", main.Listview1.Columns(1).Text)
                   Assert.Equal("Petry prokouřené", main.Chart1.Series(2).Name)
                   Assert.Equal("70", main.cenaStartek.Text)
                   Ui.CloseMain()
               End Sub,
               Ui.Fill(Of cigaVyber)(Sub(d) d.ListBox1.SelectedIndex = 0),
               Ui.Fill(Of cigaVyber)(Sub(d)
                                         d.ListBox1.SelectedIndex = 21
                                         d.TextBox1.Text = "Petry"
                                     End Sub))
    End Sub

    <Fact>
    Public Sub CloseSavesRecordsColoursAndLayoutThatTheNextStartRestores()
        Dim folder As String = Nothing
        Ui.Run(Sub()
                   Dim main = Ui.StartMain(Database(65, 20, 20, Record(1, 10, 0)))
                   folder = Directory.GetCurrentDirectory()
                   ' The colour dialog's handler below sets orange, so the e-smoking colour
                   ' becomes orange.
                   main.EKouřeníToolStripMenuItem.PerformClick()
                   main.ToolStripleft.PerformClick()
                   ' "7O" contains a letter O. After restart the price reads 66, the value reached
                   ' by the button, not this text.
                   main.cenaStartek.Text = "7O"
                   main.Listview1.Columns(4).Width = 150
                   Ui.CloseMain()
                   ' Replaces the last line of okna.ini with "x". The width still comes back after
                   ' restart, so the settings read before that line must not depend on it.
                   File.WriteAllLines("okna.ini", File.ReadAllLines("okna.ini").Reverse().Skip(1).Reverse().Concat({"x"}))
                   ' The files are opened by relative path, so the test folder is made current
                   ' again before the default form instance starts a second time.
                   Directory.SetCurrentDirectory(folder)
                   main = WindowsApplication1.My.MyProject.Forms.HlavniForm
                   main.Show()
                   Assert.Equal({Day(1) & "|10|0|0|"}, Rows(main))
                   Assert.Equal(Color.Orange.ToArgb(), main.colors.ekoureni.ToArgb())
                   Assert.Equal("66", main.cenaStartek.Text)
                   Assert.Equal(150, main.Listview1.Columns(4).Width)
                   ' Loading the defaults restores the DarkGoldenrod colour, price 65 and column
                   ' width 79.
                   main.NačístVýchozíNastaveníToolStripMenuItem.PerformClick()
                   Assert.Equal(Color.DarkGoldenrod, main.colors.ekoureni)
                   Assert.Equal("65", main.cenaStartek.Text)
                   Assert.Equal(79, main.Listview1.Columns(4).Width)
                   Ui.CloseMain()
               End Sub,
               Function(dialog)
                   WindowsApplication1.My.MyProject.Forms.HlavniForm.ColorDialog1.Color = Color.Orange
                   Return DialogResult.OK
               End Function)
        ' The window-settings file written on the second close starts with the line "v5".
        Assert.Equal("v5", File.ReadAllLines(Path.Combine(folder, "okna.ini"))(0))
    End Sub

    <Fact>
    Public Sub BackupAndRestoreBringsBackTheRecords()
        Ui.Run(Sub()
                   Dim main = Ui.StartMain(Database(65, 20, 20, Record(1, 10, 0), Record(2, 5, 0)))
                   main.ZálohovatDatabáziToolStripMenuItem.PerformClick()
                   ' The backup goes into a BACKUP subfolder of the current directory, and exactly
                   ' one file is expected there.
                   Dim backups = Directory.GetFiles("BACKUP")
                   ' Backup files are named from the date and time as two-digit groups, a
                   ' four-digit year, and the .bak extension.
                   Assert.Matches("^\d\d-\d\d-\d{4}_\d\d-\d\d-\d\d\.bak$", Path.GetFileName(Assert.Single(backups)))
                   main.VymazatVšechnyPoložkyToolStripMenuItem.PerformClick()
                   ' The restore dialog has its first backup selected, which brings both deleted
                   ' records back.
                   main.ObnovitZeZálohyToolStripMenuItem.PerformClick()
                   Assert.Equal({Day(1) & "|10|0|0|", Day(2) & "|5|0|0|"}, Rows(main))
                   Ui.CloseMain()
               End Sub,
               Ui.Reply(DialogResult.OK), Ui.Reply(DialogResult.Yes),
               Ui.Fill(Of VyberZalohy)(Sub(d) d.ListView1.Items(0).Selected = True))
        Assert.Equal("Obnova databáze proběhla úspěšně.", Ui.Seen.Last())
    End Sub

    <Fact>
    Public Sub ExportToWordWritesTheTableOrRefusesAnEmptyOne()
        Dim folder As String = Nothing
        Ui.Run(Sub()
                   Dim main = Ui.StartMain(Database(65, 20, 20, Record(1, 10, 50, 0, "a"), Record(2, 5, 0, 1)))
                   folder = Directory.GetCurrentDirectory()
                   main.ExportTabulkyDoWorduToolStripMenuItem.PerformClick()
                   main.VymazatVšechnyPoložkyToolStripMenuItem.PerformClick()
                   ' The file is removed so the later assertion can tell whether the second export
                   ' wrote anything.
                   File.Delete(Path.Combine(folder, "Dokument1.txt"))
                   main.ExportTabulkyDoWorduToolStripMenuItem.PerformClick()
               End Sub,
               Function(form)
                   ' Dokument1.txt is tab-separated. Its first line names the five list columns.
                   Assert.Equal({"Datum", "Vykouřeno Startek", "Utraceno za E-Kouření", "Koupeno krabiček", "Komentář"}, File.ReadAllLines("Dokument1.txt")(0).Split(ControlChars.Tab))
                   ' A record with an empty note still ends with a tab, because all five fields
                   ' are joined.
                   Assert.Equal({Day(1) & vbTab & "10" & vbTab & "50" & vbTab & "0" & vbTab & "a", Day(2) & vbTab & "5" & vbTab & "0" & vbTab & "1" & vbTab}, File.ReadAllLines("Dokument1.txt").Skip(1).ToArray())
                   Return DialogResult.Yes
               End Function)
        ' Exporting an empty table is refused with this message, and no new file is written.
        Assert.Equal("V tabulce nejsou žádné záznamy!", Ui.Seen(1))
        Assert.False(File.Exists(Path.Combine(folder, "Dokument1.txt")))
    End Sub

End Class
