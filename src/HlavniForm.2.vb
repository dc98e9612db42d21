' Keeps a day-by-day smoking log in Listview1, saves it to database.dat and draws it on Chart1.
' nactiListview reads a settings header and five-line records into the list and into shared fields
' (pack size, price, former daily count, chart colours). When reading fails, it falls back to
' defaults and saves them through uloz, which writes the same fields back in the same order.
' vykresliGraf turns each row into four chart series, and kontrolaDer checks that consecutive rows
' are exactly one day apart. Loading must run before drawing, because the chart reads the price,
' pack-size and former-count boxes that the load fills.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.IO
Imports System.Text

Partial Public Class HlavniForm
    Inherits System.Windows.Forms.Form

    Public WithEvents celkemUsetreno As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Compares each row's date with the next row's date. Any step other than one whole day,
    ''' including a repeated date (0 days) or a row out of order (negative), is reported as a gap.
    ''' With fewer than two rows the loop does not run and nothing is shown.
    ''' </summary>
    Sub kontrolaDer()
        Dim chybejici As New Text.StringBuilder()
        Dim existuje As Boolean = False
        For i As Integer = 0 To Listview1.Items.Count - 2
            Dim datum2 As DateTime = Listview1.Items(i + 1).Text
            Dim datum1 As DateTime = Listview1.Items(i).Text
            Dim ts As TimeSpan
            ts = datum2 - datum1

            If ts.Days <> 1 Then
                chybejici.AppendLine("Mezi " & datum1.ToShortDateString & " a " & datum2.ToShortDateString & " ti zeje díra! Doplň chybějící data" & Environment.NewLine)
                existuje = True
            End If
        Next
        If existuje = True Then
            MsgBox(chybejici.ToString & "Další kontrola za 2 minuty.", MsgBoxStyle.Critical)
        End If
    End Sub


    Sub vykresliGraf()

        ' With automatic scaling on, the Y maximum becomes the largest value any series reaches,
        ' rounded up to a multiple of 500, and is copied to the trackbar and to automaticky.
        If CheckBoxMaximum.Checked = True Then
            Dim udrz As Integer
            ' Starting at 1 means an all-zero list, or a total that stays negative, still rounds
            ' up to a 500 axis rather than 0.
            udrz = 1
            Dim suma As Double
            suma = 0
            For q As Integer = 0 To Listview1.Items.Count - 1 Step 1

                If CInt(Listview1.Items(q).SubItems(2).Text) > udrz Then
                    udrz = CInt(Listview1.Items(q).SubItems(2).Text)
                End If

                ' Column 1 counts cigarettes, so it is turned into money at price divided by pack
                ' size. With 65 and 20, 4 cigarettes give 13.
                If CInt(Listview1.Items(q).SubItems(1).Text) * (verejnaCenaStartek / intKusuVkrabicce) > udrz Then
                    udrz = CInt(CDbl(Listview1.Items(q).SubItems(1).Text) * (verejnaCenaStartek / intKusuVkrabicce))
                End If

                If CInt(Listview1.Items(q).SubItems(3).Text) * verejnaCenaStartek > udrz Then
                    udrz = CInt(Listview1.Items(q).SubItems(3).Text) * verejnaCenaStartek
                End If

                ' Mirrors the running total drawn as series 3. Each day adds opened packs times
                ' price plus column 2, then subtracts the cost of the former daily count. With
                ' price 65, pack 20 and a former count of 20, that deduction is 65 a day.
                suma = Math.Round(suma + (CDbl(Listview1.Items(q).SubItems(3).Text) * CDbl(cenaStartek.Text) + CDbl(Listview1.Items(q).SubItems(2).Text)) - CDbl(cenaStartek.Text) / CDbl(pocetCigaretVkrabce.Text) * CDbl(txbPuvodneVykoureno.Text))
                If suma > udrz Then
                    udrz = CInt(suma)
                End If

                ' Rounds udrz up to the next multiple of 500: 1230 stops at z = 270 and becomes
                ' 1500, while a value already on a multiple keeps z = 0. This runs after every
                ' row, so later rows are compared with the rounded value. The trackbar value is
                ' set equal to its new maximum, so it stays in range.
                For z As Integer = 0 To 500 Step 1
                    If (udrz + z) Mod 500 = 0 Then
                        udrz = udrz + z
                        TrackBarMaximum.Maximum = udrz
                        TrackBarMaximum.Value = udrz
                        automaticky = udrz
                        Exit For
                    End If
                Next z
            Next q
            Chart1.ChartAreas.Item(0).AxisY.Maximum = udrz

        ElseIf CheckBoxMaximum.Checked = False Then
            ' In manual mode, the trackbar's current value sets the axis and is remembered in
            ' automaticky.
            Chart1.ChartAreas.Item(0).AxisY.Maximum = TrackBarMaximum.Value
            automaticky = TrackBarMaximum.Value
        End If
        'automatické nastavování max. hodnoty na ose Y
        Chart1.Series.Item(0).Points.Clear()
        Chart1.Series.Item(2).Points.Clear()
        Chart1.Series.Item(3).Points.Clear()
        Chart1.Series.Item(1).Points.Clear()

        Chart1.ChartAreas.Item(0).AxisX.LabelStyle.Angle = -90
        Dim prokoureno, ekoureno, rozbaleno As Integer
        Dim sucet = 0.0
        ' Each row adds one point to each of series 0 to 3 in list order, so point i of series 1
        ' matches row i when its date label is set. The series were cleared first, so a redraw
        ' rebuilds them instead of appending.
        For i As Integer = 0 To Listview1.Items.Count - 1

            ekoureno = CInt(Listview1.Items(i).SubItems(2).Text)
            ' "/" divides as floating point, so 4 cigarettes at 65 per 20 give 13, and CInt then
            ' rounds the result to the nearest whole number.
            prokoureno = CInt(CInt(Listview1.Items(i).SubItems(1).Text) * (CInt(cenaStartek.Text) / intKusuVkrabicce))
            rozbaleno = CInt(Listview1.Items(i).SubItems(3).Text) * CInt(cenaStartek.Text)

            ' sucet carries its value, including negative values, from row to row. Only the
            ' plotted point is clamped to 0 below. For example, a row with one opened pack and 30
            ' in column 2, at 65 per day, adds 65 + 30 - 65 = 30.
            sucet = sucet + (CDbl(rozbaleno) + ekoureno) - (CDbl(cenaStartek.Text) / CDbl(pocetCigaretVkrabce.Text) * CDbl(txbPuvodneVykoureno.Text))
            Chart1.Series.Item(0).Points.AddY(ekoureno)
            Chart1.Series.Item(2).Points.AddY(prokoureno)
            If sucet > 0 Then
                Chart1.Series.Item(3).Points.AddY(sucet)
            End If

            If sucet <= 0 Then
                Chart1.Series.Item(3).Points.AddY(0)
            End If

            Chart1.Series.Item(1).Points.AddY(rozbaleno)

            Chart1.Series.Item(1).Points.Item(i).AxisLabel = CDate(Listview1.Items(i).Text).ToShortDateString
        Next i

        ' The colours come from the shared colors holder, which nactiListview fills from the file
        ' or from defaults.
        Chart1.Series.Item(0).Color = colors.ekoureni
        Chart1.Series.Item(2).Color = colors.startkyProkourene
        Chart1.Series.Item(1).Color = colors.startky
        Chart1.Series.Item(3).Color = colors.celkem

        Chart1.ChartAreas(0).CursorX.LineColor = colors.kurzor
        Chart1.ChartAreas(0).CursorY.LineColor = colors.kurzor

        Chart1.ChartAreas(0).BackColor = colors.pozadi

        Chart1.ChartAreas(0).AxisX.LineColor = colors.mrizka
        Chart1.ChartAreas(0).AxisX.MajorGrid.LineColor = colors.mrizka
        Chart1.ChartAreas(0).AxisY.LineColor = colors.mrizka
        Chart1.ChartAreas(0).AxisY.MajorGrid.LineColor = colors.mrizka

    End Sub

    ''' <summary>
    ''' The header is read strictly in order: pack size, former daily count, cigaVybrane,
    ''' cigaVlastni, seven ARGB colours, then the price. uloz writes the same order, so the two must
    ''' change together.
    ''' </summary>
    Sub nactiListview()
        Dim aktualniDB As New IO.StreamReader("database.dat")
        Dim datum, ekoureno, rozbaleno, startku1krabicka, startkupopis As String
        Dim item As ListViewItem
        Try
            intKusuVkrabicce = CInt(aktualniDB.ReadLine)
            pocetCigaretVkrabce.Text = CStr(intKusuVkrabicce)
            puvodneVykoureno = CInt(aktualniDB.ReadLine)
            cigaVybrane = aktualniDB.ReadLine
            cigaVlastni = aktualniDB.ReadLine

            colors.ekoureni = System.Drawing.Color.FromArgb(CInt(aktualniDB.ReadLine))
            colors.startky = System.Drawing.Color.FromArgb(CInt(aktualniDB.ReadLine))
            colors.startkyProkourene = System.Drawing.Color.FromArgb(CInt(aktualniDB.ReadLine))
            colors.celkem = System.Drawing.Color.FromArgb(CInt(aktualniDB.ReadLine))
            colors.pozadi = System.Drawing.Color.FromArgb(CInt(aktualniDB.ReadLine))
            colors.mrizka = System.Drawing.Color.FromArgb(CInt(aktualniDB.ReadLine))
            colors.kurzor = System.Drawing.Color.FromArgb(CInt(aktualniDB.ReadLine))

            verejnaCenaStartek = CInt(aktualniDB.ReadLine)
            cenaStartek.Text = CStr(verejnaCenaStartek)

            ' Each record is five lines: the date, then columns 1 to 3, then the description.
            ' Dates are reformatted with ToShortDateString, so they are parsed and shown in the
            ' current culture.
            While aktualniDB.EndOfStream = False
                datum = aktualniDB.ReadLine
                startku1krabicka = aktualniDB.ReadLine
                ekoureno = aktualniDB.ReadLine
                rozbaleno = aktualniDB.ReadLine
                startkupopis = aktualniDB.ReadLine
                item = New ListViewItem
                item.Text = CDate(datum).ToShortDateString
                item.SubItems.Add(startku1krabicka)
                item.SubItems.Add(ekoureno)
                item.SubItems.Add(rozbaleno)
                item.SubItems.Add(startkupopis)

                ' A row whose description is the auto-fill text and whose three numeric columns
                ' are all zero is highlighted red on white.
                If startkupopis = "Automaticky doplněno" And CDbl(startku1krabicka) = 0 And CDbl(ekoureno) = 0 And CDbl(rozbaleno) = 0 Then
                    item.BackColor = Color.Red
                    item.ForeColor = Color.White
                End If

                Listview1.Items.Add(item)
            End While

            aktualniDB.Close()
        Catch ex As Exception
            ' Any parsing failure replaces every setting with defaults and saves at once through
            ' uloz. Rows added before the failure stay in the list and are written out too.
            aktualniDB.Close()

            colors.ekoureni = System.Drawing.Color.DarkGoldenrod
            colors.startky = System.Drawing.Color.Blue
            colors.startkyProkourene = System.Drawing.Color.DarkGreen
            colors.celkem = System.Drawing.Color.Red
            colors.pozadi = System.Drawing.Color.White
            colors.mrizka = System.Drawing.Color.Black
            colors.kurzor = System.Drawing.Color.Red

            intKusuVkrabicce = 20
            pocetCigaretVkrabce.Text = CStr(intKusuVkrabicce)

            verejnaCenaStartek = 65
            cenaStartek.Text = CStr(verejnaCenaStartek)

            cigaVlastni = "Vlastní"
            cigaVybrane = "Start"

            puvodneVykoureno = 20

            prepinacX2 = True
            uloz()
        Finally
            ' The chart reads the former daily count from its toolbar box.
            txbPuvodneVykoureno.Text = CStr(puvodneVykoureno)
            ' The toolbar button is enabled only when the list holds at least two rows.
            If Listview1.Items.Count > 1 Then
                ToolStripButton11.Enabled = True
                DoplnitAutomatickyToolStripMenuItem.Enabled = True

            Else
                ToolStripButton11.Enabled = False
                DoplnitAutomatickyToolStripMenuItem.Enabled = True
            End If
            zmenTexty()


        End Try

    End Sub

    ''' <summary>
    ''' Overwrites database.dat in the order that nactiListview reads it. Every row must have four
    ''' subitems after its text, or reading SubItems(4) throws.
    ''' </summary>
    Sub uloz()
        ' Clears the file's attributes, such as read-only, so the writer can replace its contents.
        File.SetAttributes("database.dat", CType(0, FileAttributes))
        Dim aktualniDB As New IO.StreamWriter("database.dat")
        Dim datum, ekoureno, rozbaleno, startku1krabicka, startkupopis As String

        aktualniDB.WriteLine(intKusuVkrabicce.ToString)
        ' The former daily count is written from the field, not from txbPuvodneVykoureno. Edits in
        ' that box are saved only once they have reached puvodneVykoureno.
        aktualniDB.WriteLine(puvodneVykoureno)
        aktualniDB.WriteLine(cigaVybrane)
        aktualniDB.WriteLine(cigaVlastni)

        aktualniDB.WriteLine(colors.ekoureni.ToArgb)
        aktualniDB.WriteLine(colors.startky.ToArgb)
        aktualniDB.WriteLine(colors.startkyProkourene.ToArgb)
        aktualniDB.WriteLine(colors.celkem.ToArgb)
        aktualniDB.WriteLine(colors.pozadi.ToArgb)
        aktualniDB.WriteLine(colors.mrizka.ToArgb)
        aktualniDB.WriteLine(colors.kurzor.ToArgb)

        ' The price is saved as the whole number typed, or as the last accepted price when the
        ' text holds none, so the next load can read it with CInt.
        Dim cena As Integer
        aktualniDB.WriteLine(If(Integer.TryParse(cenaStartek.Text, Globalization.NumberStyles.Any, Nothing, cena), cena, verejnaCenaStartek))


        For Index As Integer = 0 To Listview1.Items.Count - 1
            ' Fields are written from columns 1 to 4, and nactiListview reads them back into
            ' columns 1 to 4 by position.
            datum = Listview1.Items(Index).Text
            startku1krabicka = Listview1.Items(Index).SubItems(1).Text 'druhy sloupec listview
            ekoureno = Listview1.Items(Index).SubItems(2).Text 'treti sloupec listview
            rozbaleno = Listview1.Items(Index).SubItems(3).Text  'ctvrty sloupec listview
            startkupopis = Listview1.Items(Index).SubItems(4).Text 'pate sloupec listview

            ' The date is written as the displayed short-date text, which the next load parses
            ' with CDate in the current culture.
            aktualniDB.WriteLine(datum)
            aktualniDB.WriteLine(startku1krabicka)
            aktualniDB.WriteLine(ekoureno)
            aktualniDB.WriteLine(rozbaleno)
            aktualniDB.WriteLine(startkupopis)

        Next Index
        aktualniDB.Close()
    End Sub


End Class
