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
End Class
