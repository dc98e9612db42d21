' Shows a mixing recipe's result in three forms: a printed or previewed landscape page, a bitmap
' of the result group box, and an XML .mix file. The page handler reads the input controls and the
' result labels filled elsewhere, and draws them as a table at fixed coordinates. Flavour rows
' beyond the chosen count are drawn in grey. Before each preview, zobrazNahled sets PrintDocument1
' to landscape and restyles the preview toolbar. Flavour name boxes copy into the result labels
' once michani_Shown has cleared prepinac, and each flavour's PG/VG pair is held at a sum of at
' most 100 before spocitej runs.
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Drawing.Printing

Partial Public Class michani
    Inherits System.Windows.Forms.Form

    'vytisknuti formulare
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        '
        'přípravky k vytisknutí na papír
        '
        Dim druh1 As New System.Drawing.Font("Times New Roman", 12)
        ' druh1b is the 18-point bold title font and druh3b the 12-point bold font for headings
        ' and totals. All three fonts are disposed at the end of the handler, so any early exit
        ' added later must dispose them too.
        Dim druh1b As New System.Drawing.Font("Times New Roman", 18, System.Drawing.FontStyle.Bold)
        Dim druh3b As New System.Drawing.Font("Times New Roman", 12, System.Drawing.FontStyle.Bold)
        ' Brushes.Black is a shared stock brush, so it is not disposed like the fonts.
        Dim brush As System.Drawing.Brush = System.Drawing.Brushes.Black
        ' Mono's printer Graphics places text in points and lines in hundredths of an inch, .NET's
        ' both in hundredths: in points scaled by 0.72 both land where .NET puts them.
        If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso Not PrintDocument1.PrintController.IsPreview Then
            ' The scaling is skipped for the preview, which renders through its own controller.
            ' With it, x = 460 lands at 460 × 0.72 = 331.2 points, which is 4.6 inches, the same
            ' place .NET puts 460 hundredths.
            e.Graphics.PageUnit = GraphicsUnit.Point
            e.Graphics.ScaleTransform(0.72F, 0.72F)
        End If
        'barvy pro jednotlivá aromata
        Dim brushA1 As System.Drawing.Brush
        Dim brushA2 As System.Drawing.Brush
        Dim brushA3 As System.Drawing.Brush
        Dim brushA4 As System.Drawing.Brush
        Dim brushA5 As System.Drawing.Brush
        '
        'zarovnání textu
        '
        Dim l, lk, pk, vk As Integer
        ' Row tops step by 40 from the header at 80 to the last flavour at 440. Each separator
        ' line sits 12 units above the next row's top, for example 108 above 120.
        Dim jA, jB, jPG, jVG, jVodka As Integer
        Dim jA1, jA2, jA3, jA4, jA5 As Integer
        Dim vz, jK As Integer
        '
        'zarovnání textu v bodech
        '
        l = 60
        ' Column x positions for the name, quantity, drops and percent. The separator lines run
        ' from 50 to 1100, wide enough to frame all four columns on the landscape page.
        lk = 460
        pk = 660
        vk = 960
        '
        jA = 80 'popisky Ingrediencí
        jB = 120 'nikotinová báze
        jPG = 160
        jVG = 200
        jVodka = 240
        jA1 = 280
        jA2 = 320
        jA3 = 360
        jA4 = 400
        jA5 = 440
        ' The totals row at 480 follows the double rule at 467/469. The comment heading and text
        ' are drawn at jK + 20 and jK + 60, which is 540 and 580.
        vz = 480 'Celkem Y
        jK = 520 'Komentář Y
        '
        'barvička
        '
        brushA1 = System.Drawing.Brushes.Black
        brushA2 = System.Drawing.Brushes.Black
        brushA3 = System.Drawing.Brushes.Black
        brushA4 = System.Drawing.Brushes.Black
        brushA5 = System.Drawing.Brushes.Black
        'přepínač
        Select Case nudPocetAromat.Value
            Case 0
                brushA1 = System.Drawing.Brushes.Gray
                brushA2 = System.Drawing.Brushes.Gray
                brushA3 = System.Drawing.Brushes.Gray
                brushA4 = System.Drawing.Brushes.Gray
                brushA5 = System.Drawing.Brushes.Gray
            Case 1
                brushA2 = System.Drawing.Brushes.Gray
                brushA3 = System.Drawing.Brushes.Gray
                brushA4 = System.Drawing.Brushes.Gray
                brushA5 = System.Drawing.Brushes.Gray
            Case 2
                brushA3 = System.Drawing.Brushes.Gray
                brushA4 = System.Drawing.Brushes.Gray
                brushA5 = System.Drawing.Brushes.Gray
            Case 3
                brushA4 = System.Drawing.Brushes.Gray
                brushA5 = System.Drawing.Brushes.Gray
            Case 4
                brushA5 = System.Drawing.Brushes.Gray
            Case 5
        End Select
        'tisk
        e.Graphics.DrawString(txbJmeno.Text, druh1b, brush, l, 40) 'název mixu
        e.Graphics.DrawString("Obsah nikotinu: " & nudPozadovanyObsahNikotinu.Value.ToString & " mg/ml", druh3b, brush, pk + 220, 45) 'obsah nikotinu v míchání

        e.Graphics.DrawLine(Pens.Black, 50, 67, 1100, 67) 'vodorovná čára 1 - před ingrediencemi
        e.Graphics.DrawLine(Pens.Black, 50, 69, 1100, 69)

        e.Graphics.DrawString("Ingredience", druh3b, brush, l, jA)
        e.Graphics.DrawString("Množství", druh3b, brush, lk, jA)
        ' The drops header shows the drops-per-ml setting that is used below to convert flavour
        ' millilitres to drops.
        e.Graphics.DrawString("Kapek (1ml = " & nudKapek.Value.ToString & " kapek)", druh3b, brush, pk, jA)
        e.Graphics.DrawString("Procent", druh3b, brush, vk, jA)

        e.Graphics.DrawLine(Pens.Black, 50, 108, 1100, 108) ' vodorovná čára 2 - po nadepsání ingrediencí

        ' The base row's label combines the base PG%, VG% and nicotine strength inputs, so the
        ' page records which base the amounts assume.
        e.Graphics.DrawString("Nikotinová báze (PG " & nudPGprocent.Value.ToString & "%, VG " & nudVGprocent.Value.ToString & "%) - " & nudNikotin.Value.ToString & "mg/ml", druh1, brush, l, jB)
        ' Amounts, drops and percentages are copied as text from the result labels, so the page
        ' shows exactly what the form displays.
        e.Graphics.DrawString(lblMnozstviBaze.Text & " ml", druh1, brush, lk, jB)
        e.Graphics.DrawString(lblKapekBaze.Text, druh1, brush, pk, jB)
        e.Graphics.DrawString(lblProcentBaze.Text & " %", druh1, brush, vk, jB)

        e.Graphics.DrawLine(Pens.Black, 50, 148, 1100, 148) ' vodorovná čára 3 - po popisku nikotinové báze

        e.Graphics.DrawString("PG (Propylenglykol)", druh1, brush, l, jPG)
        e.Graphics.DrawString(lblMnozstviPG.Text & " ml", druh1, brush, lk, jPG)
        e.Graphics.DrawString(lblKapekPG.Text, druh1, brush, pk, jPG)
        e.Graphics.DrawString(lblProcentPG.Text & " %", druh1, brush, vk, jPG)

        e.Graphics.DrawLine(Pens.Black, 50, 188, 1100, 188) ' vodorovná čára 4 - po popisku PG

        e.Graphics.DrawString("VG (Vegetable Glycerine)", druh1, brush, l, jVG)
        e.Graphics.DrawString(lblMnozstviVG.Text & " ml", druh1, brush, lk, jVG)
        e.Graphics.DrawString(lblKapekVG.Text, druh1, brush, pk, jVG)
        e.Graphics.DrawString(lblProcentVG.Text & " %", druh1, brush, vk, jVG)

        e.Graphics.DrawLine(Pens.Black, 50, 228, 1100, 228) ' vodorovná čára 5 - po popisku VG

        e.Graphics.DrawString("Voda / alkohol", druh1, brush, l, jVodka)
        e.Graphics.DrawString(lblMnozstviVodaAlk.Text & " ml", druh1, brush, lk, jVodka)
        e.Graphics.DrawString(lblKapekVodaAlk.Text, druh1, brush, pk, jVodka)
        e.Graphics.DrawString(lblProcentVodaAlk.Text & " %", druh1, brush, vk, jVodka)

        e.Graphics.DrawLine(Pens.Black, 50, 268, 1100, 268) ' vodorovná čára 6 - po popisku vody / alkoholu

        e.Graphics.DrawString(lblAroma1.Text, druh1, brushA1, l, jA1)
        e.Graphics.DrawString(lblMnozstviAroma1.Text & " ml", druh1, brushA1, lk, jA1)
        ' Flavour drops are computed here, not read from a label. The ml label text is implicitly
        ' converted to a number and multiplied by drops per ml; for example, 1.5 ml at 20 drops/ml
        ' gives 30. The label text must parse as a number in the current culture.
        e.Graphics.DrawString((lblMnozstviAroma1.Text * nudKapek.Value).ToString, druh1, brushA1, pk, jA1)
        e.Graphics.DrawString(lblProcentAroma1.Text & " %", druh1, brushA1, vk, jA1)

        e.Graphics.DrawLine(Pens.Black, 50, 308, 1100, 308) ' vodorovná čára 7

        e.Graphics.DrawString(lblAroma2.Text, druh1, brushA2, l, jA2)
        e.Graphics.DrawString(lblMnozstviAroma2.Text & " ml", druh1, brushA2, lk, jA2)
        e.Graphics.DrawString((lblMnozstviAroma2.Text * nudKapek.Value).ToString, druh1, brushA2, pk, jA2)
        e.Graphics.DrawString(lblProcentAroma2.Text & " %", druh1, brushA2, vk, jA2)

        e.Graphics.DrawLine(Pens.Black, 50, 348, 1100, 348) ' vodorovná čára 8

        e.Graphics.DrawString(lblAroma3.Text, druh1, brushA3, l, jA3)
        e.Graphics.DrawString(lblMnozstviAroma3.Text & " ml", druh1, brushA3, lk, jA3)
        e.Graphics.DrawString((lblMnozstviAroma3.Text * nudKapek.Value).ToString, druh1, brushA3, pk, jA3)
        e.Graphics.DrawString(lblProcentAroma3.Text & " %", druh1, brushA3, vk, jA3)

        e.Graphics.DrawLine(Pens.Black, 50, 388, 1100, 388) ' vodorovná čára 9

        e.Graphics.DrawString(lblAroma4.Text, druh1, brushA4, l, jA4)
        e.Graphics.DrawString(lblMnozstviAroma4.Text & " ml", druh1, brushA4, lk, jA4)
        e.Graphics.DrawString((lblMnozstviAroma4.Text * nudKapek.Value).ToString, druh1, brushA4, pk, jA4)
        e.Graphics.DrawString(lblProcentAroma4.Text & " %", druh1, brushA4, vk, jA4)

        e.Graphics.DrawLine(Pens.Black, 50, 428, 1100, 428) ' vodorovná čára 10

        e.Graphics.DrawString(lblAroma5.Text, druh1, brushA5, l, jA5)
        e.Graphics.DrawString(lblMnozstviAroma5.Text & " ml", druh1, brushA5, lk, jA5)
        e.Graphics.DrawString((lblMnozstviAroma5.Text * nudKapek.Value).ToString, druh1, brushA5, pk, jA5)
        e.Graphics.DrawString(lblProcentAroma5.Text & " %", druh1, brushA5, vk, jA5)

        e.Graphics.DrawLine(Pens.Black, 50, 467, 1100, 467) ' vodorovná čára 11
        e.Graphics.DrawLine(Pens.Black, 50, 469, 1100, 469)

        e.Graphics.DrawString("Celkem", druh3b, brush, l, vz)
        e.Graphics.DrawString(nudPozadovaneMnozstvi.Value.ToString & " ml", druh3b, brush, lk, vz)
        ' Total drops add the four integer drop labels (base, PG, VG, water) to the five flavour
        ' products and round to whole drops. Example: 30 + 120 + 200 + 0 + 1.5 × 20 = 380. All
        ' five flavour rows are added whatever nudPocetAromat is, so unused rows add whatever
        ' their labels hold.
        e.Graphics.DrawString(Math.Round((CInt(lblKapekBaze.Text) + CInt(lblKapekPG.Text) + CInt(lblKapekVG.Text) + CInt(lblKapekVodaAlk.Text) + (lblMnozstviAroma1.Text * nudKapek.Value) + (lblMnozstviAroma2.Text * nudKapek.Value) + (lblMnozstviAroma3.Text * nudKapek.Value) + (lblMnozstviAroma4.Text * nudKapek.Value) + (lblMnozstviAroma5.Text * nudKapek.Value)), 0).ToString, druh3b, brush, pk, vz)
        ' The percent total is fixed text, not a sum of the percent labels.
        e.Graphics.DrawString("100 %", druh3b, brush, vk, vz)

        e.Graphics.DrawLine(Pens.Black, 50, 508, 1100, 508) ' vodorovná čára 12

        ' Comment text is drawn from a single point with no layout rectangle, so long text is not
        ' wrapped to the page width.
        e.Graphics.DrawString("Komentář:", druh3b, brush, l, jK + 20)
        e.Graphics.DrawString(txbkomentar.Text, druh1, brush, l, jK + 60)
        ' The fonts are created on every page, so they are released here to avoid leaking GDI
        ' handles on repeated previews and prints.
        druh1.Dispose() : druh1b.Dispose() : druh3b.Dispose()
    End Sub

    ''' <summary>
    ''' Binds PrintDocument1 to the preview dialog, customises the dialog's toolbar when it has the
    ''' expected type, and shows the preview modally. Any exception during setup or display is
    ''' reported in a message box.
    ''' </summary>
    Private Sub zobrazNahled()
        'funkce která z vnitřní reprezentace formuláře v paměti - zvaný Document - zobrazí náhled
        Try
            'nastavení tisku - A4, delší strana dole - obrazem
            With Me.PrintDocument1
                ' This is set on every call. The page handler's coordinates, reaching x = 1100,
                ' assume a landscape page.
                .DefaultPageSettings.Landscape = True 'na šířku
            End With
            'hodnota vlastnosti Document komponenty ovládající náhled se nastaví na hodnotu komponenty ovládající vlastní tisk
            PrintPreviewDialog1.Document = Me.PrintDocument1
            ' Controls(1) is the preview dialog's toolbar, and the Items indexes follow its
            ' built-in button order. Mono's dialog has another toolbar, which is left as it is.
            If TypeOf PrintPreviewDialog1.Controls(1) Is ToolStrip Then
            ' Each item is cast to the exact type its index is expected to hold. A different type
            ' throws InvalidCastException, which the Catch turns into a message box before
            ' ShowDialog is reached, so no preview appears.
            CType(CType(PrintPreviewDialog1.Controls(1), ToolStrip).Items(0), ToolStripButton).Visible = False 'skrýt základní tiskové tlačítko
            CType(CType(PrintPreviewDialog1.Controls(1), ToolStrip).Items(1), ToolStripSplitButton).Image = My.Resources.find 'změna na vlastní ikonku
            CType(CType(PrintPreviewDialog1.Controls(1), ToolStrip).Items(3), ToolStripButton).Visible = False
            CType(CType(PrintPreviewDialog1.Controls(1), ToolStrip).Items(4), ToolStripButton).Visible = False
            CType(CType(PrintPreviewDialog1.Controls(1), ToolStrip).Items(5), ToolStripButton).Visible = False
            CType(CType(PrintPreviewDialog1.Controls(1), ToolStrip).Items(6), ToolStripButton).Visible = False
            CType(CType(PrintPreviewDialog1.Controls(1), ToolStrip).Items(7), ToolStripButton).Visible = False
            CType(CType(PrintPreviewDialog1.Controls(1), ToolStrip).Items(8), ToolStripSeparator).Visible = False
            ' Item 9 is relabelled and re-iconed as the way out of the preview. The alignment
            ' settings place the icon left and the text right within the button.
            CType(CType(PrintPreviewDialog1.Controls(1), ToolStrip).Items(9), ToolStripButton).Image = My.Resources.door_in 'změna na vlastní ikonku
            CType(CType(PrintPreviewDialog1.Controls(1), ToolStrip).Items(9), ToolStripButton).Text = "Exit" 'změna aktuálního textu (Close) - stisknout pro ukončení tisku
            CType(CType(PrintPreviewDialog1.Controls(1), ToolStrip).Items(9), ToolStripButton).DisplayStyle = ToolStripItemDisplayStyle.ImageAndText 'pro zobrazení textu a ikonky
            CType(CType(PrintPreviewDialog1.Controls(1), ToolStrip).Items(9), ToolStripButton).ImageAlign = ContentAlignment.MiddleLeft 'zarovnání ikonky
            CType(CType(PrintPreviewDialog1.Controls(1), ToolStrip).Items(9), ToolStripButton).TextAlign = ContentAlignment.MiddleRight 'zarovnání textu
            End If

            ' Fixed dialog size in pixels, set on each call.
            PrintPreviewDialog1.Height = 593
            PrintPreviewDialog1.Width = 988
            ' The controller is saved before the dialog and put back afterwards, so a later print
            ' uses the controller PrintDocument1 had before the preview, not one left set by the
            ' preview.
            Dim ovladac = PrintDocument1.PrintController
            PrintPreviewDialog1.ShowDialog() 'vlastní náhled
            PrintDocument1.PrintController = ovladac
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub nahledTisku_Click(sender As Object, e As EventArgs) Handles nahledTisku.Click
        'náhled tisku
        zobrazNahled()
    End Sub

    Private Sub txbJmeno_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txbJmeno.TextChanged
        ' The result group box caption follows the mix name with a colon; for example, "Mix"
        ' becomes "Mix:".
        gbVysledek.Text = txbJmeno.Text & ":"
    End Sub
    Private Sub txbAroma5_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txbAroma5.TextChanged
        ' While prepinac is True, the name is not copied to the result label. The same guard is in
        ' all five flavour handlers, and michani_Shown sets the flag to False.
        If prepinac = True Then Exit Sub
        lblAroma5.Text = txbAroma5.Text
    End Sub
    Private Sub txbAroma4_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txbAroma4.TextChanged
        If prepinac = True Then Exit Sub
        lblAroma4.Text = txbAroma4.Text
    End Sub
    Private Sub txbAroma3_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txbAroma3.TextChanged
        If prepinac = True Then Exit Sub
        lblAroma3.Text = txbAroma3.Text
    End Sub
    Private Sub txbAroma2_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txbAroma2.TextChanged
        If prepinac = True Then Exit Sub
        lblAroma2.Text = txbAroma2.Text
    End Sub
    Private Sub txbAroma1_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txbAroma1.TextChanged
        If prepinac = True Then Exit Sub
        lblAroma1.Text = txbAroma1.Text
    End Sub
    '
    'takový blbý BAKALÁSKÝ způsob uložení obrázku (značkovací obdélníky jsem nevyřešil jinak)
    '
    Private Sub ulozitObrazek_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ulozitObrazek.Click
        'uložení do obrázku
        Dim cesta As String = System.IO.Directory.GetCurrentDirectory

        Dim pom As Bitmap
        ' The bitmap is sized to the group box. The capture below uses a fixed 349 × 391 rectangle
        ' from its top-left corner.
        pom = New Bitmap(gbVysledek.Width, gbVysledek.Height)

        'pro obrázek se barvy dočasně přepnou na bílé pozadí
        gbVysledek.BackColor = Color.White
        ' Each colour and style changed in this block has a hard-coded counterpart in the restore
        ' block below. A control added here needs a matching restore line, or it stays white on
        ' screen.
        r1.BackColor = Color.White
        r1.BackStyle = PowerPacks.BackStyle.Transparent
        r3.BackColor = Color.White
        r3.BackStyle = PowerPacks.BackStyle.Transparent
        r5.BackColor = Color.White
        r5.BackStyle = PowerPacks.BackStyle.Transparent
        r7.BackColor = Color.White
        r7.BackStyle = PowerPacks.BackStyle.Transparent
        r9.BackColor = Color.White
        r9.BackStyle = PowerPacks.BackStyle.Transparent
        Label18.ForeColor = Color.Black
        Label18.BackColor = Color.White
        Label19.ForeColor = Color.Black
        Label19.BackColor = Color.White
        Label20.ForeColor = Color.Black
        Label20.BackColor = Color.White
        Label21.ForeColor = Color.Black
        Label21.BackColor = Color.White
        Label23.BackColor = Color.White
        lblMnozstviVG.BackColor = Color.White
        lblKapekVG.BackColor = Color.White
        lblProcentVG.BackColor = Color.White
        ' Captures the recoloured group box into the bitmap while the white colours are in effect.
        gbVysledek.DrawToBitmap(pom, New Rectangle(0, 0, 349, 391))
        ' Mono's DrawToBitmap paints the box alone, so the table inside it is painted over it.
        Using g As Graphics = Graphics.FromImage(pom)
            ' The child controls are painted over the captured box in z-order. The Using disposes
            ' the Graphics before the bitmap is saved.
            kresliPotomky(gbVysledek, g)
        End Using
        'no, takže poté se to znovu změní
        gbVysledek.BackColor = SystemColors.Control
        ' The restore values are fixed constants, not copies of what the controls held before. If
        ' the designer colours change, these lines must change with them.
        r1.BackColor = Color.DarkSlateGray
        r1.BackStyle = PowerPacks.BackStyle.Opaque
        r3.BackColor = SystemColors.ControlLightLight
        r3.BackStyle = PowerPacks.BackStyle.Opaque
        r5.BackColor = SystemColors.ControlLightLight
        r5.BackStyle = PowerPacks.BackStyle.Opaque
        r7.BackColor = SystemColors.ControlLightLight
        r7.BackStyle = PowerPacks.BackStyle.Opaque
        r9.BackColor = SystemColors.ControlLightLight
        r9.BackStyle = PowerPacks.BackStyle.Opaque
        Label18.ForeColor = Color.White
        Label18.BackColor = Color.DarkSlateGray
        Label19.ForeColor = Color.White
        Label19.BackColor = Color.DarkSlateGray
        Label20.ForeColor = Color.White
        Label20.BackColor = Color.DarkSlateGray
        Label21.ForeColor = Color.White
        Label21.BackColor = Color.DarkSlateGray
        Label23.BackColor = SystemColors.Control
        lblMnozstviVG.BackColor = SystemColors.Control
        lblKapekVG.BackColor = SystemColors.Control
        lblProcentVG.BackColor = SystemColors.Control

        'posledni nastaveni a vyskakovaci okno pro ulozeni souboru
        SaveFileDialog1.InitialDirectory = cesta
        ' The dialog opens in the working directory read at the start of the handler, with
        ' recept.bmp as the default name.
        SaveFileDialog1.FileName = "recept.bmp"
        SaveFileDialog1.Filter = "Bitmap | *.bmp"
        SaveFileDialog1.Title = "Uložit obrázek receptu"
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then 'když uživatel stiskne OK
            ' The bitmap is written only when the dialog returns OK. It is disposed on both paths
            ' just below.
            pom.Save(SaveFileDialog1.FileName, Imaging.ImageFormat.Bmp)
            MsgBox("Obrázek uložen v souboru: " & SaveFileDialog1.FileName, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Ulozeno")
        End If

        pom.Dispose()

    End Sub

    ''' <summary>
    ''' Paints the visible controls inside rodic at their places, the ones on top last.
    ''' </summary>
    Private Sub kresliPotomky(ByVal rodic As Control, ByVal g As Graphics)
        ' Walks from the last index to the first. In WinForms, index 0 is the top of the z-order,
        ' so the topmost control is painted last and ends up on top. Invisible controls are
        ' skipped together with everything inside them.
        For i As Integer = rodic.Controls.Count - 1 To 0 Step -1
            Dim c As Control = rodic.Controls(i)
            If Not c.Visible Then Continue For
            ' The state is saved per child, so its translation and clip don't leak to siblings.
            ' Because transforms accumulate through the recursion, a control at (5,5) inside a
            ' child at (10,20) is painted at (15,25).
            Dim stav As Drawing2D.GraphicsState = g.Save()
            g.TranslateTransform(c.Left, c.Top)
            g.IntersectClip(New Rectangle(Point.Empty, c.Size))
            Dim pea As New PaintEventArgs(g, New Rectangle(Point.Empty, c.Size))
            ' InvokePaintBackground and InvokePaint are protected Control members called through
            ' the form. They make the child paint itself with the translated Graphics, in the
            ' child's own coordinates.
            InvokePaintBackground(c, pea)
            InvokePaint(c, pea)
            kresliPotomky(c, g)
            g.Restore(stav)
        Next
    End Sub

    ''' <summary>
    ''' With prepUloz False, saving is offered. Yes plus a confirmed file saves and closes the form,
    ''' a cancelled file dialog leaves it open, and No closes it without saving. With prepUloz True,
    ''' the handler only asks whether to leave.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton2.Click
        'uložení receptu
        If prepUloz = False Then
            If MsgBox("Všechna neuložená data budou ztracena. Chceš uložit recept?", MsgBoxStyle.YesNo, "Uložit?") = MsgBoxResult.Yes Then 'když ano
                Dim cesta As String = System.IO.Directory.GetCurrentDirectory
                Dim tab As New DataTable(), ds As New DataSet()

                ' Columns are added by name only, so each holds its value as a string. The names
                ' become the XML element names in the .mix file, so renaming or removing one
                ' changes the file format.
                tab.Columns.Add("bazePG")
                tab.Columns.Add("bazeVG")
                tab.Columns.Add("bazeVoda")
                tab.Columns.Add("bazeNikotin")

                tab.Columns.Add("kapek")

                tab.Columns.Add("pozNikotin")
                tab.Columns.Add("pozMnozstvi")
                tab.Columns.Add("pozPG")
                tab.Columns.Add("pozVG")
                tab.Columns.Add("pozVoda")

                tab.Columns.Add("aromat")

                tab.Columns.Add("a1N")
                tab.Columns.Add("a1P")
                tab.Columns.Add("a2N")
                tab.Columns.Add("a2P")
                tab.Columns.Add("a3N")
                tab.Columns.Add("a3P")
                tab.Columns.Add("a4N")
                tab.Columns.Add("a4P")
                tab.Columns.Add("a5N")
                tab.Columns.Add("a5P")

                tab.Columns.Add("koment")
                tab.Columns.Add("jmeno")
                tab.Columns.Add("autor")

                tab.Columns.Add("A1PG")
                tab.Columns.Add("A2PG")
                tab.Columns.Add("A3PG")
                tab.Columns.Add("A4PG")
                tab.Columns.Add("A5PG")

                tab.Columns.Add("A1VG")
                tab.Columns.Add("A2VG")
                tab.Columns.Add("A3VG")
                tab.Columns.Add("A4VG")
                tab.Columns.Add("A5VG")

                ' Adds one row with 0 in its first column. That cell is overwritten on the next
                ' line, so the row exists only to be filled by name.
                tab.Rows.Add(0) 'přidá 1 řádek

                tab.Rows(0)("bazePG") = nudPGprocent.Value
                tab.Rows(0)("bazeVG") = nudVGprocent.Value
                tab.Rows(0)("bazeVoda") = nudVoda.Value
                tab.Rows(0)("bazeNikotin") = nudNikotin.Value

                tab.Rows(0)("kapek") = nudKapek.Value

                tab.Rows(0)("pozNikotin") = nudPozadovanyObsahNikotinu.Value
                tab.Rows(0)("pozMnozstvi") = nudPozadovaneMnozstvi.Value
                tab.Rows(0)("pozPG") = nudPGprocentPozadovano.Value
                tab.Rows(0)("pozVG") = nudVGprocentPozadovano.Value
                tab.Rows(0)("pozVoda") = nudVodaPozadovano.Value

                tab.Rows(0)("aromat") = nudPocetAromat.Value

                tab.Rows(0)("a1N") = txbAroma1.Text
                tab.Rows(0)("a1P") = nudAroma1Procent.Value
                tab.Rows(0)("a2N") = txbAroma2.Text
                tab.Rows(0)("a2P") = nudAroma2Procent.Value
                tab.Rows(0)("a3N") = txbAroma3.Text
                tab.Rows(0)("a3P") = nudAroma3Procent.Value
                tab.Rows(0)("a4N") = txbAroma4.Text
                tab.Rows(0)("a4P") = nudAroma4Procent.Value
                tab.Rows(0)("a5N") = txbAroma5.Text
                tab.Rows(0)("a5P") = nudAroma5Procent.Value

                tab.Rows(0)("koment") = txbkomentar.Text
                tab.Rows(0)("jmeno") = txbJmeno.Text
                ' The author field is always written empty.
                tab.Rows(0)("autor") = ""

                tab.Rows(0)("A1PG") = A1PG.Value
                tab.Rows(0)("A2PG") = A2PG.Value
                tab.Rows(0)("A3PG") = A3PG.Value
                tab.Rows(0)("A4PG") = A4PG.Value
                tab.Rows(0)("A5PG") = A5PG.Value
                tab.Rows(0)("A1VG") = A1VG.Value
                tab.Rows(0)("A2VG") = A2VG.Value
                tab.Rows(0)("A3VG") = A3VG.Value
                tab.Rows(0)("A4VG") = A4VG.Value
                tab.Rows(0)("A5VG") = A5VG.Value

                ' Adding the table to a DataSet gives it the default name Table1.
                ' DataTable.WriteXml needs a table name, so without this step the write below
                ' would fail.
                ds.Tables.Add(tab)

                'vyskakovaci okno pro ulozeni souboru
                SaveFileDialog1.InitialDirectory = cesta
                SaveFileDialog1.FileName = "Recept.mix"
                SaveFileDialog1.Filter = "Recept | *.mix"
                SaveFileDialog1.Title = "Uložit recept"

                If SaveFileDialog1.ShowDialog() = DialogResult.OK Then 'když uživatel stiskne OK
                    tab.WriteXml(SaveFileDialog1.FileName)
                    MsgBox("Recept uložen v souboru: " & SaveFileDialog1.FileName, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Ulozeno")
                Else 'uživatel ukládání zrušil - formulář zůstane otevřený
                    ' Leaving here skips the Close below, so cancelling the file dialog keeps the
                    ' recipe open for editing.
                    Exit Sub
                End If
            End If
            Me.Close()
        Else 'recept nevychází, takže ho nelze uložit - zeptám se, jestli chce odejít
            ' This branch is reached when prepUloz is True. The form closes only on Yes.
            If MsgBox("Nevycházející recept nelze uložit. Neuložená data budou ztracena." & System.Environment.NewLine & "Chceš odejít bez ukončení?", MsgBoxStyle.YesNo, "Exit?") = MsgBoxResult.Yes Then
                Me.Close()
            End If
        End If
    End Sub

    Private Sub michani_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        'míchání
        prepinac = False
        spocitej()
    End Sub
#Region "Ovládání Aktuálních Ingrediencí"
#Region "PG / VG"
    ''' <summary>
    ''' When a flavour's PG and VG exceed 100 together, the other value is lowered to fit; for
    ''' example, PG 70 with VG 40 sets VG to 30. That assignment raises A1VG_ValueChanged, which
    ''' finds exactly 100, changes nothing and calls spocitej, so one edit can recalculate twice.
    ''' </summary>
    Private Sub A1PG_ValueChanged(sender As Object, e As EventArgs) Handles A1PG.ValueChanged
        If (A1PG.Value + A1VG.Value) > 100 Then
            A1VG.Value = 100 - A1PG.Value
        End If
        spocitej()
    End Sub
    Private Sub A2PG_ValueChanged(sender As Object, e As EventArgs) Handles A2PG.ValueChanged
        If (A2PG.Value + A2VG.Value) > 100 Then
            A2VG.Value = 100 - A2PG.Value
        End If
        spocitej()
    End Sub
    Private Sub A3PG_ValueChanged(sender As Object, e As EventArgs) Handles A3PG.ValueChanged
        If (A3PG.Value + A3VG.Value) > 100 Then
            A3VG.Value = 100 - A3PG.Value
        End If
        spocitej()
    End Sub
    Private Sub A4PG_ValueChanged(sender As Object, e As EventArgs) Handles A4PG.ValueChanged
        If (A4PG.Value + A4VG.Value) > 100 Then
            A4VG.Value = 100 - A4PG.Value
        End If
        spocitej()
    End Sub
    Private Sub A5PG_ValueChanged(sender As Object, e As EventArgs) Handles A5PG.ValueChanged
        If (A5PG.Value + A5VG.Value) > 100 Then
            A5VG.Value = 100 - A5PG.Value
        End If
        spocitej()
    End Sub
    ''' <summary>
    ''' This mirrors the PG handlers: the edited VG value wins and PG is lowered to 100 minus VG,
    ''' with the same chained ValueChanged and double spocitej call.
    ''' </summary>
    Private Sub A1VG_ValueChanged(sender As Object, e As EventArgs) Handles A1VG.ValueChanged
        If (A1PG.Value + A1VG.Value) > 100 Then
            A1PG.Value = 100 - A1VG.Value
        End If
        spocitej()
    End Sub
    Private Sub A2VG_ValueChanged(sender As Object, e As EventArgs) Handles A2VG.ValueChanged
        If (A2PG.Value + A2VG.Value) > 100 Then
            A2PG.Value = 100 - A2VG.Value
        End If
        spocitej()
    End Sub
    Private Sub A3VG_ValueChanged(sender As Object, e As EventArgs) Handles A3VG.ValueChanged
        If (A3PG.Value + A3VG.Value) > 100 Then
            A3PG.Value = 100 - A3VG.Value
        End If
        spocitej()
    End Sub
    Private Sub A4VG_ValueChanged(sender As Object, e As EventArgs) Handles A4VG.ValueChanged
        If (A4PG.Value + A4VG.Value) > 100 Then
            A4PG.Value = 100 - A4VG.Value
        End If
        spocitej()
    End Sub
    Private Sub A5VG_ValueChanged(sender As Object, e As EventArgs) Handles A5VG.ValueChanged
        If (A5PG.Value + A5VG.Value) > 100 Then
            A5PG.Value = 100 - A5VG.Value
        End If
        spocitej()
    End Sub
#End Region
#End Region
End Class
