' Marks prepinac as True once the form's Load event fires.
Imports System.Drawing.Printing
Partial Public Class michani
    Inherits System.Windows.Forms.Form

    Private Sub michani_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        prepinac = True

    End Sub

End Class
