Imports WindowsApplication1

''' <summary>The jobs that talk to servers, against the stand-in servers that stubs/servers.sh starts.</summary>
Public Class SitTests

    ''' <summary>
    ''' This is the folder where the servers keep their files, taken from SERVERS_DIR or else the
    ''' /tmp default.
    ''' </summary>
    Private Shared ReadOnly Served As String = If(Environment.GetEnvironmentVariable("SERVERS_DIR"), "/tmp/ekoureni-servers")

    <Fact>
    Public Sub RecipeIsUploadedOnceAndDownloadedIntoANewMixingWindow()
        ' The uploaded file is named from the recipe name and the author typed in the dialog,
        ' joined by "--", with the author's space turned into an underscore.
        Dim uploaded = Path.Combine(Served, "recipes", "Jahoda-Mint--Petr_Novak.mix")
        ' The file is deleted first so the first upload is new. File.Delete does nothing when the
        ' file is missing.
        File.Delete(uploaded)
        File.WriteAllText(Path.Combine(Served, "recipes", "cti.txt"), "")
        Dim nameAsked As String = Nothing
        Ui.Run(Sub()
                   Dim main = Ui.StartMain(HlavniFormTests.Database(65, 20, 20))
                   Dim m = MichaniTests.OpenMichani(main)
                   m.txbJmeno.Text = "Jahoda"
                   m.nudPozadovaneMnozstvi.Value = 30
                   ' There are two uploads under one name. The first is accepted and the second
                   ' refused, as the messages in Seen show.
                   m.uploadRec.PerformClick()
                   m.uploadRec.PerformClick()
                   Dim loaded = MichaniTests.OpenMichani(main)
                   ' A fresh mixing window downloads the recipe and must show the uploaded amount
                   ' and name.
                   loaded.stahnoutrecept.PerformClick()
                   Assert.Equal(30D, loaded.nudPozadovaneMnozstvi.Value)
                   Assert.Equal("Jahoda", loaded.txbJmeno.Text)
               End Sub,
               Ui.Fill(Of Dialog1)(Sub(d)
                                       ' The name dialog offers the window's recipe name, which is
                                       ' checked after Run.
                                       nameAsked = d.TextBox1.Text
                                       d.TextBox1.Text = "Jahoda-Mint"
                                       d.TextBox2.Text = "Petr Novak"
                                   End Sub), Ui.Reply(DialogResult.OK),
               Ui.Fill(Of Dialog1)(Sub(d)
                                       d.TextBox1.Text = "Jahoda-Mint"
                                       d.TextBox2.Text = "Petr Novak"
                                   End Sub), Ui.Reply(DialogResult.OK),
               Ui.Within(Of StazeniReceptu)(Sub(d)
                                               ' Single fails the script if the list lacks the
                                               ' recipe or holds it twice. The author column shows
                                               ' the underscored name.
                                               Dim item = d.ListView1.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = "Jahoda-Mint")
                                               Assert.Equal("Petr_Novak", item.SubItems(1).Text)
                                               item.Selected = True
                                               d.OK_Button.PerformClick()
                                           End Sub), Ui.Reply(DialogResult.OK))
        Assert.Equal("Jahoda", nameAsked)
        Assert.True(File.Exists(uploaded))
        ' The titles of the upload and download dialogs alternate with the messages they lead to.
        Assert.Equal({"Nahrát recept na server", "Soubor receptu byl v pořádku nahrán na server.", "Nahrát recept na server",
                      "Recept s tímto jménem jiz existuje! Zvol jiné jméno receptu.", "Stáhnout recept ze serveru", "Načtení receptu proběhlo úspěšně"}, Ui.Seen)
    End Sub

    <Fact>
    Public Sub BoardAddsAPostAndRefusesAnEmptyName()
        Dim board As String = Nothing
        ' The board ends with a lone line that no message text follows.
        File.AppendAllText(Path.Combine(Served, "msgboard", "msgboard.txt"), "Anna (1.12.2026 13:00:00)" & vbLf)
        Ui.Run(Sub() Ui.StartMain(HlavniFormTests.Database(65, 20, 20)).NávrhyAPřipomínkyToolStripMenuItem.PerformClick(),
               Ui.Within(Of messageboard)(Sub(b)
                                             Assert.Contains("Vítejte na nástěnce návrhů a připomínek.", b.txb3.Text)
                                             ' The lone line is still shown, with the colon that
                                             ' heads a post.
                                             Assert.Contains("Anna (1.12.2026 13:00:00):", b.txb3.Text)
                                             b.TextBox2.Text = "Přidejte graf za měsíc."
                                             ' Posting text without a name is refused with the
                                             ' message seen second, which the last reply answers.
                                             b.Button1.PerformClick()
                                             b.TextBox1.Text = "Tester"
                                             b.Button1.PerformClick()
                                             board = b.txb3.Text
                                             b.Close()
                                         End Sub), Ui.Reply(DialogResult.OK))
        Assert.Equal("Zadej jméno", Ui.Seen(1))
        Assert.Contains("Přidejte graf za měsíc.", board)
        ' The server's file gains a post headed by the name and an opening parenthesis, like the
        ' lone line.
        Assert.Contains("Tester (", File.ReadAllText(Path.Combine(Served, "msgboard", "msgboard.txt")))
    End Sub

    <Fact>
    Public Sub VersionCheckComparesTheServersVersionWithTheProgramsOwn()
        Dim versionFile = Path.Combine(Served, "updates", "aktualniES.txt")
        ' The server's version file is read so it can be written back afterwards, and the
        ' program's own version must match it.
        Dim current = File.ReadAllText(versionFile)
        Try
            Ui.Run(Sub()
                       Dim main = Ui.StartMain(HlavniFormTests.Database(65, 20, 20))
                       Assert.Equal(current, main.ProductVersion)
                       ' Equal versions give a plain message, answered OK. Once the file says
                       ' 9.9.9, the program asks whether to download, and the answer is No.
                       main.KontrolaNoveVerzeToolStripMenuItem.PerformClick()
                       File.WriteAllText(versionFile, "9.9.9")
                       main.KontrolaNoveVerzeToolStripMenuItem.PerformClick()
                   End Sub, Ui.Reply(DialogResult.OK), Ui.Reply(DialogResult.No))
        Finally
            ' The file is written back even when the run fails, so later runs see the version read
            ' at the start.
            File.WriteAllText(versionFile, current)
        End Try
        Assert.Equal({"Používáš aktuální verzi programu", "Používáš verzi " & current & ". Je dostupná verze 9.9.9. Chceš stáhnout novou verzi?" & Environment.NewLine & "Program bude ukončen!"}, Ui.Seen)
    End Sub
End Class
