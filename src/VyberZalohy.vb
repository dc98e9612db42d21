Public Class VyberZalohy

    ''' <summary>
    ''' Lists the backups in HlavniForm.cesta, each by its file name without the .bak extension.
    ''' </summary>
    Private Sub VyberZalohy_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not IO.Directory.Exists(HlavniForm.cesta) Then Exit Sub
        For Each soubor As String In IO.Directory.GetFiles(HlavniForm.cesta, "*.bak")
            ListView1.Items.Add(IO.Path.GetFileNameWithoutExtension(soubor))
        Next
    End Sub

    ' OK needs a chosen backup, since the caller restores the selected one.
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        OK_Button.Enabled = ListView1.SelectedItems.Count > 0
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
