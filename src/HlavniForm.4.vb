' Handles the main window's events for tracking smoked cigarettes against bought packs. It
' restores the data file from a backup and adjusts the pack price. It also picks chart colours,
' toggles the chart cursor, chooses a brand, and checks totals. Handlers share state through
' form-level fields (intKusuVkrabicce, verejnaCenaStartek, colors, prepinacKurzor, cigaVybrane,
' cigaVlastni) and through the ListView rows, whose columns 1 and 3 hold counts that cekni sums
' and the cursor reads. Handlers that change price, colours or data end by calling vykresliGraf;
' restore and brand picking first call zmenTexty and spocitej, in that order. Every handler here
' that changes the price keeps verejnaCenaStartek equal to the integer shown in cenaStartek.Text.
Imports System.IO
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class HlavniForm
    Inherits System.Windows.Forms.Form


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' TimeOfDay is a Date whose date part is the default, so the implicit conversion to String
        ' shows only the time, in the current culture's format, on each tick.
        cas.Text = TimeOfDay
    End Sub

    Private Sub ObnovitZeZálohyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ObnovitZeZálohyToolStripMenuItem.Click
        Dim vyber As VyberZalohy = New VyberZalohy()
        Dim jmeno As String
        Dim pathok As String

        ' Only an OK result restores anything. SelectedItems.Item(0) throws if the dialog returns
        ' OK with no row selected.
        If vyber.ShowDialog() = Windows.Forms.DialogResult.OK Then

            ' The backup path is the folder in cesta, the selected row's text, and the .bak
            ' extension.
            jmeno = cesta & "\" & vyber.ListView1.SelectedItems.Item(0).Text & ".bak"

            pathok = Directory.GetCurrentDirectory() & "\database.dat"

            ' FileCopy overwrites database.dat in the current directory. The relative path opened
            ' below points at that same file as long as the current directory has not changed.
            FileCopy(jmeno, pathok)

            ' The list is emptied first so the restored rows replace the existing ones instead of
            ' being appended.
            Listview1.Items.Clear()

            Dim listDatum As String
            Dim listEkoureni As String
            Dim listKrabicky As String
            Dim listPopisek As String
            Dim listStartky As String
            ' Create an instance of StreamReader to read from a file.
            Dim sr As StreamReader = New StreamReader("database.dat")

            ' The header order is fixed: pack size, three values stored as read, seven colours,
            ' then the price. Reading out of this order shifts every later line.
            intKusuVkrabicce = sr.ReadLine
            pocetCigaretVkrabce.Text = intKusuVkrabicce

            puvodneVykoureno = sr.ReadLine
            cigaVybrane = sr.ReadLine
            cigaVlastni = sr.ReadLine

            ' Each colour line holds a signed ARGB integer. The implicit String to Integer
            ' conversion throws if the text is not numeric.
            colors.ekoureni = Color.FromArgb(sr.ReadLine())
            colors.startky = Color.FromArgb(sr.ReadLine())
            colors.startkyProkourene = Color.FromArgb(sr.ReadLine())
            colors.celkem = Color.FromArgb(sr.ReadLine())
            colors.pozadi = Color.FromArgb(sr.ReadLine())
            colors.mrizka = Color.FromArgb(sr.ReadLine())
            colors.kurzor = Color.FromArgb(sr.ReadLine())

            cenaStartek.Text = sr.ReadLine

            ' CInt throws on a non-numeric price line, and by then database.dat has already been
            ' overwritten with the backup.
            verejnaCenaStartek = CInt(cenaStartek.Text)

            ' Read and display lines from the file until the end 
            ' of the file is reached.
            Do While sr.EndOfStream <> True
                ' After the header, each row takes five lines: the date, columns 1 to 3, and the
                ' note in column 4. EndOfStream is tested only before the date, so a trailing
                ' group shorter than five lines gets Nothing from ReadLine for the rest.
                listDatum = sr.ReadLine
                listStartky = sr.ReadLine
                listEkoureni = sr.ReadLine
                listKrabicky = sr.ReadLine
                listPopisek = sr.ReadLine
                Dim itm As ListViewItem
                itm = New ListViewItem()
                ' The stored date is parsed with the current culture and shown as a short date, so
                ' the text must parse under the culture in use.
                itm.Text = CDate(listDatum).ToShortDateString
                itm.SubItems.Add(listStartky)
                itm.SubItems.Add(listEkoureni)
                itm.SubItems.Add(listKrabicky)
                itm.SubItems.Add(listPopisek)
                ' And evaluates every operand, so each CDbl runs even when listPopisek differs,
                ' and non-numeric text throws. Rows with that marker and zeros in columns 1 to 3
                ' are shown red on white.
                If listPopisek = "Automaticky doplněno" And CDbl(listStartky) = 0 And CDbl(listEkoureni) = 0 And CDbl(listKrabicky) = 0 Then
                    itm.BackColor = Color.Red
                    itm.ForeColor = Color.White
                End If

                Listview1.Items.Add(itm)
            Loop
            sr.Close()

            Listview1.Refresh()
            ' Same refresh sequence as after a brand change: zmenTexty, then spocitej, then
            ' vykresliGraf.
            zmenTexty()
            spocitej()
            vykresliGraf()

            MsgBox("Obnova databáze proběhla úspěšně.", MsgBoxStyle.Information)

        End If
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        Me.Close()
    End Sub


    Private Sub Chart1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chart1.Click
        ' Opens the full-screen chart modally. The menu handlers below repeat these two lines.
        Dim Graf As New GrafFullScreen
        Graf.ShowDialog()
    End Sub

    Private Sub UkažGrafToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UkažGrafToolStripMenuItem.Click
        Dim Graf As New GrafFullScreen
        Graf.ShowDialog()
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Graf As New GrafFullScreen
        Graf.ShowDialog()
    End Sub

    Private Sub ToolStripleft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripleft.Click
        ' This button raises the price by one: the text is parsed, incremented and converted back
        ' implicitly. It disables itself once the price passes 199, so a click from 199 ends at
        ' 200 with the button greyed out.
        cenaStartek.Text = CInt(cenaStartek.Text) + 1
        ToolStripright.Enabled = True

        If CInt(cenaStartek.Text) > 199 Then
            ToolStripleft.Enabled = False
        End If
        ' Keeps the shared price field equal to the label before the chart is redrawn.
        verejnaCenaStartek = CInt(cenaStartek.Text)

        vykresliGraf()
    End Sub

    Private Sub ToolStripright_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripright.Click
        ' Lowers the price by one and disables itself below 2, so a click from 2 ends at 1. Each
        ' limit is checked only after a step, so the pair bounds a run of clicks that starts
        ' inside 1 to 200.
        cenaStartek.Text = CInt(cenaStartek.Text) - 1
        ToolStripleft.Enabled = True

        If CInt(cenaStartek.Text) < 2 Then
            ToolStripright.Enabled = False
        End If
        verejnaCenaStartek = CInt(cenaStartek.Text)
        vykresliGraf()
    End Sub

    Private Sub KontrolaSprávnostiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KontrolaSprávnostiToolStripMenuItem.Click
        ' Runs the pack check over the rows currently in the list.
        cekni()
    End Sub

    Private Sub EKouřeníToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EKouřeníToolStripMenuItem.Click
        ' The dialog opens on the current colour. The ShowDialog result is not checked, so the
        ' field is reassigned and the chart redrawn whether or not the user confirms.
        ColorDialog1.Color = colors.ekoureni
        ColorDialog1.ShowDialog()
        colors.ekoureni = ColorDialog1.Color
        vykresliGraf()
    End Sub

    Private Sub StratkyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StratkyToolStripMenuItem.Click
        ' Same pattern as the ekoureni colour handler, applied to colors.startky.
        ColorDialog1.Color = colors.startky
        ColorDialog1.ShowDialog()
        colors.startky = ColorDialog1.Color
        vykresliGraf()
    End Sub

    Private Sub StartkyProkouřenoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartkyProkouřenoToolStripMenuItem.Click
        ' Same pattern, applied to colors.startkyProkourene.
        ColorDialog1.Color = colors.startkyProkourene
        ColorDialog1.ShowDialog()
        colors.startkyProkourene = ColorDialog1.Color
        vykresliGraf()
    End Sub

    Private Sub CelkovýPrůměrToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CelkovýPrůměrToolStripMenuItem.Click
        ' Same pattern, applied to colors.celkem.
        ColorDialog1.Color = colors.celkem
        ColorDialog1.ShowDialog()
        colors.celkem = ColorDialog1.Color
        vykresliGraf()
    End Sub


    Private Sub ToolStripButton5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        cekni()
    End Sub


    Sub cekni()
        ' Locals start at zero. An empty list therefore gives vyJednotek = 0 and vykoureno = 0,
        ' which takes the first branch and reports 0 packs remaining.
        Dim vykoureno As Integer
        Dim koupeno As Integer
        Dim i As Integer
        Dim vyJednotek As Integer
        ' vykoureno sums column 1 and koupeno sums column 3 over every row. CInt throws on any
        ' row whose text there is not a number.
        For i = 0 To Listview1.Items.Count - 1
            vykoureno = vykoureno + CInt(Listview1.Items.Item(i).SubItems(1).Text)
            koupeno = koupeno + CInt(Listview1.Items.Item(i).SubItems(3).Text)
        Next
        ' The two totals are compared as whole packs plus leftover cigarettes. With
        ' intKusuVkrabicce = 20, a column-1 total of 47 gives vyJednotek = 7 and vykoureno = 2.
        ' With koupeno = 5 the message reads 5 - 2 - 1 = 2 packs and 20 - 7 = 13 cigarettes left. Integer
        ' Mod and \ throw DivideByZeroException when intKusuVkrabicce is 0.
        vyJednotek = vykoureno Mod intKusuVkrabicce
        vykoureno = vykoureno \ intKusuVkrabicce
        ' With no leftover cigarettes, vykoureno = koupeno falls into the first branch and reports
        ' 0 packs remaining.
        If vyJednotek = 0 Then
            If vykoureno <= koupeno Then
                MsgBox("Podle vykouřených cigaret: " & vykoureno & " krabiček." & Environment.NewLine &
                       "Počet koupených krabiček: " & koupeno & "." & Environment.NewLine &
                       "Mělo by ti zbývat přesně " & koupeno - vykoureno & " krabiček.",
                       MsgBoxStyle.Information, "Kontrola správnosti")
            End If
            If vykoureno > koupeno Then
                MsgBox("Podle vykouřených cigaret: " & vykoureno & " krabiček." & Environment.NewLine &
                       "Počet koupených krabiček: " & koupeno & "." & Environment.NewLine &
                       "Chybí ti přesně " & vykoureno - koupeno & " krabiček.",
                       MsgBoxStyle.Information, "Kontrola správnosti")
            End If
        End If
        ' A negative column-1 total gives a negative remainder under Mod. That matches neither
        ' vyJednotek = 0 nor vyJednotek > 0, so no message is shown.
        If vyJednotek > 0 Then
            If vykoureno < koupeno Then
                MsgBox("Podle vykouřených cigaret: " & vykoureno & " krabiček a " & vyJednotek & "cigaret." & Environment.NewLine &
                       "Počet koupených krabiček: " & koupeno & "." & Environment.NewLine &
                       "Mělo by ti zbývat " & koupeno - vykoureno - 1 & " krabiček a " & intKusuVkrabicce - vyJednotek & " cigaret.",
                       MsgBoxStyle.Information, "Kontrola správnosti")
            End If
            ' Trace: 6 packs and 3 cigarettes smoked against 5 bought reports 6 - 5 = 1 pack and 3
            ' cigarettes missing.
            If vykoureno > koupeno Then
                MsgBox("Podle vykouřených cigaret: " & vykoureno & " krabiček a " & vyJednotek & "cigaret." & Environment.NewLine &
                       "Počet koupených krabiček: " & koupeno & "." & Environment.NewLine &
                       "Chybí ti " & vykoureno - koupeno & " krabiček a " & vyJednotek & " cigaret.",
                       MsgBoxStyle.Information, "Kontrola správnosti")
            End If
            ' Equal pack counts with a leftover report only the leftover. For example, 5 packs and
            ' 4 cigarettes against 5 bought reports 4 cigarettes missing.
            If vykoureno = koupeno Then
                MsgBox("Podle vykouřených cigaret: " & vykoureno & " krabiček a " & vyJednotek & "cigaret." & Environment.NewLine &
                       "Počet koupených krabiček: " & koupeno & "." & Environment.NewLine &
                       "Chybí ti " & vyJednotek & " cigaret.",
                       MsgBoxStyle.Information, "Kontrola správnosti")
            End If
        End If
    End Sub

    Private Sub ZobrazitGrafToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZobrazitGrafToolStripMenuItem.Click
        Dim Graf As New GrafFullScreen
        Graf.ShowDialog()
    End Sub

    Private Sub EkouřeníToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EkouřeníToolStripMenuItem1.Click
        ' Same colour pattern as the handlers above, for colors.ekoureni from the second menu
        ' item.
        ColorDialog1.Color = colors.ekoureni
        ColorDialog1.ShowDialog()
        colors.ekoureni = ColorDialog1.Color
        vykresliGraf()
    End Sub

    Private Sub StartkyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartkyToolStripMenuItem.Click
        ' Same pattern, for colors.startky.
        ColorDialog1.Color = colors.startky
        ColorDialog1.ShowDialog()
        colors.startky = ColorDialog1.Color
        vykresliGraf()
    End Sub

    Private Sub StartkyProkouřenoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartkyProkouřenoToolStripMenuItem1.Click
        ' Same pattern, for colors.startkyProkourene.
        ColorDialog1.Color = colors.startkyProkourene
        ColorDialog1.ShowDialog()
        colors.startkyProkourene = ColorDialog1.Color
        vykresliGraf()
    End Sub

    Private Sub CelkovýPrůměrToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CelkovýPrůměrToolStripMenuItem1.Click
        ' Same pattern, for colors.celkem.
        ColorDialog1.Color = colors.celkem
        ColorDialog1.ShowDialog()
        colors.celkem = ColorDialog1.Color
        vykresliGraf()
    End Sub

    Private Sub TimerKontrolaDer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerKontrolaDer.Tick
        ' Each tick only calls kontrolaDer, which does the actual work.
        kontrolaDer()
    End Sub


    Private Sub PozadíToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PozadíToolStripMenuItem.Click
        ' Same colour pattern as above, for colors.pozadi. PozadíToolStripMenuItem1 repeats it.
        ColorDialog1.Color = colors.pozadi
        ColorDialog1.ShowDialog()
        colors.pozadi = ColorDialog1.Color
        vykresliGraf()
    End Sub

    Private Sub PozadíToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PozadíToolStripMenuItem1.Click
        ColorDialog1.Color = colors.pozadi
        ColorDialog1.ShowDialog()
        colors.pozadi = ColorDialog1.Color
        vykresliGraf()
    End Sub

    Private Sub MřížkaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MřížkaToolStripMenuItem.Click
        ' Same pattern, for colors.mrizka. MřížkaToolStripMenuItem1 repeats it.
        ColorDialog1.Color = colors.mrizka
        ColorDialog1.ShowDialog()
        colors.mrizka = ColorDialog1.Color
        vykresliGraf()
    End Sub

    Private Sub MřížkaToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MřížkaToolStripMenuItem1.Click
        ColorDialog1.Color = colors.mrizka
        ColorDialog1.ShowDialog()
        colors.mrizka = ColorDialog1.Color
        vykresliGraf()
    End Sub


    Private Sub KurzorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KurzorToolStripMenuItem.Click
        ' Same pattern, for colors.kurzor. KurzorToolStripMenuItem1 repeats it.
        ColorDialog1.Color = colors.kurzor
        ColorDialog1.ShowDialog()
        colors.kurzor = ColorDialog1.Color
        vykresliGraf()
    End Sub

    Private Sub KurzorToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KurzorToolStripMenuItem1.Click
        ColorDialog1.Color = colors.kurzor
        ColorDialog1.ShowDialog()
        colors.kurzor = ColorDialog1.Color
        vykresliGraf()
    End Sub


    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        ' Flips the shared cursor flag. ZobrazitKurzorToolStripMenuItem_Click has the same body
        ' and updates the same menu text and button image, so both controls stay in step whichever
        ' one is used.
        prepinacKurzor = Not prepinacKurzor

        If Not prepinacKurzor Then
            ZobrazitKurzorToolStripMenuItem.Text = "Zobrazit kurzor"
            ZobrazitKurzorToolStripMenuItem.Image = My.Resources.lightbulb_off
            ToolStripButton6.Image = My.Resources.lightbulb_off
            ' The hidden state sets both cursor lines to ChartDashStyle.NotSet. The shown state
            ' below uses Dot.
            Chart1.ChartAreas(0).CursorY.LineDashStyle = ChartDashStyle.NotSet
            Chart1.ChartAreas(0).CursorX.LineDashStyle = ChartDashStyle.NotSet

        ElseIf prepinacKurzor Then
            ZobrazitKurzorToolStripMenuItem.Text = "Skrýt kurzor"
            ZobrazitKurzorToolStripMenuItem.Image = My.Resources.lightbulb
            ToolStripButton6.Image = My.Resources.lightbulb
            Chart1.ChartAreas(0).CursorY.LineDashStyle = ChartDashStyle.Dot
            Chart1.ChartAreas(0).CursorX.LineDashStyle = ChartDashStyle.Dot
            ' With a row selected, the cursor moves to it. X is the row index plus one, so the
            ' first row sits at 1. Y is column 1 times price over pack size, where / is floating
            ' division: 10 with price 75 and 20 per pack gives 10 × 3.75 = 37.5.
            If Listview1.SelectedItems.Count > 0 Then
                Chart1.ChartAreas(0).CursorX.Position = Listview1.SelectedItems.Item(0).Index + 1
                Chart1.ChartAreas(0).CursorY.Position = CInt(Listview1.SelectedItems.Item(0).SubItems(1).Text) * (CInt(cenaStartek.Text) / intKusuVkrabicce)
            End If
        End If

        ' Redraws after the flag and cursor settings have changed.
        vykresliGraf()
    End Sub


    Private Sub ZobrazitKurzorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZobrazitKurzorToolStripMenuItem.Click
        ' Same body as ToolStripButton6_Click. A change to one must be copied to the other, or the
        ' menu text, button image and cursor styles drift apart.
        prepinacKurzor = Not prepinacKurzor

        If Not prepinacKurzor Then
            ZobrazitKurzorToolStripMenuItem.Text = "Zobrazit kurzor"
            ZobrazitKurzorToolStripMenuItem.Image = My.Resources.lightbulb_off
            ToolStripButton6.Image = My.Resources.lightbulb_off
            Chart1.ChartAreas(0).CursorY.LineDashStyle = ChartDashStyle.NotSet
            Chart1.ChartAreas(0).CursorX.LineDashStyle = ChartDashStyle.NotSet

        ElseIf prepinacKurzor Then
            ZobrazitKurzorToolStripMenuItem.Text = "Skrýt kurzor"
            ZobrazitKurzorToolStripMenuItem.Image = My.Resources.lightbulb
            ToolStripButton6.Image = My.Resources.lightbulb
            Chart1.ChartAreas(0).CursorY.LineDashStyle = ChartDashStyle.Dot
            Chart1.ChartAreas(0).CursorX.LineDashStyle = ChartDashStyle.Dot
            If Listview1.SelectedItems.Count > 0 Then
                ' Same cursor placement as in ToolStripButton6_Click: row index plus one for X,
                ' and column 1 times price over pack size for Y.
                Chart1.ChartAreas(0).CursorX.Position = Listview1.SelectedItems.Item(0).Index + 1
                Chart1.ChartAreas(0).CursorY.Position = CInt(Listview1.SelectedItems.Item(0).SubItems(1).Text) * (CInt(cenaStartek.Text) / intKusuVkrabicce)
            End If
        End If

        vykresliGraf()
    End Sub


    Private Sub VybratJinéCigaretyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VybratJinéCigaretyToolStripMenuItem.Click
        Dim cigarka As New cigaVyber
        ' Only OK applies a choice. cigaVlastni takes the text box content on every OK, whichever
        ' list row is picked.
        If cigarka.ShowDialog = Windows.Forms.DialogResult.OK Then
            cigaVlastni = cigarka.TextBox1.Text
            ' Indices 0 to 20 map to a fixed name and price, and index 21 takes the typed name
            ' with price 70. Any other index, including -1 when nothing is selected, matches no
            ' Case and leaves name and price unchanged, yet the refresh below still runs.
            Select Case cigarka.ListBox1.SelectedIndex
                Case 0
                    cigaVybrane = "Camel"
                    ' Each Case sets the shared price field and the label text to the same number,
                    ' as the arrow buttons do.
                    verejnaCenaStartek = 76
                    cenaStartek.Text = "76"
                Case 1
                    cigaVybrane = "Davidoff"
                    verejnaCenaStartek = 86
                    cenaStartek.Text = "86"
                Case 2
                    cigaVybrane = "Dunhill"
                    verejnaCenaStartek = 98
                    cenaStartek.Text = "98"
                Case 3
                    cigaVybrane = "Gauloises Blondes"
                    verejnaCenaStartek = 72
                    cenaStartek.Text = "72"
                Case 4
                    cigaVybrane = "HB"
                    verejnaCenaStartek = 75
                    cenaStartek.Text = "75"
                Case 5
                    cigaVybrane = "Chesterfield"
                    verejnaCenaStartek = 72
                    cenaStartek.Text = "72"
                Case 6
                    cigaVybrane = "Kent"
                    verejnaCenaStartek = 84
                    cenaStartek.Text = "84"
                Case 7
                    cigaVybrane = "L&M"
                    verejnaCenaStartek = 72
                    cenaStartek.Text = "72"
                Case 8
                    cigaVybrane = "Lucky Strike"
                    verejnaCenaStartek = 77
                    cenaStartek.Text = "77"
                Case 9
                    cigaVybrane = "Marlboro"
                    verejnaCenaStartek = 86
                    cenaStartek.Text = "86"
                Case 10
                    cigaVybrane = "Mars"
                    verejnaCenaStartek = 60
                    cenaStartek.Text = "60"
                Case 11
                    cigaVybrane = "Pall Mall"
                    verejnaCenaStartek = 73
                    cenaStartek.Text = "73"
                Case 12
                    cigaVybrane = "Petra"
                    verejnaCenaStartek = 72
                    cenaStartek.Text = "72"
                Case 13
                    cigaVybrane = "R1"
                    verejnaCenaStartek = 84
                    cenaStartek.Text = "84"
                Case 14
                    cigaVybrane = "Red White"
                    verejnaCenaStartek = 65
                    cenaStartek.Text = "65"
                Case 15
                    cigaVybrane = "Phillip Morris"
                    verejnaCenaStartek = 65
                    cenaStartek.Text = "65"
                Case 16
                    cigaVybrane = "Ronson"
                    verejnaCenaStartek = 66
                    cenaStartek.Text = "66"
                Case 17
                    cigaVybrane = "Rothmans"
                    verejnaCenaStartek = 65
                    cenaStartek.Text = "65"
                Case 18
                    cigaVybrane = "Sparta"
                    verejnaCenaStartek = 75
                    cenaStartek.Text = "75"
                Case 19
                    cigaVybrane = "Start"
                    verejnaCenaStartek = 65
                    cenaStartek.Text = "65"
                Case 20
                    cigaVybrane = "West"
                    verejnaCenaStartek = 72
                    cenaStartek.Text = "72"
                Case 21
                    cigaVybrane = cigarka.TextBox1.Text
                    verejnaCenaStartek = 70
                    cenaStartek.Text = "70"
            End Select
            ' Refresh order matches the restore handler: texts first, then totals, then the chart.
            zmenTexty()
            spocitej()
            vykresliGraf()
        End If
    End Sub

End Class
