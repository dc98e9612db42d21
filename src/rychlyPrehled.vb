''' <summary>
''' Keeps nine input values in the file dataqw.dat in the current working directory, shows them on
''' this form and recomputes five result boxes whenever an input changes. On load, the file is
''' created, or rebuilt with default values if it is empty, and then read line by line into the
''' controls. On close, uloz writes the same nine values back in the same order, so the reads in
''' Load, both default blocks and uloz must stay in step. The change handlers call spocitej, which
''' derives a day count from the picked date, a cost total chosen by the radio buttons, a savings
''' figure and their difference. spocitej catches every exception, so a failing step leaves the
''' boxes it has not yet written with their previous text.
''' </summary>
Public Class rychlyPrehled

    Private Sub rychlyPrehled_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        uloz()
    End Sub

    Private Sub rychlyPrehled_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim vcera As Date = DateAdd(DateInterval.Day, -1, Today)

        ' nastaveni do formulare
        RadioButtonCelkoveNaklady.Checked = True

        ' vytvoreni dat souboru -Kontrola existence a jeji velikosti
        Dim cesta As String
        ' The reader and uloz open the bare name "dataqw.dat", which also resolves against the
        ' current directory, so all three refer to the same file.
        cesta = System.IO.Directory.GetCurrentDirectory() + "\dataqw.dat"
        ' The nine default lines follow the order the reader expects below. The second line is
        ' yesterday, because the date picker's handler rejects today and any later date.
        If Not System.IO.File.Exists(cesta) Then
            MsgBox("Neexistuje soubor s databazí. Vytvářím nový...", MsgBoxStyle.Critical)
            Dim fileX As System.IO.FileStream = System.IO.File.Create(cesta)
            fileX.Close()

            Dim objWriter As New System.IO.StreamWriter(cesta)
            objWriter.WriteLine(20)
            objWriter.WriteLine(vcera)
            objWriter.WriteLine(65)
            objWriter.WriteLine(20)
            objWriter.WriteLine(5000)
            objWriter.WriteLine(100)
            objWriter.WriteLine(10)
            objWriter.WriteLine(4)
            objWriter.WriteLine(1800)
            objWriter.Close()
        End If
        ' A file that exists but has zero length would make every ReadLine return Nothing, so it
        ' is rewritten with the same defaults as a missing file.
        Dim velkostSouboru As Integer = FileLen(cesta)
        If velkostSouboru < 1 Then
            MsgBox("Soubor s databází má nulovou velikost. Vytvářím nový...", MsgBoxStyle.Critical)
            Dim fileX As System.IO.FileStream = System.IO.File.Create(cesta)
            fileX.Close()

            Dim objWriter As New System.IO.StreamWriter(cesta)
            objWriter.WriteLine(20)
            objWriter.WriteLine(vcera)
            objWriter.WriteLine(65)
            objWriter.WriteLine(20)
            objWriter.WriteLine(5000)
            objWriter.WriteLine(100)
            objWriter.WriteLine(10)
            objWriter.WriteLine(4)
            objWriter.WriteLine(1800)
            objWriter.Close()
        End If

        ' načtení ze souboru
        Dim reader As New System.IO.StreamReader("dataqw.dat")
        ' Setting each Value raises that control's ValueChanged event, so spocitej runs while
        ' later fields still hold designer values. Its Catch absorbs any failure this causes, and
        ' the final call below recomputes once all nine are loaded.
        numUpDownPuvodneDenneVykourenoCigaret.Value = reader.ReadLine()
        DateTimePickerDatumPrechoduNaEkoureni.Value = reader.ReadLine()
        NumUpDownCenaKrabickyCigaret.Value = reader.ReadLine()
        NumUpDownPocetCigaretVkrabicce.Value = reader.ReadLine()

        MaskedTextBox1.Text = reader.ReadLine()

        NumericUpDownCenaLiquidu.Value = reader.ReadLine()
        NumericUpDownMnozstviLiquidu.Value = reader.ReadLine()
        NumericUpDownDenniSpotrebaLiquidu.Value = reader.ReadLine()

        MaskedTextBoxCenaHW.Text = reader.ReadLine()

        ' uzavření souboru
        reader.Close()

        ' Recomputes from the complete set of loaded values.
        spocitej()

    End Sub

    Sub spocitej()
        ' Declared outside the Try and left at 0 when neither radio button is checked.
        Dim celkoveNaklady As Integer
        Try
            Dim datumEK As Date
            Dim datumDnes As Date
            Dim cenaCigaret As Integer
            Dim pocetKusuVBalicku As Integer
            Dim dny As Integer
            Dim dennePuvodneCigaret As Integer
            Dim usetrene As Double

            dennePuvodneCigaret = Convert.ToInt32(numUpDownPuvodneDenneVykourenoCigaret.Value) ' XX,0
            ' The round trip through a short date string drops the time of day, so DateDiff below
            ' counts whole calendar days.
            datumEK = DateTimePickerDatumPrechoduNaEkoureni.Value.ToShortDateString() ' 12.3.2015 0:0.0
            cenaCigaret = Convert.ToInt32(NumUpDownCenaKrabickyCigaret.Value) ' XX,0
            pocetKusuVBalicku = Convert.ToInt32(NumUpDownPocetCigaretVkrabicce.Value) ' XX,0
            datumDnes = Today

            ' DateDiff counts day boundaries crossed. A picked date of yesterday gives dny = 1.
            dny = DateDiff(DateInterval.Day, datumEK, datumDnes)

            If RadioButtonCelkoveNaklady.Checked = True Then
                ' Converts the text implicitly to Integer. Empty or non-numeric text throws here,
                ' before any output box is written.
                celkoveNaklady = MaskedTextBox1.Text
            End If
            If RadioButton1.Checked = True Then
                ' Per-day cost is price ÷ quantity × daily amount. For example, 100 / 10 × 4 = 40.
                ' A quantity of 0 makes the Decimal division throw.
                Dim denneZaLiquid As Decimal = (NumericUpDownCenaLiquidu.Value / NumericUpDownMnozstviLiquidu.Value) * NumericUpDownDenniSpotrebaLiquidu.Value

                ' Hardware price plus days × daily cost. For example, 1800 + 30 × 40 = 3000.
                ' Convert.ToInt32 rounds the Decimal result to the nearest integer.
                celkoveNaklady = Convert.ToInt32(CInt(MaskedTextBoxCenaHW.Text) + (dny * denneZaLiquid))
            End If

            TextBox5.Text = Math.Round(dny) ' pocet dni
            TextBox1.Text = Math.Round(celkoveNaklady) ' Naklady celkem za E-kouření
            ' VB "/" on Integers yields a Double, so the per-unit price keeps its fraction. For
            ' example, 65 / 20 × 20 per day over 30 days = 1950.
            usetrene = Math.Round(dny * (cenaCigaret / pocetKusuVBalicku * dennePuvodneCigaret)) ' ušetřené množství
            TextBox2.Text = usetrene.ToString ' Ušetřené náklady na Pyro kouření
            ' The sign is read back from the box text: red for negative, green for positive, black
            ' for zero.
            If CInt(TextBox2.Text) < 0 Then
                TextBox2.ForeColor = Drawing.Color.Red
            ElseIf CInt(TextBox2.Text) > 0 Then
                TextBox2.ForeColor = Drawing.Color.Green
            Else
                TextBox2.ForeColor = Drawing.Color.Black
            End If
            ' Net result is savings minus the cost total. For example, 1950 − 3000 = −1050, shown
            ' in red.
            TextBox3.Text = Math.Round(usetrene - celkoveNaklady) ' Ušetřeno
            If CInt(TextBox3.Text) < 0 Then
                TextBox3.ForeColor = Drawing.Color.Red
            ElseIf CInt(TextBox3.Text) > 0 Then
                TextBox3.ForeColor = Drawing.Color.Green
            Else
                TextBox3.ForeColor = Drawing.Color.Black
            End If

            TextBox4.Text = Math.Round(dny * dennePuvodneCigaret) ' nevykouřeno cigaret


        Catch ex As Exception
        End Try
    End Sub


    Private Sub numUpDownPuvodneDenneVykourenoCigaret_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numUpDownPuvodneDenneVykourenoCigaret.ValueChanged
        spocitej()
    End Sub

    Private Sub DateTimePickerDatumPrechoduNaEkoureni_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePickerDatumPrechoduNaEkoureni.ValueChanged
        ' Today is midnight, so any picker value later on the current day also takes this branch,
        ' not only future dates.
        If DateTimePickerDatumPrechoduNaEkoureni.Value > Today Then
            MsgBox("Vidíš do budoucnosti?", MsgBoxStyle.Critical)
            ' Resetting the value raises ValueChanged again with yesterday, which passes both
            ' checks and calls spocitej. The Exit Sub therefore does not skip the recompute.
            DateTimePickerDatumPrechoduNaEkoureni.Value = DateAdd(DateInterval.Day, -1, Today)
            Exit Sub
        End If
        If DateTimePickerDatumPrechoduNaEkoureni.Value = Today Then
            MsgBox("Datum musí být alespoň včerejší", MsgBoxStyle.Critical)
            DateTimePickerDatumPrechoduNaEkoureni.Value = DateAdd(DateInterval.Day, -1, Today)
            Exit Sub
        End If
        spocitej()
    End Sub

    Private Sub NumUpDownCenaKrabickyCigaret_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumUpDownCenaKrabickyCigaret.ValueChanged
        spocitej()
    End Sub

    Private Sub NumUpDownPocetCigaretVkrabicce_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumUpDownPocetCigaretVkrabicce.ValueChanged
        spocitej()
    End Sub

    ''' <summary>
    ''' A rejected keystroke also triggers a recompute, alongside the TextChanged handler below.
    ''' </summary>
    Private Sub MaskedTextBox1_MaskInputRejected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles MaskedTextBox1.MaskInputRejected
        spocitej()
    End Sub

    Private Sub NumericUpDownCenaLiquidu_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownCenaLiquidu.ValueChanged
        spocitej()
    End Sub

    Private Sub NumericUpDownMnozstviLiquidu_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownMnozstviLiquidu.ValueChanged
        spocitej()
    End Sub

    Private Sub NumericUpDownDenniSpotrebaLiquidu_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownDenniSpotrebaLiquidu.ValueChanged
        spocitej()
    End Sub

    Private Sub MaskedTextBoxCenaHW_MaskInputRejected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles MaskedTextBoxCenaHW.MaskInputRejected
        spocitej()
    End Sub

    ''' <summary>
    ''' Runs on both checking and unchecking because it never tests Checked. spocitej reads Checked
    ''' itself to choose the cost mode.
    ''' </summary>
    Private Sub RadioButtonCelkoveNaklady_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCelkoveNaklady.CheckedChanged
        RadioButtonCelkoveNaklady.ForeColor = Drawing.Color.Black
        RadioButton1.ForeColor = Drawing.Color.Gray
        MaskedTextBox1.Enabled = True
        Label6.Enabled = True
        NumericUpDownCenaLiquidu.Enabled = False
        Label7.Enabled = False
        NumericUpDownMnozstviLiquidu.Enabled = False
        Label8.Enabled = False
        NumericUpDownDenniSpotrebaLiquidu.Enabled = False
        Label9.Enabled = False
        Label10.Enabled = False
        Label11.Enabled = False
        MaskedTextBoxCenaHW.Enabled = False
        Label12.Enabled = False
        spocitej()
    End Sub

    ''' <summary>
    ''' Mirror of the handler above: enables the liquid and hardware inputs and disables the single
    ''' total box.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        RadioButtonCelkoveNaklady.ForeColor = Drawing.Color.Gray
        RadioButton1.ForeColor = Drawing.Color.Black
        MaskedTextBox1.Enabled = False
        Label6.Enabled = False
        NumericUpDownCenaLiquidu.Enabled = True
        Label7.Enabled = True
        NumericUpDownMnozstviLiquidu.Enabled = True
        Label8.Enabled = True
        NumericUpDownDenniSpotrebaLiquidu.Enabled = True
        Label9.Enabled = True
        Label10.Enabled = True
        Label11.Enabled = True
        MaskedTextBoxCenaHW.Enabled = True
        Label12.Enabled = True
        spocitej()
    End Sub

    ''' <summary>
    ''' Closing raises FormClosing, which saves through uloz.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Overwrites the whole file on every close, writing the current control values.
    ''' </summary>
    Private Sub uloz()

        ' Setting the attributes to zero removes flags such as read-only, so that the writer below
        ' can replace the file.
        If System.IO.File.Exists("dataqw.dat") Then
            System.IO.File.SetAttributes("dataqw.dat", CType(0, IO.FileAttributes))
        End If

        ' Uložení z formuláře do souboru
        Dim writer As New System.IO.StreamWriter("dataqw.dat")

        ' The order must match the reads in Load. The date is written in the current culture's
        ' default format and parsed back under the same culture on the next load.
        writer.WriteLine(numUpDownPuvodneDenneVykourenoCigaret.Value)
        writer.WriteLine(DateTimePickerDatumPrechoduNaEkoureni.Value)
        writer.WriteLine(NumUpDownCenaKrabickyCigaret.Value)
        writer.WriteLine(NumUpDownPocetCigaretVkrabicce.Value)

        writer.WriteLine(MaskedTextBox1.Text)

        writer.WriteLine(NumericUpDownCenaLiquidu.Value)
        writer.WriteLine(NumericUpDownMnozstviLiquidu.Value)
        writer.WriteLine(NumericUpDownDenniSpotrebaLiquidu.Value)

        writer.WriteLine(MaskedTextBoxCenaHW.Text)
        writer.Close()
    End Sub

    ''' <summary>
    ''' Any edit to the total box recomputes at once. Partial text that fails conversion is absorbed
    ''' by the Catch in spocitej.
    ''' </summary>
    Private Sub MaskedTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaskedTextBox1.TextChanged
        spocitej()
    End Sub

    ''' <summary>
    ''' Same as above for the hardware price box, whose text spocitej reads only when RadioButton1
    ''' is checked.
    ''' </summary>
    Private Sub MaskedTextBoxCenaHW_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaskedTextBoxCenaHW.TextChanged
        spocitej()
    End Sub
End Class
