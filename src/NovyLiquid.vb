''' <summary>
''' Closes the dialog with an OK result only when both ComboBoxNazev and ComboBoxVyrobce contain
''' text; otherwise it shows an error and stays open, while Cancel always closes with a Cancel
''' result.
''' </summary>
Public Class NovyLiquid

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If ComboBoxNazev.Text = "" Or ComboBoxVyrobce.Text = "" Then
            MsgBox("Nejsou vyplněny všechny údaje!", MsgBoxStyle.Critical)
        Else
            ' The caller of ShowDialog reads this result after Close.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
