''' <summary>
''' On load, puts the product name, then "Verze" and the version, in TextBox1.
''' </summary>
Public Class Ome

    Private Sub Ome_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = Application.ProductName & Environment.NewLine & "Verze " & Application.ProductVersion
    End Sub
End Class
