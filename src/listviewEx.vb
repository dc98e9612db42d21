Imports System.ComponentModel.Design
Imports System.Security.Permissions

Public Class listviewEx
    Inherits ListView
    ' Exports the column names and all items with their subitems as semicolon-separated text
    Public Function ExportToString() As String
        'The column headers
        Dim headers As String() = (From ch In MyBase.Columns Let header = CType(ch, ColumnHeader) Select header.Text).ToArray
        Dim str As String = ""
        ' The items, each with the texts of its subitems
        Dim rows As String()() = (From item In MyBase.Items Let lvi = CType(item, ListViewItem) Select (From subitem In lvi.SubItems Let si = CType(subitem, ListViewItem.ListViewSubItem) Select si.Text).ToArray).ToArray

        str += String.Join(";", headers) + vbCrLf
        ' Each item and its subitems appear on a single line
        For Each sub_Items As String() In rows
            str += String.Join(";", sub_Items) + vbCrLf
        Next
        ' Return the result.
        Return str
    End Function

    ' Opens Word and puts the column names and all items into a new document as a table
    Public Sub exportToWord()
        Dim word As Object = CreateObject("Word.Application")
        Dim document As Object = word.Documents.Add()
        Dim table As Object = document.Tables.Add(document.Range(), MyBase.Items.Count + 1, MyBase.Columns.Count)
        For c As Integer = 0 To MyBase.Columns.Count - 1
            table.Cell(1, c + 1).Range.Text = MyBase.Columns(c).Text
        Next
        ' Item r fills table row r + 2, each subitem in its own column
        For r As Integer = 0 To MyBase.Items.Count - 1
            For c As Integer = 0 To Math.Min(MyBase.Items(r).SubItems.Count, MyBase.Columns.Count) - 1
                table.Cell(r + 2, c + 1).Range.Text = MyBase.Items(r).SubItems(c).Text
            Next
        Next
        word.Visible = True
    End Sub
End Class
