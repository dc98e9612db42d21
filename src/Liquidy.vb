' A Windows Forms window that keeps a list of liquids in one DataTable, read from Liquids.dat in
' the working directory on load and written back when the form closes. Three combo boxes form a
' cascade: picking a maker fills the names, picking a name fills the nicotine values, and picking
' a nicotine value finds the matching row. That row's index is kept in vybranaRadka, which the
' delete and save buttons read. New liquids come from the NovyLiquid dialog, and the
' prehledLiquidu dialog lists every row grouped by rating. All edits stay in memory until the form
' closes.
Imports System.Data

Public Class Liquidy

    ''' <summary>
    ''' Holds tabulka once Load adds it.
    ''' </summary>
    Dim ds As New DataSet
    ''' <summary>
    ''' The single table of all liquids. Its columns are added in Load without a type, so they are
    ''' String columns, and every comparison in this form is done on text.
    ''' </summary>
    Dim tabulka As New DataTable
    ''' <summary>
    ''' Read once when the form object is created, so Liquids.dat is looked up relative to the
    ''' working directory at that moment, not the program's folder.
    ''' </summary>
    Dim cesta As String = IO.Directory.GetCurrentDirectory

    ''' <summary>
    ''' Index into tabulka.Rows, set by VyberObsahuNikotinu_SelectedIndexChanged and read by the
    ''' delete and save handlers.
    ''' </summary>
    Private vybranaRadka As Integer

    Private Sub Liquidy_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' This is the only place the table reaches disk, and it overwrites the whole file with the
        ' current rows, including additions and deletions made since Load.
        tabulka.WriteXml(cesta & "/Liquids.dat")

    End Sub


    ''' <summary>
    ''' The order matters: columns first, then adding the table to ds, then the file is read, and
    ''' only then are the combos filled.
    ''' </summary>
    Private Sub Liquidy_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        tabulka.Columns.Add("Vyrobce")
        tabulka.Columns.Add("Nazev")
        tabulka.Columns.Add("Obsah nikotinu")
        tabulka.Columns.Add("Text")
        tabulka.Columns.Add("Hodnoceni")
        ' Adding the unnamed table to the DataSet gives it a generated name. WriteXml writes the
        ' rows under that name, and ReadXml looks for them under it.
        ds.Tables.Add(tabulka)

        ' On the first run the file is created and an empty table is written into it, so ReadXml
        ' below gets well-formed XML rather than an empty file.
        If Not IO.File.Exists(cesta & "/Liquids.dat") Then
            Dim fs As IO.FileStream = IO.File.Create(cesta & "/Liquids.dat")
            fs.Close()
            tabulka.WriteXml(cesta & "/Liquids.dat")
        End If


        ' Rows from the file are loaded onto the five columns defined above.
        tabulka.ReadXml(cesta & "/Liquids.dat")

        ' Fills the maker combo with each distinct maker, in the order the makers first appear in
        ' the rows.
        vyplnComboVyrobce()


        VyberFirmy.Text = "Vyber výrobce liquidu..."

        ' With no rows there is nothing to pick, so the maker combo is disabled and shows a
        ' message instead of the prompt.
        If tabulka.Rows.Count <= 0 Then

            VyberFirmy.Enabled = False
            VyberFirmy.Text = "Není vložen žádný liquid:("
            VyberLiquidu.Text = ""
            VyberObsahuNikotinu.Text = ""
        End If


    End Sub

    ''' <summary>
    ''' Offers every known maker and name as suggestions in NovyLiquid. Names are not filtered by
    ''' maker. If the dialog returns OK, the handler adds a new row unless the same maker, name and
    ''' nicotine value already exist.
    ''' </summary>
    Private Sub ButtonNew_Click(sender As Object, e As EventArgs) Handles ButtonNew.Click
        Dim nl As New NovyLiquid

        nl.ComboBoxNazev.Items.Clear()
        nl.ComboBoxVyrobce.Items.Clear()


        If tabulka.Rows.Count > 0 Then
            Dim nazev As String
            Dim vyrobce As String

            Dim existujeNazev As Boolean
            Dim existujeVyrobce As Boolean


            ' Each row is checked against the items already in the dialog's combos by a linear
            ' scan, so each maker and each name is listed once, in first-seen order.
            For i As Integer = 0 To tabulka.Rows.Count - 1

                vyrobce = tabulka.Rows(i).Item("Vyrobce").ToString
                nazev = tabulka.Rows(i).Item("Nazev").ToString
                existujeVyrobce = False

                For j As Integer = 0 To nl.ComboBoxVyrobce.Items.Count - 1


                    If vyrobce = nl.ComboBoxVyrobce.Items.Item(j).ToString Then
                        existujeVyrobce = True
                        Exit For
                    End If
                Next


                If existujeVyrobce = False Then nl.ComboBoxVyrobce.Items.Add(vyrobce)
                existujeVyrobce = False
                existujeNazev = False

                For j As Integer = 0 To nl.ComboBoxNazev.Items.Count - 1

                    If nazev = nl.ComboBoxNazev.Items.Item(j).ToString Then
                        existujeNazev = True
                        Exit For

                    End If
                Next

                If existujeNazev = False Then nl.ComboBoxNazev.Items.Add(nazev)
                existujeNazev = False


                If nl.ComboBoxNazev.Items.Count = 0 Then nl.ComboBoxNazev.Items.Add(nazev)
                If nl.ComboBoxVyrobce.Items.Count = 0 Then nl.ComboBoxVyrobce.Items.Add(vyrobce)

            Next

        End If


        ' Nothing is added if the dialog is closed with any result other than OK, but the maker
        ' combo is still refilled at the end.
        If nl.ShowDialog = Windows.Forms.DialogResult.OK Then

            'pojistka na kontorla už existujících liquidu....
            Dim liquidExistuje As Boolean

            ' A liquid counts as a duplicate only if all three fields match as strings. For
            ' example, an existing row "A","B","6" blocks a new "A","B" with value 6, but allows
            ' "A","B" with value 12.
            For i As Integer = 0 To tabulka.Rows.Count - 1

                liquidExistuje = False

                If nl.ComboBoxVyrobce.Text = tabulka.Rows(i).Item("Vyrobce").ToString And nl.ComboBoxNazev.Text = tabulka.Rows(i).Item("Nazev").ToString Then liquidExistuje = True
                If liquidExistuje = True And nl.NumericUpDownObsahnikotinu.Value.ToString = tabulka.Rows(i).Item("Obsah nikotinu").ToString Then
                    MsgBox("Tento liquid je již v databázi!", MsgBoxStyle.Critical, Nothing)
                    ' Leaving here skips the row insert and the final refill. The table is
                    ' unchanged, so nothing needs refreshing.
                    Exit Sub
                End If

                liquidExistuje = False
            Next


            ' Rows.Add fills the first four columns in order. Hodnoceni stays DBNull, which
            ' ToString turns into "". As a result, no rating button is checked for the row, and
            ' the overview puts it in the fourth list.
            tabulka.Rows.Add(nl.ComboBoxVyrobce.Text, nl.ComboBoxNazev.Text, nl.NumericUpDownObsahnikotinu.Value.ToString, "Zatím nevyplněno...")

            ' The maker combo is re-enabled here because it may have been disabled when the table
            ' was empty before this insert.
            VyberFirmy.Enabled = True
            VyberFirmy.Text = "Vyber výrobce liquidu..."
            PicVyrobce.Image = My.Resources.cross

            VyberLiquidu.Enabled = False
            PicNazev.Image = My.Resources.cross

            VyberObsahuNikotinu.Enabled = False
            PicObsahNikotinu.Image = My.Resources.cross

            TextBox1.Text = ""
            VyberLiquidu.Text = ""
            VyberObsahuNikotinu.Text = ""

            MsgBox("Liquid " & nl.ComboBoxVyrobce.Text & " " & nl.ComboBoxNazev.Text & " " & nl.NumericUpDownObsahnikotinu.Value.ToString & "mg/ml byl přidán do seznamu.", MsgBoxStyle.Information, Nothing)


            RadioButtonGold.Checked = False
            RadioButtonGold.Enabled = False
            RadioButtonSilver.Checked = False
            RadioButtonSilver.Enabled = False
            RadioButtonBronze.Checked = False
            RadioButtonBronze.Enabled = False
            Label4.Enabled = False

            ButtonSmazatLiquid.Enabled = False
            ButtonUlozitText.Enabled = False

            VyberLiquidu.Text = ""
            VyberObsahuNikotinu.Text = ""
            TextBox1.Enabled = False


        End If

        ' Refreshing the makers makes a newly added maker selectable.
        vyplnComboVyrobce()

    End Sub


    ''' <summary>
    ''' The first step of the cascade. The names are refilled for the chosen maker, and everything
    ''' further down (nicotine choice, text, rating, buttons) is cleared, because the chosen row is
    ''' no longer known.
    ''' </summary>
    Private Sub VyberFirmy_SelectedIndexChanged(sender As Object, e As EventArgs) Handles VyberFirmy.SelectedIndexChanged

        ' VyberFirmy.Text already holds the picked item when this event fires, and vyplnComboNazev
        ' filters on that text.
        vyplnComboNazev()

        VyberLiquidu.Enabled = True
        VyberLiquidu.Text = "Zvol liquid ze seznamu..."

        VyberObsahuNikotinu.Enabled = False


        PicVyrobce.Image = My.Resources.accept

        TextBox1.Text = ""

        PicNazev.Image = My.Resources.cross
        PicObsahNikotinu.Image = My.Resources.cross

        RadioButtonGold.Checked = False
        RadioButtonGold.Enabled = False
        RadioButtonSilver.Checked = False
        RadioButtonSilver.Enabled = False
        RadioButtonBronze.Checked = False
        RadioButtonBronze.Enabled = False
        Label4.Enabled = False

        ButtonSmazatLiquid.Enabled = False
        ButtonUlozitText.Enabled = False

        VyberObsahuNikotinu.Text = ""
        TextBox1.Enabled = False

    End Sub

    ''' <summary>
    ''' The second step of the cascade. The nicotine values are refilled for the chosen maker and
    ''' name, and the text, rating and buttons are cleared until a value is picked.
    ''' </summary>
    Private Sub VyberLiquidu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles VyberLiquidu.SelectedIndexChanged

        vyplnComboObsahNikotinu()

        VyberObsahuNikotinu.Enabled = True
        VyberObsahuNikotinu.Text = "Zvol obsah nikotinu..."
        PicNazev.Image = My.Resources.accept

        TextBox1.Text = ""

        PicObsahNikotinu.Image = My.Resources.cross


        RadioButtonGold.Checked = False
        RadioButtonGold.Enabled = False
        RadioButtonSilver.Checked = False
        RadioButtonSilver.Enabled = False
        RadioButtonBronze.Checked = False
        RadioButtonBronze.Enabled = False
        Label4.Enabled = False

        ButtonSmazatLiquid.Enabled = False
        ButtonUlozitText.Enabled = False

        TextBox1.Enabled = False
    End Sub

    ''' <summary>
    ''' The last step of the cascade. It looks for the row whose three text fields equal the three
    ''' combo texts and loads its text and rating. The combo items come from the table through the
    ''' fill methods, so a pick from the lists has a match. If several rows match, the loop does not
    ''' stop, so the last one wins.
    ''' </summary>
    Private Sub VyberObsahuNikotinu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles VyberObsahuNikotinu.SelectedIndexChanged
        Dim hodnoceni As String


        For i As Integer = 0 To tabulka.Rows.Count - 1

            If tabulka.Rows(i).Item("Vyrobce").ToString = VyberFirmy.Text And tabulka.Rows(i).Item("Nazev").ToString = VyberLiquidu.Text And tabulka.Rows(i).Item("Obsah nikotinu").ToString = VyberObsahuNikotinu.Text Then

                vybranaRadka = i
                TextBox1.Text = tabulka.Rows(i).Item("Text").ToString
                hodnoceni = tabulka.Rows(i).Item("Hodnoceni").ToString

                ' A rating of "1", "2" or "3" checks one of the three buttons. Any other value,
                ' including "" for a new row, leaves all three unchecked, because the earlier
                ' cascade steps cleared them.
                If hodnoceni = "1" Then RadioButtonGold.Checked = True
                If hodnoceni = "2" Then RadioButtonSilver.Checked = True
                If hodnoceni = "3" Then RadioButtonBronze.Checked = True


            End If
        Next

        ' The delete and save buttons are enabled only at this point, after vybranaRadka has been
        ' set for the current pick.
        ButtonSmazatLiquid.Enabled = True

        PicObsahNikotinu.Image = My.Resources.accept

        RadioButtonGold.Enabled = True
        RadioButtonSilver.Enabled = True
        RadioButtonBronze.Enabled = True
        Label4.Enabled = True

        ButtonUlozitText.Enabled = True

        TextBox1.Enabled = True


    End Sub

    ''' <summary>
    ''' Rebuilds the maker list with each distinct Vyrobce once. On an empty table the list is left
    ''' as it was, and callers disable the combo instead.
    ''' </summary>
    Private Sub vyplnComboVyrobce()

        If tabulka.Rows.Count > 0 Then

            Dim vyrobce As String
            Dim existuje As Boolean

            VyberFirmy.Items.Clear()

            For i As Integer = 0 To tabulka.Rows.Count - 1

                existuje = False
                vyrobce = tabulka.Rows(i).Item("Vyrobce").ToString

                For j As Integer = 0 To VyberFirmy.Items.Count - 1
                    If vyrobce = VyberFirmy.Items.Item(j).ToString Then
                        existuje = True
                        Exit For
                    End If

                Next

                If existuje = False Then VyberFirmy.Items.Add(vyrobce)
                existuje = False

            Next
        End If
    End Sub

    ''' <summary>
    ''' Lists each distinct name among the rows whose maker equals the maker combo's text. With no
    ''' rows or no maker text, the name list is not touched.
    ''' </summary>
    Private Sub vyplnComboNazev()

        If tabulka.Rows.Count > 0 AndAlso VyberFirmy.Text <> "" Then

            Dim firma As String = VyberFirmy.Text


            Dim nazev As String
            Dim existuje As Boolean

            VyberLiquidu.Items.Clear()

            For i As Integer = 0 To tabulka.Rows.Count - 1

                If firma = tabulka.Rows(i).Item("Vyrobce").ToString Then

                    existuje = False
                    nazev = tabulka.Rows(i).Item("Nazev").ToString

                    For j As Integer = 0 To VyberLiquidu.Items.Count - 1
                        If nazev = VyberLiquidu.Items.Item(j).ToString Then
                            existuje = True
                            Exit For
                        End If

                    Next

                    If existuje = False Then VyberLiquidu.Items.Add(nazev)
                    existuje = False

                End If

            Next
        End If
    End Sub


    ''' <summary>
    ''' Lists each distinct nicotine value among the rows matching both the chosen maker and the
    ''' chosen name. All three conditions must hold before the list is cleared and refilled.
    ''' </summary>
    Private Sub vyplnComboObsahNikotinu()


        If tabulka.Rows.Count > 0 AndAlso VyberFirmy.Text <> "" And VyberLiquidu.Text <> "" Then

            Dim firma As String = VyberFirmy.Text
            Dim liquid As String = VyberLiquidu.Text


            Dim obsah As String
            Dim existuje As Boolean

            VyberObsahuNikotinu.Items.Clear()

            For i As Integer = 0 To tabulka.Rows.Count - 1


                If firma = tabulka.Rows(i).Item("Vyrobce") And liquid = tabulka.Rows(i).Item("Nazev").ToString Then

                    existuje = False
                    obsah = tabulka.Rows(i).Item("Obsah nikotinu").ToString

                    For j As Integer = 0 To VyberObsahuNikotinu.Items.Count - 1
                        If obsah = VyberObsahuNikotinu.Items.Item(j).ToString Then
                            existuje = True
                            Exit For
                        End If

                    Next

                    If existuje = False Then VyberObsahuNikotinu.Items.Add(obsah)
                    existuje = False

                End If

            Next

        End If


    End Sub


    ''' <summary>
    ''' Deletes the row at vybranaRadka after a Yes/No confirmation that shows its maker, name and
    ''' nicotine value.
    ''' </summary>
    Private Sub ButtonSmazatLiquid_Click(sender As Object, e As EventArgs) Handles ButtonSmazatLiquid.Click

        'potvrzeni smazani liquidu
        If MsgBox("Opravdu smazat liquid " & tabulka.Rows(vybranaRadka).Item("Vyrobce").ToString & " " & tabulka.Rows(vybranaRadka).Item("Nazev").ToString & " " & tabulka.Rows(vybranaRadka).Item("Obsah nikotinu").ToString & "mg/ml ?", MsgBoxStyle.YesNo, Nothing) = MsgBoxResult.Yes Then
            ' The row leaves the table at once. The file changes when the form closes.
            tabulka.Rows.RemoveAt(vybranaRadka)

            ' RemoveAt shifts every later row down by one, so vybranaRadka may now point at a
            ' different row. The delete and save buttons and the lower combos are disabled until a
            ' new nicotine pick sets the index again.
            ButtonSmazatLiquid.Enabled = False

            ' Refilling drops a maker that has no rows left. If the table is now empty, the refill
            ' does nothing, and the block below disables the combo.
            vyplnComboVyrobce()

            VyberFirmy.Text = "Vyber výrobce liquidu..."

            VyberLiquidu.Enabled = False
            VyberObsahuNikotinu.Enabled = False

            If tabulka.Rows.Count <= 0 Then
                VyberFirmy.Enabled = False
                VyberFirmy.Text = "Není vložen žádný liquid:("

            End If

            PicVyrobce.Image = My.Resources.cross
            PicNazev.Image = My.Resources.cross
            PicObsahNikotinu.Image = My.Resources.cross
            TextBox1.Text = ""
            RadioButtonGold.Checked = False
            RadioButtonGold.Enabled = False
            RadioButtonSilver.Checked = False
            RadioButtonSilver.Enabled = False
            RadioButtonBronze.Checked = False
            RadioButtonBronze.Enabled = False
            Label4.Enabled = False

            ButtonUlozitText.Enabled = False

            VyberLiquidu.Text = ""
            VyberObsahuNikotinu.Text = ""
            TextBox1.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Stores the text and rating into the row
    ''' at vybranaRadka. If no rating button is checked, the old rating is kept. Afterwards the
    ''' whole selection is reset.
    ''' </summary>
    Private Sub ButtonUlozitText_Click(sender As Object, e As EventArgs) Handles ButtonUlozitText.Click

        ' The text box content replaces the row's Text column as it stands, including when it is
        ' empty.
        tabulka.Rows(vybranaRadka).Item("Text") = TextBox1.Text

        ' These write the same "1", "2", "3" strings that the nicotine handler and the overview
        ' read back.
        If RadioButtonGold.Checked = True Then tabulka.Rows(vybranaRadka).Item("Hodnoceni") = "1"
        If RadioButtonSilver.Checked = True Then tabulka.Rows(vybranaRadka).Item("Hodnoceni") = "2"
        If RadioButtonBronze.Checked = True Then tabulka.Rows(vybranaRadka).Item("Hodnoceni") = "3"

        ' After saving, the cascade is reset to its start, so a different liquid can be picked
        ' from the maker combo.
        VyberFirmy.Text = "Vyber výrobce liquidu..."
        PicVyrobce.Image = My.Resources.cross

        VyberLiquidu.Enabled = False
        PicNazev.Image = My.Resources.cross

        VyberObsahuNikotinu.Enabled = False
        PicObsahNikotinu.Image = My.Resources.cross

        TextBox1.Text = ""

        RadioButtonGold.Checked = False
        RadioButtonGold.Enabled = False
        RadioButtonSilver.Checked = False
        RadioButtonSilver.Enabled = False
        RadioButtonBronze.Checked = False
        RadioButtonBronze.Enabled = False
        Label4.Enabled = False

        ButtonSmazatLiquid.Enabled = False

        VyberLiquidu.Text = ""
        VyberObsahuNikotinu.Text = ""
        TextBox1.Enabled = False

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Close raises FormClosing, so this button also writes the table to Liquids.dat.
        Close()

    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click

    End Sub


    ''' <summary>
    ''' Builds a new prehledLiquidu dialog on each click and fills it from the current table, so it
    ''' also shows changes that have not yet been saved to the file.
    ''' </summary>
    Private Sub btnPrehledLiquidu_Click(sender As Object, e As EventArgs) Handles btnPrehledLiquidu.Click

        Dim pl As New prehledLiquidu

        For i As Integer = 0 To tabulka.Rows.Count - 1


            ' Rating "1" goes to ListView1, "2" to ListView2, "3" to ListView3. Any other value,
            ' including the "" of a row never rated, goes to ListView4.
            If tabulka.Rows(i).Item("Hodnoceni").ToString = "1" Then
                Dim item As New ListViewItem
                ' Each item shows the maker as its text, followed by three subitems: name,
                ' nicotine value and text.
                item.Text = tabulka.Rows(i).Item("Vyrobce")
                item.SubItems.Add(tabulka.Rows(i).Item("Nazev"))
                item.SubItems.Add(tabulka.Rows(i).Item("Obsah nikotinu"))
                item.SubItems.Add(tabulka.Rows(i).Item("Text"))


                pl.ListView1.Items.Add(item)

            ElseIf tabulka.Rows(i).Item("Hodnoceni").ToString = "2" Then
                Dim item As New ListViewItem
                item.Text = tabulka.Rows(i).Item("Vyrobce")
                item.SubItems.Add(tabulka.Rows(i).Item("Nazev"))
                item.SubItems.Add(tabulka.Rows(i).Item("Obsah nikotinu"))
                item.SubItems.Add(tabulka.Rows(i).Item("Text"))


                pl.ListView2.Items.Add(item)

            ElseIf tabulka.Rows(i).Item("Hodnoceni").ToString = "3" Then
                Dim item As New ListViewItem
                item.Text = tabulka.Rows(i).Item("Vyrobce")
                item.SubItems.Add(tabulka.Rows(i).Item("Nazev"))
                item.SubItems.Add(tabulka.Rows(i).Item("Obsah nikotinu"))
                item.SubItems.Add(tabulka.Rows(i).Item("Text"))


                pl.ListView3.Items.Add(item)

            Else
                Dim item As New ListViewItem
                item.Text = tabulka.Rows(i).Item("Vyrobce")
                item.SubItems.Add(tabulka.Rows(i).Item("Nazev"))
                item.SubItems.Add(tabulka.Rows(i).Item("Obsah nikotinu"))
                item.SubItems.Add(tabulka.Rows(i).Item("Text"))


                pl.ListView4.Items.Add(item)
            End If

        Next


        ' The dialog is modal, so the window waits here until it closes.
        pl.ShowDialog()


    End Sub
End Class
