' Lets the user upload the current recipe to an FTP server and download a recipe from it, and sets
' the nicotine base through a calculator dialog. For upload, the form's fields go into a one-row
' DataTable, which is written as XML to the temp folder and then sent under the name
' "recipe--author.mix". The server listing is read first, and the upload stops if that name
' already exists. For download, the same listing fills a list dialog, the chosen file is saved to
' the temp folder, and it is read back into an identical table. The fields are filled from that
' table while prepinac is True, and the recipe is recalculated with spocitej.
Imports System.Xml
Imports System.IO
Imports System.Net
Partial Public Class michani
    Inherits System.Windows.Forms.Form

    Private Sub KombinaceBázíToolStripMenuItem_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles KombinaceBázíToolStripMenuItem.Click
        Dim kalk As New CalcBaze  'formulář pro nastvení požadovaného obsahu nikotinu
        If kalk.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then 'po odeslání hodnoty OK
            ' The calculator dialog's result boxes are converted with CInt, so the nicotine field
            ' takes a whole number.
            nudNikotin.Value = CInt(kalk.vyslNic.Text)
            ' The requested amount is only ever raised to the calculator's amount, never lowered:
            ' 30 with a dialog value of 50 becomes 50, while 100 stays 100.
            If nudPozadovaneMnozstvi.Value < CInt(kalk.vyslMn.Text) Then
                nudPozadovaneMnozstvi.Value = CInt(kalk.vyslMn.Text)
            End If
            ' Runs only after OK, so cancelling the dialog leaves both fields and the result
            ' unchanged.
            spocitej()
        End If
    End Sub

    Private Sub uploadRec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uploadRec.Click

        Dim inputD As New Dialog1  'vyzvání k zadání jména receptu a jmena autoora
        ' The dialog is pre-filled with the recipe name currently on the form.
        inputD.TextBox1.Text = txbJmeno.Text
        If inputD.ShowDialog = Windows.Forms.DialogResult.OK Then    'po odeslání formulář

            Dim receptDataset As DataSet  'tabulka receptu patří do datasetu, jako při uložení do souboru
            Dim jmenoReceptu As String = inputD.TextBox1.Text
            Dim jmenoAutora As String = inputD.TextBox2.Text
            ' A name is rejected if it is empty, a single space, contains "--" or contains three
            ' spaces in a row. "--" is refused because it separates recipe and author in the
            ' server file name. Otherwise spaces become underscores, so "Jahoda Mint" becomes
            ' "Jahoda_Mint".
            If jmenoReceptu = "" Or jmenoReceptu = " " Or jmenoReceptu.Contains("--") _
            Or jmenoReceptu.Contains("   ") Then   'ošetření zadaných dat
                MsgBox("Zadal jsi neplatné jméno receptu!", MsgBoxStyle.Exclamation) : Exit Sub
            Else : jmenoReceptu = jmenoReceptu.Replace(" ", "_")
            End If
            If jmenoAutora = "" Or jmenoAutora = " " Or jmenoAutora.Contains("--") _
            Or jmenoAutora.Contains("   ") Then  'ošetření zadaných dat
                MsgBox("Zadal jsi neplatné jméno autora!", MsgBoxStyle.Exclamation) : Exit Sub
            Else : jmenoAutora = jmenoAutora.Replace(" ", "_")
            End If


            Dim dt As New System.Data.DataTable
            receptDataset = New DataSet()

            'vytvoření jednotlivých sloupců tabulky
            dt.Columns.Add("bazePG")
            dt.Columns.Add("bazeVG")
            dt.Columns.Add("bazeVoda")
            dt.Columns.Add("bazeNikotin")
            dt.Columns.Add("kapek")
            dt.Columns.Add("pozNikotin")
            dt.Columns.Add("pozMnozstvi")
            dt.Columns.Add("pozPG")
            dt.Columns.Add("pozVG")
            dt.Columns.Add("pozVoda")
            dt.Columns.Add("aromat")
            dt.Columns.Add("a1N")
            dt.Columns.Add("a1P")
            dt.Columns.Add("a2N")
            dt.Columns.Add("a2P")
            dt.Columns.Add("a3N")
            dt.Columns.Add("a3P")
            dt.Columns.Add("a4N")
            dt.Columns.Add("a4P")
            dt.Columns.Add("a5N")
            dt.Columns.Add("a5P")
            dt.Columns.Add("koment")
            dt.Columns.Add("jmeno")
            dt.Columns.Add("autor")
            dt.Columns.Add("A1PG")
            dt.Columns.Add("A2PG")
            dt.Columns.Add("A3PG")
            dt.Columns.Add("A4PG")
            dt.Columns.Add("A5PG")
            dt.Columns.Add("A1VG")
            dt.Columns.Add("A2VG")
            dt.Columns.Add("A3VG")
            dt.Columns.Add("A4VG")
            dt.Columns.Add("A5VG")

            'přiřazení hodnot do řádku
            dt.Rows.Add(New Object() {0})
            ' These column names and this set of columns must match the table built in
            ' stahnoutrecept_Click, which reads the file back by the same names.
            dt.Rows(0).Item("bazePG") = nudPGprocent.Value
            dt.Rows(0).Item("bazeVG") = nudVGprocent.Value
            dt.Rows(0).Item("bazeVoda") = nudVoda.Value
            dt.Rows(0).Item("bazeNikotin") = nudNikotin.Value
            dt.Rows(0).Item("kapek") = nudKapek.Value
            dt.Rows(0).Item("pozNikotin") = nudPozadovanyObsahNikotinu.Value
            dt.Rows(0).Item("pozMnozstvi") = nudPozadovaneMnozstvi.Value
            dt.Rows(0).Item("pozPG") = nudPGprocentPozadovano.Value
            dt.Rows(0).Item("pozVG") = nudVGprocentPozadovano.Value
            dt.Rows(0).Item("pozVoda") = nudVodaPozadovano.Value
            dt.Rows(0).Item("aromat") = nudPocetAromat.Value
            dt.Rows(0).Item("a1N") = txbAroma1.Text
            dt.Rows(0).Item("a1P") = nudAroma1Procent.Value
            dt.Rows(0).Item("a2N") = txbAroma2.Text
            dt.Rows(0).Item("a2P") = nudAroma2Procent.Value
            dt.Rows(0).Item("a3N") = txbAroma3.Text
            dt.Rows(0).Item("a3P") = nudAroma3Procent.Value
            dt.Rows(0).Item("a4N") = txbAroma4.Text
            dt.Rows(0).Item("a4P") = nudAroma4Procent.Value
            dt.Rows(0).Item("a5N") = txbAroma5.Text
            dt.Rows(0).Item("a5P") = nudAroma5Procent.Value
            dt.Rows(0).Item("koment") = txbkomentar.Text
            ' The "jmeno" column takes the form's name field, not the validated dialog name, which
            ' only shapes the file name.
            dt.Rows(0).Item("jmeno") = txbJmeno.Text
            ' The author is stored with underscores in place of spaces, as in the file name.
            dt.Rows(0).Item("autor") = jmenoAutora
            dt.Rows(0).Item("A1PG") = A1PG.Value
            dt.Rows(0).Item("A2PG") = A2PG.Value
            dt.Rows(0).Item("A3PG") = A3PG.Value
            dt.Rows(0).Item("A4PG") = A4PG.Value
            dt.Rows(0).Item("A5PG") = A5PG.Value
            dt.Rows(0).Item("A1VG") = A1VG.Value
            dt.Rows(0).Item("A2VG") = A2VG.Value
            dt.Rows(0).Item("A3VG") = A3VG.Value
            dt.Rows(0).Item("A4VG") = A4VG.Value
            dt.Rows(0).Item("A5VG") = A5VG.Value


            ' Adding the table to a dataset gives the unnamed table a default name, which
            ' DataTable.WriteXml needs in order to write it. The download side names its table the
            ' same way.
            receptDataset.Tables.Add(dt)

            ' GetTempPath ends with a directory separator, so plain concatenation gives a full
            ' path. An earlier file with the same recipe name is overwritten.
            Dim cestaMix As String = IO.Path.GetTempPath() & jmenoReceptu & ".mix" 'cesta k uložení souboru receptu
            dt.WriteXml(cestaMix) ' uložení receptu

            ' With "Jahoda_Mint" and "Novak", the server name is "Jahoda_Mint--Novak.mix".
            Dim jmenoMixu As String = jmenoReceptu & "--" & jmenoAutora & ".mix" 'jmeno upload souboru

            Dim ftpDirSeznam As FtpWebRequest ' získání seznamu receptů
            Dim ftpDirSeznamR As FtpWebResponse
            Dim ftpDirSeznamV As String
            Dim ftpDirSeznamToStream As Stream
            Dim ftpDirSeznamToReader As StreamReader
            ' Any failure while reading the listing shows the error and ends the handler, so
            ' nothing is uploaded unless the duplicate check has run.
            Try
                ftpDirSeznam = CType(FtpWebRequest.Create("ftp://ftp.recipes.example/"), FtpWebRequest)
                ftpDirSeznam.Credentials = New NetworkCredential("FTP_USER", "FTP_PASSWORD")
                ftpDirSeznam.Method = WebRequestMethods.Ftp.ListDirectory
                ftpDirSeznamR = CType(ftpDirSeznam.GetResponse(), FtpWebResponse)
                ftpDirSeznamToStream = ftpDirSeznamR.GetResponseStream()
                ftpDirSeznamToReader = New StreamReader(ftpDirSeznamToStream)
                ftpDirSeznamV = ftpDirSeznamToReader.ReadToEnd
                ' Closing the stream and the response ends the listing request before the upload
                ' request is made.
                ftpDirSeznamToStream.Close() : ftpDirSeznamR.Close()

                ' The upload name is compared with each name of the listing. If it is there, the
                ' upload is cancelled before anything is sent.
                If ftpDirSeznamV.Split({ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries).Contains(jmenoMixu) Then
                    MsgBox("Recept s tímto jménem jiz existuje! Zvol jiné jméno receptu.", MsgBoxStyle.Critical) : Exit Sub
                End If

            Catch ex As Exception
                MsgBox("Načítání seznamu receptů skončilo chybou:" & Environment.NewLine & ex.Message, MsgBoxStyle.Exclamation) : Exit Sub
            End Try

            Dim ftprecept As FtpWebRequest ' FTP komunikace s serverem pro nahrávání receptu
            Try
                ' The upload target is the server root plus the combined name that was just
                ' checked against the listing.
                ftprecept = CType(FtpWebRequest.Create("ftp://ftp.recipes.example/" & jmenoMixu), FtpWebRequest)
                ftprecept.Credentials = New NetworkCredential("FTP_USER", "FTP_PASSWORD")
                ftprecept.Method = WebRequestMethods.Ftp.UploadFile
                Dim cttext() As Byte 'čtení obsahu 
                ' Reads back the XML file written above, so the server gets exactly what was saved
                ' locally.
                cttext = File.ReadAllBytes(cestaMix)
                Dim uploadStream As Stream 'zápis obsahu receptu na server
                uploadStream = ftprecept.GetRequestStream()
                uploadStream.Write(cttext, 0, cttext.Length)
                ' Closing the request stream completes the upload. An error raised here or earlier
                ' lands in the Catch below, and the success message is skipped.
                uploadStream.Close() : uploadStream.Dispose()
                MsgBox("Soubor receptu byl v pořádku nahrán na server.", MsgBoxStyle.Information)

            Catch ex As Exception

                MsgBox("Přenos souboru receptu na server se nezdařil." & Environment.NewLine & _
                        "Přenos skončil chybou: " & Environment.NewLine & ex.Message, MsgBoxStyle.Exclamation)
            End Try

        End If 'uzavření dialog box

    End Sub

    Private Sub stahnoutrecept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stahnoutrecept.Click
        Try


            ' The list dialog is created here but only shown after it has been filled from the
            ' listing.
            Dim listReceptu As New StazeniReceptu
            Dim ftpDirSeznam As FtpWebRequest
            Dim ftpDirSeznamR As FtpWebResponse
            Dim ftpDirSeznamV As String
            Dim ftpDirSeznamToStream As Stream
            Dim ftpDirSeznamToReader As StreamReader

            ' Same listing request as in the upload handler. Any error in this method, up to
            ' filling the fields, goes to the single Catch at the end.
            ftpDirSeznam = CType(FtpWebRequest.Create("ftp://ftp.recipes.example/"), FtpWebRequest)
            ftpDirSeznam.Credentials = New NetworkCredential("FTP_USER", "FTP_PASSWORD")
            ftpDirSeznam.Method = WebRequestMethods.Ftp.ListDirectory
            ftpDirSeznamR = CType(ftpDirSeznam.GetResponse(), FtpWebResponse)
            ftpDirSeznamToStream = ftpDirSeznamR.GetResponseStream()
            ftpDirSeznamToReader = New StreamReader(ftpDirSeznamToStream)
            ftpDirSeznamV = ftpDirSeznamToReader.ReadToEnd
            ftpDirSeznamToStream.Close() : ftpDirSeznamR.Close()
            ' A listing that starts with "<!" is treated as a failed load, and the method stops
            ' before the list is shown.
            If ftpDirSeznamV.StartsWith("<!") Then MsgBox("Načtení receptů ze serveru se nezdařilo!", MsgBoxStyle.Critical) : Exit Sub
            ' Trimming the whole listing drops a trailing line break, so the split does not end
            ' with an empty entry.
            ftpDirSeznamV = ftpDirSeznamV.Trim

            Dim seznam() As String = ftpDirSeznamV.Split(Environment.NewLine)
            Dim i As Integer
            For i = 0 To seznam.Length - 1
                ' Trimming each entry removes any line-break characters or spaces left around the
                ' name by the split.
                seznam(i) = seznam(i).Trim
                ' Empty entries, the "." and ".." directory entries and names without the "--"
                ' between recipe and author are skipped, so only recipe files reach the list.
                If seznam(i) <> "." And seznam(i) <> ".." And seznam(i).Contains("--") Then
                    ' A server name "Jahoda-Mint--Autor.mix" splits on "--" into {"Jahoda-Mint",
                    ' "Autor.mix"}; upload refuses "--" inside either name.
                    Dim casti() As String = seznam(i).Split(New String() {"--"}, StringSplitOptions.None)
                    ' The first column holds the recipe part and the second the author with ".mix"
                    ' removed. The download path is rebuilt from these two.
                    Dim polozka As New ListViewItem
                    polozka.Text = casti(0)
                    polozka.SubItems.Add(casti(1).Replace(".mix", ""))
                    listReceptu.ListView1.Items.Add(polozka)
                End If
            Next


            ' Only an OK with at least one selected row continues, and only the first selected row
            ' is used.
            If listReceptu.ShowDialog = Windows.Forms.DialogResult.OK AndAlso listReceptu.ListView1.SelectedItems.Count > 0 Then
                Dim jmenoReceptu As String = listReceptu.ListView1.SelectedItems(0).Text
                Dim jmenoAutora As String = listReceptu.ListView1.SelectedItems(0).SubItems(1).Text
                ' Re-adds the "--" and ".mix" that were split off for display, giving back the
                ' server file name.
                Dim downloadRecept As String = "ftp://ftp.recipes.example/" & jmenoReceptu & "--" & jmenoAutora & ".mix"
                Dim cestaReceptDoc As String = IO.Path.GetTempPath() & jmenoReceptu & "--" & jmenoAutora & ".mix"

                'stahování souoru receptu
                Dim ftpstream As FtpWebRequest
                Dim ftpstreamR As FtpWebResponse
                Dim ToStream As Stream
                Dim ftpReader As StreamReader
                Dim ftpstreamV As String
                Dim zapisovac As StreamWriter

                ' Downloads the file as text and writes it to the temp folder. Any earlier copy
                ' with the same name is overwritten by the StreamWriter.
                ftpstream = CType(FtpWebRequest.Create(downloadRecept), FtpWebRequest)
                ftpstream.Credentials = New NetworkCredential("FTP_USER", "FTP_PASSWORD")
                ftpstream.Method = WebRequestMethods.Ftp.DownloadFile
                ftpstreamR = CType(ftpstream.GetResponse(), FtpWebResponse)
                ToStream = ftpstreamR.GetResponseStream()
                ftpReader = New StreamReader(ToStream)
                ftpstreamV = ftpReader.ReadToEnd
                ftpReader.Close() : ftpstreamR.Close()
                zapisovac = New StreamWriter(cestaReceptDoc)
                zapisovac.Write(ftpstreamV)
                zapisovac.Close()


                ' Built with the same columns as the upload table. Adding it to a dataset gives it
                ' the same default name, so ReadXml matches the elements written by WriteXml.
                Dim dtable As New DataTable
                Dim datas As New DataSet()

                'vytvoření sloupců TAbulky

                dtable.Columns.Add("bazePG")
                dtable.Columns.Add("bazeVG")
                dtable.Columns.Add("bazeVoda")
                dtable.Columns.Add("bazeNikotin")
                dtable.Columns.Add("kapek")
                dtable.Columns.Add("pozNikotin")
                dtable.Columns.Add("pozMnozstvi")
                dtable.Columns.Add("pozPG")
                dtable.Columns.Add("pozVG")
                dtable.Columns.Add("pozVoda")
                dtable.Columns.Add("aromat")
                dtable.Columns.Add("a1N")
                dtable.Columns.Add("a1P")
                dtable.Columns.Add("a2N")
                dtable.Columns.Add("a2P")
                dtable.Columns.Add("a3N")
                dtable.Columns.Add("a3P")
                dtable.Columns.Add("a4N")
                dtable.Columns.Add("a4P")
                dtable.Columns.Add("a5N")
                dtable.Columns.Add("a5P")
                dtable.Columns.Add("koment")
                dtable.Columns.Add("jmeno")
                dtable.Columns.Add("autor")
                dtable.Columns.Add("A1PG")
                dtable.Columns.Add("A2PG")
                dtable.Columns.Add("A3PG")
                dtable.Columns.Add("A4PG")
                dtable.Columns.Add("A5PG")
                dtable.Columns.Add("A1VG")
                dtable.Columns.Add("A2VG")
                dtable.Columns.Add("A3VG")
                dtable.Columns.Add("A4VG")
                dtable.Columns.Add("A5VG")

                datas.Tables.Add(dtable)

                ' prepinac stays True only while the fields are being filled, and is set back to
                ' False before spocitej runs.
                prepinac = True
                'vyplněni dat z tabulky do formuláře
                Dim nastaveniXml As New XmlReaderSettings
                ' With DTD processing prohibited, a file containing a DTD raises an exception,
                ' which lands in the Catch. With no resolver, no external resources are fetched.
                nastaveniXml.DtdProcessing = DtdProcessing.Prohibit
                nastaveniXml.XmlResolver = Nothing
                Using ctecka As XmlReader = XmlReader.Create(cestaReceptDoc, nastaveniXml)
                    dtable.ReadXml(ctecka)
                End Using

                ' Each cell holds text that is converted to the control's Decimal value. A
                ' non-numeric value, or one outside a control's Minimum to Maximum range, throws
                ' and ends the load in the Catch.
                nudPGprocent.Value = dtable.Rows(0).Item("bazePG")
                nudVGprocent.Value = dtable.Rows(0).Item("bazeVG")
                nudVoda.Value = dtable.Rows(0).Item("bazeVoda")
                nudNikotin.Value = dtable.Rows(0).Item("bazeNikotin")
                nudKapek.Value = dtable.Rows(0).Item("kapek")
                nudPozadovanyObsahNikotinu.Value = dtable.Rows(0).Item("pozNikotin")
                nudPozadovaneMnozstvi.Value = dtable.Rows(0).Item("pozMnozstvi")
                nudPGprocentPozadovano.Value = dtable.Rows(0).Item("pozPG")
                nudVGprocentPozadovano.Value = dtable.Rows(0).Item("pozVG")
                nudVodaPozadovano.Value = dtable.Rows(0).Item("pozVoda")
                ' The aroma count is set before the aroma names and percentages are filled.
                nudPocetAromat.Value = dtable.Rows(0).Item("aromat")
                txbAroma1.Text = dtable.Rows(0).Item("a1N")
                nudAroma1Procent.Value = dtable.Rows(0).Item("a1P")
                txbAroma2.Text = dtable.Rows(0).Item("a2N")
                nudAroma2Procent.Value = dtable.Rows(0).Item("a2P")
                txbAroma3.Text = dtable.Rows(0).Item("a3N")
                nudAroma3Procent.Value = dtable.Rows(0).Item("a3P")
                txbAroma4.Text = dtable.Rows(0).Item("a4N")
                nudAroma4Procent.Value = dtable.Rows(0).Item("a4P")
                txbAroma5.Text = dtable.Rows(0).Item("a5N")
                nudAroma5Procent.Value = dtable.Rows(0).Item("a5P")
                txbkomentar.Text = dtable.Rows(0).Item("koment")
                txbJmeno.Text = dtable.Rows(0).Item("jmeno")
                ' An empty recipe name resets the result group's caption.
                If txbJmeno.Text = "" Then gbVysledek.Text = "Výsledek:"
                A1PG.Value = dtable.Rows(0).Item("A1PG")
                A2PG.Value = dtable.Rows(0).Item("A2PG")
                A3PG.Value = dtable.Rows(0).Item("A3PG")
                A4PG.Value = dtable.Rows(0).Item("A4PG")
                A5PG.Value = dtable.Rows(0).Item("A5PG")
                A1VG.Value = dtable.Rows(0).Item("A1VG")
                A2VG.Value = dtable.Rows(0).Item("A2VG")
                A3VG.Value = dtable.Rows(0).Item("A3VG")
                A4VG.Value = dtable.Rows(0).Item("A4VG")
                A5VG.Value = dtable.Rows(0).Item("A5VG")

                ' The aroma labels copy the names just loaded, so they show the downloaded recipe.
                lblAroma1.Text = txbAroma1.Text
                lblAroma2.Text = txbAroma2.Text
                lblAroma3.Text = txbAroma3.Text
                lblAroma4.Text = txbAroma4.Text
                lblAroma5.Text = txbAroma5.Text

                prepinac = False

                ' Runs after prepinac is reset, so the recalculation sees every field already
                ' loaded.
                spocitej() 'přepočítá recept
                MsgBox("Načtení receptu proběhlo úspěšně", MsgBoxStyle.Information)
            End If


        Catch ex As Exception
            ' A recipe that fails halfway through filling the fields must not leave the
            ' rebalancing switched off.
            prepinac = False
            ' Download and read errors both end here. The temp file may already have been written
            ' by then.
            MsgBox("Přenos souboru receptu ze serveru se nezdařil." & Environment.NewLine & _
                    "Přenos skončil chybou: " & Environment.NewLine & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
End Class
