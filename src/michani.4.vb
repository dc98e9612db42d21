' Event handlers for a mixing form: the required PG, VG and water percentages keep each other
' summing to 100 by recomputing one partner from the other two, the nicotine pair keeps the
' required strength at or below the base, and each of these edits ends with a call to spocitej.
' The shared flag prepinac is raised around bulk updates (resetting to defaults, loading a
' recipe), so the rebalancing handlers return early while controls are filled one by one; it is
' then lowered before a single final spocitej. Recipes are saved and loaded as a one-row DataTable
' written to and read from XML, with the same column list built on both sides. Printing shows a
' print dialog for PrintDocument1 and puts its print controller back afterwards.
Partial Public Class michani
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps PG + VG + water at 100 by giving VG whatever PG and water leave: PG 70 and water 10
    ''' make VG 20. Writing VG raises VG's own handler, and whichever branch runs there computes the
    ''' value the field already holds, so the write changes nothing and the chain stops.
    ''' </summary>
    Private Sub nudPGprocentPozadovano_ValueChanged(sender As System.Object, e As System.EventArgs) Handles nudPGprocentPozadovano.ValueChanged
        Try

            'Zabránení zacyklení
            If prepinac = True Then
                Return
            End If

            'proměnné
            Dim Voda As Integer = Convert.ToInt32(nudVodaPozadovano.Value)
            Dim PG As Integer = Convert.ToInt32(nudPGprocentPozadovano.Value)
            Dim VG As Integer = Convert.ToInt32(nudVGprocentPozadovano.Value)

            'Pokud se VG nerovná nule
            If VG > 0 Then
                VG = 100 - PG - Voda
                ' An out-of-range result makes this assignment throw and sends control to the
                ' catch block. For example, PG 95 with water 10 gives -5 where the control allows
                ' no negatives.
                nudVGprocentPozadovano.Value = VG

            Else
                VG = 100 - PG - Voda
                nudVGprocentPozadovano.Value = VG

            End If

        Catch ex As Exception

            'proměnné
            Dim Voda As Integer = Convert.ToInt32(nudVodaPozadovano.Value)
            ' The catch path reads the controls again and applies the same rules as the try block,
            ' holding each result inside its control's range; keep both in step.
            Dim PG As Integer = Convert.ToInt32(nudPGprocentPozadovano.Value)
            Dim VG As Integer = Convert.ToInt32(nudVGprocentPozadovano.Value)

            'Pokud se VG nerovná nule
            If VG > 0 Then
                VG = 100 - PG - Voda
                ' Once a value is clamped, the three fields can add up to something other than
                ' 100. For example, -5 held at 0 next to PG 95 and water 10 gives 105.
                nudVGprocentPozadovano.Value = vRozsahu(nudVGprocentPozadovano, VG)

            Else
                VG = 100 - PG - Voda
                nudVGprocentPozadovano.Value = vRozsahu(nudVGprocentPozadovano, VG)

            End If

        End Try

        ' Runs after either the try or the catch, so the result is refreshed even when the
        ' rebalance failed; the early Return above skips it, because Return inside Try leaves the
        ' method.
        spocitej()
    End Sub

    ''' <summary>
    ''' After a VG change, PG is adjusted first; water is adjusted only when PG is 0 and water is
    ''' above 0; with both at 0, PG takes the whole remainder. Example: PG 40, VG 50, water 10, then
    ''' VG raised to 60, so PG becomes 30.
    ''' </summary>
    Private Sub nudVGprocentPozadovano_ValueChanged(sender As System.Object, e As System.EventArgs) Handles nudVGprocentPozadovano.ValueChanged
        Try

            'Zabránení zacyklení
            If prepinac = True Then
                Return
            End If

            'Proměnné
            Dim Voda As Integer = Convert.ToInt32(nudVodaPozadovano.Value)
            Dim PG As Integer = Convert.ToInt32(nudPGprocentPozadovano.Value)
            Dim VG As Integer = Convert.ToInt32(nudVGprocentPozadovano.Value)

            'Pokud se PG nerovná nule
            If PG > 0 Then
                PG = 100 - VG - Voda
                nudPGprocentPozadovano.Value = PG

                'Pokud se voda nerovná nule
            ElseIf Voda > 0 Then
                Voda = 100 - PG - VG
                nudVodaPozadovano.Value = Voda

            Else
                ' Reached only with PG and water both 0, so PG becomes 100 - VG.
                PG = 100 - Voda - VG
                nudPGprocentPozadovano.Value = PG

            End If

        Catch ex As Exception
            'Proměnné
            Dim Voda As Integer = Convert.ToInt32(nudVodaPozadovano.Value)
            ' Catch path with the same rules as the try block, each result held inside its
            ' control's range; keep both in step.
            Dim VG As Integer = Convert.ToInt32(nudVGprocentPozadovano.Value)
            Dim PG As Integer = Convert.ToInt32(nudPGprocentPozadovano.Value)

            'Pokud se PG nerovná nule
            If PG > 0 Then
                PG = 100 - VG - Voda
                nudPGprocentPozadovano.Value = vRozsahu(nudPGprocentPozadovano, PG)

                'Pokud se voda nerovná nule
            ElseIf Voda > 0 Then
                Voda = 100 - PG - VG
                nudVodaPozadovano.Value = vRozsahu(nudVodaPozadovano, Voda)

            Else
                PG = 100 - Voda - VG
                nudPGprocentPozadovano.Value = vRozsahu(nudPGprocentPozadovano, PG)

            End If
        End Try

        spocitej()
    End Sub

    ''' <summary>
    ''' After a water change, VG absorbs the difference if it is above 0, otherwise PG if it is
    ''' above 0, otherwise VG anyway. Example: PG 50, VG 50, water set to 10 gives VG 40.
    ''' </summary>
    Private Sub nudVodaPozadovano_ValueChanged(sender As System.Object, e As System.EventArgs) Handles nudVodaPozadovano.ValueChanged
        Try

            'Zabránení zacyklení
            If prepinac = True Then
                Return
            End If
            'Proměnné
            Dim Voda As Integer = Convert.ToInt32(nudVodaPozadovano.Value)
            Dim VG As Integer = Convert.ToInt32(nudVGprocentPozadovano.Value)
            Dim PG As Integer = Convert.ToInt32(nudPGprocentPozadovano.Value)

            'Pokud se VG nerovná nule
            If VG > 0 Then
                VG = 100 - PG - Voda
                nudVGprocentPozadovano.Value = VG

                'Pokud se PG nerovná nule
            ElseIf PG > 0 Then
                PG = 100 - VG - Voda
                nudPGprocentPozadovano.Value = PG

            Else
                ' Both PG and VG are 0 here, so VG becomes 100 - water.
                VG = 100 - PG - Voda
                nudVGprocentPozadovano.Value = VG

            End If


        Catch ex As Exception
            'Proměnné
            Dim Voda As Integer = Convert.ToInt32(nudVodaPozadovano.Value)
            ' Catch path with the same rules as the try block, each result held inside its
            ' control's range; keep both in step.
            Dim VG As Integer = Convert.ToInt32(nudVGprocentPozadovano.Value)
            Dim PG As Integer = Convert.ToInt32(nudPGprocentPozadovano.Value)

            'Pokud se VG nerovná nule
            If VG > 0 Then
                VG = 100 - PG - Voda
                nudVGprocentPozadovano.Value = vRozsahu(nudVGprocentPozadovano, VG)

                'Pokud se PG nerovná nule
            ElseIf PG > 0 Then
                PG = 100 - VG - Voda
                nudPGprocentPozadovano.Value = vRozsahu(nudPGprocentPozadovano, PG)

            Else
                VG = 100 - PG - Voda
                nudVGprocentPozadovano.Value = vRozsahu(nudVGprocentPozadovano, VG)

            End If


        End Try

        spocitej()
    End Sub

    ''' <summary>
    ''' Flavour percentages need no rebalancing and have no prepinac check, so they run spocitej
    ''' even while a reset or load has the flag raised.
    ''' </summary>
    Private Sub nudAroma1Procent_ValueChanged(sender As System.Object, e As System.EventArgs) Handles nudAroma1Procent.ValueChanged
        spocitej()
    End Sub

    Private Sub nudAroma2Procent_ValueChanged(sender As System.Object, e As System.EventArgs) Handles nudAroma2Procent.ValueChanged
        spocitej()
    End Sub

    Private Sub nudAroma3Procent_ValueChanged(sender As System.Object, e As System.EventArgs) Handles nudAroma3Procent.ValueChanged
        spocitej()
    End Sub

    Private Sub nudAroma4Procent_ValueChanged(sender As System.Object, e As System.EventArgs) Handles nudAroma4Procent.ValueChanged
        spocitej()
    End Sub

    Private Sub nudAroma5Procent_ValueChanged(sender As System.Object, e As System.EventArgs) Handles nudAroma5Procent.ValueChanged
        spocitej()
    End Sub

    ''' <summary>
    ''' Base nicotine bounds the required nicotine: lowering the base from 36 to 12 while 16 is
    ''' required pulls the requirement down to 12. That write raises the requirement's handler,
    ''' which runs spocitej as well.
    ''' </summary>
    Private Sub nudNikotin_ValueChanged(sender As System.Object, e As System.EventArgs) Handles nudNikotin.ValueChanged
        ' Zabrání přetečení 
        If prepinac = True Then
            Return
        End If

        If nudNikotin.Value < nudPozadovanyObsahNikotinu.Value Then
            nudPozadovanyObsahNikotinu.Value = nudNikotin.Value
        End If

        spocitej()
    End Sub

    ''' <summary>
    ''' Guarded like the others, so a bulk update does not run spocitej once per field.
    ''' </summary>
    Private Sub nudKapek_ValueChanged(sender As System.Object, e As System.EventArgs) Handles nudKapek.ValueChanged
        ' Zabrání přetečení 
        If prepinac = True Then
            Return
        End If
        spocitej()
    End Sub

    ''' <summary>
    ''' A requirement above the base is snapped back to it, so 40 typed against a base of 36 becomes
    ''' 36. The reassignment re-enters this handler, which finds the two equal and only runs
    ''' spocitej. spocitej therefore runs twice for such an edit.
    ''' </summary>
    Private Sub nudPozadovanyObsahNikotinu_ValueChanged(sender As System.Object, e As System.EventArgs) Handles nudPozadovanyObsahNikotinu.ValueChanged
        ' Zabrání přetečení
        If prepinac = True Then
            Return
        End If

        If nudNikotin.Value < nudPozadovanyObsahNikotinu.Value Then
            nudPozadovanyObsahNikotinu.Value = nudNikotin.Value
        End If

        spocitej()
    End Sub

    Private Sub nudPozadovaneMnozstvi_ValueChanged(sender As System.Object, e As System.EventArgs) Handles nudPozadovaneMnozstvi.ValueChanged
        ' Zabrání přetečení
        If prepinac = True Then
            Return
        End If

        spocitej()
    End Sub

    ''' <summary>
    ''' After the user confirms, every input goes back to its default with prepinac raised. The
    ''' PG/VG/water and nicotine handlers then neither rebalance nor cap against fields not yet
    ''' reset; only the flavour handlers still run spocitej meanwhile.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        ' Obnovení vychozích hodnot

        If MsgBox("Opravdu chceš nastavit výchozí hodnoty?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

            ' prepinac, aby nehlásilo chyby
            prepinac = True

            nudPGprocent.Value = 50
            nudVGprocent.Value = 50
            nudNikotin.Value = 36
            nudKapek.Value = 20
            nudVoda.Value = 0

            txbAroma1.Text = "Esence1"
            txbAroma2.Text = "Esence2"
            txbAroma3.Text = "Esence3"
            txbAroma4.Text = "Esence4"
            txbAroma5.Text = "Esence5"

            nudPozadovanyObsahNikotinu.Value = 16
            nudPozadovaneMnozstvi.Value = 10
            ' The required defaults of 50/50/0 already sum to 100, since no handler rebalances
            ' them while the flag is raised.
            nudPGprocentPozadovano.Value = 50
            nudVGprocentPozadovano.Value = 50
            nudVodaPozadovano.Value = 0

            ' A flavour count of 0 goes with disabling and hiding all five flavour rows below.
            nudPocetAromat.Value = 0
            nudAroma1Procent.Value = 0
            nudAroma2Procent.Value = 0
            nudAroma3Procent.Value = 0
            nudAroma4Procent.Value = 0
            nudAroma5Procent.Value = 0

            A1PG.Value = 100
            A2PG.Value = 100
            A3PG.Value = 100
            A4PG.Value = 100
            A5PG.Value = 100

            A1VG.Value = 0
            A2VG.Value = 0
            A3VG.Value = 0
            A4VG.Value = 0
            A5VG.Value = 0

            txbkomentar.Text = ""
            txbJmeno.Text = ""

            GBaroma.Enabled = False
            LabelAroma1.Enabled = False
            LabelAroma2.Enabled = False
            LabelAroma3.Enabled = False
            LabelAroma4.Enabled = False
            LabelAroma5.Enabled = False

            LabelAroma1procento.Enabled = False
            LabelAroma2procento.Enabled = False
            LabelAroma3procento.Enabled = False
            LabelAroma4procento.Enabled = False
            LabelAroma5procento.Enabled = False

            txbAroma1.Enabled = False
            txbAroma2.Enabled = False
            txbAroma3.Enabled = False
            txbAroma4.Enabled = False
            txbAroma5.Enabled = False

            nudAroma1Procent.Enabled = False
            nudAroma2Procent.Enabled = False
            nudAroma3Procent.Enabled = False
            nudAroma4Procent.Enabled = False
            nudAroma5Procent.Enabled = False

            lblAroma1.Visible = False
            lblAroma2.Visible = False
            lblAroma3.Visible = False
            lblAroma4.Visible = False
            lblAroma5.Visible = False

            lblMnozstviAroma1.Visible = False
            lblMnozstviAroma2.Visible = False
            lblMnozstviAroma3.Visible = False
            lblMnozstviAroma4.Visible = False
            lblMnozstviAroma5.Visible = False

            lblKapekAroma1.Visible = False
            lblKapekAroma2.Visible = False
            lblKapekAroma3.Visible = False
            lblKapekAroma4.Visible = False
            lblKapekAroma5.Visible = False

            lblProcentAroma1.Visible = False
            lblProcentAroma2.Visible = False
            lblProcentAroma3.Visible = False
            lblProcentAroma4.Visible = False
            lblProcentAroma5.Visible = False

            gbVysledek.Text = "Výsledek:"

            ' Must be lowered before spocitej; if it stayed raised, every later edit would skip
            ' rebalancing and capping.
            prepinac = False

            spocitej()

        End If
    End Sub

    ''' <summary>
    ''' Builds the same column list that save_Click writes, reads the chosen XML file into it and
    ''' copies the first row into the controls. A column missing from this list would make the
    ''' matching Item lookup below throw.
    ''' </summary>
    Private Sub nacistRecept_Click(sender As System.Object, e As System.EventArgs) Handles nacistRecept.Click

        'proměnne
        Dim Dir As String = System.IO.Directory.GetCurrentDirectory()

        Dim myTable As New DataTable()
        Dim myData As New DataSet()

        myTable.Columns.Add("bazePG")
        myTable.Columns.Add("bazeVG")
        myTable.Columns.Add("bazeVoda")
        myTable.Columns.Add("bazeNikotin")
        myTable.Columns.Add("kapek")
        myTable.Columns.Add("pozNikotin")
        myTable.Columns.Add("pozMnozstvi")
        myTable.Columns.Add("pozPG")
        myTable.Columns.Add("pozVG")
        myTable.Columns.Add("pozVoda")
        myTable.Columns.Add("aromat")

        myTable.Columns.Add("a1N")
        myTable.Columns.Add("a1P")
        myTable.Columns.Add("a2N")
        myTable.Columns.Add("a2P")
        myTable.Columns.Add("a3N")
        myTable.Columns.Add("a3P")
        myTable.Columns.Add("a4N")
        myTable.Columns.Add("a4P")
        myTable.Columns.Add("a5N")
        myTable.Columns.Add("a5P")

        myTable.Columns.Add("koment")
        myTable.Columns.Add("jmeno")
        myTable.Columns.Add("autor")

        myTable.Columns.Add("A1PG")
        myTable.Columns.Add("A2PG")
        myTable.Columns.Add("A3PG")
        myTable.Columns.Add("A4PG")
        myTable.Columns.Add("A5PG")

        myTable.Columns.Add("A1VG")
        myTable.Columns.Add("A2VG")
        myTable.Columns.Add("A3VG")
        myTable.Columns.Add("A4VG")
        myTable.Columns.Add("A5VG")


        ' Adding the table to a DataSet gives it a default table name. save_Click's table gets the
        ' same name, so the row elements in the file match this table.
        myData.Tables.Add(myTable)

        OpenFileDialog1.InitialDirectory = Dir
        OpenFileDialog1.FileName = "default.mix"

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then

            ' Raised for the whole fill so that, for example, writing the required PG does not
            ' rewrite VG before the file's VG has been read.
            prepinac = True
            Try

                Dim settings As New System.Xml.XmlReaderSettings()
                ' The doctype is skipped and no resolver is given, so nothing outside the chosen
                ' file is fetched while it is read.
                settings.DtdProcessing = System.Xml.DtdProcessing.Ignore
                settings.XmlResolver = Nothing
                Using reader As System.Xml.XmlReader = System.Xml.XmlReader.Create(OpenFileDialog1.FileName, settings)
                    myTable.ReadXml(reader)
                End Using

                ' Only row 0 is used; each cell holds a string, which VB converts to the control's
                ' Decimal Value as it is assigned.
                nudPGprocent.Value = myTable.Rows(0).Item("bazePG")
                nudVGprocent.Value = myTable.Rows(0).Item("bazeVG")
                nudVoda.Value = myTable.Rows(0).Item("bazeVoda")
                nudNikotin.Value = myTable.Rows(0).Item("bazeNikotin")
                nudKapek.Value = myTable.Rows(0).Item("kapek")
                nudPozadovanyObsahNikotinu.Value = myTable.Rows(0).Item("pozNikotin")
                nudPozadovaneMnozstvi.Value = myTable.Rows(0).Item("pozMnozstvi")
                nudPGprocentPozadovano.Value = myTable.Rows(0).Item("pozPG")
                nudVGprocentPozadovano.Value = myTable.Rows(0).Item("pozVG")
                nudVodaPozadovano.Value = myTable.Rows(0).Item("pozVoda")
                nudPocetAromat.Value = myTable.Rows(0).Item("aromat")

                txbAroma1.Text = myTable.Rows(0).Item("a1N")
                nudAroma1Procent.Value = myTable.Rows(0).Item("a1P")
                txbAroma2.Text = myTable.Rows(0).Item("a2N")
                nudAroma2Procent.Value = myTable.Rows(0).Item("a2P")
                txbAroma3.Text = myTable.Rows(0).Item("a3N")
                nudAroma3Procent.Value = myTable.Rows(0).Item("a3P")
                txbAroma4.Text = myTable.Rows(0).Item("a4N")
                nudAroma4Procent.Value = myTable.Rows(0).Item("a4P")
                txbAroma5.Text = myTable.Rows(0).Item("a5N")
                nudAroma5Procent.Value = myTable.Rows(0).Item("a5P")
                txbkomentar.Text = myTable.Rows(0).Item("koment")
                txbJmeno.Text = myTable.Rows(0).Item("jmeno")

                ' A named recipe leaves the caption as it is here; only an empty name resets it.
                If txbJmeno.Text = "" Then gbVysledek.Text = "Výsledek:"

                A1PG.Value = myTable.Rows(0).Item("A1PG")
                A2PG.Value = myTable.Rows(0).Item("A2PG")
                A3PG.Value = myTable.Rows(0).Item("A3PG")
                A4PG.Value = myTable.Rows(0).Item("A4PG")
                A5PG.Value = myTable.Rows(0).Item("A5PG")

                A1VG.Value = myTable.Rows(0).Item("A1VG")
                A2VG.Value = myTable.Rows(0).Item("A2VG")
                A3VG.Value = myTable.Rows(0).Item("A3VG")
                A4VG.Value = myTable.Rows(0).Item("A4VG")
                A5VG.Value = myTable.Rows(0).Item("A5VG")

                ' The result table shows the loaded flavour names, as after a download.
                lblAroma1.Text = txbAroma1.Text
                lblAroma2.Text = txbAroma2.Text
                lblAroma3.Text = txbAroma3.Text
                lblAroma4.Text = txbAroma4.Text
                lblAroma5.Text = txbAroma5.Text
            Catch ex As Exception
                ' A file without a row, with a non-numeric cell or a value out of range stops
                ' here; the fields filled so far stay, and rebalancing comes back on below.
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            End Try

            ' Lowered whether or not the read succeeded, so a failed load does not leave the
            ' handlers muted.
            prepinac = False

            spocitej()

        End If

    End Sub

    ''' <summary>
    ''' Builds a one-row table with the same columns as nacistRecept_Click, copies every input into
    ''' it and writes it as XML to the chosen file. The autor column is written empty each time.
    ''' </summary>
    Private Sub save_Click(sender As System.Object, e As System.EventArgs) Handles save.Click
        '' Funkce pro uložení receptu do souboru

        Dim Dir As String = System.IO.Directory.GetCurrentDirectory()

        Dim myTable As New DataTable()
        Dim myData As New DataSet()

        myTable.Columns.Add("bazePG")
        myTable.Columns.Add("bazeVG")
        myTable.Columns.Add("bazeVoda")
        myTable.Columns.Add("bazeNikotin")
        myTable.Columns.Add("kapek")
        myTable.Columns.Add("pozNikotin")
        myTable.Columns.Add("pozMnozstvi")
        myTable.Columns.Add("pozPG")
        myTable.Columns.Add("pozVG")
        myTable.Columns.Add("pozVoda")
        myTable.Columns.Add("aromat")

        myTable.Columns.Add("a1N")
        myTable.Columns.Add("a1P")
        myTable.Columns.Add("a2N")
        myTable.Columns.Add("a2P")
        myTable.Columns.Add("a3N")
        myTable.Columns.Add("a3P")
        myTable.Columns.Add("a4N")
        myTable.Columns.Add("a4P")
        myTable.Columns.Add("a5N")
        myTable.Columns.Add("a5P")

        myTable.Columns.Add("koment")
        myTable.Columns.Add("jmeno")
        myTable.Columns.Add("autor")

        myTable.Columns.Add("A1PG")
        myTable.Columns.Add("A2PG")
        myTable.Columns.Add("A3PG")
        myTable.Columns.Add("A4PG")
        myTable.Columns.Add("A5PG")

        myTable.Columns.Add("A1VG")
        myTable.Columns.Add("A2VG")
        myTable.Columns.Add("A3VG")
        myTable.Columns.Add("A4VG")
        myTable.Columns.Add("A5VG")

        ' Rows.Add(0) creates the single row with 0 in the first column and the rest empty; every
        ' cell is overwritten below.
        myTable.Rows.Add(0)

        ' The columns are untyped, so each Decimal is stored in string form, which the load side
        ' converts back on assignment.
        myTable.Rows(0).Item("bazePG") = nudPGprocent.Value
        myTable.Rows(0).Item("bazeVG") = nudVGprocent.Value
        myTable.Rows(0).Item("bazeVoda") = nudVoda.Value
        myTable.Rows(0).Item("bazeNikotin") = nudNikotin.Value
        myTable.Rows(0).Item("kapek") = nudKapek.Value
        myTable.Rows(0).Item("pozNikotin") = nudPozadovanyObsahNikotinu.Value
        myTable.Rows(0).Item("pozMnozstvi") = nudPozadovaneMnozstvi.Value
        myTable.Rows(0).Item("pozPG") = nudPGprocentPozadovano.Value
        myTable.Rows(0).Item("pozVG") = nudVGprocentPozadovano.Value
        myTable.Rows(0).Item("pozVoda") = nudVodaPozadovano.Value
        myTable.Rows(0).Item("aromat") = nudPocetAromat.Value

        myTable.Rows(0).Item("a1N") = txbAroma1.Text
        myTable.Rows(0).Item("a1P") = nudAroma1Procent.Value
        myTable.Rows(0).Item("a2N") = txbAroma2.Text
        myTable.Rows(0).Item("a2P") = nudAroma2Procent.Value
        myTable.Rows(0).Item("a3N") = txbAroma3.Text
        myTable.Rows(0).Item("a3P") = nudAroma3Procent.Value
        myTable.Rows(0).Item("a4N") = txbAroma4.Text
        myTable.Rows(0).Item("a4P") = nudAroma4Procent.Value
        myTable.Rows(0).Item("a5N") = txbAroma5.Text
        myTable.Rows(0).Item("a5P") = nudAroma5Procent.Value

        myTable.Rows(0).Item("koment") = txbkomentar.Text
        myTable.Rows(0).Item("jmeno") = txbJmeno.Text
        myTable.Rows(0).Item("autor") = ""

        myTable.Rows(0).Item("A1PG") = A1PG.Value
        myTable.Rows(0).Item("A2PG") = A2PG.Value
        myTable.Rows(0).Item("A3PG") = A3PG.Value
        myTable.Rows(0).Item("A4PG") = A4PG.Value
        myTable.Rows(0).Item("A5PG") = A5PG.Value

        myTable.Rows(0).Item("A1VG") = A1VG.Value
        myTable.Rows(0).Item("A2VG") = A2VG.Value
        myTable.Rows(0).Item("A3VG") = A3VG.Value
        myTable.Rows(0).Item("A4VG") = A4VG.Value
        myTable.Rows(0).Item("A5VG") = A5VG.Value

        ' Joining a DataSet supplies the table name that WriteXml needs, and it is the same name
        ' the load side's table receives.
        myData.Tables.Add(myTable)

        SaveFileDialog1.InitialDirectory = Dir
        SaveFileDialog1.FileName = "Recept.mix"
        SaveFileDialog1.Filter = "Recept | *.mix"
        SaveFileDialog1.Title = "Uložit recept"

        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then

            ' WriteXml replaces any existing file at that path; cancelling the dialog writes
            ' nothing.
            myTable.WriteXml(SaveFileDialog1.FileName)
            MsgBox("Recept uložen v souboru: " + SaveFileDialog1.FileName, MsgBoxStyle.Information, "Ulozeno")

        End If

    End Sub

    ''' <summary>
    ''' Shows the print dialog for PrintDocument1 in landscape and prints on OK; a printing error is
    ''' shown in a message box instead of propagating.
    ''' </summary>
    Private Sub tiskni()

        PrintDocument1.DefaultPageSettings.Landscape = True
        PrintDialog1.Document = PrintDocument1 ' tiskne, dle nastavení není třeba
        ' Mono's print dialog wraps the document's print controller, and its preview leaves its own
        ' there, so the controller the document had is put back after each.
        Dim ovladac = PrintDocument1.PrintController
        If PrintDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Try
                PrintDocument1.Print()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Information, "Tisk")
            End Try
        End If
        ' Restored on every path, including a cancelled dialog.
        PrintDocument1.PrintController = ovladac
    End Sub


    Private Sub tisk_Click(sender As Object, e As EventArgs) Handles tisk.Click
        tiskni()
    End Sub
End Class
