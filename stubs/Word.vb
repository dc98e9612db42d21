' Stand-in for Microsoft Word's automation object "Word.Application" (no Word and no COM here).
' It holds each new document's tables as given and, when made visible, writes every document to
' a text file in the working directory (cells separated by tabs, one row a line) and names that
' file on standard output. Only the members that listviewEx.exportToWord calls.
Imports System.IO
Imports System.Runtime.InteropServices

Namespace Global.Word

    <ProgId("Word.Application"), ComVisible(True)>
    Public Class Application
        Private mVisible As Boolean

        Public ReadOnly Property Documents As New Documents

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(ByVal value As Boolean)
                mVisible = value
                If Not value Then Return
                For i As Integer = 0 To Documents.Items.Count - 1
                    Dim path As String = IO.Path.Combine(Directory.GetCurrentDirectory(), "Dokument" & (i + 1) & ".txt")
                    File.WriteAllText(path, Documents.Items(i).ToText())
                    Console.WriteLine(path)
                Next
            End Set
        End Property
    End Class

    Public Class Documents
        Friend ReadOnly Items As New List(Of Document)

        Public Function Add() As Document
            Dim document As New Document
            Items.Add(document)
            Return document
        End Function
    End Class

    Public Class Document
        Public ReadOnly Property Tables As New Tables

        Public Function Range() As Range
            Return New Range
        End Function

        Friend Function ToText() As String
            Dim text As New System.Text.StringBuilder
            For Each table As Table In Tables.Items
                For Each row As Cell() In table.Rows
                    text.AppendLine(String.Join(vbTab, Array.ConvertAll(row, Function(cell) cell.Range.Text)))
                Next
            Next
            Return text.ToString()
        End Function
    End Class

    Public Class Range
        Public Property Text As String = ""
    End Class

    Public Class Tables
        Friend ReadOnly Items As New List(Of Table)

        Public Function Add(ByVal range As Range, ByVal numRows As Integer, ByVal numColumns As Integer) As Table
            Dim table As New Table(numRows, numColumns)
            Items.Add(table)
            Return table
        End Function
    End Class

    Public Class Table
        Friend ReadOnly Rows As Cell()()

        Friend Sub New(ByVal numRows As Integer, ByVal numColumns As Integer)
            ReDim Rows(numRows - 1)
            For r As Integer = 0 To numRows - 1
                Rows(r) = New Cell(numColumns - 1) {}
                For c As Integer = 0 To numColumns - 1
                    Rows(r)(c) = New Cell
                Next
            Next
        End Sub

        ''' <summary>Rows and columns count from 1, as in Word.</summary>
        Public Function Cell(ByVal row As Integer, ByVal column As Integer) As Cell
            Return Rows(row - 1)(column - 1)
        End Function
    End Class

    Public Class Cell
        Public ReadOnly Property Range As New Range
    End Class

End Namespace
