' Handles the main form's events for the smoking log. The pack-size buttons keep intKusuVkrabicce
' between 1 and 60 and then call spocitej and vykresliGraf. Printing and preview both draw one
' page from an off-screen GrafFullScreen chart and the text of an off-screen Statistika window.
' Window layout and the stat* fields are saved to and read from okna.ini, and the reader must take
' the lines in exactly the order ulozOkna writes them. The flags prepinac, prepinacX, prepinacX2
' and prepinacKurzor are shared state that these handlers read and clear.
Imports System.IO
Imports System.Data.OleDb
Imports System.Environment.SpecialFolder
Imports Microsoft.Win32
Imports System.Drawing.Text

Partial Public Class HlavniForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fields declared with Dim inside a Structure are Public, so each colour can be set directly
    ''' on a barvicky value.
    ''' </summary>
    Structure barvicky 'Následující řádky definují datový typ barvicky, který si později použijeme. Jedná se o strukturu, ve které se uchovává celkem 7 barev, kterými definujeme barvy v grafu.
        Dim ekoureni As Color
        Dim startkyProkourene As Color
        Dim startky As Color
        Dim celkem As Color
        Dim pozadi As Color
        Dim mrizka As Color
        Dim kurzor As Color
    End Structure

    ''' <summary>
    ''' The two Ifs cover both checkbox states, so the track bar is usable only while the maximum is
    ''' not ticked.
    ''' </summary>
    Private Sub CheckBoxMaximum_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxMaximum.CheckedChanged
        If CheckBoxMaximum.Checked = True Then 'Pokud je zaškrtnuté políčko maximum, tak se neaktivuje políčko maximum a je povoleno nastavovat maximální zpoždění u starfu
            TrackBarMaximum.Enabled = False
        End If

        If CheckBoxMaximum.Checked = False Then
            TrackBarMaximum.Enabled = True
        End If

        ' The graph is redrawn on every toggle, whichever branch ran.
        vykresliGraf()
    End Sub

    Private Sub TrackBarMaximum_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBarMaximum.Scroll
        vykresliGraf()
    End Sub

    ''' <summary>
    ''' Both statistics buttons call uloz before the window is created, and Show is non-modal, so
    ''' several Statistika windows can be open at once.
    ''' </summary>
    Private Sub Stat2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Stat2.Click
        uloz()
        Dim statistikaOkno = New Statistika()
        statistikaOkno.Show()
    End Sub

    Private Sub stat1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stat1.Click
        uloz()
        Dim statistikaOkno = New Statistika()
        statistikaOkno.Show()

    End Sub

    ''' <summary>
    ''' Parses the shown count and subtracts one. Down is disabled once the result is below 2, so
    ''' the lowest value these buttons reach is 1. CInt throws if the text is not a number.
    ''' </summary>
    Private Sub kusuDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles kusuDown.Click
        pocetCigaretVkrabce.Text = CStr(CInt(pocetCigaretVkrabce.Text) - 1)
        kusuUp.Enabled = True

        If CInt(pocetCigaretVkrabce.Text) < 2 Then
            kusuDown.Enabled = False
        End If

        ' The field is set before spocitej and vykresliGraf run, so both calls see the new count.
        intKusuVkrabicce = CInt(pocetCigaretVkrabce.Text)
        spocitej()
        vykresliGraf()
    End Sub

    ''' <summary>
    ''' Up is disabled once the count passes 59, so 60 is the ceiling. For example, clicking at 59
    ''' gives 60, which disables Up.
    ''' </summary>
    Private Sub kusuUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles kusuUp.Click
        pocetCigaretVkrabce.Text = CStr(CInt(pocetCigaretVkrabce.Text) + 1)
        kusuDown.Enabled = True

        If CInt(pocetCigaretVkrabce.Text) > 59 Then
            kusuUp.Enabled = False
        End If

        intKusuVkrabicce = CInt(pocetCigaretVkrabce.Text)
        spocitej()
        vykresliGraf()
    End Sub

    ''' <summary>
    ''' Landscape is set again on every print. An exception from Print is shown in a message box
    ''' titled Tisk instead of leaving the handler.
    ''' </summary>
    Private Sub tiskni()
        PrintDocument1.DefaultPageSettings.Landscape = True 'sets landscape or portrait  ( landscape = true,  portrait = false )
        PrintDialog1.Document = PrintDocument1 'connects printdocument to printdialog
        ' Mono's print dialog wraps the document's print controller, and its preview leaves its own
        ' there, so the controller the document had is put back after each.
        Dim ovladac = PrintDocument1.PrintController
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            Try
                PrintDocument1.Print()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Information, "Tisk")
            End Try
        End If
        ' The controller is restored whether the dialog was confirmed or cancelled.
        PrintDocument1.PrintController = ovladac

    End Sub

    Private Sub ToolStripButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton9.Click
        tiskni()
    End Sub

    ''' <summary>
    ''' Builds the single printed page: a chart image at the top and the statistics text below it.
    ''' HasMorePages is never set, so printing always ends after this page.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' uloz runs on every page render, including renders for the preview dialog.
        uloz()

        ' The form is hidden, minimized and sized to zero, but Show still creates its chart so it
        ' can be captured without appearing on screen.
        Dim GrafFullScreen As New GrafFullScreen
        GrafFullScreen.Visible = False
        GrafFullScreen.Height = 0
        GrafFullScreen.Width = 0
        GrafFullScreen.WindowState = FormWindowState.Minimized
        GrafFullScreen.Show()
        GrafFullScreen.SendToBack()

        ' The chart gets a fixed 1050 by 550 size and white backgrounds, so the printout does not
        ' depend on the screen size or the on-screen colours.
        GrafFullScreen.Chart1.Height = 550
        GrafFullScreen.Chart1.Width = 1050
        GrafFullScreen.Chart1.BackColor = Color.White
        GrafFullScreen.Chart1.Legends(0).BackColor = Color.White
        ' The bitmap matches the chart size, so DrawToBitmap has room for the whole control before
        ' it is drawn at the page origin.
        Dim bm = New Bitmap(GrafFullScreen.Chart1.Width, GrafFullScreen.Chart1.Height)
        GrafFullScreen.Chart1.DrawToBitmap(bm, New Rectangle(GrafFullScreen.Chart1.Location, GrafFullScreen.Chart1.Size))
        e.Graphics.DrawImage(bm, 0, 0)
        GrafFullScreen.Close()
        ' The bitmap is released only after DrawImage has copied it onto the page.
        bm.Dispose()

        ' Statistika is opened off screen in the same way, only to read its TextBox1 text into
        ' textik.
        Dim statistikaOkno = New Statistika 'otevře se statistika, získá se text a uzavře se
        statistikaOkno.Visible = False
        statistikaOkno.Height = 0
        statistikaOkno.Width = 0
        statistikaOkno.WindowState = FormWindowState.Minimized
        statistikaOkno.Show()
        statistikaOkno.SendToBack()
        textik = statistikaOkno.TextBox1.Text
        statistikaOkno.Close()

        Dim ColoBrush As Brush = Brushes.Black ' Vytiskne text na požadované místo
        Dim myFont As System.Drawing.Font = New Font("Times New Roman", 11)
        ' The text starts at y 580, just below the 550-high chart image drawn at 0, 0.
        ' Mono's printer Graphics places text in points, .NET's in hundredths of an inch; the
        ' image above it Mono already sizes as .NET does.
        If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso Not PrintDocument1.PrintController.IsPreview Then e.Graphics.ScaleTransform(0.72F, 0.72F)
        e.Graphics.DrawString(textik, myFont, ColoBrush, 70, 580)

    End Sub

    Private Sub ToolStripButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton10.Click
        zobrazNahled()
    End Sub

    Private Sub VytisknoutStatistikuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VytisknoutStatistikuToolStripMenuItem.Click
        tiskni()
    End Sub

    Private Sub ZobrazitNáhledToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZobrazitNáhledToolStripMenuItem.Click
        zobrazNahled()
    End Sub
    ''' <summary>
    ''' Preview shares PrintDocument1 with tiskni, so every page comes from
    ''' PrintDocument1_PrintPage. Any exception while setting up or showing the dialog ends up in a
    ''' plain message box.
    ''' </summary>
    Private Sub zobrazNahled()
        Try
            PrintDocument1.DefaultPageSettings.Landscape = True 'sets landscape or portrait  ( landscape = true,  portrait = false )
            PrintPreviewDialog1.Document = PrintDocument1 'connects printdocument to printdialog
            ' Controls(1) is the preview dialog's own toolbar and Controls(0) the preview area.
            ' Items are reached by position in that toolbar, so each cast must match the item type
            ' at that index. Mono's dialog has another toolbar, which is left as it is.
            If TypeOf PrintPreviewDialog1.Controls(1) Is ToolStrip Then
            CType(CType(PrintPreviewDialog1.Controls(1), ToolStrip).Items(0), ToolStripButton).Visible = False
            CType(CType(PrintPreviewDialog1.Controls(1), ToolStrip).Items(1), ToolStripSplitButton).Image = My.Resources.find
            CType(CType(PrintPreviewDialog1.Controls(1), ToolStrip).Items(3), ToolStripButton).Visible = False
            CType(CType(PrintPreviewDialog1.Controls(1), ToolStrip).Items(4), ToolStripButton).Visible = False
            CType(CType(PrintPreviewDialog1.Controls(1), ToolStrip).Items(5), ToolStripButton).Visible = False
            CType(CType(PrintPreviewDialog1.Controls(1), ToolStrip).Items(6), ToolStripButton).Visible = False
            CType(CType(PrintPreviewDialog1.Controls(1), ToolStrip).Items(7), ToolStripButton).Visible = False
            CType(CType(PrintPreviewDialog1.Controls(1), ToolStrip).Items(8), ToolStripSeparator).Visible = False
            CType(CType(PrintPreviewDialog1.Controls(1), ToolStrip).Items(9), ToolStripButton).Image = My.Resources.door_in   ' exit
            CType(CType(PrintPreviewDialog1.Controls(1), ToolStrip).Items(9), ToolStripButton).Text = "Exit"   'text
            CType(CType(PrintPreviewDialog1.Controls(1), ToolStrip).Items(9), ToolStripButton).DisplayStyle = ToolStripItemDisplayStyle.ImageAndText   'zobrazení obraz + text
            CType(CType(PrintPreviewDialog1.Controls(1), ToolStrip).Items(9), ToolStripButton).ImageAlign = ContentAlignment.MiddleLeft   'zarovnání 
            CType(CType(PrintPreviewDialog1.Controls(1), ToolStrip).Items(9), ToolStripButton).TextAlign = ContentAlignment.MiddleRight 'zarovnání textu
            End If
            ' Unlike the item changes, these colour changes are applied whichever type Controls(1)
            ' is.
            PrintPreviewDialog1.Controls(1).BackColor = System.Drawing.Color.FromArgb(255, 244, 244, 244)
            PrintPreviewDialog1.Controls(0).BackColor = System.Drawing.Color.FromArgb(255, 250, 250, 250)
            ' The dialog is given a fixed 988 by 593 size every time it opens.
            PrintPreviewDialog1.Height = 593
            PrintPreviewDialog1.Width = 988
            ' As in tiskni, the document's controller is saved before the dialog and put back
            ' after it closes.
            Dim ovladac = PrintDocument1.PrintController
            PrintPreviewDialog1.ShowDialog()
            PrintDocument1.PrintController = ovladac
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Both startup flags are cleared after their dialog is shown, so neither message repeats later
    ''' in the session.
    ''' </summary>
    Private Sub HlavniForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If prepinacX = True Then
            Dim vytvarimSouborNovy = New vytvarimNovy
            vytvarimSouborNovy.ShowDialog()
            prepinacX = False
        End If

        If prepinacX2 = True Then
            MsgBox("Soubor database.dat je buď starší verze, nebo je poškozen!" + Environment.NewLine + "Vytvářím nový...", MsgBoxStyle.Critical)
            prepinacX2 = False
        End If

        ' The daily limit check runs only after any new-file dialog or corruption warning has
        ' closed.
        kontrolaDer() 'kontroluje denní limit, a upozornuje uživatele při překročení limitu

    End Sub

    ''' <summary>
    ''' One handler serves both the toolbar button and the menu item. Rows are assumed to be sorted
    ''' by date in column 0 and parsed with CDate.
    ''' </summary>
    Private Sub ToolStripButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton11.Click, DoplnitAutomatickyToolStripMenuItem.Click 'Doplnení chybějících datumů
        Dim hotovo As Boolean = False 'Po dobu 3 dnů není soubor aktualizován, proto vzniklo nutnost dodělat tato tlačítka
        Dim doplneno As Integer = 0 'Kde uložím kolik chyběj
        ' With fewer than two rows no gap can exist, so the loop is skipped and the none-missing
        ' message is shown.
        If Listview1.Items.Count < 2 Then
            hotovo = True
        End If
        While hotovo = False
            ' VB reads the upper bound of For only once. Rows inserted during a pass push the tail
            ' past that bound, so the While loop runs more passes until a pass inserts nothing or
            ' the span check at the end succeeds.
            hotovo = True
            For i As Integer = 0 To Listview1.Items.Count - 2 'Cyklím přes celou tabulku
                ' A gap is filled from the left within the same pass. For rows 1.3. and 4.3.,
                ' index i inserts 2.3. at i+1, then index i+1 compares 2.3. with 4.3. and inserts
                ' 3.3.
                If DateAdd(DateInterval.Day, 1, CDate(Listview1.Items(i).SubItems(0).Text)) < CDate(Listview1.Items(i + 1).SubItems(0).Text) Then 'A pokud by datum v tabulce bylo menší o 2 dny tak se tam vetře datum o 1 den větší a její data nastaví na 0
                    Dim vlozDatum = New ListViewItem()
                    vlozDatum.Text = DateAdd(DateInterval.Day, 1, CDate(Listview1.Items(i).SubItems(0).Text)).ToShortDateString
                    ' The three numeric columns are filled with 0, and the note column marks the
                    ' row as filled in automatically.
                    vlozDatum.SubItems.Add("0")
                    vlozDatum.SubItems.Add("0")
                    vlozDatum.SubItems.Add("0")
                    vlozDatum.SubItems.Add("Automaticky doplněno")
                    ' Filled rows are shown white on red so they stand out from entered data.
                    vlozDatum.ForeColor = Color.White
                    vlozDatum.BackColor = Color.Red
                    Listview1.Items.Insert(i + 1, vlozDatum)
                    doplneno = doplneno + 1
                    hotovo = False
                End If
                ' The loop also stops once the span from the first to the last date equals the row
                ' count minus one. For example, 1.3. to 5.3. with 5 rows gives 4 = 5 - 1. This
                ' assumes the rows are sorted by date ascending and hold one row per day.
                If DateDiff(DateInterval.Day, CDate(Listview1.Items(0).SubItems(0).Text), CDate(Listview1.Items(Listview1.Items.Count - 1).SubItems(0).Text)) = (Listview1.Items.Count - 1) Then
                    hotovo = True
                End If
            Next
        End While

        ' The two checks are mutually exclusive, so exactly one summary message is shown.
        If doplneno = 0 Then
            MsgBox("Nechybí žádný záznam", MsgBoxStyle.Information)
        End If

        If doplneno > 0 Then
            MsgBox("Bylo doplněno " & doplneno & " záznamů.", MsgBoxStyle.Information)
        End If

    End Sub

    Private Sub KalkulačkaWindowsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KalkulačkaWindowsToolStripMenuItem.Click
        ' Starts the Windows calculator through the shell. The second menu item below does the
        ' same.
        Process.Start("calc.exe")
    End Sub

    Private Sub RychlýPřehledToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RychlýPřehledToolStripMenuItem1.Click
        ' rychlyPrehled, slevani, porovnani, cojenoveho, licence, messageboard, StatLiq and UPcalc
        ' are opened modally, so the main form waits for them to close. Liquidy and michani use
        ' Show and do not block it.
        Dim prehled = New rychlyPrehled
        prehled.ShowDialog()
    End Sub

    Private Sub RychlýPřehledToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RychlýPřehledToolStripMenuItem.Click
        Dim prehled = New rychlyPrehled
        prehled.ShowDialog()
    End Sub

    Private Sub KalkulačkaWindowsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KalkulačkaWindowsToolStripMenuItem1.Click
        Process.Start("calc.exe")
    End Sub

    Private Sub SléváníLiquiduToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SléváníLiquiduToolStripMenuItem.Click
        Dim slevaniLiquidu = New slevani
        slevaniLiquidu.ShowDialog()
    End Sub

    Private Sub SléváníLiquiduToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SléváníLiquiduToolStripMenuItem1.Click
        Dim slevaniLiquidu2 = New slevani
        slevaniLiquidu2.ShowDialog()
    End Sub

    Private Sub PřevodEpyroToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PřevodEpyroToolStripMenuItem.Click
        Dim epyro1 = New porovnani
        epyro1.ShowDialog()
    End Sub

    Private Sub PřevodEpyroToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PřevodEpyroToolStripMenuItem1.Click
        Dim epyro2 = New porovnani
        epyro2.ShowDialog()
    End Sub

    Private Sub CoJeNovéhoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CoJeNovéhoToolStripMenuItem.Click
        Dim coNove = New cojenoveho
        coNove.ShowDialog()
    End Sub

    Private Sub DatabázeLiquidůToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DatabázeLiquidůToolStripMenuItem.Click
        Dim databazeLiqu = New Liquidy
        databazeLiqu.Show()
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Dim databazeLiqu = New Liquidy
        databazeLiqu.Show()
    End Sub

    ''' <summary>
    ''' Compares this form's ProductVersion with the text downloaded from the update server. The
    ''' comparison is an exact string match, so any extra character, such as a trailing line break,
    ''' counts as a different version.
    ''' </summary>
    Private Sub zkontrolujUpdate()
        Try
            Dim myVersion = Me.ProductVersion.ToString
            Dim requestedWebClient As New System.Net.WebClient()

            'Create a stream
            Dim requestedStream As Stream = requestedWebClient.OpenRead("http://www.updates.example/aktualniES.txt")

            'Stream reader for the stream
            Dim stmReader As New StreamReader(requestedStream)
            Dim myServerVersion = stmReader.ReadToEnd
            requestedStream.Close()
            stmReader.Close()
            ' A response longer than 20 characters is not taken as a version string, and the user
            ' is offered a retry.
            If myServerVersion.Length > 20 Then
                If MsgBox("Vyskytl se problem s připojením k serveru!", MsgBoxStyle.RetryCancel) = MsgBoxResult.Retry Then
                    ' Each retry calls this method again from inside the current call, so every
                    ' retry adds a level to the call stack.
                    zkontrolujUpdate()
                End If
            Else

                If myVersion = myServerVersion Then
                    MsgBox("Používáš aktuální verzi programu", MsgBoxStyle.Information)
                End If

                If myVersion <> myServerVersion Then
                    ' Choosing Yes opens the download page through the shell and then closes this
                    ' form.
                    If MsgBox("Používáš verzi " & myVersion & ". Je dostupná verze " & myServerVersion & ". Chceš stáhnout novou verzi?" & Environment.NewLine & "Program bude ukončen!", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        Process.Start("http:\\www.updates.example\ekoureni")
                        Me.Close()
                    End If
                End If
            End If
        Catch ex As Exception
            ' Any exception, whether from the network or from reading the stream, is reported as a
            ' failed connection with a retry option.
            If MsgBox("Spojení se serverem se nepodařilo navázat.", MsgBoxStyle.RetryCancel) = MsgBoxResult.Retry Then
                zkontrolujUpdate()
            End If
        End Try

    End Sub

    Private Sub KontrolaNoveVerzeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KontrolaNoveVerzeToolStripMenuItem.Click
        zkontrolujUpdate()
    End Sub

    Private Sub MícháníToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MícháníToolStripMenuItem1.Click
        Dim michaniLiquidu = New michani
        michaniLiquidu.Show()
    End Sub


    Private Sub MícháníToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MícháníToolStripMenuItem.Click
        Dim michaniLiquidu1 = New michani
        michaniLiquidu1.Show()
    End Sub

    Private Sub LicenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LicenceToolStripMenuItem.Click
        Dim licenceOkno = New licence
        licenceOkno.ShowDialog()
    End Sub


    Private Sub NávrhyAPřipomínkyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NávrhyAPřipomínkyToolStripMenuItem.Click
        Dim messageboard1 = New messageboard
        messageboard1.ShowDialog()
    End Sub

    Private Sub StatistikaLiquiduToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatistikaLiquiduToolStripMenuItem.Click
        Dim statLiqOkno = New StatLiq
        statLiqOkno.ShowDialog()
    End Sub

    Private Sub PřehledMnožstvíLiquidůToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PřehledMnožstvíLiquidůToolStripMenuItem.Click
        Dim statLiqOkno = New StatLiq
        statLiqOkno.ShowDialog()
    End Sub

    Private Sub SplitContainer1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles SplitContainer1.Paint
        ' Stretches a 500 by 7 pixel region from the top-left of mImage over the splitter bar.
        e.Graphics.DrawImage(Me.mImage, Me.SplitContainer1.SplitterRectangle, 0, 0, 500, 7, GraphicsUnit.Pixel)
    End Sub

    ''' <summary>
    ''' okna.ini is opened by relative path, so it is looked for in the current working directory. A
    ''' missing file leaves the designer layout unchanged.
    ''' </summary>
    Private Sub nactiOkna()
        Dim reader As StreamReader = Nothing
        Try
            If Not IO.File.Exists("okna.ini") Then Exit Sub
            reader = New StreamReader("okna.ini")
            Dim verze As String = reader.ReadLine()
            ' Any first line other than v3 or v5 causes the file to be rewritten at once with the
            ' current layout in the v5 layout.
            If (verze <> "v3") And (verze <> "v5") Then
                reader.Close()
                ulozOkna()
                Exit Sub
            End If

            ' v5 holds, in order: window state, five column widths, form width, form height and
            ' splitter distance, then eight stat column widths and the stat window's width,
            ' height, state, X and Y.
            If verze = "v5" Then
                Dim stavOkna As String = reader.ReadLine()

                ' Only Normal and Maximized are applied, so a saved Minimized state leaves the
                ' window state as it is.
                If stavOkna = "Normal" Then Me.WindowState = FormWindowState.Normal
                If stavOkna = "Maximized" Then Me.WindowState = FormWindowState.Maximized

                Listview1.Columns(0).Width = CInt(reader.ReadLine())
                Listview1.Columns(1).Width = CInt(reader.ReadLine())
                Listview1.Columns(2).Width = CInt(reader.ReadLine())
                Listview1.Columns(3).Width = CInt(reader.ReadLine())
                Listview1.Columns(4).Width = CInt(reader.ReadLine())

                Me.Width = CInt(reader.ReadLine())
                Me.Height = CInt(reader.ReadLine())

                SplitContainer1.SplitterDistance = CInt(reader.ReadLine())

                statSloupec1 = CInt(reader.ReadLine())
                statSloupec2 = CInt(reader.ReadLine())
                statSloupec3 = CInt(reader.ReadLine())
                statSloupec4 = CInt(reader.ReadLine())
                statSloupec5 = CInt(reader.ReadLine())
                statSloupec6 = CInt(reader.ReadLine())
                statSloupec7 = CInt(reader.ReadLine())
                statSloupec8 = CInt(reader.ReadLine())

                ' A stored width of 0 is raised to 1.
                If statSloupec1 = 0 Then statSloupec1 = 1
                If statSloupec2 = 0 Then statSloupec2 = 1
                If statSloupec3 = 0 Then statSloupec3 = 1
                If statSloupec4 = 0 Then statSloupec4 = 1
                If statSloupec5 = 0 Then statSloupec5 = 1
                If statSloupec6 = 0 Then statSloupec6 = 1
                If statSloupec7 = 0 Then statSloupec7 = 1
                If statSloupec8 = 0 Then statSloupec8 = 1

                statSirkaOkna = CInt(reader.ReadLine())
                statVyskaOkna = CInt(reader.ReadLine())
                statStavOkna = reader.ReadLine()
                statPoziceX = CInt(reader.ReadLine())
                statPoziceY = CInt(reader.ReadLine())

                reader.Close()
            End If

            ' v3 holds only the first nine values of the v5 layout, so a v3 file leaves the stat*
            ' fields untouched.
            If verze = "v3" Then
                Dim stavOkna As String = reader.ReadLine()

                If stavOkna = "Normal" Then Me.WindowState = FormWindowState.Normal
                If stavOkna = "Maximized" Then Me.WindowState = FormWindowState.Maximized

                Listview1.Columns(0).Width = CInt(reader.ReadLine())
                Listview1.Columns(1).Width = CInt(reader.ReadLine())
                Listview1.Columns(2).Width = CInt(reader.ReadLine())
                Listview1.Columns(3).Width = CInt(reader.ReadLine())
                Listview1.Columns(4).Width = CInt(reader.ReadLine())

                Me.Width = CInt(reader.ReadLine())
                Me.Height = CInt(reader.ReadLine())

                SplitContainer1.SplitterDistance = CInt(reader.ReadLine())

                reader.Close()
            End If

        Catch ex As Exception
            ' Any failure while reading, such as a non-numeric line, replaces the file with the
            ' current layout, once the reader has let go of it.
            If reader IsNot Nothing Then reader.Close()
            ulozOkna()
        End Try
    End Sub

    ''' <summary>
    ''' Writes the same sequence nactiOkna reads for v5. Both methods must change together, with a
    ''' new version tag, or older files will be read into the wrong fields.
    ''' </summary>
    Private Sub ulozOkna()
        Dim writer As StreamWriter = New StreamWriter("okna.ini")
        writer.WriteLine("v5") 'Pokud změním ve funkciji načítaní velikost v projectu, tak změním verzi
        ' The state is written by its enum name, so Minimized can be saved even though loading
        ' ignores it.
        writer.WriteLine(Me.WindowState.ToString)
        writer.WriteLine(Me.Listview1.Columns(0).Width)
        writer.WriteLine(Me.Listview1.Columns(1).Width)
        writer.WriteLine(Me.Listview1.Columns(2).Width)
        writer.WriteLine(Me.Listview1.Columns(3).Width)
        writer.WriteLine(Me.Listview1.Columns(4).Width)
        writer.WriteLine(Me.Width)
        writer.WriteLine(Me.Height)
        writer.WriteLine(Me.SplitContainer1.SplitterDistance.ToString)

        ' The stat* fields are written as they are currently held. Only loading replaces zeros
        ' with 1.
        writer.WriteLine(statSloupec1)
        writer.WriteLine(statSloupec2)
        writer.WriteLine(statSloupec3)
        writer.WriteLine(statSloupec4)
        writer.WriteLine(statSloupec5)
        writer.WriteLine(statSloupec6)
        writer.WriteLine(statSloupec7)
        writer.WriteLine(statSloupec8)
        writer.WriteLine(statSirkaOkna)
        writer.WriteLine(statVyskaOkna)
        writer.WriteLine(statStavOkna)
        writer.WriteLine(statPoziceX)
        writer.WriteLine(statPoziceY)

        writer.Close()
    End Sub

    ''' <summary>
    ''' An empty list is rejected before export. Any exception from exportToWord is reported only as
    ''' a generic error box.
    ''' </summary>
    Private Sub ExportTabulkyDoWorduToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportTabulkyDoWorduToolStripMenuItem.Click
        Try
            If Listview1.Items.Count < 1 Then
                MsgBox("V tabulce nejsou žádné záznamy!", MsgBoxStyle.Exclamation, "Export do wordu nelze provést")
            Else
                Listview1.exportToWord()
            End If
        Catch ex As Exception
            MsgBox("Něco se pokazilo:(", MsgBoxStyle.Critical, "Chyba")
        End Try
    End Sub


    Private Sub Listview1_DoubleClick1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Listview1.DoubleClick
        uprav()
    End Sub

    ''' <summary>
    ''' Edit and delete are re-enabled on focus only after prepinac has been set, which happens on
    ''' the first focus loss. From then on, focus alone enables them even with no row selected.
    ''' </summary>
    Private Sub ListView1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Listview1.GotFocus
        If prepinac = True Then
            UpravitZáznamToolStripMenuItem1.Enabled = True
            OdstranitZáznamToolStripMenuItem1.Enabled = True
            ToolStripButton1.Enabled = True
            ToolStripButton2.Enabled = True
        End If
    End Sub

    Private Sub ListView1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Listview1.LostFocus
        UpravitZáznamToolStripMenuItem1.Enabled = False
        OdstranitZáznamToolStripMenuItem1.Enabled = False
        ToolStripButton1.Enabled = False
        ToolStripButton2.Enabled = False
        prepinac = True
    End Sub

    ''' <summary>
    ''' When prepinacKurzor is set, selecting row n moves the chart cursor to X = n + 1 and to the
    ''' first Y value of point n in Series(3). For example, row 0 gives X 1.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Listview1.SelectedIndexChanged

        If Listview1.SelectedItems.Count > 0 Then
            If prepinacKurzor = True Then
                Try
                    Chart1.ChartAreas(0).CursorX.Position = Listview1.SelectedItems(0).Index + 1
                    Chart1.ChartAreas(0).CursorY.Position = Chart1.Series(3).Points(Listview1.SelectedItems(0).Index).YValues(0)
                Catch ex As Exception
                    ' If the cursor cannot be placed, for example because Series(3) has fewer
                    ' points than the list has rows, the handler returns before the buttons are
                    ' updated, so they keep their previous state.
                    Exit Sub
                End Try
            End If

            UpravitZáznamToolStripMenuItem1.Enabled = True
            OdstranitZáznamToolStripMenuItem1.Enabled = True
            ToolStripButton1.Enabled = True
            ToolStripButton2.Enabled = True
        Else
            UpravitZáznamToolStripMenuItem1.Enabled = False
            OdstranitZáznamToolStripMenuItem1.Enabled = False
            ToolStripButton1.Enabled = False
            ToolStripButton2.Enabled = False
        End If
    End Sub

    Private Sub UPKalkulačkaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UPKalkulačkaToolStripMenuItem.Click
        Dim kalkulacka = New UPcalc
        kalkulacka.ShowDialog()
    End Sub

    Private Sub UPKalkulačkaToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UPKalkulačkaToolStripMenuItem1.Click
        Dim kalkulacka = New UPcalc
        kalkulacka.ShowDialog()
    End Sub
End Class
