Imports WindowsApplication1

''' <summary>The mixing window, opened from the main window's menu, and its base combination.</summary>
Public Class MichaniTests

    ''' <summary>Opens a mixing window as the main window's menu does.</summary>
    Friend Shared Function OpenMichani(ByVal main As HlavniForm) As michani
        ' Clicking the menu item runs the same handler a user's click does, and DoEvents lets the
        ' window finish showing before the lookup. Last picks the newest mixing window, which
        ' matters when one run opens several.
        main.MícháníToolStripMenuItem.PerformClick()
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of michani)().Last()
    End Function

    ''' <summary>Clicks the save or open button of the file dialog, as the user does.</summary>
    Friend Shared ReadOnly ConfirmFile As Func(Of Form, DialogResult) = Ui.Fill(Of Form)(Sub(dialog) Return)

    ''' <summary>Types another name over the one the file dialog offers, then confirms it.</summary>
    Friend Shared Function TypeFileName(ByVal offered As String, ByVal typed As String) As Func(Of Form, DialogResult)
        ' The offered name is how the file name box is found among the dialog's nested controls.
        ' First throws when no combo box shows that name, and Within turns the throw into a closed
        ' dialog and a failed test.
        Return Ui.Fill(Of Form)(Sub(dialog)
                                    Dim box = Descendants(dialog).OfType(Of ComboBox)().First(Function(c) c.Text = offered)
                                    box.Text = typed
                                End Sub)
    End Function

    Private Shared Function Descendants(ByVal parent As Control) As IEnumerable(Of Control)
        ' The search is depth-first: each child comes before its own descendants, and the parent
        ' itself is left out. A control with no children yields an empty sequence.
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(Descendants(c)))
    End Function

    Private Shared Function Row(ParamArray ByVal labels As Label()) As String
        ' Joining label texts with bars lets one assertion check a whole row, for example
        ' "4,4|89|44,4".
        Return String.Join("|", labels.Select(Function(l) l.Text))
    End Function

    <Fact>
    Public Sub DefaultsGiveTheBaseAndFillersOfTheTarget()
        Ui.Run(Sub()
                   Dim m = OpenMichani(Ui.StartMain(HlavniFormTests.Database(65, 20, 20)))
                   ' The base row agrees with the 10 ml in the status line: 44,4 % of 10 ml is
                   ' 4,44 ml, shown as 4,4.
                   Assert.Equal("4,4|89|44,4", Row(m.lblMnozstviBaze, m.lblKapekBaze, m.lblProcentBaze))
                   ' The amounts add up to the whole: 4,4 + 2,8 + 2,8 + 0 = 10 ml.
                   Assert.Equal("2,8|2,8|0", Row(m.lblMnozstviPG, m.lblMnozstviVG, m.lblMnozstviVodaAlk))
                   Assert.StartsWith("Množství: 10ml | Složení: PG = 50% VG = 50% Voda/alkohol = 0% | Obsah nikotinu = 16mg/ml", m.lblstatus.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub TooLittlePgMarksItsRowAndBlocksTheOutputs()
        Ui.Run(Sub()
                   Dim m = OpenMichani(Ui.StartMain(HlavniFormTests.Database(65, 20, 20)))
                   ' A 10 % PG target is refused. The PG row r3 turns salmon, the status names the
                   ' missing PG, and saving and printing are both disabled.
                   m.nudPGprocentPozadovano.Value = 10
                   Assert.Equal(Color.Salmon, m.r3.BackColor)
                   Assert.Equal("Chybí ti PG. Přidávané množství nemůže být záporné číslo!", m.lblstatus.Text)
                   Assert.False(m.save.Enabled)
                   Assert.False(m.tisk.Enabled)
                   ' Going back to 50 % must clear the mark and enable saving again, so the check
                   ' is redone on each change.
                   m.nudPGprocentPozadovano.Value = 50
                   Assert.NotEqual(Color.Salmon, m.r3.BackColor)
                   Assert.True(m.save.Enabled)
               End Sub)
    End Sub

    ''' <summary>A typed share that the others cannot make room for is cut to what is left.</summary>
    <Fact>
    Public Sub ShareBeyondWhatTheOthersLeaveIsCutToIt()
        Dim shares As New List(Of String)
        Ui.Run(Sub()
                   Dim m = OpenMichani(Ui.StartMain(HlavniFormTests.Database(65, 20, 20)))
                   ' The same three cases run on the first trio and on the Pozadovano trio. The
                   ' expected list repeats its three values, so both trios must cut shares the
                   ' same way.
                   For Each trio In {New NumericUpDown() {m.nudPGprocent, m.nudVGprocent, m.nudVoda}, New NumericUpDown() {m.nudPGprocentPozadovano, m.nudVGprocentPozadovano, m.nudVodaPozadovano}}
                       For typed As Integer = 0 To 2
                           ' Each case starts from PG 50 and water 40, so no case depends on what
                           ' the previous case left.
                           trio(0).Value = 50
                           trio(2).Value = 40
                           ' In the water case PG is first raised to 60. Typing water 50 then ends
                           ' as 50|0|50, so PG gives up 10 and the typed water stands.
                           If typed = 2 Then trio(0).Value = 60
                           ' PG or VG typed as 70 beside water 40 has only 60 left, which gives
                           ' 60|0|40 and 0|60|40.
                           trio(typed).Value = If(typed = 2, 50, 70)
                           shares.Add(String.Join("|", trio.Select(Function(n) n.Value)))
                       Next
                   Next
               End Sub)
        Assert.Equal({"60|0|40", "0|60|40", "50|0|50", "60|0|40", "0|60|40", "50|0|50"}, shares)
    End Sub

    <Fact>
    Public Sub FlavourCarriesOnlyTheWaterItsPgAndVgLeave()
        Ui.Run(Sub()
                   Dim m = OpenMichani(Ui.StartMain(HlavniFormTests.Database(65, 20, 20)))
                   m.nudPocetAromat.Value = 1
                   m.A1PG.Value = 50
                   m.A1VG.Value = 50
                   m.nudAroma1Procent.Value = 10
                   ' The flavour is 10 % of 10 ml, so 1 ml, half PG and half VG. Water stays 0,
                   ' and the added PG and VG each fall by 0,5 ml: 2,8 - 0,5 = 2,3.
                   Assert.Equal("0", m.lblMnozstviVodaAlk.Text)
                   Assert.Equal("2,3|2,3", Row(m.lblMnozstviPG, m.lblMnozstviVG))
                   Assert.NotEqual(Color.Salmon, m.r5.BackColor)
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveThenLoadRestoresEveryFieldAndTheResultTable()
        Ui.Run(Sub()
                   ' The replies are used in order. The save dialog is confirmed as offered, and
                   ' the next window gets OK. Each open dialog then gets a file name typed over
                   ' the offered default.mix, and the last window gets OK.
                   Dim main = Ui.StartMain(HlavniFormTests.Database(65, 20, 20))
                   Dim m = OpenMichani(main)
                   m.txbJmeno.Text = "Jahoda"
                   m.nudPocetAromat.Value = 1
                   m.txbAroma1.Text = "Jahoda aroma"
                   m.nudAroma1Procent.Value = 5
                   m.nudPozadovaneMnozstvi.Value = 30
                   Assert.StartsWith("Množství: 30ml |", m.lblstatus.Text)
                   m.save.PerformClick()
                   Dim loaded = OpenMichani(main)
                   loaded.nacistRecept.PerformClick()
                   Assert.Equal("Jahoda", loaded.txbJmeno.Text)
                   ' 30D and 5D are Decimal literals because NumericUpDown.Value is Decimal, and
                   ' Assert.Equal compares values of one type.
                   Assert.Equal(30D, loaded.nudPozadovaneMnozstvi.Value)
                   Assert.Equal(5D, loaded.nudAroma1Procent.Value)
                   Assert.Equal("Jahoda aroma", loaded.lblAroma1.Text)
                   Assert.Equal(m.lblMnozstviPG.Text, loaded.lblMnozstviPG.Text)
                   Assert.Equal(m.lblstatus.Text, loaded.lblstatus.Text)
                   ' This writes a file in the working folder whose DataSet holds no tables, so
                   ' the next load reads a recipe with nothing in it.
                   File.WriteAllText("Prazdny.mix", "<NewDataSet />")
                   Dim empty = OpenMichani(main)
                   empty.nacistRecept.PerformClick()
                   ' After loading the empty recipe, the target shares still add up to 100: PG 60
                   ' leaves VG 40.
                   empty.nudPGprocentPozadovano.Value = 60
                   Assert.Equal(40D, empty.nudVGprocentPozadovano.Value)
               End Sub, ConfirmFile, Ui.Reply(DialogResult.OK), TypeFileName("default.mix", "Recept.mix"), TypeFileName("default.mix", "Prazdny.mix"), Ui.Reply(DialogResult.OK))
        Assert.True(File.Exists("Recept.mix"))
    End Sub

    <Fact>
    Public Sub NewAsksThenResetsAndPictureIsSaved()
        Ui.Run(Sub()
                   Dim m = OpenMichani(Ui.StartMain(HlavniFormTests.Database(65, 20, 20)))
                   m.nudPozadovaneMnozstvi.Value = 50
                   ' The first New is answered No, so the amount stays 50. The second is answered
                   ' Yes and brings back the default 10 ml.
                   m.ToolStripButton1.PerformClick()
                   Assert.Equal(50D, m.nudPozadovaneMnozstvi.Value)
                   m.ToolStripButton1.PerformClick()
                   Assert.Equal(10D, m.nudPozadovaneMnozstvi.Value)
                   m.ulozitObrazek.PerformClick()
               End Sub, Ui.Reply(DialogResult.No), Ui.Reply(DialogResult.Yes), ConfirmFile)
        ' The table's lines and texts are drawn on white.
        Using picture As New Bitmap("recept.bmp")
            ' Every second pixel of the 349 × 391 area is sampled, 175 × 196 = 34300 samples.
            ' Between 500 and 30000 non-white samples means something was drawn but the picture is
            ' not filled.
            Dim drawn As Integer = 0
            For x As Integer = 0 To 348 Step 2
                For y As Integer = 0 To 390 Step 2
                    If picture.GetPixel(x, y).ToArgb() <> Color.White.ToArgb() Then drawn += 1
                Next
            Next
            Assert.InRange(drawn, 500, 30000)
            ' With no flavours their hidden rows stay empty: in the first column below the water
            ' row a pixel row is either a whole grid line or white.
            For y As Integer = 215 To 385
                ' The x range 12 to 90 covers 79 pixels, so a count of 79 is one full line, and
                ' any count between 0 and 79 is stray drawing.
                Dim drawnInRow As Integer = 0
                For x As Integer = 12 To 90
                    If picture.GetPixel(x, y).ToArgb() <> Color.White.ToArgb() Then drawnInRow += 1
                Next
                Assert.True(drawnInRow = 0 OrElse drawnInRow = 79, "row " & y & ": " & drawnInRow)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub BaseCombinationIsTakenOverOnOk()
        Ui.Run(Sub()
                   Dim m = OpenMichani(Ui.StartMain(HlavniFormTests.Database(65, 20, 20)))
                   m.nudNikotin.Value = 20
                   m.KombinaceBázíToolStripMenuItem.PerformClick()
                   Assert.Equal(10D, m.nudNikotin.Value)
                   Assert.Equal(20D, m.nudPozadovaneMnozstvi.Value)
               End Sub,
               Function(dialog)
                   Dim kalk = DirectCast(dialog, CalcBaze)
                   Assert.Equal(20D, kalk.b1nic.Value)
                   kalk.b1mn.Value = 0
                   kalk.CheckBox1.Checked = True
                   kalk.b1mn.Value = 10
                   kalk.b2mn.Value = 10
                   ' These results fit a second base with no nicotine: (10 × 20 + 10 × 0) / 20 ml
                   ' = 10. With 36 in the first base the result is (10 × 36) / 20 = 18.
                   Assert.Equal("10|20", kalk.vyslNic.Text & "|" & kalk.vyslMn.Text)
                   kalk.b1nic.Value = 36
                   Assert.Equal("18|20", kalk.vyslNic.Text & "|" & kalk.vyslMn.Text)
                   ' The first base goes back to 20 before OK, so the mixing window takes over 10
                   ' as its nicotine and the total 20 as its amount.
                   kalk.b1nic.Value = 20
                   Return DialogResult.OK
               End Function)
    End Sub
End Class
