''' <summary>
''' Lists the liquids read from Liquids.dat in the current directory as checkable items, and the add
''' button copies the captions of the checked items into vybrane. Load gives the table five columns,
''' reads the XML file into it and builds one caption per row, and the add handler collects those
''' same captions. A checkbox checks or unchecks every item at once.
''' </summary>
Public Class pridatNektereLiquidy
    ''' <summary>
    ''' Stays Nothing unless the add handler gets past its empty-list check; callers should check
    ''' for that after the form closes.
    ''' </summary>
    Public vybrane() As String
    Private Sub pridatNektereLiquidy_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ds As DataSet = New DataSet()
        Dim lqdt = New DataTable() ' liquids data table
        Dim curDir As String = IO.Directory.GetCurrentDirectory

        lqdt.Columns.Add("Vyrobce")
        lqdt.Columns.Add("Nazev")
        lqdt.Columns.Add("Obsah nikotinu")
        lqdt.Columns.Add("Text")
        lqdt.Columns.Add("Hodnoceni")
        ds.Tables.Add(lqdt)

        ' Without the file the form closes at once, and Exit Sub stops ReadXml from running on a
        ' missing path.
        If IO.File.Exists(curDir & "/Liquids.dat") = False Then
            MsgBox("Databáze liquidů nebyla nalezena", MsgBoxStyle.Critical)
            Me.Close()
            Exit Sub
        End If

        lqdt.ReadXml(curDir & "/Liquids.dat")

        For i = 0 To lqdt.Rows.Count - 1 Step 1
            Dim popisek As String
            Dim lvi As New ListViewItem
            ' For example, Vyrobce "A", Nazev "B" and nicotine 6 give the caption "A - B (6
            ' mg/ml)".
            popisek = lqdt.Rows(i).Item("Vyrobce") & " - " & lqdt.Rows(i).Item("Nazev") & " (" & lqdt.Rows(i).Item("Obsah nikotinu") & " mg/ml)"
            lvi.Text = popisek
            ' Every row gets the same four subitems, 10, 10, 0 and 100, whatever the data says.
            lvi.SubItems.Add(10)
            lvi.SubItems.Add(10)
            lvi.SubItems.Add(0)
            lvi.SubItems.Add(100)
            ListView1.Items.Add(lvi)
        Next
    End Sub

    Private Sub btnPrida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrida.Click
        If ListView1.Items.Count = 0 Then
            Me.Close()
            Exit Sub
        End If

        Dim pocet As Integer = 0
        ' With nothing checked this gives an empty array, and the message reports 0 items.
        ReDim vybrane(0 To ListView1.CheckedItems.Count - 1)

        ' Scanning all items in order keeps vybrane in list order, and pocet always points to the
        ' next free slot.
        For i = 0 To ListView1.Items.Count - 1 Step 1
            If ListView1.Items(i).Checked = True Then
                vybrane(pocet) = ListView1.Items(i).Text
                pocet = pocet + 1
            End If
        Next

        MsgBox("Přidáno " & pocet.ToString & " položek.", MsgBoxStyle.Information)
        Me.Close()
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If ListView1.Items.Count = 0 Then
            Exit Sub
        End If

        If CheckBox1.Checked = True Then
            For i = 0 To ListView1.Items.Count - 1 Step 1
                ListView1.Items(i).Checked = True
            Next
        End If

        If CheckBox1.Checked = False Then
            For i = 0 To ListView1.Items.Count - 1 Step 1
                ListView1.Items(i).Checked = False
            Next
        End If
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

End Class
