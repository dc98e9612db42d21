Imports System.IO
Imports System.Net
Public Class messageboard
    ''' <summary>
    ''' Path of the local copy of the board, shared by every step: nacti overwrites it with the
    ''' downloaded board, zapis appends lines to it, and Button1_Click uploads it whole.
    ''' </summary>
    Dim temp As String = Path.GetTempPath + "msgboard.txt"
    Private Sub messageboard_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Try
            If TextBox1.Text = "" Then
                MsgBox("Zadej jméno", MsgBoxStyle.Critical)
            ElseIf TextBox2.Text = "" Then
                MsgBox("Zadej nějaký text", MsgBoxStyle.Critical)
            Else
                ' A post is stored as three appended entries (header, text, end marker), each
                ' written only if the previous zapis returned True; a False result ends the
                ' handler without any message.
                Dim zahlavi As String = TextBox1.Text + " (" + Now + ")"

                If zapis(zahlavi) Then
                    Dim zprava As String = TextBox2.Text

                    If zapis(zprava) Then
                        Dim konec As String = "***E*N*D***"
                        If zapis(konec) Then
                            Try
                                'prepare ftp
                                Dim request = CType(WebRequest.Create("ftp://ftp.msgb.example/msgboard.txt"), FtpWebRequest)
                                'authentication
                                request.Credentials = New NetworkCredential("<FTP_USER>", "<FTP_PASSWORD>")
                                'this is upload request
                                request.Method = "STOR"
                                ' STOR replaces the remote file with the whole local copy, so the
                                ' copy must already hold the current board; nacti fills it when
                                ' the form is shown and again after each post.
                                Dim bytes As Byte() = IO.File.ReadAllBytes(temp)
                                'get request stream
                                Dim stream As Stream = request.GetRequestStream()
                                'upload file
                                stream.Write(bytes, 0, bytes.Length)
                                'close stream
                                stream.Close()
                                stream.Dispose()


                                ' Reloading rewrites the local copy from the server and redraws
                                ' the board, so the next post appends to fresh content.
                                nacti()
                                TextBox1.Text = ""
                                TextBox2.Text = ""
                            Catch ex As Exception
                                MsgBox("Není možné se spojit se serverem:-(" + Environment.NewLine + ex.Message, MsgBoxStyle.Critical)
                            End Try

                        End If
                    End If
                End If
            End If

        Catch ex As Exception
            MsgBox("Není možné se spojit se serverem:-(" + Environment.NewLine + ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Downloads the board twice: the first pass copies it line by line into the temp file, and the
    ''' second parses it into the text box.
    ''' </summary>
    Private Sub nacti()
        Dim file As StreamWriter = Nothing
        Try
            ' Opening the writer empties the temp file before the copy starts.
            file = New StreamWriter(temp)
            Dim tclient As New WebClient
            Dim tdata As Stream = tclient.OpenRead("http://www.msgb.example/msgboard.txt")
            Dim treader As New StreamReader(tdata)
            Dim radek As String


            While (treader.EndOfStream = False)
                radek = treader.ReadLine()
                file.WriteLine(radek)
            End While
            file.Close()
            tdata.Close()
            treader.Close()
            'tady mame ulozeno v temp
            Dim client As New WebClient
            Dim data As Stream = client.OpenRead("http://www.msgb.example/msgboard.txt")
            Dim reader As New StreamReader(data)

            Dim zahlavi As String
            Dim zprava As String
            txb3.Clear()
            While (reader.EndOfStream = False)
                ' Each message is a header line followed by text lines up to the first line
                ' containing the end marker; the text may span several lines because a multi-line
                ' post is written as several lines.
                zahlavi = reader.ReadLine()
                ' A last message without its end marker ends with the board.
                zprava = reader.ReadLine() & ""
                While (zprava.Contains("***E*N*D***") = False And reader.EndOfStream = False)
                    zprava = zprava + Environment.NewLine + reader.ReadLine()

                End While

                ' Strips the marker along with the line break before it, e.g. "hi", "there",
                ' marker becomes "hi" + NewLine + "there".
                zprava = zprava.Replace(Environment.NewLine + "***E*N*D***", "")
                txb3.Text = txb3.Text + zahlavi + ":" + Environment.NewLine + Environment.NewLine
                txb3.Text = txb3.Text + zprava + Environment.NewLine
                txb3.Text = txb3.Text + "_________________________________________________________" + Environment.NewLine + Environment.NewLine
            End While
            data.Close()
            reader.Close()


        Catch ex As Exception
            ' Closes the writer so the temp file is released, then shows the error and closes the
            ' form.
            If file IsNot Nothing Then file.Close()
            MsgBox("Není možné se spojit se serverem:-(" + Environment.NewLine + ex.Message, MsgBoxStyle.Critical)
            Me.Close()
        End Try
    End Sub

    Private Sub messageboard_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        nacti()
        ' Moves the caret to the end so the newest message, which is the last one, is visible.
        txb3.SelectionStart = txb3.Text.Length
        txb3.ScrollToCaret()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Appends one line by reading the file into an array and rewriting it with the new line at the
    ''' end; returns False on any exception, such as a missing file.
    ''' </summary>
    Public Function zapis(slovo As String) As Boolean
        Try
            Dim numread As Integer = -1
            ' Starting at -1 makes the count end at lines minus one, the array's upper bound:
            ' three lines give 2 and a three-element array, and an empty file gives a zero-length
            ' array.
            Dim numreadin As Integer = -1
            Dim readin As StreamReader = New StreamReader(temp)

            While (readin.EndOfStream = False)
                numreadin = numreadin + 1
                readin.ReadLine()
            End While
            readin.Close()

            Dim temp1(numreadin) As String
            Dim reader As StreamReader = New StreamReader(temp)
            While (reader.EndOfStream = False)
                numread = numread + 1
                temp1(numread) = reader.ReadLine()
            End While
            reader.Close()

            ' The writer truncates the file, so every earlier line is written back before the new
            ' one.
            Dim file As New StreamWriter(temp)
            For i As Integer = 0 To temp1.Length - 1
                file.WriteLine(temp1(i))
            Next
            file.WriteLine(slovo)
            file.Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
