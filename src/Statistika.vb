' Builds a statistics window for a smoking-reduction diary. On load it restores the window layout
' that the closing handler stored in HlavniForm, reads the settings header and the five-line daily
' records of database.dat into Listview2, and adds per-day total spend, cigarette cost and a
' running balance. It then makes further passes over the filled list, reading numbers back from
' the cell texts, to build totals, the longest smoke-free run, ten-day figures, payback estimates
' and a pack count into a Czech summary in TextBox1. The hover, save, copy and export handlers
' work only on what Load has put into Listview2 and TextBox1.
Imports System.IO.StreamReader
Imports System.IO.StreamWriter
Imports System.Text

Public Class Statistika

    ''' <summary>
    ''' Daily cigarette count before cutting down, read from the file header; with the pack price
    ''' and pack size it gives the former habit's daily cost used throughout the summary.
    ''' </summary>
    Dim puvodneVykourenoDenneCigaret As Integer
    Dim cigaVybrane As String
    Dim cigaVlastni As String
    Dim cenaCigaret As Integer
    Dim datumPrvni As Date
    Dim datumPosledni As Date
    Dim startekCelkem As Integer
    Dim zaEcigaCelkem As Integer
    Dim krabicekCelkem As Integer
    ''' <summary>
    ''' Calendar span in days between the first and last record dates; the summary shows it plus one
    ''' as the day count, while the expected totals use the row count instead.
    ''' </summary>
    Dim PocetDniOdDo As Integer
    ''' <summary>
    ''' Longest run of consecutive smoke-free rows found so far; nekourenoVkusePomocný counts the
    ''' current run while scanning and is reset after each scan.
    ''' </summary>
    Dim nekourenoVkuse As Integer = 0
    Dim nekourenoVkusePomocný As Integer = 0
    Dim celkemDniBezCiga As Integer
    Dim intKusuVkrabce As Integer
    ''' <summary>
    ''' Set from the last row with e-smoking spend: that amount, how many rows follow it, and the
    ''' cost of cigarettes smoked from that row to the end. All three stay zero when no row has such
    ''' spend.
    ''' </summary>
    Dim posledniUtrata As Integer
    Dim pocetDniOdPosledniUtraty As Integer
    Dim prokourenoOdposlednihoNakupuE As Integer

    ''' <summary>
    ''' Row under the mouse at the last MouseMove, so the tooltip is rebuilt only when the pointer
    ''' moves to another row.
    ''' </summary>
    Private m_hoveredItem As ListViewItem


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()


    End Sub

    ''' <summary>
    ''' Stores the window state, size, position and all eight column widths into HlavniForm so the
    ''' next Load can restore them; when the form is maximized the stored size and position are the
    ''' maximized ones.
    ''' </summary>
    Private Sub Statistika_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        HlavniForm.statStavOkna = Me.WindowState.ToString
        HlavniForm.statSirkaOkna = Me.Width
        HlavniForm.statVyskaOkna = Me.Height
        HlavniForm.statSloupec1 = Listview2.Columns(0).Width
        HlavniForm.statSloupec2 = Listview2.Columns(1).Width
        HlavniForm.statSloupec3 = Listview2.Columns(2).Width
        HlavniForm.statSloupec4 = Listview2.Columns(3).Width
        HlavniForm.statSloupec5 = Listview2.Columns(4).Width
        HlavniForm.statSloupec6 = Listview2.Columns(5).Width
        HlavniForm.statSloupec7 = Listview2.Columns(6).Width
        HlavniForm.statSloupec8 = Listview2.Columns(7).Width
        HlavniForm.statPoziceX = Me.Location.X
        HlavniForm.statPoziceY = Me.Location.Y

    End Sub


    Private Sub Statistika_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Only the Normal and Maximized strings are matched; any other stored state, such as
        ' Minimized, leaves the designer's window state.
        If HlavniForm.statStavOkna = "Normal" Then Me.WindowState = FormWindowState.Normal
        If HlavniForm.statStavOkna = "Maximized" Then Me.WindowState = FormWindowState.Maximized
        Me.Width = HlavniForm.statSirkaOkna
        Me.Height = HlavniForm.statVyskaOkna
        Me.Listview2.Columns(0).Width = HlavniForm.statSloupec1
        Me.Listview2.Columns(1).Width = HlavniForm.statSloupec2
        Me.Listview2.Columns(2).Width = HlavniForm.statSloupec3
        Me.Listview2.Columns(3).Width = HlavniForm.statSloupec4
        Me.Listview2.Columns(4).Width = HlavniForm.statSloupec5
        Me.Listview2.Columns(5).Width = HlavniForm.statSloupec6
        Me.Listview2.Columns(6).Width = HlavniForm.statSloupec7
        Me.Listview2.Columns(7).Width = HlavniForm.statSloupec8
        Dim bod As New Point
        bod.X = HlavniForm.statPoziceX
        bod.Y = HlavniForm.statPoziceY
        Me.Location = bod

        ' The ReadLine calls must follow the layout of database.dat: cigarettes per pack, original
        ' daily cigarettes, two cigarette lines, seven colour lines skipped, then the pack price.
        ' Records start only after these twelve header lines.
        Dim stream As New System.IO.StreamReader("database.dat")
        ' Each header value is converted implicitly from the line text, so a non-numeric line here
        ' or at the price line throws.
        intKusuVkrabce = stream.ReadLine

        puvodneVykourenoDenneCigaret = stream.ReadLine
        cigaVybrane = stream.ReadLine
        cigaVlastni = stream.ReadLine
        stream.ReadLine()
        stream.ReadLine()
        stream.ReadLine()
        stream.ReadLine()
        stream.ReadLine()
        stream.ReadLine()
        stream.ReadLine()

        cenaCigaret = stream.ReadLine

        Dim Datum As String
        Dim vykourenoStartek As String
        Dim utracenoEkoureni As String
        Dim koupenoKrabicek As String
        Dim poznamka As String
        Dim listItem As ListViewItem
        Dim srovnani As Double = 0
        Dim startekIntCelkem As Integer
        Dim ekoureniZaDesetDni As Integer
        Dim celkemKrabicek As Integer
        Dim vykourenoZaDesetDni As Integer
        Dim utracenoZaKrabicky As Integer


        ' Each pass consumes exactly five lines (date, cigarettes smoked, e-smoking spend, packs
        ' bought, note), so the records stay aligned only if every record is complete.
        While Not stream.EndOfStream
            Datum = stream.ReadLine()
            vykourenoStartek = stream.ReadLine
            utracenoEkoureni = stream.ReadLine()
            koupenoKrabicek = stream.ReadLine()
            poznamka = stream.ReadLine

            listItem = New ListViewItem()

            ' The date is shown in the current culture's short form; this text is parsed back with
            ' CDate when the first and last dates are taken.
            listItem.Text = CDate(Datum).ToShortDateString
            listItem.SubItems.Add(vykourenoStartek)
            listItem.SubItems.Add(utracenoEkoureni)
            listItem.SubItems.Add(koupenoKrabicek)
            listItem.SubItems.Add(poznamka)
            ' Total spent that day: the e-smoking text is added numerically to packs times price,
            ' e.g. 50 + 2 × 90 = 230.
            listItem.SubItems.Add(utracenoEkoureni + koupenoKrabicek * cenaCigaret)

            ' Cost of the cigarettes smoked at the per-cigarette price, e.g. 5 × (100 / 20) = 25;
            ' this column is later summed for the cost smoked since the last purchase.
            listItem.SubItems.Add(Math.Round(vykourenoStartek * (cenaCigaret / intKusuVkrabce)))
            ' Running balance across rows: each row subtracts its total spend and adds the former
            ' daily cost taken from HlavniForm's text boxes, not from the file header. With 100
            ' per pack of 20 and 10 a day it adds 50, so a day spending 230 moves it by −180.
            srovnani = srovnani - (utracenoEkoureni + koupenoKrabicek * cenaCigaret) + (HlavniForm.cenaStartek.Text / HlavniForm.pocetCigaretVkrabce.Text * HlavniForm.txbPuvodneVykoureno.Text)


            ' Positive balances get an explicit plus sign; zero and negative ones are shown as
            ' plain rounded numbers.
            If srovnani > 0 Then listItem.SubItems.Add("+" & Math.Round(srovnani).ToString)
            If srovnani <= 0 Then listItem.SubItems.Add(Math.Round(srovnani))
            ' Smoke-free days are green and days with any cigarettes salmon.
            If vykourenoStartek = 0 Then listItem.BackColor = Color.LightGreen
            If vykourenoStartek > 0 Then listItem.BackColor = Color.LightSalmon
            Listview2.Items.Add(listItem)
        End While
        stream.Close()

        ' The first five headers are copied from the main window's list so both lists label the
        ' recorded fields the same way.
        Listview2.Columns(0).Text = HlavniForm.Listview1.Columns(0).Text
        Listview2.Columns(1).Text = HlavniForm.Listview1.Columns(1).Text
        Listview2.Columns(2).Text = HlavniForm.Listview1.Columns(2).Text
        Listview2.Columns(3).Text = HlavniForm.Listview1.Columns(3).Text
        Listview2.Columns(4).Text = HlavniForm.Listview1.Columns(4).Text
        Listview2.Columns(5).Text = "Celkem Utraceno (Kč)"
        Listview2.Columns(6).Text = "Prokouřeno (Kč)"
        Listview2.Columns(7).Text = "Bilance (Kč)"


        ' With no records yet the dates and the span keep their defaults. PocetDniOdDo is the
        ' span between the first and last dates, so it can differ from the row count when days are
        ' missing.
        If Listview2.Items.Count > 0 Then
            ' First and last dates follow file order, so the span matches the calendar only when
            ' records are stored chronologically.
            datumPrvni = CDate(Listview2.Items(0).SubItems(0).Text)
            datumPosledni = CDate(Listview2.Items(Listview2.Items.Count - 1).SubItems(0).Text)
            PocetDniOdDo = DateDiff(DateInterval.Day, datumPrvni, datumPosledni)
        End If


        ' Reads the numbers back from the cell texts built above: column 1 is cigarettes, 2
        ' e-smoking spend, 3 packs and 6 cigarette cost.
        For i = 0 To Listview2.Items.Count - 1
            krabicekCelkem += CInt(Listview2.Items(i).SubItems(3).Text)
            zaEcigaCelkem += CInt(Listview2.Items(i).SubItems(2).Text)
            startekCelkem += CInt(Listview2.Items(i).SubItems(1).Text)
            ' Because the loop runs forward, the last row with e-smoking spend overwrites earlier
            ' ones; e.g. with five rows and spend at index 2, pocetDniOdPosledniUtraty becomes 5 −
            ' 2 − 1 = 2.
            If CInt(Listview2.Items(i).SubItems(2).Text) > 0 Then
                prokourenoOdposlednihoNakupuE = 0 ' toto je novy prepocet po kazde utrate, takze musim zase vynulovat
                posledniUtrata = Listview2.Items(i).SubItems(2).Text
                pocetDniOdPosledniUtraty = Listview2.Items.Count - i - 1
                ' The sum starts at the purchase row itself, so that day's smoking also counts
                ' toward the purchase's payback.
                For j = i To Listview2.Items.Count - 1
                    prokourenoOdposlednihoNakupuE += CInt(Listview2.Items(j).SubItems(6).Text)
                Next

            End If
            If CInt(Listview2.Items(i).SubItems(1).Text) = 0 Then celkemDniBezCiga += 1 ' jen pocitam celkem dni bez cigarety

            If Not Listview2.Items Is Nothing Then
                ' From each smoke-free row the inner loop counts the run forward until a smoking
                ' row or the end, then keeps the larger count; e.g. values 0, 0, 3, 0 give runs of
                ' 2, 1 and 1, so the longest is 2.
                If CInt(Listview2.Items(i).SubItems(1).Text) = 0 Then ' zacinam kontrolovat kolikrat za sebou neproukouril(a)
                    For j = i To Listview2.Items.Count - 1

                        If CInt(Listview2.Items(j).SubItems(1).Text) = 0 Then
                            ' At the last row the run ends without a smoking row, so the count is
                            ' closed and compared here.
                            If j = Listview2.Items.Count - 1 Then
                                nekourenoVkusePomocný += 1
                                If nekourenoVkusePomocný > nekourenoVkuse Then nekourenoVkuse = nekourenoVkusePomocný
                                nekourenoVkusePomocný = 0
                                Exit For
                            Else
                                nekourenoVkusePomocný += 1
                            End If
                        Else
                            If nekourenoVkusePomocný > nekourenoVkuse Then nekourenoVkuse = nekourenoVkusePomocný
                            nekourenoVkusePomocný = 0
                            Exit For
                        End If
                    Next
                End If
            End If
        Next
        nekourenoVkusePomocný = 0

        Dim vyp As New StringBuilder ' vyp = vypis statistiky
        ' Money actually paid for packs, as opposed to vykourenoSkutecne, the value of the
        ' cigarettes actually smoked.
        utracenoZaKrabicky = krabicekCelkem * cenaCigaret

        ' Expected cost if the former habit had continued on every recorded row, e.g. 10 rows × 20
        ' a day × (100 / 20) = 1000.
        Dim vykourenoOriginálCela As Double = Listview2.Items.Count * puvodneVykourenoDenneCigaret * (cenaCigaret / intKusuVkrabce)
        Dim vykourenoSkutecne As Double = startekCelkem * (cenaCigaret / intKusuVkrabce)


        vyp.AppendLine("Statistika ke dni " + Date.Today.Day.ToString + "." + Date.Today.Month.ToString + "." + Date.Today.Year.ToString + ":")
        vyp.AppendLine()

        ' The day count uses the date span plus one, but the expected cigarettes use the row
        ' count; e.g. 10 rows at 20 a day with 50 smoked gives 25 % and 75 % less.
        vyp.AppendLine("Celkem za " + (PocetDniOdDo + 1).ToString + " dní vykouřeno " + startekCelkem.ToString + " z předpokládaných " + (Listview2.Items.Count * puvodneVykourenoDenneCigaret).ToString + " cigaret. Ušetřil(a) jsi cca " + (puvodneVykourenoDenneCigaret * Listview2.Items.Count - startekCelkem).ToString + " cigaret, to znamená omezení kouření na " + Math.Round((startekCelkem / (Listview2.Items.Count * puvodneVykourenoDenneCigaret)) * 100).ToString + "% (o " + (100 - Math.Round((startekCelkem / (Listview2.Items.Count * puvodneVykourenoDenneCigaret)) * 100)).ToString + " % méně).")

        ' Ten-day figures appear only with more than ten rows; the indices Count − 10 to Count − 1
        ' are the last ten rows in file order.
        If Listview2.Items.Count > 10 Then
            For i = -10 To -1
                vykourenoZaDesetDni += CInt(Listview2.Items(Listview2.Items.Count + i).SubItems(1).Text)
                ekoureniZaDesetDni += CInt(Listview2.Items(Listview2.Items.Count + i).SubItems(2).Text)
            Next
            vyp.AppendLine("Za posledních deset dní jsi vykouřil(a) " + vykourenoZaDesetDni.ToString + " cigaret z původních " + (puvodneVykourenoDenneCigaret * 10).ToString + ". To znamená snížení na " + (Math.Round(vykourenoZaDesetDni / 10 / puvodneVykourenoDenneCigaret * 100).ToString + " % původních (o " + (100 - Math.Round(vykourenoZaDesetDni / 10 / puvodneVykourenoDenneCigaret * 100)).ToString + " % méně)."))
        End If

        ' Append leaves the line open so the ten-day average follows on the same line; with ten or
        ' fewer rows the next sentence continues this line instead. The daily average here divides
        ' by the row count.
        vyp.Append("Průměrně denně prokouříš " + Math.Round(zaEcigaCelkem / Listview2.Items.Count + vykourenoSkutecne / Listview2.Items.Count).ToString + " Kč z původních " + Math.Round(puvodneVykourenoDenneCigaret * (cenaCigaret / intKusuVkrabce)).ToString + " Kč. ")
        ' Each part is rounded separately before adding, so the ten-day figure can differ by one
        ' from rounding the sum.
        If Listview2.Items.Count > 10 Then vyp.AppendLine("Za posledních deset dní je denní průměr " + (Math.Round(ekoureniZaDesetDni / 10) + Math.Round(vykourenoZaDesetDni * (cenaCigaret / intKusuVkrabce) / 10)).ToString + " Kč.")
        vyp.AppendLine("Z " + (PocetDniOdDo + 1).ToString + " dní bylo " + celkemDniBezCiga.ToString + " dní bez jediné cigarety. V kuse nejdéle " + nekourenoVkuse.ToString + " dní.")
        vyp.Append("Průměrně denně vykouříš " + Math.Round(startekCelkem / Listview2.Items.Count).ToString + " cigaret z původních " + puvodneVykourenoDenneCigaret.ToString + " .")
        If Listview2.Items.Count > 10 Then vyp.AppendLine("Průměr za posledních deset dní je " + Math.Round(vykourenoZaDesetDni / 10).ToString + " cigaret denně.")
        ' Saving is shown twice: expected cost minus money paid for packs, and in brackets
        ' expected cost minus the value of cigarettes smoked.
        vyp.AppendLine("Za  cigarety celkem utraceno " + utracenoZaKrabicky.ToString + " Kč (prokouřeno " + Math.Round(vykourenoSkutecne).ToString + " Kč) z předpokládaných " + vykourenoOriginálCela.ToString + " Kč. To znamená ušetřených " + (vykourenoOriginálCela - utracenoZaKrabicky).ToString + " Kč ( " + Math.Round(vykourenoOriginálCela - vykourenoSkutecne).ToString + " Kč).")

        ' Unlike the averages above, this divides by the date span plus one rather than by the row
        ' count.
        vyp.AppendLine("Za E-kouření denně průměrně utraceno " + Math.Round(zaEcigaCelkem / (PocetDniOdDo + 1)).ToString + " Kč, celkem " + zaEcigaCelkem.ToString + " Kč.")

        ' Compares e-smoking spend with the money saved on packs; e.g. expected 2000, packs 400
        ' and e-smoking 1000 leave a gain of 600, while the bracketed figure uses the smoked value
        ' instead of pack spend.
        If zaEcigaCelkem = vykourenoOriginálCela - utracenoZaKrabicky Then vyp.AppendLine("Z toho vyplývá že jsi přesne na svém")
        If zaEcigaCelkem > vykourenoOriginálCela - utracenoZaKrabicky Then vyp.AppendLine("Z toho vyplývá celková ztráta " + Math.Round(zaEcigaCelkem - (vykourenoOriginálCela - utracenoZaKrabicky)).ToString + " Kč ( " + Math.Abs(Math.Round(zaEcigaCelkem - (vykourenoOriginálCela - vykourenoSkutecne))).ToString + " Kč).")
        If zaEcigaCelkem < vykourenoOriginálCela - utracenoZaKrabicky Then vyp.AppendLine("Z toho vyplývá, že celkový zisk je " + Math.Round((vykourenoOriginálCela - utracenoZaKrabicky - zaEcigaCelkem)).ToString + " Kč ( " + Math.Round((vykourenoOriginálCela - vykourenoSkutecne - zaEcigaCelkem)).ToString + " Kč).")


        ' cenaCigaret / intKusuVkrabce * puvodneVykourenoDenneCigaret is the former habit's daily
        ' cost. The result is the money from the last purchase that is not yet covered by that
        ' daily amount.
        Dim dnuDoNakupu As Integer = Math.Round((posledniUtrata + prokourenoOdposlednihoNakupuE) - (pocetDniOdPosledniUtraty * (cenaCigaret / intKusuVkrabce * puvodneVykourenoDenneCigaret)))
        If dnuDoNakupu <= 0 Then vyp.AppendLine("Poslední nákup E-potřeb už se ti zaplatil;)")
        If dnuDoNakupu > 0 Then
            ' Converts the uncovered money into days at the former daily cost, e.g. 250 / 50 = 5;
            ' an amount that rounds to zero days is shown as one day.
            Dim dobaDoNakupu As Integer = Math.Round(Math.Abs(dnuDoNakupu / (cenaCigaret / intKusuVkrabce * puvodneVykourenoDenneCigaret)))
            If dobaDoNakupu = 0 Then dobaDoNakupu = 1
            vyp.AppendLine("Poslední nákup E-potřeb (kdyz nebudes kouřit pyro) se ti zaplatí za " + dobaDoNakupu.ToString + " dní")
        End If

        Dim celoucena As Integer = utracenoZaKrabicky + zaEcigaCelkem


        Dim prumer As Integer = Math.Round(celoucena / (PocetDniOdDo + 1))
        ' Total spending minus the former habit's cost over the date span (not span plus one);
        ' e.g. 1200 − 19 × 50 = 250 gives 5 days until even. A balance of zero or less only
        ' appends a blank line.
        Dim bilance As Integer = Math.Round(celoucena - (PocetDniOdDo * (cenaCigaret / intKusuVkrabce * puvodneVykourenoDenneCigaret)))

        If bilance <= 0 Then vyp.AppendLine(" ")
        If bilance > 0 Then
            Dim dolapu As Integer = Math.Round(Math.Abs(bilance / (cenaCigaret / intKusuVkrabce * puvodneVykourenoDenneCigaret)))
            If dolapu = 0 Then dolapu = 1
            vyp.AppendLine("Když nebudeš utrácet, tak na svém budeš za  " + dolapu.ToString + " dní.")
        End If

        ' Recomputes the cigarette and pack totals from the cells, then splits cigarettes into
        ' whole packs and leftover cigarettes, e.g. 47 at 20 a pack gives 2 packs and 7
        ' cigarettes.
        For k = 0 To Listview2.Items.Count - 1
            startekIntCelkem += CInt(Listview2.Items(k).SubItems(1).Text)
            celkemKrabicek += CInt(Listview2.Items(k).SubItems(3).Text)
        Next
        Dim zbytekDniKrabicek As Integer = startekIntCelkem Mod intKusuVkrabce
        startekIntCelkem = startekIntCelkem \ intKusuVkrabce


        If zbytekDniKrabicek = 0 Then
            If startekIntCelkem <= celkemKrabicek Then vyp.AppendLine("Vykouřil(a) jsi " + startekIntCelkem.ToString + " krabiček.Koupil(a) jsi si " + celkemKrabicek.ToString + " krabiček cigaret. Mělo by ti zbývat přesně " + (celkemKrabicek - startekIntCelkem).ToString + " krabiček.")
            If startekIntCelkem > celkemKrabicek Then vyp.AppendLine("Vykouřil(a) jsi " + startekIntCelkem.ToString + " krabiček.Koupil(a) jsi si " + celkemKrabicek.ToString + ". Chybí ti přesně " + (startekIntCelkem - celkemKrabicek).ToString + " krabiček.")
        End If
        If zbytekDniKrabicek > 0 Then
            ' With a partial pack smoked, one bought pack counts as opened, so 47 smoked against 4
            ' bought leaves 4 − 2 − 1 = 1 pack and 20 − 7 = 13 cigarettes; when whole packs equal
            ' bought packs, only the 7 cigarettes are reported missing.
            If startekIntCelkem < celkemKrabicek Then vyp.AppendLine("Vykouřil(a) jsi " + startekIntCelkem.ToString + " krabiček a " + zbytekDniKrabicek.ToString + "cigaret. Koupil(a) jsi si " + celkemKrabicek.ToString + " krabiček. Mělo by ti zbývat " + (celkemKrabicek - startekIntCelkem - 1).ToString + " krabiček a " + (intKusuVkrabce - zbytekDniKrabicek).ToString + " cigaret.")
            If startekIntCelkem > celkemKrabicek Then vyp.AppendLine("Vykouřil(a) jsi " + startekIntCelkem.ToString + " krabiček a " + zbytekDniKrabicek.ToString + "cigaret. Koupil(a) jsi si " + celkemKrabicek.ToString + " krabiček. Chybí ti " + (startekIntCelkem - celkemKrabicek).ToString + " krabiček a " + zbytekDniKrabicek.ToString + " cigaret.")
            If startekIntCelkem = celkemKrabicek Then vyp.AppendLine("Vykouřil(a) jsi " + startekIntCelkem.ToString + " krabiček a " + zbytekDniKrabicek.ToString + "cigaret. Koupil(a) jsi si " + celkemKrabicek.ToString + " krabiček. Chybí ti " + zbytekDniKrabicek.ToString + " cigaret.")
        End If
        TextBox1.Text = vyp.ToString


    End Sub


    ''' <summary>
    ''' GetItemAt finds the row at the pointer; the tooltip is set on the whole list and removed
    ''' when the pointer is over no row.
    ''' </summary>
    Private Sub Listview2_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Listview2.MouseMove
        Dim polozka = Listview2.GetItemAt(e.X, e.Y)
        If polozka Is m_hoveredItem Then Exit Sub


        m_hoveredItem = polozka
        If polozka Is Nothing Then
            ToolTip1.RemoveAll()
            Exit Sub
        End If

        ' Labels all eight cells, so it relies on every row having the eight cells Load creates.
        Dim str As New StringBuilder
        str.Append("Datum: " + polozka.SubItems(0).Text + Environment.NewLine +
                "Vykouřeno startek: " + polozka.SubItems(1).Text + Environment.NewLine +
                "Utraceno za E-kouření: " + polozka.SubItems(2).Text + Environment.NewLine +
                "Koupeno krabiček: " + polozka.SubItems(3).Text + Environment.NewLine +
                "Komentář: " + polozka.SubItems(4).Text + Environment.NewLine +
                "Celkem utraceno: " + polozka.SubItems(5).Text + " Kč" + Environment.NewLine +
                "Celkem prokouřeno: " + polozka.SubItems(6).Text + " Kč" + Environment.NewLine +
                "Bilance: " + polozka.SubItems(7).Text + " Kč")

        ToolTip1.SetToolTip(Listview2, str.ToString())
    End Sub

    ''' <summary>
    ''' Suggests a dated file name in the current directory, with month and day not zero-padded; the
    ''' chosen file is created or overwritten with the summary text.
    ''' </summary>
    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        Dim currentDir As String = System.IO.Directory.GetCurrentDirectory
        SaveFileDial.InitialDirectory = currentDir
        SaveFileDial.FileName = "Statistika_" + Date.Today.Year.ToString + "-" + Date.Today.Month.ToString + "-" + Date.Today.Day.ToString + ".txt"

        If SaveFileDial.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim writer As New System.IO.StreamWriter(SaveFileDial.FileName)
            writer.Write(TextBox1.Text)
            writer.Close()
            MsgBox("Statistika uložena v souboru:" + Environment.NewLine + SaveFileDial.FileName, vbInformation, "Ulozeno")
        End If
    End Sub

    Private Sub btnCopy_Click(sender As System.Object, e As System.EventArgs) Handles btnCopy.Click
        Clipboard.SetText(TextBox1.Text)
        MsgBox("Statistika zkopírována do schránky.", vbInformation, "Zkopírováno")
    End Sub


    ''' <summary>
    ''' Refuses to export an empty list; any exception from the export is caught and reported only
    ''' with a generic message, so its details are not shown.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Try
            If Listview2.Items.Count < 1 Then
                MsgBox("V tabulce nejsou žádné záznamy!", vbExclamation, "Export do wordu nelze provést")
            Else
                Listview2.exportToWord()
            End If
        Catch ex As Exception
            MsgBox("Něco se pokazilo:(", vbCritical, "Chyba")
        End Try
    End Sub

    Private Sub Listview2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)

    End Sub
End Class
