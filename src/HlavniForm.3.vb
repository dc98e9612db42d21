' Manages the main window's record list. novyzaznam and uprav take a record through the NovyZaznam
' dialog and keep Listview1 in ascending date order, refusing a second row for the same day. Each
' row holds the date as item text and four subitems: startek, utraceno, KoupenoKrabicek and a
' note. spocitej derives the summary labels from those rows, the box price in cenaStartek and the
' baseline fields, and the Paint handler calls it on each repaint, so the labels follow any change
' to the list. Load claims a named mutex, writes a default database.dat when it is missing or
' empty, and fills the list; FormClosing saves only if that mutex was obtained.
Imports System.IO
Partial Public Class HlavniForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds one record while keeping Listview1 sorted by date. Quick position checks for one, two
    ''' or more rows run first. Only when none of them applies does the method reject a day that is
    ''' already present, then scan for the first later row, and append at the end when there is
    ''' none. Dates are compared by parsing each row's text with the current culture, so text
    ''' written by ToShortDateString must parse back under that same culture.
    ''' </summary>
    Sub novyzaznam()

        Dim zaznam As New NovyZaznam
        If ((zaznam.ShowDialog()) = DialogResult.OK) Then
            ' The date is checked against today's local date. Records for later days are rejected
            ' before anything is inserted.
            If zaznam.datum.Value.Date > Date.Today Then
                MsgBox(zaznam.datum.Value.ToShortDateString + " ještě nebylo. Vidíš do budoucnosti?", MsgBoxStyle.Critical)
                Exit Sub
            End If
            ' With one row, only a date before that row is placed here, at the front. A later date
            ' falls through to the final append, and an equal date falls through to the duplicate
            ' message.
            If Listview1.Items.Count = 1 Then
                If (zaznam.datum.Value.Date < CType(Listview1.Items.Item(0).Text, Date)) Then


                    If (zaznam.datum.Value.Date <> CType(Listview1.Items.Item(0).Text, Date)) Then

                        Dim datumH As String = zaznam.datum.Value.ToShortDateString
                        Dim startekH As String = zaznam.startek.Value.ToString
                        Dim utracenoH As String = zaznam.utraceno.Value.ToString
                        Dim koupenoH As String = zaznam.KoupenoKrabicek.Value.ToString
                        Dim popisekH As String = zaznam.TextBox1.Text
                        Dim ListViewItem1 As New ListViewItem
                        ListViewItem1.Text = datumH
                        ListViewItem1.SubItems.Add(startekH)
                        ListViewItem1.SubItems.Add(utracenoH)
                        ListViewItem1.SubItems.Add(koupenoH)
                        ListViewItem1.SubItems.Add(popisekH)
                        Listview1.Items.Insert(0, ListViewItem1)
                        Listview1.Update()
                        vykresliGraf()
                        Exit Sub


                    End If
                End If
            End If

            If Listview1.Items.Count = 2 Then
                ' With two rows, a date strictly between them goes to index 1, and a date after
                ' the second row is appended. An earlier or equal date falls through to the
                ' general code below.
                If (zaznam.datum.Value.Date < CType(Listview1.Items.Item(1).Text, Date)) And (zaznam.datum.Value.Date > CType(Listview1.Items.Item(0).Text, Date)) Then

                    Dim datumH As String = zaznam.datum.Value.ToShortDateString
                    Dim startekH As String = zaznam.startek.Value.ToString
                    Dim utracenoH As String = zaznam.utraceno.Value.ToString
                    Dim koupenoH As String = zaznam.KoupenoKrabicek.Value.ToString
                    Dim popisekH As String = zaznam.TextBox1.Text
                    Dim ListViewItem1 As New ListViewItem
                    ListViewItem1.Text = datumH
                    ListViewItem1.SubItems.Add(startekH)
                    ListViewItem1.SubItems.Add(utracenoH)
                    ListViewItem1.SubItems.Add(koupenoH)
                    ListViewItem1.SubItems.Add(popisekH)
                    Listview1.Items.Insert(1, ListViewItem1)
                    Listview1.Update()
                    vykresliGraf()
                    Exit Sub
                End If

                If (zaznam.datum.Value.Date > CType(Listview1.Items.Item(1).Text, Date)) Then

                    Dim datumH As String = zaznam.datum.Value.ToShortDateString
                    Dim startekH As String = zaznam.startek.Value.ToString
                    Dim utracenoH As String = zaznam.utraceno.Value.ToString
                    Dim koupenoH As String = zaznam.KoupenoKrabicek.Value.ToString
                    Dim popisekH As String = zaznam.TextBox1.Text
                    Dim ListViewItem1 As New ListViewItem
                    ListViewItem1.Text = datumH
                    ListViewItem1.SubItems.Add(startekH)
                    ListViewItem1.SubItems.Add(utracenoH)
                    ListViewItem1.SubItems.Add(koupenoH)
                    ListViewItem1.SubItems.Add(popisekH)
                    Listview1.Items.Add(ListViewItem1)
                    Listview1.Update()
                    vykresliGraf()
                    Exit Sub

                End If
            End If

            If Listview1.Items.Count > 2 Then
                ' Handles filling the gap just before the newest row: a date strictly between the
                ' last two rows is inserted at Count - 1, in front of the last row. For example,
                ' with rows on days 1, 5 and 9, day 7 lands at index 2.
                If (zaznam.datum.Value.Date < CType(Listview1.Items.Item(Listview1.Items.Count - 1).Text, Date)) And (zaznam.datum.Value.Date > CType(Listview1.Items.Item(Listview1.Items.Count - 2).Text, Date)) Then

                    Dim datumH As String = zaznam.datum.Value.ToShortDateString
                    Dim startekH As String = zaznam.startek.Value.ToString
                    Dim utracenoH As String = zaznam.utraceno.Value.ToString
                    Dim koupenoH As String = zaznam.KoupenoKrabicek.Value.ToString
                    Dim popisekH As String = zaznam.TextBox1.Text
                    Dim ListViewItem1 As New ListViewItem
                    ListViewItem1.Text = datumH
                    ListViewItem1.SubItems.Add(startekH)
                    ListViewItem1.SubItems.Add(utracenoH)
                    ListViewItem1.SubItems.Add(koupenoH)
                    ListViewItem1.SubItems.Add(popisekH)
                    Listview1.Items.Insert(Listview1.Items.Count - 1, ListViewItem1)
                    Listview1.Update()
                    vykresliGraf()
                    Exit Sub
                End If

            End If

            ' Duplicate check. Both sides go through ToShortDateString and back to Date, so any
            ' time part is dropped before comparing. The comparisons above are all strict and
            ' never insert an equal date, so every duplicate reaches this loop.
            Dim i As Integer
            Dim novyDatum As Date
            For i = 0 To Listview1.Items.Count - 1
                novyDatum = zaznam.datum.Value.ToShortDateString
                Dim item As Date = CType(Listview1.Items.Item(i).Text, Date).ToShortDateString

                If (novyDatum = item) Then
                    MsgBox("Záznam s datem " & novyDatum.ToShortDateString & " již existuje!", MsgBoxStyle.Critical)
                    Exit Sub

                End If
            Next

            ' General insertion: walk adjacent pairs and insert before the first row dated later
            ' than the new one. Trace with rows on days 1, 5 and 9 and a new day 4: pozice 0 fails
            ' because 4 is not before 1, and pozice 1 succeeds because 4 is before 5, so the row
            ' goes to index 1. The loop stops at Count - 2, so the last row is never the target
            ' here; the Count > 2 check above covers a date just before it.
            Dim pozice As Integer
            Dim vkladanyDatum As Date
            Dim datumZaznamu As Date
            Dim datumDalsiho As Date
            For pozice = 0 To Listview1.Items.Count - 2

                vkladanyDatum = zaznam.datum.Value.Date
                datumZaznamu = CType(Listview1.Items.Item(pozice).Text, Date)
                datumDalsiho = CType(Listview1.Items.Item(pozice + 1).Text, Date)

                If vkladanyDatum < datumZaznamu AndAlso vkladanyDatum <> datumDalsiho Then

                    Dim datumH As String = zaznam.datum.Value.ToShortDateString
                    Dim startekH As String = zaznam.startek.Value.ToString
                    Dim utracenoH As String = zaznam.utraceno.Value.ToString
                    Dim koupenoH As String = zaznam.KoupenoKrabicek.Value.ToString
                    Dim popisekH As String = zaznam.TextBox1.Text
                    Dim ListViewItem1 As New ListViewItem
                    ListViewItem1.Text = datumH
                    ListViewItem1.SubItems.Add(startekH)
                    ListViewItem1.SubItems.Add(utracenoH)
                    ListViewItem1.SubItems.Add(koupenoH)
                    ListViewItem1.SubItems.Add(popisekH)
                    Listview1.Items.Insert(pozice, ListViewItem1)
                    Listview1.Update()
                    vykresliGraf()
                    Exit Sub
                End If

            Next
            ' Reached when the list is empty or the new date is later than every row, so the
            ' record becomes the last row.
            Dim datum As String = zaznam.datum.Value.ToShortDateString
            Dim startek As String = zaznam.startek.Value.ToString
            Dim utraceno As String = zaznam.utraceno.Value.ToString
            Dim koupeno As String = zaznam.KoupenoKrabicek.Value.ToString
            Dim popisek As String = zaznam.TextBox1.Text
            Dim ListViewItem As New ListViewItem
            ListViewItem.Text = datum
            ListViewItem.SubItems.Add(startek)
            ListViewItem.SubItems.Add(utraceno)
            ListViewItem.SubItems.Add(koupeno)
            ListViewItem.SubItems.Add(popisek)
            Listview1.Items.Add(ListViewItem)
            vykresliGraf()

            ' Scrolls to the new last row so the appended record is in view.
            If Listview1.Items.Count = 0 Then
            Else
                Listview1.EnsureVisible(Listview1.Items.Count - 1)
                Listview1.Update()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Recomputes the summary labels from all rows. The cost of one piece is the box price in
    ''' cenaStartek divided by intKusuVkrabicce, and the baseline is puvodneVykoureno per day.
    ''' Nothing happens for an empty list. Row texts and the price are converted with CType, which
    ''' throws on text that does not parse; the Paint handler calls this method inside a Try.
    ''' </summary>
    Sub spocitej()


        Dim prvyDatum As Date
        Dim druhyDatum As Date
        Dim pocetDatumu As TimeSpan


        If Listview1.Items.Count = 0 Then

        Else
            prvyDatum = CType(Listview1.Items.Item(0).Text, Date)
            druhyDatum = CType(Listview1.Items.Item(Listview1.Items.Count - 1).Text, Date)
            pocetDatumu = (prvyDatum - druhyDatum)
            ' pocetDniOdDo counts calendar days from the first row to the last, both included and
            ' gaps counted: rows on days 1 and 10 give 9 + 1 = 10, even if only three rows exist.
            pocetDniOdDo = Math.Abs(pocetDatumu.TotalDays) + 1


            Dim utracenoZaEkoureni As Double
            Dim pocetKuri As Double
            Dim pocetUtracenoPeniz As Double
            Dim i As Integer
            ' Sums the three numeric columns over every row. The third column is a number of
            ' boxes, so it is multiplied by the box price to give money.
            For i = 0 To Listview1.Items.Count - 1
                pocetKuri += CType(Listview1.Items.Item(i).SubItems(1).Text, Double)
                utracenoZaEkoureni += CType(Listview1.Items.Item(i).SubItems(2).Text, Double)
                pocetUtracenoPeniz += CType(Listview1.Items.Item(i).SubItems(3).Text, Double) * CType(cenaStartek.Text, Double)
            Next

            'prumer denne
            'padam vykuři na den prum
            'denne O (pocetVyk*cena/kusU_krab) / poc zap
            Dim prumerdeneOc As Integer = (CInt(utracenoZaEkoureni + ((pocetKuri * CType(cenaStartek.Text, Double)) / intKusuVkrabicce)) / Listview1.Items.Count)

            ' The baseline daily spend uses verejnaCenaStartek rather than the text in
            ' cenaStartek. For the average on the line above: utraceno 100, 40 pieces, box price
            ' 100 and 20 per box give 100 + 40 * 5 = 300. CInt applies to that total, and dividing
            ' by three rows then gives 100 per day.
            Dim puvodneDenneOc As Integer = (puvodneVykoureno * (verejnaCenaStartek / intKusuVkrabicce))

            progresLabel.Text = "Průměrně denně prokouřeno " & prumerdeneOc & " Kč z původních " & puvodneDenneOc & " Kč. "
            ' Green means below the baseline, red above and black equal; the count labels and the
            ' money labels below use the same scheme.
            If (prumerdeneOc = puvodneDenneOc) Then
                progresLabel.ForeColor = Color.Black
            ElseIf (prumerdeneOc < puvodneDenneOc) Then
                progresLabel.ForeColor = Color.Green
            ElseIf (prumerdeneOc > puvodneDenneOc) Then
                progresLabel.ForeColor = Color.Red
            End If


            DoMalyhoGrafu1 = prumerdeneOc
            DoMalyhoGrafu2 = puvodneDenneOc

            ' The average count divides by the number of rows, not by the calendar span, so days
            ' without a row do not lower it. CInt rounds halves to even: 45 over 2 rows gives 22.
            progressLbl2.Text = "Průměrně denně vykouřeno " & CInt(pocetKuri / Listview1.Items.Count)
            prgressLblciga.Text = StartekDoLabelu
            progressLbl22.Text = "z původních " & puvodneVykoureno & "."

            If (CInt(pocetKuri / Listview1.Items.Count) = puvodneVykoureno) Then
                progressLbl2.ForeColor = Color.Black
                prgressLblciga.ForeColor = Color.Black
                progressLbl22.ForeColor = Color.Black
            ElseIf (CInt(pocetKuri / Listview1.Items.Count) < puvodneVykoureno) Then
                progressLbl2.ForeColor = Color.Green
                prgressLblciga.ForeColor = Color.Green
                progressLbl22.ForeColor = Color.Green
            ElseIf (CInt(pocetKuri / Listview1.Items.Count) > puvodneVykoureno) Then
                progressLbl2.ForeColor = Color.Red
                prgressLblciga.ForeColor = Color.Red
                progressLbl22.ForeColor = Color.Red
            End If
            zmenTexty()


            ' Total saving over the whole span is the baseline cost for every calendar day, minus
            ' the cost of what was smoked, minus the utraceno sum. Example: 10 days, baseline 20,
            ' price 100 and 20 per box give 10 * 20 * 5 = 1000, minus 40 * 5 = 200, minus 100,
            ' which is 700. Unlike the averages, this uses pocetDniOdDo, so days without a row
            ' count at the full baseline.
            Dim celkovausetre As Integer = pocetDniOdDo * puvodneVykoureno * ((CType(cenaStartek.Text, Double)) / intKusuVkrabicce) - pocetKuri * ((CType(cenaStartek.Text, Double)) / intKusuVkrabicce) - utracenoZaEkoureni

            txbRealneUtraceno.Text = pocetUtracenoPeniz.ToString & " Kč"
            ZaEkoureni.Text = utracenoZaEkoureni.ToString & " Kč"
            celkemUsetreno.Text = celkovausetre.ToString & " Kč"

            If celkovausetre < 0 Then
                celkemUsetreno.ForeColor = Color.Red
            End If
            If celkovausetre > 0 Then
                celkemUsetreno.ForeColor = Color.Green
            End If
            If celkovausetre = 0 Then
                celkemUsetreno.ForeColor = Color.Black
            End If
            celkemUsetreno.BackColor = Color.White

            Dim dneskacigarety As Integer
            ' The label is overwritten on every pass, so only the last record decides what it
            ' shows. Because the list is sorted and future dates are refused, the last record is
            ' the latest day. The label shows a value only when that day is today.
            For i = 0 To Listview1.Items.Count - 1
                If (Listview1.Items.Item(i).Text = Date.Today.ToShortDateString) Then

                    ' Today's figure is the baseline cost minus the cost of that row's count. With
                    ' baseline 20, price 100, 20 per box and 12 in today's row, it is 100 - 60 =
                    ' 40.
                    dneskacigarety = ((puvodneVykoureno * (CInt(cenaStartek.Text) / intKusuVkrabicce)) - CInt(Listview1.Items.Item(i).SubItems(1).Text) * (cenaStartek.Text / intKusuVkrabicce))
                Else
                    dneskacigarety = 0
                End If
                If (dneskacigarety < 0) Then
                    dneskaDoKasicky.ForeColor = Color.Red
                End If
                If (dneskacigarety = 0) Then
                    dneskaDoKasicky.ForeColor = Color.Black
                End If
                If (dneskacigarety > 0) Then
                    dneskaDoKasicky.ForeColor = Color.Green
                End If
                dneskaDoKasicky.BackColor = Color.White
                dneskaDoKasicky.Text = dneskacigarety.ToString & " Kč"
            Next
            ' nevykoureno is the baseline times the number of rows, minus the total smoked. With 3
            ' rows, baseline 20 and 40 smoked, it shows 20.
            Dim sumavykouřeno As Integer = 0
            For i = 0 To Listview1.Items.Count - 1
                sumavykouřeno += CType(Listview1.Items.Item(i).SubItems(1).Text, Integer)
            Next
            nevykoureno.Text = ((puvodneVykoureno * Listview1.Items.Count) - sumavykouřeno).ToString

            ' Parsing nevykoureno back and subtracting it from the same product leaves the total
            ' smoked, which is 40 in the example above.
            celkemVykoureno.Text = ((puvodneVykoureno * Listview1.Items.Count) - CType(nevykoureno.Text, Double)).ToString

            txbPuvodneVykoureno.Text = puvodneVykoureno


        End If


    End Sub

    ''' <summary>
    ''' Edits the first selected row in place through the same dialog, prefilled from the row's
    ''' texts. The date picker is disabled, so the row keeps its date and its place in the sorted
    ''' list. A note equal to Automaticky doplněno is replaced by Upraveno in the dialog. Cancelling
    ''' leaves the row unchanged.
    ''' </summary>
    Private Sub uprav()
        If Listview1.SelectedItems.Count = 0 Then Exit Sub
        Dim zaznam As New NovyZaznam
        zaznam.Text = "Upravit záznam"
        ' The row texts are converted implicitly to the controls' value types, so a text that
        ' cannot be converted raises an exception here, before the dialog opens.
        zaznam.datum.Value = Listview1.SelectedItems(0).SubItems(0).Text
        zaznam.startek.Value = Listview1.SelectedItems(0).SubItems(1).Text
        zaznam.utraceno.Value = Listview1.SelectedItems(0).SubItems(2).Text
        zaznam.KoupenoKrabicek.Value = Listview1.SelectedItems(0).SubItems(3).Text
        If (Listview1.SelectedItems(0).SubItems(4).Text = "Automaticky doplněno") Then
            zaznam.TextBox1.Text = "Upraveno"
        Else
            zaznam.TextBox1.Text = Listview1.SelectedItems(0).SubItems(4).Text
        End If
        zaznam.datum.Enabled = False

        If ((zaznam.ShowDialog()) = DialogResult.OK) Then
            Dim datum As String = zaznam.datum.Value.ToString
            Dim startek As String = zaznam.startek.Value.ToString
            Dim utraceno As String = zaznam.utraceno.Value.ToString
            Dim koupeno As String = zaznam.KoupenoKrabicek.Value.ToString
            Dim popisek As String = zaznam.TextBox1.Text
            ' The date goes through ToString and back to Date, so it is stored as
            ' ToShortDateString text like every other row.
            Listview1.SelectedItems(0).SubItems(0).Text = CType(datum, Date).ToShortDateString
            Listview1.SelectedItems(0).SubItems(1).Text = startek
            Listview1.SelectedItems(0).SubItems(2).Text = utraceno
            Listview1.SelectedItems(0).SubItems(3).Text = koupeno
            Listview1.SelectedItems(0).SubItems(4).Text = popisek
            zaznam.datum.Enabled = True
            ' Any colours set on the row earlier are reset to black on white.
            Listview1.SelectedItems(0).ForeColor = Color.Black
            Listview1.SelectedItems(0).BackColor = Color.White
            Listview1.Refresh()
            vykresliGraf()
        End If

    End Sub
    Private Sub HlavniForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The data is saved before the window layout, so the records are written even on close. A
        ' refused second start keeps no mutex and saves neither.
        If appMutex Is Nothing Then Exit Sub
        uloz()
        ulozOkna()
    End Sub
    ''' <summary>
    ''' Start-up order: claim the single-instance mutex, restore the window layout, make sure
    ''' database.dat exists and is not empty, then load the rows, draw the graph and scroll to the
    ''' newest row.
    ''' </summary>
    Private Sub HlavniForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim createdNew As Boolean
        ' createdNew is False when another running instance has already created a mutex with this
        ' name.
        appMutex = New System.Threading.Mutex(False, "eSmoking-3681-4211-A865-8873AA0F0539", createdNew)
        If Not createdNew Then
            MessageBox.Show("Aplikace je již spuštěna.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Without the mutex this window neither loads nor saves the running instance's files.
            appMutex = Nothing
            Application.Exit()
            Exit Sub
        End If
        nactiOkna()
        ' The file is looked up in the current working directory, which is not necessarily the
        ' executable's folder; the backup command reads the same path.
        Dim pathFile As String = Directory.GetCurrentDirectory & "\database.dat"
        ' For a missing file, prepinacX is set and a default database is written: two lines of 20,
        ' the words Start and Vlastni, the seven graph colours as ARGB integers from ekoureni to
        ' kurzor, then the current price text. The colours are also stored in colors, so this
        ' session uses them directly.
        If Not File.Exists(pathFile) Then
            prepinacX = True
            Dim f As System.IO.FileStream = System.IO.File.Create(pathFile)
            f.Close()
            Dim TW As New System.IO.StreamWriter(pathFile)
            TW.WriteLine(20)
            TW.WriteLine(20)
            TW.WriteLine("Start")
            TW.WriteLine("Vlastni")
            colors.ekoureni = Color.DarkGoldenrod
            colors.startky = Color.Blue
            colors.startkyProkourene = Color.DarkGreen
            colors.celkem = Color.Red
            colors.pozadi = Color.White
            colors.mrizka = Color.Black
            colors.kurzor = Color.Red
            TW.WriteLine(colors.ekoureni.ToArgb)
            TW.WriteLine(colors.startky.ToArgb)
            TW.WriteLine(colors.startkyProkourene.ToArgb)
            TW.WriteLine(colors.celkem.ToArgb)
            TW.WriteLine(colors.pozadi.ToArgb)
            TW.WriteLine(colors.mrizka.ToArgb)
            TW.WriteLine(colors.kurzor.ToArgb)
            TW.WriteLine(cenaStartek.Text)
            TW.Close()
        End If
        ' A file that exists but is empty gets the same default content as a missing one, so both
        ' cases leave the same layout on disk before nactiListview runs.
        Dim velikost As Integer = FileLen(pathFile)
        If velikost < 1 Then
            prepinacX = True
            Dim f As System.IO.FileStream = System.IO.File.Create(pathFile)
            f.Close()
            Dim TW As New System.IO.StreamWriter(pathFile)
            TW.WriteLine(20)
            TW.WriteLine(20)
            TW.WriteLine("Start")
            TW.WriteLine("Vlastni")
            colors.ekoureni = Color.DarkGoldenrod
            colors.startky = Color.Blue
            colors.startkyProkourene = Color.DarkGreen
            colors.celkem = Color.Red
            colors.pozadi = Color.White
            colors.mrizka = Color.Black
            colors.kurzor = Color.Red
            TW.WriteLine(colors.ekoureni.ToArgb)
            TW.WriteLine(colors.startky.ToArgb)
            TW.WriteLine(colors.startkyProkourene.ToArgb)
            TW.WriteLine(colors.celkem.ToArgb)
            TW.WriteLine(colors.pozadi.ToArgb)
            TW.WriteLine(colors.mrizka.ToArgb)
            TW.WriteLine(colors.kurzor.ToArgb)
            TW.WriteLine(cenaStartek.Text)
            TW.Close()
        End If

        nactiListview()

        vykresliGraf()

        If Listview1.Items.Count = 0 Then
        Else
            Listview1.EnsureVisible(Listview1.Items.Count - 1)
            Listview1.Update()
        End If

        ' Nothing is selected after loading, so the edit and delete commands start disabled.
        UpravitZáznamToolStripMenuItem1.Enabled = False
        OdstranitZáznamToolStripMenuItem1.Enabled = False
        ToolStripButton1.Enabled = False
        ToolStripButton2.Enabled = False

    End Sub
    ''' <summary>
    ''' Runs on every repaint. It writes today's date in Czech into the toolbar, shows or hides the
    ''' statistics labels, and enables commands by row count. It then recomputes everything through
    ''' spocitej, puts the date range in the title, and finally checks the price text.
    ''' </summary>
    Private Sub HlavniForm_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Dim den As String = "x"
        Dim mesic As String = "x"
        ' den and mesic start as x and are replaced for each of the seven days and twelve months.
        ' The month names are the forms that follow a day number, giving Dnes je, the day name,
        ' the day number with a dot, the month and the year.
        Select Case Today.DayOfWeek
            Case DayOfWeek.Monday
                den = "pondělí"
            Case DayOfWeek.Tuesday
                den = "úterý"
            Case DayOfWeek.Wednesday
                den = "středa"
            Case DayOfWeek.Thursday
                den = "čtvrtek"
            Case DayOfWeek.Friday
                den = "pátek"
            Case DayOfWeek.Saturday
                den = "sobota"
            Case DayOfWeek.Sunday
                den = "neděle"
        End Select
        Select Case Today.Month
            Case 1
                mesic = "ledna"
            Case 2
                mesic = "února"
            Case 3
                mesic = "března"
            Case 4
                mesic = "dubna"
            Case 5
                mesic = "května"
            Case 6
                mesic = "června"
            Case 7
                mesic = "července"
            Case 8
                mesic = "srpna"
            Case 9
                mesic = "září"
            Case 10
                mesic = "října"
            Case 11
                mesic = "listopadu"
            Case 12
                mesic = "prosince"
        End Select

        Me.ToolStripLabel.Text = ("Dnes je " & den & " " & CStr(Today.Day) & ". " & mesic & " " & CStr(Today.Year))

        If (Listview1.Items.Count = 0) Then
            Me.celkemUsetreno.Text = ""
            Me.nevykoureno.Text = ""
            Me.ZaEkoureni.Text = ""
            Me.dneskaDoKasicky.Text = ""
            Me.celkemVykoureno.Text = ""
            Me.txbRealneUtraceno.Text = ""
            progresLabel.Visible = False
            ToolStripStatusLabel2.Visible = False
            Me.prgressLblciga.Text = ""
            Me.progressLbl2.Text = ""
            Me.progressLbl22.Text = ""
        Else
            progresLabel.Visible = True
            ToolStripStatusLabel2.Visible = True

        End If


        ' The statistics commands and their toolbar buttons are enabled only with at least two
        ' rows.
        If (Listview1.Items.Count > 1) Then
            stat1.Enabled = True
            Stat2.Enabled = True
            ToolStripButton9.Enabled = True
            ToolStripButton10.Enabled = True
            ToolStripMenuItem1.Enabled = True
        Else
            stat1.Enabled = False
            Stat2.Enabled = False
            ToolStripButton9.Enabled = False
            ToolStripButton10.Enabled = False
            ToolStripMenuItem1.Enabled = False
        End If
        ' With an empty list, reading Items.Item(0) throws and lands in the Catch, and so does any
        ' conversion failure inside spocitej. Either way the title falls back to the plain name,
        ' and the price checks and the auto-fill commands below are skipped for this repaint.
        Try
            spocitej()
            ' The day count includes both ends: rows on days 1 and 10 give a DateDiff of 9, plus
            ' 1, so 10 dnů.
            Me.Text = "Statistika E-Kouření od " _
                    & Listview1.Items.Item(0).Text & " do " _
                    & Listview1.Items.Item(Listview1.Items.Count - 1).Text & " - Celkem " _
                    & (DateDiff(DateInterval.Day, CType(Listview1.Items.Item(0).Text, Date), CType(Listview1.Items.Item(Listview1.Items.Count - 1).Text, Date)) + 1) & " dnů"
        Catch ex As Exception
            Me.Text = "Statistika E-Kouření"
            progresLabel.Text = ""
            Exit Sub
        End Try


        ' These price checks run on repaint only when the list has rows. A rejected value is
        ' replaced with verejnaCenaStartek, which raises cenaStartek_TextChanged in turn. CInt
        ' rounds before comparing, so 201.4 passes the upper limit.
        If Not (IsNumeric(cenaStartek.Text)) Then
            MsgBox(cenaStartek.Text & " není číslo!", MsgBoxStyle.Critical)
            cenaStartek.Text = verejnaCenaStartek
            Exit Sub
        End If
        ' This allows up to 201 Kč, as the check in cenaStartek_TextChanged does while the list is
        ' empty.
        If (CInt(cenaStartek.Text) > 201) Then
            MsgBox(cenaStartek.Text & " Kč je trochu moc, ne?", MsgBoxStyle.Critical)
            cenaStartek.Text = verejnaCenaStartek
            Exit Sub
        End If
        If (CInt(cenaStartek.Text) < 0) Then
            MsgBox(cenaStartek.Text & " Kč je trochu málo, ne? :)", MsgBoxStyle.Critical)
            cenaStartek.Text = verejnaCenaStartek
            Exit Sub
        End If

        If Listview1.Items.Count > 1 Then
            ToolStripButton11.Enabled = True
            DoplnitAutomatickyToolStripMenuItem.Enabled = True
        Else
            DoplnitAutomatickyToolStripMenuItem.Enabled = False
            ToolStripButton11.Enabled = False

        End If

    End Sub
    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        uprav()

    End Sub
    Private Sub NewToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripButton.Click
        novyzaznam()
    End Sub
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        uprav()
    End Sub
    ''' <summary>
    ''' Removes only the first selected row, after confirmation. Removing a row leaves the others in
    ''' date order, so no re-sort is needed. The menu command below does the same.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        If Listview1.SelectedItems.Count > 0 Then
            If MsgBox("Opravdu chceš vymazat záznam z " & Listview1.SelectedItems(0).Text & " ?", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                Listview1.Items.Remove(Listview1.SelectedItems(0))
                vykresliGraf()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Checks a typed price at once only while the list is empty; with rows present, the Paint
    ''' handler does the checks instead. Writing verejnaCenaStartek back into the box re-enters this
    ''' handler with that value.
    ''' </summary>
    Private Sub cenaStartek_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cenaStartek.TextChanged
        ' Mono raises TextChanged once before the new text reaches the box, while it is still empty.
        If cenaStartek.Text = "" Then Exit Sub
        If Listview1.Items.Count = 0 Then
            If Not (IsNumeric(cenaStartek.Text)) Then
                MsgBox(cenaStartek.Text & " není číslo!", MsgBoxStyle.Critical)
                cenaStartek.Text = verejnaCenaStartek
                Exit Sub
            End If
            If (CInt(cenaStartek.Text) > 201) Then
                MsgBox(cenaStartek.Text & " Kč je trochu moc, ne?", MsgBoxStyle.Critical)
                cenaStartek.Text = verejnaCenaStartek
                Exit Sub
            End If
            If (CInt(cenaStartek.Text) < 0) Then
                MsgBox(cenaStartek.Text & " Kč je trochu málo, ne? :)", MsgBoxStyle.Critical)
                cenaStartek.Text = verejnaCenaStartek
                Exit Sub
            End If
            spocitej()
        End If
    End Sub
    Private Sub OdstranitZáznamToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles OdstranitZáznamToolStripMenuItem1.Click
        If Listview1.SelectedItems.Count > 0 Then
            If MsgBox("Opravdu chceš vymazat záznam z " & Listview1.SelectedItems(0).Text & " ?", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                Listview1.Items.Remove(Listview1.SelectedItems(0))
                vykresliGraf()
            End If
        End If
    End Sub
    Private Sub OměToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OměToolStripMenuItem1.Click
        Dim oprogramu As New Ome
        oprogramu.ShowDialog()
    End Sub
    Private Sub NovýZáznamToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NovýZáznamToolStripMenuItem1.Click
        novyzaznam()
    End Sub
    Private Sub UpravitZáznamToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpravitZáznamToolStripMenuItem1.Click
        uprav()
    End Sub
    ''' <summary>
    ''' Saves first so the copy holds the current list, then copies database.dat into the folder
    ''' cesta, creating the folder if needed. The name joins DateString, which is month-day-year
    ''' with dashes, and the time of day with its colons turned into dashes, because Windows file
    ''' names cannot contain colons.
    ''' </summary>
    Private Sub ZálohovatDatabáziToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZálohovatDatabáziToolStripMenuItem.Click
        uloz()
        If Not (Directory.Exists(cesta)) Then
            MkDir(cesta)
        End If

        Dim cas As String
        cas = CStr((TimeOfDay))
        ' When the culture gives a 24-hour time with a one-digit hour, such as 9:05:07, the text
        ' is seven characters long. It gets a leading zero and becomes 09-05-07 after the replace.
        If (cas.Length < 8) Then
            cas = "0" & cas
        End If
        cas = cas.Replace(":", "-")
        Dim zdroj As String = Directory.GetCurrentDirectory & "\database.dat"
        Dim cil As String = cesta & "\" & DateString & "_" & cas & ".bak"
        FileCopy(zdroj, cil)
        MsgBox("Záloha databáze byla dokončena.", MsgBoxStyle.Information)
    End Sub

End Class
