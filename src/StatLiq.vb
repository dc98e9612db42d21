''' <summary>
''' Keeps a table of liquids, each row holding a name, a total amount, the amount left, the amount
''' used and the percentage left, and charts either the percentages or the amounts left. The rows
''' and the chosen chart palette are loaded from StatLiq.dat in the current working directory when
''' the form loads, and written back when it closes and after adding, clearing or importing rows.
''' Selecting a row copies its total and remainder into three spinners. Changing one spinner enables
''' only its matching apply button, which rewrites the row's derived columns. After each change
''' updatniStatus recomputes the status line, the row colours and the chart.
''' </summary>
Public Class StatLiq

    ''' <summary>
    ''' Name of the chart palette. ulozto writes it as the first line of the data file, and nactito
    ''' only recognises the twelve names that the palette menu handlers store here.
    ''' </summary>
    Dim barvy As String = "SeaGreen"
    ''' <summary>
    ''' When True the chart plots the millilitres left (column 2) against a rounded axis maximum;
    ''' when False it plots the percentage left (column 4) on a 0 to 100 axis. ZobrazitMl and
    ''' Zobrazitproc toggle it.
    ''' </summary>
    Dim zobraziMililitry As Boolean = False


    ''' <summary>
    ''' Adds a row from the settings dialog. Total and remaining both start at the entered amount,
    ''' used starts at 0 and the percentage at 100, so a new row reads as full. The subitem order
    ''' here must match what ulozto writes and nactito reads back.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton1.Click
        Dim newForm As New dialogStatLiq

        'Show the settings form
        If newForm.ShowDialog = Windows.Forms.DialogResult.OK Then

            Dim mnozstvi As Double
            Dim nazev As String
            Dim item As ListViewItem

            ' The name is the txbVyrobce text, a dash, the txbJmeno text, and numObsah in
            ' parentheses with mg/ml. The rename and import handlers build names in the same
            ' format.
            nazev = newForm.txbVyrobce.Text & " - " & newForm.txbJmeno.Text & " (" & newForm.numObsah.Value.ToString & " mg/ml)"
            ' The Decimal from the spinner is stored in the subitems as text, and every later
            ' calculation parses it back with CDbl.
            mnozstvi = (Convert.ToDouble(newForm.numMnozstvi.Value))

            item = New ListViewItem()
            item.Text = nazev
            item.SubItems.Add(mnozstvi)
            item.SubItems.Add(mnozstvi)
            item.SubItems.Add(0)
            item.SubItems.Add(100)
            Me.Listview1.Items.Add(item)

            ' Saved straight away rather than only on FormClosing.
            ulozto()
            updatniStatus()

        End If
    End Sub

    ''' <summary>
    ''' Writes the palette name, then five lines per row in column order (name, total, remaining,
    ''' used, percent) to StatLiq.dat in the current working directory. Any I/O error is shown in a
    ''' message box instead of being thrown, so FormClosing is not interrupted. Ends with
    ''' updatniStatus, so saving also refreshes the status, the colours and the chart.
    ''' </summary>
    Sub ulozto()
        Try
            Dim dir = System.IO.Directory.GetCurrentDirectory() & "\" & "StatLiq.dat"

            If Not IO.File.Exists(dir) Then
                Dim writer = New IO.StreamWriter(dir)
                writer.Write("")
                writer.Close()
            End If

            ' A StreamWriter given only a path replaces the file's contents, so rows removed from
            ' the list are gone from the file after the next save.
            Dim sw As New IO.StreamWriter(dir)
            Dim Index As Integer

            sw.WriteLine(barvy)

            For Index = 0 To Listview1.Items.Count - 1
                sw.WriteLine(Listview1.Items(Index).Text)
                sw.WriteLine(Listview1.Items(Index).SubItems.Item(1).Text)
                sw.WriteLine(Listview1.Items(Index).SubItems.Item(2).Text)
                sw.WriteLine(Listview1.Items(Index).SubItems.Item(3).Text)
                sw.WriteLine(Listview1.Items(Index).SubItems.Item(4).Text)
            Next
            sw.Close()
            updatniStatus()
        Catch Ex As Exception
            MsgBox(Ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the list from StatLiq.dat. The file is opened twice: first to read the first line
    ''' and match it against the palette names, then again from the start so that a matched header
    ''' can be skipped before the records are read. A missing file leaves the list empty and returns
    ''' before updatniStatus runs.
    ''' </summary>
    Private Sub nactito()

        Dim hlavickaPalety As Boolean = False

        Dim dir = System.IO.Directory.GetCurrentDirectory() & "\" & "StatLiq.dat"

        'Projde soubor s databasí a zároveň zkontroluje, jestli soubor existuje (vytvoření je vždy před samotným zobrazením databáze)
        If Not IO.File.Exists(dir) Then
            Exit Sub
        End If

        Dim r As New IO.StreamReader(dir)
        Dim head As String = r.ReadLine

        ' Each known name sets the chart palette and keeps the name in barvy so the next save
        ' writes it back. The comparison is case-sensitive, so "GrayScale" must be spelled exactly
        ' as the Grayscale menu handler stores it.
        If head = "Bright" Then
            Me.Chart1.Series.Item(0).Palette = DataVisualization.Charting.ChartColorPalette.Bright
            hlavickaPalety = True
            barvy = head
        End If
        If head = "GrayScale" Then
            Me.Chart1.Series.Item(0).Palette = DataVisualization.Charting.ChartColorPalette.Grayscale
            hlavickaPalety = True
            barvy = head
        End If
        If head = "Excel" Then
            Me.Chart1.Series.Item(0).Palette = DataVisualization.Charting.ChartColorPalette.Excel
            hlavickaPalety = True
            barvy = head
        End If
        If head = "Light" Then
            Me.Chart1.Series.Item(0).Palette = DataVisualization.Charting.ChartColorPalette.Light
            hlavickaPalety = True
            barvy = head
        End If
        If head = "Pastel" Then
            Me.Chart1.Series.Item(0).Palette = DataVisualization.Charting.ChartColorPalette.Pastel
            hlavickaPalety = True
            barvy = head
        End If
        If head = "EarthTones" Then
            Me.Chart1.Series.Item(0).Palette = DataVisualization.Charting.ChartColorPalette.EarthTones
            hlavickaPalety = True
            barvy = head
        End If
        If head = "SemiTransparent" Then
            Me.Chart1.Series.Item(0).Palette = DataVisualization.Charting.ChartColorPalette.SemiTransparent
            hlavickaPalety = True
            barvy = head
        End If
        If head = "Berry" Then
            Me.Chart1.Series.Item(0).Palette = DataVisualization.Charting.ChartColorPalette.Berry
            hlavickaPalety = True
            barvy = head
        End If
        If head = "Chocolate" Then
            Me.Chart1.Series.Item(0).Palette = DataVisualization.Charting.ChartColorPalette.Chocolate
            hlavickaPalety = True
            barvy = head
        End If
        If head = "Fire" Then
            Me.Chart1.Series.Item(0).Palette = DataVisualization.Charting.ChartColorPalette.Fire
            hlavickaPalety = True
            barvy = head
        End If
        If head = "SeaGreen" Then
            Me.Chart1.Series.Item(0).Palette = DataVisualization.Charting.ChartColorPalette.SeaGreen
            hlavickaPalety = True
            barvy = head
        End If
        If head = "BrightPastel" Then
            Me.Chart1.Series.Item(0).Palette = DataVisualization.Charting.ChartColorPalette.BrightPastel
            hlavickaPalety = True
            barvy = head
        End If

        r.Close()
        Dim sr As New IO.StreamReader(dir)


        ' If the first line was not one of the palette names, it is not skipped: it is read below
        ' as the first row's name, and the palette keeps its current value.
        If hlavickaPalety = True Then
            sr.ReadLine()
        End If

        ' Each record is five consecutive lines. If the file ends inside a record, the remaining
        ' ReadLine calls return Nothing, and the row gets Nothing for those subitems.
        While Not sr.EndOfStream
            Dim item As New ListViewItem
            item.Text = sr.ReadLine
            item.SubItems.Add(sr.ReadLine)
            item.SubItems.Add(sr.ReadLine)
            item.SubItems.Add(sr.ReadLine)
            item.SubItems.Add(sr.ReadLine)
            Me.Listview1.Items.Add(item)
        End While
        sr.Close()
        updatniStatus()
    End Sub

    ''' <summary>
    ''' Every close path, including ToolStripButton2, saves here. Deletions, spinner edits, renames
    ''' and palette changes are only written to disk by this save or by another action that calls
    ''' ulozto.
    ''' </summary>
    Private Sub StatLiq_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ulozto()
    End Sub

    Private Sub StatLiq_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        nactito()
        ' nactito calls updatniStatus itself only when the data file exists. These two calls cover
        ' the missing-file case, where updatniStatus blanks the status text and vykresliGraf hides
        ' the empty chart.
        updatniStatus()
        vykresliGraf()

    End Sub

    Private Sub ListView2_DoubleClick(sender As System.Object, e As System.EventArgs)
        'Jestli je označena nějaká položka
        If Not (Me.Listview1.SelectedItems.Count >= 1) Then Exit Sub

        Dim nazev As String = Me.Listview1.SelectedItems(0).Text

        'Show the settings form
        Dim newForm As New dialogStatLiq
        newForm.Text = "Přejmenování liquidu: " & nazev
        newForm.numMnozstvi.Visible = False
        newForm.Label5.Visible = False
        newForm.Label6.Visible = False
        If newForm.ShowDialog = Windows.Forms.DialogResult.OK Then
            'And then
            Dim item As String = newForm.txbVyrobce.Text & " - " & newForm.txbJmeno.Text & " (" & newForm.numObsah.Value.ToString & " mg/ml)"

            Me.Listview1.SelectedItems(0).Text = item
            Me.Listview1.Refresh()
            updatniStatus()
        End If
    End Sub

    Private Sub ListView2_ItemSelectionChanged(sender As System.Object, e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs)
        Try
            If Not Me.Listview1.SelectedItems.Count > 0 Then Exit Sub

            Me.GroupBox1.Enabled = True
            Me.GroupBox1.Text = Me.Listview1.SelectedItems(0).Text

            Me.Label1.Enabled = True
            Me.Label2.Enabled = True
            Me.Label3.Enabled = True
            Me.Label4.Enabled = True
            Me.Label5.Enabled = True
            Me.Label6.Enabled = True


            Me.NumericUpDown1.Value = CDec(CDbl(Me.Listview1.SelectedItems(0).SubItems.Item(1).Text))
            Me.NumericUpDown2.Maximum = Me.NumericUpDown1.Value
            Me.NumericUpDown2.Value = CDec(CDbl(Me.Listview1.SelectedItems(0).SubItems.Item(2).Text))
            Me.NumericUpDown3.Maximum = Me.NumericUpDown2.Value

            Me.NumericUpDown1.Enabled = True
            Me.NumericUpDown2.Enabled = True
            Me.NumericUpDown3.Enabled = True

            Me.Button1.Enabled = False
            Me.Button2.Enabled = False
            Me.Button3.Enabled = False
            Me.OFF1.Enabled = True
            Me.ToolStripButton3.Enabled = True
            Me.BtNedit.Enabled = True

            updatniStatus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Subtracts the amount in NumericUpDown3 from the selected row's remainder. Example: total 10,
    ''' remaining 7 and subtract 2 give remaining 5, used 10 - 5 = 5 and percent round(5 / 10 * 100)
    ''' = 50.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.NumericUpDown2.Value = Me.NumericUpDown2.Value - Me.NumericUpDown3.Value
        Me.Listview1.SelectedItems(0).SubItems.Item(2).Text = Me.NumericUpDown2.Value.ToString
        ' Used is total minus remaining, rounded to one decimal. Percent is remaining over total
        ' times 100, rounded to a whole number. Both are computed from the subitem text, so the
        ' stored values must parse with CDbl in the current culture.
        Me.Listview1.SelectedItems(0).SubItems.Item(3).Text = Math.Round((CDbl(Me.Listview1.SelectedItems(0).SubItems.Item(1).Text) - CDbl(Me.Listview1.SelectedItems(0).SubItems.Item(2).Text)), 1)
        Me.Listview1.SelectedItems(0).SubItems.Item(4).Text = Math.Round(((CDbl(Me.Listview1.SelectedItems(0).SubItems.Item(2).Text) / CDbl(Me.Listview1.SelectedItems(0).SubItems.Item(1).Text)) * 100))
        Me.Listview1.Refresh()
        ' The button and spinner states are reset after the value writes because setting a
        ' spinner's Value raises its ValueChanged handler, which enables one apply button and
        ' disables the other spinners.
        Me.Button2.Enabled = False
        Me.Button1.Enabled = False
        Me.Button3.Enabled = False
        Me.NumericUpDown3.Value = 0
        ' The new maximum caps the next subtraction at what is now left, so this button cannot
        ' take the remainder below zero.
        Me.NumericUpDown3.Maximum = Me.NumericUpDown2.Value
        Me.NumericUpDown1.Enabled = True
        Me.NumericUpDown2.Enabled = True
        Me.NumericUpDown3.Enabled = True
        updatniStatus()
    End Sub

    ''' <summary>
    ''' Deletes the selected row after confirmation and returns the edit panel to its empty state.
    ''' ToolStripButton3_Click does the same from the toolbar. The removal reaches the file only
    ''' through a later ulozto call.
    ''' </summary>
    Private Sub OFF1_Click(sender As System.Object, e As System.EventArgs) Handles OFF1.Click

        ' SelectedItems(0) needs a selection. ListView1_ItemSelectionChanged enables this button
        ' only while a row is selected and disables it when the selection is cleared.
        If MsgBox("Opravdu vymazat " & Me.Listview1.SelectedItems(0).Text & "?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Me.Listview1.SelectedItems(0).Remove()
            Me.Listview1.Refresh()
            Me.GroupBox1.Enabled = False
            Me.GroupBox1.Text = "Liquid"

            Me.Label1.Enabled = False
            Me.Label2.Enabled = False
            Me.Label3.Enabled = False
            Me.Label4.Enabled = False
            Me.Label5.Enabled = False
            Me.Label6.Enabled = False

            Me.NumericUpDown3.Value = 0

            Me.NumericUpDown1.Enabled = False
            Me.NumericUpDown2.Enabled = False
            Me.NumericUpDown3.Enabled = False

            Me.Button1.Enabled = False
            Me.Button2.Enabled = False
            Me.Button3.Enabled = False
            Me.OFF1.Enabled = False
            Me.ToolStripButton3.Enabled = False
            Me.BtNedit.Enabled = False
            updatniStatus()
        End If

    End Sub

    ''' <summary>
    ''' Applies a new total from NumericUpDown1. If the old remainder exceeds the new total, the
    ''' remainder is clamped to it, and then used and percent are recomputed. Example: total 10,
    ''' remaining 8 and a new total of 6 give remaining 6, used 0 and percent 100. With a new total
    ''' of 12 the remainder stays 8, used becomes 4 and percent becomes 67.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Me.Listview1.SelectedItems(0).SubItems.Item(1).Text = Me.NumericUpDown1.Value.ToString
        If CDbl(Me.Listview1.SelectedItems(0).SubItems.Item(2).Text) > CDbl(Me.Listview1.SelectedItems(0).SubItems.Item(1).Text) Then
            Me.Listview1.SelectedItems(0).SubItems.Item(2).Text = Me.Listview1.SelectedItems(0).SubItems.Item(1).Text
        End If
        ' NumericUpDown2 gets its Value before its Maximum changes. This order works because the
        ' clamped remainder is no larger than the old total (its current Maximum) or the new one.
        Me.NumericUpDown2.Value = CDec(CDbl(Me.Listview1.SelectedItems(0).SubItems.Item(2).Text))
        Me.NumericUpDown2.Maximum = Me.NumericUpDown1.Value
        Me.Listview1.SelectedItems(0).SubItems.Item(3).Text = Math.Round((CDbl(Me.Listview1.SelectedItems(0).SubItems.Item(1).Text) - CDbl(Me.Listview1.SelectedItems(0).SubItems.Item(2).Text)), 1)
        Me.NumericUpDown3.Maximum = Me.NumericUpDown2.Value
        Me.Listview1.SelectedItems(0).SubItems.Item(4).Text = Math.Round(((CDbl(Me.Listview1.SelectedItems(0).SubItems.Item(2).Text) / CDbl(Me.Listview1.SelectedItems(0).SubItems.Item(1).Text)) * 100))
        Me.Listview1.SelectedItems(0).SubItems.Item(2).Text = Me.NumericUpDown2.Value
        Me.NumericUpDown3.Maximum = Me.NumericUpDown2.Value
        Me.Listview1.SelectedItems(0).SubItems.Item(3).Text = Math.Round((CDbl(Me.Listview1.SelectedItems(0).SubItems.Item(1).Text) - CDbl(Me.Listview1.SelectedItems(0).SubItems.Item(2).Text)), 1)
        Me.Listview1.SelectedItems(0).SubItems.Item(4).Text = Math.Round(((CDbl(Me.Listview1.SelectedItems(0).SubItems.Item(2).Text) / CDbl(Me.Listview1.SelectedItems(0).SubItems.Item(1).Text)) * 100))
        Me.Listview1.Refresh()
        Me.Button2.Enabled = False
        Me.Button1.Enabled = False
        Me.Button3.Enabled = False
        Me.NumericUpDown3.Value = 0
        Me.NumericUpDown1.Enabled = True
        Me.NumericUpDown2.Enabled = True
        Me.NumericUpDown3.Enabled = True
        updatniStatus()
    End Sub

    ''' <summary>
    ''' Applies a remainder typed into NumericUpDown2. Its Maximum is the row's total, so the
    ''' remainder cannot exceed the total. Example: total 10 and a new remainder of 3 give used 7
    ''' and percent 30.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click

        Me.Listview1.SelectedItems(0).SubItems.Item(2).Text = Me.NumericUpDown2.Value
        Me.NumericUpDown3.Maximum = Me.NumericUpDown2.Value

        Me.Listview1.SelectedItems(0).SubItems.Item(3).Text = Math.Round((CDbl(Me.Listview1.SelectedItems(0).SubItems.Item(1).Text) - CDbl(Me.Listview1.SelectedItems(0).SubItems.Item(2).Text)), 1)
        Me.Listview1.SelectedItems(0).SubItems.Item(4).Text = Math.Round(((CDbl(Me.Listview1.SelectedItems(0).SubItems.Item(2).Text) / CDbl(Me.Listview1.SelectedItems(0).SubItems.Item(1).Text)) * 100))
        Me.Listview1.Refresh()
        Me.Button2.Enabled = False
        Me.Button1.Enabled = False
        Me.Button3.Enabled = False
        Me.NumericUpDown3.Value = 0
        Me.NumericUpDown1.Enabled = True
        Me.NumericUpDown2.Enabled = True
        Me.NumericUpDown3.Enabled = True
        updatniStatus()
    End Sub

    Private Sub ToolStripButton2_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton2.Click
        ' Me.Close raises FormClosing, so the list is saved before the form closes.
        Me.Close()
    End Sub

    ''' <summary>
    ''' The three ValueChanged handlers keep one edit pending at a time. Changing a spinner enables
    ''' only its apply button (NumericUpDown1 with Button2, NumericUpDown2 with Button3,
    ''' NumericUpDown3 with Button1) and disables the other two spinners until that button
    ''' re-enables them. They also fire when code sets a Value, which is why callers reset the
    ''' buttons afterwards.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        If Me.Listview1.SelectedItems.Count > 0 Then
            Me.Button2.Enabled = True
            Me.Button1.Enabled = False
            Me.Button3.Enabled = False
            Me.NumericUpDown2.Enabled = False
            Me.NumericUpDown3.Enabled = False
        End If
    End Sub

    Private Sub NumericUpDown2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumericUpDown2.ValueChanged
        If Me.Listview1.SelectedItems.Count > 0 Then
            Me.Button3.Enabled = True
            Me.Button1.Enabled = False
            Me.Button2.Enabled = False
            Me.NumericUpDown1.Enabled = False
            Me.NumericUpDown3.Enabled = False
        End If
    End Sub

    Private Sub NumericUpDown3_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumericUpDown3.ValueChanged
        If Me.Listview1.SelectedItems.Count > 0 Then
            Me.Button1.Enabled = True
            Me.Button2.Enabled = False
            Me.Button3.Enabled = False
            Me.NumericUpDown2.Enabled = False
            Me.NumericUpDown1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same confirmation and panel reset as OFF1_Click. Selection changes enable and disable this
    ''' button alongside OFF1.
    ''' </summary>
    Private Sub ToolStripButton3_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton3.Click
        If MsgBox("Opravdu vymazat " & Me.Listview1.SelectedItems(0).Text & "?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Me.Listview1.SelectedItems(0).Remove()
            Me.Listview1.Refresh()
            Me.GroupBox1.Enabled = False
            Me.GroupBox1.Text = "Liquid"

            Me.Label1.Enabled = False
            Me.Label2.Enabled = False
            Me.Label3.Enabled = False
            Me.Label4.Enabled = False
            Me.Label5.Enabled = False
            Me.Label6.Enabled = False

            Me.NumericUpDown3.Value = 0

            Me.NumericUpDown1.Enabled = False
            Me.NumericUpDown2.Enabled = False
            Me.NumericUpDown3.Enabled = False

            Me.Button1.Enabled = False
            Me.Button2.Enabled = False
            Me.Button3.Enabled = False
            Me.OFF1.Enabled = False
            Me.ToolStripButton3.Enabled = False
            Me.BtNedit.Enabled = False
            updatniStatus()
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the status line from every row. Total and remaining are summed and rounded to one
    ''' decimal. The percentage is the plain average of the rows' percentages, not the summed
    ''' remainder over the summed total. Example: rows 10/10 (100%) and 20/4 (20%) give 30 ml total,
    ''' 14 ml left and (100 + 20) / 2 = 60%, where 14/30 would be about 47%. It then recolours the
    ''' rows and redraws the chart.
    ''' </summary>
    Public Sub updatniStatus()
        ' An empty list blanks the label and returns before the average is taken, so it never
        ' divides by zero. It also skips obarviListview and vykresliGraf, so callers that empty
        ' the list must redraw the chart themselves.
        If Listview1.Items.Count < 1 Then
            ToolStripStatusLabel1.Text = ""
            Exit Sub
        End If
        Dim pocet As Integer = Listview1.Items.Count
        Dim i As Integer
        Dim celkem, zbyva, procenta As Double

        celkem = 0
        zbyva = 0
        procenta = 0

        For i = 0 To Listview1.Items.Count - 1
            celkem += CDbl(Listview1.Items.Item(i).SubItems(1).Text)
            zbyva += CDbl(Listview1.Items.Item(i).SubItems(2).Text)
            procenta += CDbl(Listview1.Items.Item(i).SubItems(4).Text)
        Next


        celkem = Math.Round(celkem, 1)
        zbyva = Math.Round(zbyva, 1)
        procenta = Math.Round((procenta / pocet), 0)

        ToolStripStatusLabel1.Text = "  Celkem z " & pocet & " liquidů o celkovém množství " & celkem & " ml zbývá " & zbyva & " ml. (tj. " & procenta & "%)."

        obarviListview()
        vykresliGraf()
    End Sub

    ''' <summary>
    ''' Colours each row by its integer percentage. The checks run in order and later matches
    ''' overwrite earlier ones: 100 is DarkGreen, 70 to 99 LimeGreen, 30 to 69 Olive, 1 to 29
    ''' OrangeRed and 0 Red. Example: 25 first becomes LimeGreen, then Olive, and ends OrangeRed. A
    ''' value above 100 keeps the row's previous colour, and a negative one ends OrangeRed.
    ''' </summary>
    Private Sub obarviListview()
        If Listview1.Items.Count <= 0 Then Exit Sub

        Dim i As Integer
        For i = 0 To Listview1.Items.Count - 1
            Dim procenta As Integer = CInt(Listview1.Items.Item(i).SubItems(4).Text)
            If procenta = 100 Then
                Listview1.Items.Item(i).ForeColor = Color.DarkGreen
            End If
            If procenta < 100 Then
                Listview1.Items.Item(i).ForeColor = Color.LimeGreen
            End If
            If procenta < 70 Then
                Listview1.Items.Item(i).ForeColor = Color.Olive
            End If
            If procenta < 30 Then
                Listview1.Items.Item(i).ForeColor = Color.OrangeRed
            End If
            If procenta = 0 Then
                Listview1.Items.Item(i).ForeColor = Color.Red
            End If

        Next
    End Sub

    ''' <summary>
    ''' Clears all rows after confirmation and saves at once, which leaves StatLiq.dat holding only
    ''' the palette line.
    ''' </summary>
    Private Sub ToolStripButton4_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton4.Click
        If MsgBox("Opravdu chceš vymazat celou tabulku?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Listview1.Items.Clear()
            Listview1.Refresh()
            ulozto()
            Me.GroupBox1.Enabled = False
            Me.GroupBox1.Text = "Liquid"

            Me.Label1.Enabled = False
            Me.Label2.Enabled = False
            Me.Label3.Enabled = False
            Me.Label4.Enabled = False
            Me.Label5.Enabled = False
            Me.Label6.Enabled = False

            Me.NumericUpDown3.Value = 0

            Me.NumericUpDown1.Enabled = False
            Me.NumericUpDown2.Enabled = False
            Me.NumericUpDown3.Enabled = False

            Me.Button1.Enabled = False
            Me.Button2.Enabled = False
            Me.Button3.Enabled = False
            Me.OFF1.Enabled = False
            Me.ToolStripButton3.Enabled = False
            Me.BtNedit.Enabled = False
            ' Called directly because updatniStatus returns early on an empty list and would not
            ' hide the chart.
            vykresliGraf()
            updatniStatus()
        End If
    End Sub

    ''' <summary>
    ''' Redraws the single series from the list in the current mode and hides the chart when the
    ''' list is empty. Points are cleared and re-added on every call, so point i matches row i as
    ''' long as every row's value converts.
    ''' </summary>
    Private Sub vykresliGraf()

        If Listview1.Items.Count = 0 Then
            Chart1.Visible = False
        End If
        If Listview1.Items.Count > 0 Then
            Chart1.Visible = True
        End If


        'Clear points
        Me.Chart1.Series.Item(0).Points.Clear()

        ' -90 rotates the row-name labels on the X axis to read vertically.
        Me.Chart1.ChartAreas.Item(0).AxisX.LabelStyle.Angle = -90

        Dim i As Integer
        If zobraziMililitry = False Then
            For i = 0 To Me.Listview1.Items.Count - 1
                'And add the new point with the desired Y value
                Try
                    ' The point and its label are added before the cursor lines. When nothing is
                    ' selected, the exception from SelectedItems(0) is caught after the point is
                    ' already in place, and the cursor keeps its previous position.
                    Me.Chart1.Series.Item(0).Points.Add(Math.Round(CDbl(Me.Listview1.Items.Item(i).SubItems(4).Text), 1))
                    Me.Chart1.Series.Item(0).Points.Item(i).AxisLabel = Me.Listview1.Items.Item(i).Text
                    ' Index + 1 maps the zero-based row index onto the chart's X positions, which
                    ' start at 1 for points added with only a Y value.
                    Me.Chart1.ChartAreas.Item(0).CursorX.Position = Me.Listview1.SelectedItems(0).Index + 1
                    Me.Chart1.ChartAreas.Item(0).CursorY.Position = CDbl(Me.Listview1.SelectedItems(0).SubItems(4).Text)
                Catch ex As Exception
                End Try
            Next
            Me.Chart1.ChartAreas.Item(0).AxisY.Maximum = 100
        End If

        If zobraziMililitry = True Then

            'Zjištění nejvyšší hodnoty v tabulce
            Dim Vyska As Double = 1
            ' Axis maximum for the millilitre view: the largest remainder, starting from 1, raised
            ' to the next multiple of 5 by trying whole offsets 0 to 5. Example: a largest
            ' remainder of 12 becomes 15. If no remainder exceeds 1, the starting 1 becomes 5. A
            ' fractional value such as 12.5 has no whole offset that reaches a multiple of 5, so
            ' it is kept as is.
            For i = 0 To Me.Listview1.Items.Count - 1
                If CDbl(Me.Listview1.Items.Item(i).SubItems(2).Text) > Vyska Then Vyska = CDbl(Me.Listview1.Items.Item(i).SubItems(2).Text)
                Dim x As Integer = 0
                Do While x <= 5
                    If (Vyska + x) Mod 5 = 0 Then
                        Vyska += x
                        Exit Do
                    End If
                    x += 1
                Loop
            Next

            'Psaní
            For i = 0 To Me.Listview1.Items.Count - 1
                'And add the new point with the desired Y value
                Try
                    Me.Chart1.Series.Item(0).Points.Add(Math.Round(CDbl(Me.Listview1.Items.Item(i).SubItems(2).Text), 1))
                    Me.Chart1.Series.Item(0).Points.Item(i).AxisLabel = Me.Listview1.Items.Item(i).Text
                    Me.Chart1.ChartAreas.Item(0).CursorX.Position = Me.Listview1.SelectedItems(0).Index + 1
                    Me.Chart1.ChartAreas.Item(0).CursorY.Position = CDbl(Me.Listview1.SelectedItems(0).SubItems(2).Text)
                Catch ex As Exception
                End Try
            Next

            Me.Chart1.ChartAreas.Item(0).AxisY.Maximum = Vyska

        End If
    End Sub

    ''' <summary>
    ''' Appends every row from Liquids.dat, an XML file read into a DataTable with five named
    ''' columns. Only the first three columns feed the name. Each new row starts with total 10,
    ''' remaining 10, used 0 and 100 percent. The result is saved at once and the edit panel returns
    ''' to its empty state.
    ''' </summary>
    Private Sub PřidatDoTabulkyToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles PřidatDoTabulkyToolStripMenuItem1.Click
        If MsgBox("Opravdu chceš přidat do tabulky liquidy z databáze liquidů?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

            'Vytvoření datasetu
            Dim ds As New DataSet()
            Dim dt As New DataTable()
            Dim dir As String = System.IO.Directory.GetCurrentDirectory()

            dt.Columns.Add("Vyrobce")
            dt.Columns.Add("Nazev")
            dt.Columns.Add("Obsah nikotinu")
            dt.Columns.Add("Text")
            dt.Columns.Add("Hodnoceni")

            ds.Tables.Add(dt)

            If Not IO.File.Exists(dir & "/" & "Liquids.dat") Then
                MsgBox("Databáze liquidů nebyla nalezena", MsgBoxStyle.Critical)
                Exit Sub
            End If

            Dim settings As New Xml.XmlReaderSettings()
            ' With DTD processing prohibited and no resolver, a DOCTYPE in the file makes the
            ' reader throw instead of being processed.
            settings.DtdProcessing = Xml.DtdProcessing.Prohibit
            settings.XmlResolver = Nothing
            Using reader As Xml.XmlReader = Xml.XmlReader.Create(dir & "/" & "Liquids.dat", settings)
                dt.ReadXml(reader)
            End Using

            For i As Integer = 0 To dt.Rows.Count - 1
                Dim item As New ListViewItem
                ' Same name format as rows created through the dialog, so rows from either source
                ' look alike in the list and chart.
                Dim nazev As String = dt.Rows(i)("Vyrobce") & " - " & dt.Rows(i)("Nazev") & " " & "(" & dt.Rows(i)("Obsah nikotinu") & " mg/ml)"
                item.Text = nazev
                item.SubItems.Add(10)
                item.SubItems.Add(10)
                item.SubItems.Add(0)
                item.SubItems.Add(100)
                Me.Listview1.Items.Add(item)
            Next

            Me.Listview1.Refresh()
            ulozto()
            Me.GroupBox1.Enabled = False
            Me.GroupBox1.Text = "Liquid"

            Me.Label1.Enabled = False
            Me.Label2.Enabled = False
            Me.Label3.Enabled = False
            Me.Label4.Enabled = False
            Me.Label5.Enabled = False
            Me.Label6.Enabled = False

            Me.NumericUpDown3.Value = 0

            Me.NumericUpDown1.Enabled = False
            Me.NumericUpDown2.Enabled = False
            Me.NumericUpDown3.Enabled = False

            Me.Button1.Enabled = False
            Me.Button2.Enabled = False
            Me.Button3.Enabled = False
            Me.OFF1.Enabled = False
            Me.ToolStripButton3.Enabled = False
            Me.BtNedit.Enabled = False
            updatniStatus()
        End If
    End Sub

    ''' <summary>
    ''' Same as the add handler above except that the existing rows are removed first. When the file
    ''' is found, the table afterwards holds only the database rows at their default amounts.
    ''' </summary>
    Private Sub NahraditTabulkuToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles NahraditTabulkuToolStripMenuItem1.Click
        If MsgBox("Opravdu nahradit celou tabulku databází liquidů?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

            Listview1.Items.Clear()

            'Vytvoření datasetu
            Dim ds As New DataSet()
            Dim dt As New DataTable()
            Dim dir As String = System.IO.Directory.GetCurrentDirectory()

            dt.Columns.Add("Vyrobce")
            dt.Columns.Add("Nazev")
            dt.Columns.Add("Obsah nikotinu")
            dt.Columns.Add("Text")
            dt.Columns.Add("Hodnoceni")

            ds.Tables.Add(dt)

            If Not IO.File.Exists(dir & "/" & "Liquids.dat") Then
                MsgBox("Databáze liquidů nebyla nalezena", MsgBoxStyle.Critical)
                Exit Sub
            End If

            Dim settings As New Xml.XmlReaderSettings()
            settings.DtdProcessing = Xml.DtdProcessing.Prohibit
            settings.XmlResolver = Nothing
            Using reader As Xml.XmlReader = Xml.XmlReader.Create(dir & "/" & "Liquids.dat", settings)
                dt.ReadXml(reader)
            End Using

            For i As Integer = 0 To dt.Rows.Count - 1
                Dim item As New ListViewItem
                Dim nazev As String = dt.Rows(i)("Vyrobce") & " - " & dt.Rows(i)("Nazev") & " " & "(" & dt.Rows(i)("Obsah nikotinu") & " mg/ml)"
                item.Text = nazev
                item.SubItems.Add(10)
                item.SubItems.Add(10)
                item.SubItems.Add(0)
                item.SubItems.Add(100)
                Me.Listview1.Items.Add(item)
            Next

            Me.Listview1.Refresh()
            ulozto()
            Me.GroupBox1.Enabled = False
            Me.GroupBox1.Text = "Liquid"

            Me.Label1.Enabled = False
            Me.Label2.Enabled = False
            Me.Label3.Enabled = False
            Me.Label4.Enabled = False
            Me.Label5.Enabled = False
            Me.Label6.Enabled = False

            Me.NumericUpDown3.Value = 0

            Me.NumericUpDown1.Enabled = False
            Me.NumericUpDown2.Enabled = False
            Me.NumericUpDown3.Enabled = False

            Me.Button1.Enabled = False
            Me.Button2.Enabled = False
            Me.Button3.Enabled = False
            Me.OFF1.Enabled = False
            Me.ToolStripButton3.Enabled = False
            Me.BtNedit.Enabled = False

            updatniStatus()
        End If
    End Sub

    ''' <summary>
    ''' Switches the chart to millilitres. The two mode buttons are enabled opposite each other, so
    ''' only the mode not currently shown can be chosen.
    ''' </summary>
    Private Sub ZobrazitMl_Click(sender As System.Object, e As System.EventArgs) Handles ZobrazitMl.Click

        ZobrazitMl.Enabled = False
        Zobrazitproc.Enabled = True
        zobraziMililitry = True

        vykresliGraf()
    End Sub

    Private Sub Zobrazitproc_Click(sender As System.Object, e As System.EventArgs) Handles Zobrazitproc.Click
        Zobrazitproc.Enabled = False
        ZobrazitMl.Enabled = True
        zobraziMililitry = False

        vykresliGraf()
    End Sub

    ''' <summary>
    ''' Adds the names returned in the dialog's vybrane array as full rows (10, 10, 0, 100). Unlike
    ''' the database import, these rows are not saved here, only by a later ulozto call. Any
    ''' exception, including one from reading vybrane, is silently ignored.
    ''' </summary>
    Private Sub PřidatJenVybranéLiquidyToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PřidatJenVybranéLiquidyToolStripMenuItem.Click
        Try
            Dim newForm As New pridatNektereLiquidy

            'Show the settings form
            newForm.ShowDialog()

            ' The dialog's return value is not checked; only the contents of vybrane decide what
            ' is added.
            If newForm.vybrane.Length < 1 Then Exit Sub
            Dim i As Integer
            For i = 0 To newForm.vybrane.Length - 1
                Dim item As New ListViewItem
                item.Text = newForm.vybrane(i)
                item.SubItems.Add(10)
                item.SubItems.Add(10)
                item.SubItems.Add(0)
                item.SubItems.Add(100)
                Me.Listview1.Items.Add(item)
            Next

            updatniStatus()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Renames the selected row through the settings dialog with the amount fields hidden. Only the
    ''' name text changes, so the row's amounts, percentage and colour stay as they were.
    ''' ListView1_DoubleClick runs the same flow.
    ''' </summary>
    Private Sub BtNedit_Click(sender As System.Object, e As System.EventArgs) Handles BtNedit.Click
        'Jestli je označena nějaká položka
        If Not (Me.Listview1.SelectedItems.Count >= 1) Then Exit Sub

        Dim nazev As String = Me.Listview1.SelectedItems(0).Text

        'Show the settings form
        Dim newForm As New dialogStatLiq
        newForm.Text = "Přejmenování liquidu: " & nazev
        newForm.numMnozstvi.Visible = False
        newForm.Label5.Visible = False
        newForm.Label6.Visible = False
        If newForm.ShowDialog = Windows.Forms.DialogResult.OK Then
            'And then
            Dim item As String = newForm.txbVyrobce.Text & " - " & newForm.txbJmeno.Text & " (" & newForm.numObsah.Value.ToString & " mg/ml)"

            Me.Listview1.SelectedItems(0).Text = item
            Me.Listview1.Refresh()
            updatniStatus()
        End If
    End Sub
    ''' <summary>
    ''' Each palette handler sets the palette and stores its name in barvy for the next save. The
    ''' stored strings must match the names nactito compares against, including the spelling
    ''' "GrayScale".
    ''' </summary>
    Private Sub BrightToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles BrightToolStripMenuItem.Click
        Me.Chart1.Series.Item(0).Palette = DataVisualization.Charting.ChartColorPalette.Bright
        barvy = "Bright"
    End Sub

    Private Sub GrayscaleToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles GrayscaleToolStripMenuItem.Click
        Me.Chart1.Series.Item(0).Palette = DataVisualization.Charting.ChartColorPalette.Grayscale
        barvy = "GrayScale"
    End Sub

    Private Sub ExcelToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExcelToolStripMenuItem.Click
        Me.Chart1.Series.Item(0).Palette = DataVisualization.Charting.ChartColorPalette.Excel
        barvy = "Excel"
    End Sub

    Private Sub LightToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles LightToolStripMenuItem.Click
        Me.Chart1.Series.Item(0).Palette = DataVisualization.Charting.ChartColorPalette.Light
        barvy = "Light"
    End Sub

    Private Sub PastelToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PastelToolStripMenuItem.Click
        Me.Chart1.Series.Item(0).Palette = DataVisualization.Charting.ChartColorPalette.Pastel
        barvy = "Pastel"
    End Sub

    Private Sub EarthTonesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EarthTonesToolStripMenuItem.Click
        Me.Chart1.Series.Item(0).Palette = DataVisualization.Charting.ChartColorPalette.EarthTones
        barvy = "EarthTones"
    End Sub

    Private Sub SemiTransparentToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SemiTransparentToolStripMenuItem.Click
        Me.Chart1.Series.Item(0).Palette = DataVisualization.Charting.ChartColorPalette.SemiTransparent
        barvy = "SemiTransparent"
    End Sub

    Private Sub BerryToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles BerryToolStripMenuItem.Click
        Me.Chart1.Series.Item(0).Palette = DataVisualization.Charting.ChartColorPalette.Berry
        barvy = "Berry"
    End Sub

    Private Sub ChocolateToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ChocolateToolStripMenuItem.Click
        Me.Chart1.Series.Item(0).Palette = DataVisualization.Charting.ChartColorPalette.Chocolate
        barvy = "Chocolate"
    End Sub

    Private Sub FireToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FireToolStripMenuItem.Click
        Me.Chart1.Series.Item(0).Palette = DataVisualization.Charting.ChartColorPalette.Fire
        barvy = "Fire"
    End Sub

    Private Sub SeaGreanToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SeaGreanToolStripMenuItem.Click
        Me.Chart1.Series.Item(0).Palette = DataVisualization.Charting.ChartColorPalette.SeaGreen
        barvy = "SeaGreen"
    End Sub

    Private Sub BrightPastelToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles BrightPastelToolStripMenuItem.Click
        Me.Chart1.Series.Item(0).Palette = DataVisualization.Charting.ChartColorPalette.BrightPastel
        barvy = "BrightPastel"
    End Sub

    Private Sub ToolStrip1_ItemClicked(sender As System.Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked

    End Sub

    ''' <summary>
    ''' Exports through exportToWord on Listview1 only when the list has rows. Any exception is
    ''' replaced by a generic error message, so the underlying cause is not shown.
    ''' </summary>
    Private Sub ToolStripButton5_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton5.Click

        Try
            If Listview1.Items.Count < 1 Then
                MsgBox("V tabulce nejsou žádné záznamy!", MsgBoxStyle.Exclamation, "Export do wordu nelze provést")
                Exit Sub
            End If

            Me.Listview1.exportToWord()

        Catch ex As Exception
            MsgBox("Něco se pokazilo:(", MsgBoxStyle.Critical, "Chyba")
        End Try

    End Sub

    ''' <summary>
    ''' Double-clicking a row opens the same rename flow as BtNedit_Click, with the amount fields
    ''' hidden and only the name replaced.
    ''' </summary>
    Private Sub ListView1_DoubleClick(sender As System.Object, e As System.EventArgs) Handles Listview1.DoubleClick
        'Jestli je označena nějaká položka
        If Not (Me.Listview1.SelectedItems.Count >= 1) Then Exit Sub

        Dim nazev As String = Me.Listview1.SelectedItems(0).Text

        'Show the settings form
        Dim newForm As New dialogStatLiq
        newForm.Text = "Přejmenování liquidu: " & nazev
        newForm.numMnozstvi.Visible = False
        newForm.Label5.Visible = False
        newForm.Label6.Visible = False
        If newForm.ShowDialog = Windows.Forms.DialogResult.OK Then
            'And then
            Dim item As String = newForm.txbVyrobce.Text & " - " & newForm.txbJmeno.Text & " (" & newForm.numObsah.Value.ToString & " mg/ml)"

            Me.Listview1.SelectedItems(0).Text = item
            Me.Listview1.Refresh()
            updatniStatus()
        End If
    End Sub

    ''' <summary>
    ''' This event also fires when a row is deselected. With nothing selected the buttons that act
    ''' on the selected row are disabled, the handler returns, and the panel keeps the values of
    ''' the last row.
    ''' </summary>
    Private Sub ListView1_ItemSelectionChanged(sender As System.Object, e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles Listview1.ItemSelectionChanged
        Try
            If Not Me.Listview1.SelectedItems.Count > 0 Then
                Me.Button1.Enabled = False
                Me.Button2.Enabled = False
                Me.Button3.Enabled = False
                Me.OFF1.Enabled = False
                Me.ToolStripButton3.Enabled = False
                Exit Sub
            End If

            Me.GroupBox1.Enabled = True
            Me.GroupBox1.Text = Me.Listview1.SelectedItems(0).Text

            Me.Label1.Enabled = True
            Me.Label2.Enabled = True
            Me.Label3.Enabled = True
            Me.Label4.Enabled = True
            Me.Label5.Enabled = True
            Me.Label6.Enabled = True


            ' NumericUpDown2's Maximum is set to the total before its Value, and NumericUpDown3's
            ' Maximum to the remainder after, so a remainder above the previously selected row's
            ' total is accepted. These assignments raise the ValueChanged handlers, which is why
            ' the apply buttons are disabled again below. Any exception here is swallowed, leaving
            ' the panel partly updated.
            Me.NumericUpDown1.Value = CDec(CDbl(Me.Listview1.SelectedItems(0).SubItems.Item(1).Text))
            Me.NumericUpDown2.Maximum = Me.NumericUpDown1.Value
            Me.NumericUpDown2.Value = CDec(CDbl(Me.Listview1.SelectedItems(0).SubItems.Item(2).Text))
            Me.NumericUpDown3.Maximum = Me.NumericUpDown2.Value

            Me.NumericUpDown1.Enabled = True
            Me.NumericUpDown2.Enabled = True
            Me.NumericUpDown3.Enabled = True

            Me.Button1.Enabled = False
            Me.Button2.Enabled = False
            Me.Button3.Enabled = False
            Me.OFF1.Enabled = True
            Me.ToolStripButton3.Enabled = True
            Me.BtNedit.Enabled = True

            ' Redraws the chart, which also moves its cursor to the newly selected row.
            updatniStatus()
        Catch ex As Exception
        End Try
    End Sub
End Class
