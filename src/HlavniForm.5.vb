' Partial form code that rewrites the name-dependent texts of labels, menus, a list column and
' chart series from cigaVybrane. It also restores default layout, colours and prices, empties the
' list, and steps the count in txbPuvodneVykoureno up or down. The pieces share form state:
' cigaVybrane, cigaVlastni, intKusuVkrabicce, puvodneVykoureno, the colors fields and the
' cenaStartek text. Most handlers that change that state finish by calling spocitej and
' vykresliGraf. zmenTexty is the one routine that writes the name-dependent texts, so any code
' that changes cigaVybrane or cigaVlastni must call it afterwards for the UI to match.
Partial Public Class HlavniForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets every name-dependent caption from cigaVybrane. Each fixed case writes its own literal
    ''' words, while Case Else builds the same texts from cigaVlastni. The same set of targets is
    ''' written in every branch, so no caption from an earlier selection is left behind. Listview1
    ''' needs at least two columns and Chart1 at least three series, or the indexed accesses throw.
    ''' StartekDoLabelu and labelVyk are only stored in fields here and are not shown on any control
    ''' by this routine.
    ''' </summary>
    Sub zmenTexty()
        ' The match is an exact comparison of cigaVybrane against the case strings, so a value
        ' spelled or capitalised differently from these literals falls through to Case Else.
        Select Case cigaVybrane
            ' Each named case keeps one fixed pattern: a singular word for the labels and a plural
            ' word for the menus and series. The plural also appears in the Label7 text, and
            ' "prokouřené" is appended to it for the second menu pair and the second series.
            Case "Camel"
                StartekDoLabelu = "Camelek"
                cigaretLbl.Text = "Camelek"
                prgressLblciga.Text = "Camelek"
                ToolStripLabel1.Text = "Cena Camelek: "
                Listview1.Columns(1).Text = "Vykouřeno Camelek"
                Label5.Text = "Nevykouřených Camelek:"
                Label7.Text = "Utraceno za Camelky:"
                StratkyToolStripMenuItem.Text = "Camelky"
                StartkyProkouřenoToolStripMenuItem.Text = "Camelky prokouřené"
                StartkyToolStripMenuItem.Text = "Camelky"
                StartkyProkouřenoToolStripMenuItem1.Text = "Camelky prokouřené"
                labelVyk = "Vykouřeno Camelek:"
                ' Series 1 and 2 are renamed, not recreated, so their points and styling stay as
                ' they are and only the names shown by the chart change. Series 0 is never touched
                ' by this routine.
                Chart1.Series(1).Name = "Camelky"
                Chart1.Series(2).Name = "Camelky prokouřené"

            Case "Davidoff"
                StartekDoLabelu = "Davidovek"
                cigaretLbl.Text = "Davidovek"
                prgressLblciga.Text = "Davidovek"
                ToolStripLabel1.Text = "Cena Davidovek: "
                Listview1.Columns(1).Text = "Vykouřeno Davidovek"
                Label5.Text = "Nevykouřených Davidovek:"
                Label7.Text = "Utraceno za Davidoffky:"
                StratkyToolStripMenuItem.Text = "Davidoffky"
                StartkyProkouřenoToolStripMenuItem.Text = "Davidoffky prokouřené"
                StartkyToolStripMenuItem.Text = "Davidoffky"
                StartkyProkouřenoToolStripMenuItem1.Text = "Davidoffky prokouřené"
                labelVyk = "Vykouřeno Davidovek:"
                Chart1.Series(1).Name = "Davidoffky"
                Chart1.Series(2).Name = "Davidoffky prokouřené"

            Case "Dunhill"
                StartekDoLabelu = "Dunhillek"
                cigaretLbl.Text = "Dunhillek"
                prgressLblciga.Text = "Dunhillek"
                ToolStripLabel1.Text = "Cena Dunhillek: "
                Listview1.Columns(1).Text = "Vykouřeno Dunhillek"
                Label5.Text = "Nevykouřených Dunhillek:"
                Label7.Text = "Utraceno za Dunhillky:"
                StratkyToolStripMenuItem.Text = "Dunhillky"
                StartkyProkouřenoToolStripMenuItem.Text = "Dunhillky prokouřené"
                StartkyToolStripMenuItem.Text = "Dunhillky"
                StartkyProkouřenoToolStripMenuItem1.Text = "Dunhillky prokouřené"
                labelVyk = "Vykouřeno Dunhillek:"
                Chart1.Series(1).Name = "Dunhillky"
                Chart1.Series(2).Name = "Dunhillky prokouřené"

            ' The case string contains a space and must match cigaVybrane exactly, space included,
            ' to be selected.
            Case "Gauloises Blondes"
                StartekDoLabelu = "Gauloisek"
                cigaretLbl.Text = "Gauloisek"
                prgressLblciga.Text = "Gauloisek"
                ToolStripLabel1.Text = "Cena Gauloisek: "
                Listview1.Columns(1).Text = "Vykouřeno Gauloisek"
                Label5.Text = "Nevykouřených Gauloisek:"
                Label7.Text = "Utraceno za Gauloisky:"
                StratkyToolStripMenuItem.Text = "Gauloisky"
                StartkyProkouřenoToolStripMenuItem.Text = "Gauloisky prokouřené"
                StartkyToolStripMenuItem.Text = "Gauloisky"
                StartkyProkouřenoToolStripMenuItem1.Text = "Gauloisky prokouřené"
                labelVyk = "Vykouřeno Gauloisek:"
                Chart1.Series(1).Name = "Gauloisky"
                Chart1.Series(2).Name = "Gauloisky prokouřené"
            ' Unlike its neighbours, this branch uses a different ending for the plural words in
            ' Label7, the menus and the series.
            Case "HB"
                StartekDoLabelu = "HBček"
                cigaretLbl.Text = "HBček"
                prgressLblciga.Text = "HBček"
                ToolStripLabel1.Text = "Cena HBček: "
                Listview1.Columns(1).Text = "Vykouřeno HBček"
                Label5.Text = "Nevykouřených HBček:"
                Label7.Text = "Utraceno za HBčka:"
                StratkyToolStripMenuItem.Text = "HBčka"
                StartkyProkouřenoToolStripMenuItem.Text = "HBčka prokouřené"
                StartkyToolStripMenuItem.Text = "HBčka"
                StartkyProkouřenoToolStripMenuItem1.Text = "HBčka prokouřené"
                labelVyk = "Vykouřeno HBček:"
                Chart1.Series(1).Name = "HBčka"
                Chart1.Series(2).Name = "HBčka prokouřené"

            Case "Chesterfield"
                StartekDoLabelu = "Chesterfieldek"
                cigaretLbl.Text = "Chesterfieldek"
                prgressLblciga.Text = "Chesterfieldek"
                ToolStripLabel1.Text = "Cena Chesterfieldek: "
                Listview1.Columns(1).Text = "Vykouřeno Chesterfieldek"
                Label5.Text = "Nevykouřených Chesterfieldek:"
                Label7.Text = "Utraceno za Chesterfieldky:"
                StratkyToolStripMenuItem.Text = "Chesterfieldky"
                StartkyProkouřenoToolStripMenuItem.Text = "Chesterfieldky prokouřené"
                StartkyToolStripMenuItem.Text = "Chesterfieldky"
                StartkyProkouřenoToolStripMenuItem1.Text = "Chesterfieldky prokouřené"
                labelVyk = "Vykouřeno Chesterfieldek:"
                Chart1.Series(1).Name = "Chesterfieldky"
                Chart1.Series(2).Name = "Chesterfieldky prokouřené"

            Case "Kent"
                StartekDoLabelu = "Kentek"
                cigaretLbl.Text = "Kentek"
                prgressLblciga.Text = "Kentek"
                ToolStripLabel1.Text = "Cena Kentek: "
                Listview1.Columns(1).Text = "Vykouřeno Kentek"
                Label5.Text = "Nevykouřených Kentek:"
                Label7.Text = "Utraceno za Kentky:"
                StratkyToolStripMenuItem.Text = "Kentky"
                StartkyProkouřenoToolStripMenuItem.Text = "Kentky prokouřené"
                StartkyToolStripMenuItem.Text = "Kentky"
                StartkyProkouřenoToolStripMenuItem1.Text = "Kentky prokouřené"
                labelVyk = "Vykouřeno Kentek:"
                Chart1.Series(1).Name = "Kentky"
                Chart1.Series(2).Name = "Kentky prokouřené"

            ' The case key contains "&", but the display words drop it and use "LM", so no "&"
            ' reaches the labels or menu texts.
            Case "L&M"
                StartekDoLabelu = "LMek"
                cigaretLbl.Text = "LMek"
                prgressLblciga.Text = "LMek"
                ToolStripLabel1.Text = "Cena LMek: "
                Listview1.Columns(1).Text = "Vykouřeno LMek"
                Label5.Text = "Nevykouřených LMek:"
                Label7.Text = "Utraceno za LMka:"
                StratkyToolStripMenuItem.Text = "LMka"
                StartkyProkouřenoToolStripMenuItem.Text = "LMka prokouřené"
                StartkyToolStripMenuItem.Text = "LMka"
                StartkyProkouřenoToolStripMenuItem1.Text = "LMka prokouřené"
                labelVyk = "Vykouřeno LMek:"
                Chart1.Series(1).Name = "LMka"
                Chart1.Series(2).Name = "LMka prokouřené"

            Case "Lucky Strike"
                StartekDoLabelu = "Luckyn"
                cigaretLbl.Text = "Luckyn"
                prgressLblciga.Text = "Luckyn"
                ToolStripLabel1.Text = "Cena Luckyn: "
                Listview1.Columns(1).Text = "Vykouřeno Luckyn"
                Label5.Text = "Nevykouřených Luckyn:"
                Label7.Text = "Utraceno za Luckyny:"
                StratkyToolStripMenuItem.Text = "Luckyny"
                StartkyProkouřenoToolStripMenuItem.Text = "Luckyny prokouřené"
                StartkyToolStripMenuItem.Text = "Luckyny"
                StartkyProkouřenoToolStripMenuItem1.Text = "Luckyny prokouřené"
                labelVyk = "Vykouřeno Luckyn:"
                Chart1.Series(1).Name = "Luckyny"
                Chart1.Series(2).Name = "Luckyny prokouřené"

            Case "Marlboro"
                StartekDoLabelu = "Marlborek"
                cigaretLbl.Text = "Marlborek"
                prgressLblciga.Text = "Marlborek"
                ToolStripLabel1.Text = "Cena Marlborek: "
                Listview1.Columns(1).Text = "Vykouřeno Marlborek"
                Label5.Text = "Nevykouřených Marlborek:"
                Label7.Text = "Utraceno za Marlbora:"
                StratkyToolStripMenuItem.Text = "Marlbora"
                StartkyProkouřenoToolStripMenuItem.Text = "Marlbora prokouřené"
                StartkyToolStripMenuItem.Text = "Marlbora"
                StartkyProkouřenoToolStripMenuItem1.Text = "Marlbora prokouřené"
                labelVyk = "Vykouřeno Marlborek:"
                Chart1.Series(1).Name = "Marlbora"
                Chart1.Series(2).Name = "Marlbora prokouřené"

            Case "Mars"
                StartekDoLabelu = "Marsek"
                cigaretLbl.Text = "Marsek"
                prgressLblciga.Text = "Marsek"
                ToolStripLabel1.Text = "Cena Marsek: "
                Listview1.Columns(1).Text = "Vykouřeno Marsek"
                Label5.Text = "Nevykouřených Marsek:"
                Label7.Text = "Utraceno za Marsky:"
                StratkyToolStripMenuItem.Text = "Marsky"
                StartkyProkouřenoToolStripMenuItem.Text = "Marsky prokouřené"
                StartkyToolStripMenuItem.Text = "Marsky"
                StartkyProkouřenoToolStripMenuItem1.Text = "Marsky prokouřené"
                labelVyk = "Vykouřeno Marsek:"
                Chart1.Series(1).Name = "Marsky"
                Chart1.Series(2).Name = "Marsky prokouřené"

            Case "Pall Mall"
                StartekDoLabelu = "Pall Mallek"
                cigaretLbl.Text = "Pall Mallek"
                prgressLblciga.Text = "Pall Mallek"
                ToolStripLabel1.Text = "Cena Pall Mallek: "
                Listview1.Columns(1).Text = "Vykouřeno Pall Mallek"
                Label5.Text = "Nevykouřených Pall Mallek:"
                Label7.Text = "Utraceno za Pall Mallky:"
                StratkyToolStripMenuItem.Text = "Pall Mallky"
                StartkyProkouřenoToolStripMenuItem.Text = "Pall Mallky prokouřené"
                StartkyToolStripMenuItem.Text = "Pall Mallky"
                StartkyProkouřenoToolStripMenuItem1.Text = "Pall Mallky prokouřené"
                labelVyk = "Vykouřeno Pall Mallek:"
                Chart1.Series(1).Name = "Pall Mallky"
                Chart1.Series(2).Name = "Pall Mallky prokouřené"

            ' In this branch the singular word used by the labels is not built from the case key
            ' the way the other branches build theirs.
            Case "Petra"
                StartekDoLabelu = "Peter"
                cigaretLbl.Text = "Peter"
                prgressLblciga.Text = "Peter"
                ToolStripLabel1.Text = "Cena Peter: "
                Listview1.Columns(1).Text = "Vykouřeno Peter"
                Label5.Text = "Nevykouřených Peter:"
                Label7.Text = "Utraceno za Petry:"
                StratkyToolStripMenuItem.Text = "Petry"
                StartkyProkouřenoToolStripMenuItem.Text = "Petry prokouřené"
                StartkyToolStripMenuItem.Text = "Petry"
                StartkyProkouřenoToolStripMenuItem1.Text = "Petry prokouřené"
                labelVyk = "Vykouřeno Peter:"
                Chart1.Series(1).Name = "Petry"
                Chart1.Series(2).Name = "Petry prokouřené"

            Case "R1"
                StartekDoLabelu = "Rjedniček"
                cigaretLbl.Text = "Rjedniček"
                prgressLblciga.Text = "Rjedniček"
                ToolStripLabel1.Text = "Cena Rjedniček: "
                Listview1.Columns(1).Text = "Vykouřeno Rjedniček"
                Label5.Text = "Nevykouřených Rjedniček:"
                Label7.Text = "Utraceno za Rjedničky:"
                StratkyToolStripMenuItem.Text = "Rjedničky"
                StartkyProkouřenoToolStripMenuItem.Text = "Rjedničky prokouřené"
                StartkyToolStripMenuItem.Text = "Rjedničky"
                StartkyProkouřenoToolStripMenuItem1.Text = "Rjedničky prokouřené"
                labelVyk = "Vykouřeno Rjedniček:"
                Chart1.Series(1).Name = "Rjedničky"
                Chart1.Series(2).Name = "Rjedničky prokouřené"

            Case "Ronson"
                StartekDoLabelu = "Ronsonek"
                cigaretLbl.Text = "Ronsonek"
                prgressLblciga.Text = "Ronsonek"
                ToolStripLabel1.Text = "Cena Ronsonek: "
                Listview1.Columns(1).Text = "Vykouřeno Ronsonek"
                Label5.Text = "Nevykouřených Ronsonek:"
                Label7.Text = "Utraceno za Ronsonky:"
                StratkyToolStripMenuItem.Text = "Ronsonky"
                StartkyProkouřenoToolStripMenuItem.Text = "Ronsonky prokouřené"
                StartkyToolStripMenuItem.Text = "Ronsonky"
                StartkyProkouřenoToolStripMenuItem1.Text = "Ronsonky prokouřené"
                labelVyk = "Vykouřeno Ronsonek:"
                Chart1.Series(1).Name = "Ronsonky"
                Chart1.Series(2).Name = "Ronsonky prokouřené"

            Case "Rothmans"
                StartekDoLabelu = "Rothmansek"
                cigaretLbl.Text = "Rothmansek"
                prgressLblciga.Text = "Rothmansek"
                ToolStripLabel1.Text = "Cena Rothmansek: "
                Listview1.Columns(1).Text = "Vykouřeno Rothmansek"
                Label5.Text = "Nevykouřených Rothmansek:"
                Label7.Text = "Utraceno za Rothmansky:"
                StratkyToolStripMenuItem.Text = "Rothmansky"
                StartkyProkouřenoToolStripMenuItem.Text = "Rothmansky prokouřené"
                StartkyToolStripMenuItem.Text = "Rothmansky"
                StartkyProkouřenoToolStripMenuItem1.Text = "Rothmansky prokouřené"
                labelVyk = "Vykouřeno Rothmansek:"
                Chart1.Series(1).Name = "Rothmansky"
                Chart1.Series(2).Name = "Rothmansky prokouřené"

            Case "Sparta"
                StartekDoLabelu = "Spart"
                cigaretLbl.Text = "Spart"
                prgressLblciga.Text = "Spart"
                ToolStripLabel1.Text = "Cena Spart: "
                Listview1.Columns(1).Text = "Vykouřeno Spart"
                Label5.Text = "Nevykouřených Spart:"
                Label7.Text = "Utraceno za Sparty:"
                StratkyToolStripMenuItem.Text = "Sparty"
                StartkyProkouřenoToolStripMenuItem.Text = "Sparty prokouřené"
                StartkyToolStripMenuItem.Text = "Sparty"
                StartkyProkouřenoToolStripMenuItem1.Text = "Sparty prokouřené"
                labelVyk = "Vykouřeno Spart:"
                Chart1.Series(1).Name = "Sparty"
                Chart1.Series(2).Name = "Sparty prokouřené"

            Case "Start"
                StartekDoLabelu = "Startek"
                cigaretLbl.Text = "Startek"
                prgressLblciga.Text = "Startek"
                ToolStripLabel1.Text = "Cena Startek: "
                Listview1.Columns(1).Text = "Vykouřeno Startek"
                Label5.Text = "Nevykouřených Startek:"
                Label7.Text = "Utraceno za Startky:"
                StratkyToolStripMenuItem.Text = "Startky"
                StartkyProkouřenoToolStripMenuItem.Text = "Startky prokouřené"
                StartkyToolStripMenuItem.Text = "Startky"
                StartkyProkouřenoToolStripMenuItem1.Text = "Startky prokouřené"
                labelVyk = "Vykouřeno Startek:"
                Chart1.Series(1).Name = "Startky"
                Chart1.Series(2).Name = "Startky prokouřené"

            Case "West"
                StartekDoLabelu = "Westek"
                cigaretLbl.Text = "Westek"
                prgressLblciga.Text = "Westek"
                ToolStripLabel1.Text = "Cena Westek: "
                Listview1.Columns(1).Text = "Vykouřeno Westek"
                Label5.Text = "Nevykouřených Westek:"
                Label7.Text = "Utraceno za Westky:"
                StratkyToolStripMenuItem.Text = "Westky"
                StartkyProkouřenoToolStripMenuItem.Text = "Westky prokouřené"
                StartkyToolStripMenuItem.Text = "Westky"
                StartkyProkouřenoToolStripMenuItem1.Text = "Westky prokouřené"
                labelVyk = "Vykouřeno Westek:"
                Chart1.Series(1).Name = "Westky"
                Chart1.Series(2).Name = "Westky prokouřené"

            Case "Red White"
                StartekDoLabelu = "Red Whitek"
                cigaretLbl.Text = "Red Whitek"
                prgressLblciga.Text = "Red Whitek"
                ToolStripLabel1.Text = "Cena Red Whitek: "
                Listview1.Columns(1).Text = "Vykouřeno Red Whitek"
                Label5.Text = "Nevykouřených Red Whitek:"
                Label7.Text = "Utraceno za Red Whitky:"
                StratkyToolStripMenuItem.Text = "Red Whitky"
                StartkyProkouřenoToolStripMenuItem.Text = "Red Whitky prokouřené"
                StartkyToolStripMenuItem.Text = "Red Whitky"
                StartkyProkouřenoToolStripMenuItem1.Text = "Red Whitky prokouřené"
                labelVyk = "Vykouřeno Red Whitek:"
                Chart1.Series(1).Name = "Red Whitky"
                Chart1.Series(2).Name = "Red Whitky prokouřené"

            Case "Phillip Morris"
                StartekDoLabelu = "Morrisek"
                cigaretLbl.Text = "Morrisek"
                prgressLblciga.Text = "Morrisek"
                ToolStripLabel1.Text = "Cena Morrisek: "
                Listview1.Columns(1).Text = "Vykouřeno Morrisek"
                Label5.Text = "Nevykouřených Morrisek:"
                Label7.Text = "Utraceno za Morrisky:"
                StratkyToolStripMenuItem.Text = "Morrisky"
                StartkyProkouřenoToolStripMenuItem.Text = "Morrisky prokouřené"
                StartkyToolStripMenuItem.Text = "Morrisky"
                StartkyProkouřenoToolStripMenuItem1.Text = "Morrisky prokouřené"
                labelVyk = "Vykouřeno Morrisek:"
                Chart1.Series(1).Name = "Morrisky"
                Chart1.Series(2).Name = "Morrisky prokouřené"

            ' Any value of cigaVybrane not listed above, including an empty string, lands here,
            ' and every caption is then taken from cigaVlastni. For example, with cigaVlastni =
            ' "Vlastni", ToolStripLabel1 becomes "Cena Vlastni: " and series 2 becomes "Vlastni
            ' prokouřené".
            Case Else
                StartekDoLabelu = cigaVlastni
                cigaretLbl.Text = cigaVlastni
                prgressLblciga.Text = cigaVlastni
                ToolStripLabel1.Text = "Cena " & cigaVlastni & ": "
                Listview1.Columns(1).Text = "Vykouřeno " & cigaVlastni
                Label5.Text = "Nevykouřených " & cigaVlastni & ":"
                Label7.Text = "Utraceno za " & cigaVlastni & ":"
                StratkyToolStripMenuItem.Text = cigaVlastni
                StartkyProkouřenoToolStripMenuItem.Text = cigaVlastni & " prokouřené"
                StartkyToolStripMenuItem.Text = cigaVlastni
                StartkyProkouřenoToolStripMenuItem1.Text = cigaVlastni & " prokouřené"
                labelVyk = "Vykouřeno " & cigaVlastni & ":"
                ' Both series names come from cigaVlastni. If it is empty, series 1 gets an empty
                ' name and series 2 gets just " prokouřené".
                Chart1.Series(1).Name = cigaVlastni
                Chart1.Series(2).Name = cigaVlastni & " prokouřené"

        End Select
    End Sub
    ''' <summary>
    ''' Resets the window, splitter and column sizes, the cursor toggle, the chart colours and the
    ''' box size and price to fixed defaults. It then redraws, recalculates and reapplies the texts.
    ''' Only the settings assigned here are reset; list items and puvodneVykoureno are left
    ''' untouched.
    ''' </summary>
    Private Sub NačístVýchozíNastaveníToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NačístVýchozíNastaveníToolStripMenuItem.Click
        ' Applies the fixed pixel layout: the splitter position, the widths of the five list
        ' columns and the window size. Listview1 must have at least five columns for these
        ' assignments to succeed.
        SplitContainer1.SplitterDistance = 477
        Listview1.Columns(0).Width = 64
        Listview1.Columns(1).Width = 102
        Listview1.Columns(2).Width = 121
        Listview1.Columns(3).Width = 100
        Listview1.Columns(4).Width = 79

        Me.Width = 988
        Me.Height = 593
        ' Sets cigaVybrane to "Start", which is a named case in zmenTexty, so the texts come from
        ' that branch. cigaVlastni is still reset so that a later switch to a custom name starts
        ' from "Vlastni".
        cigaVlastni = "Vlastni"
        cigaVybrane = "Start"
        ' The cursor toggle is put into its "shown" state: the menu caption now offers to hide the
        ' cursor, and the menu item and toolbar button get the same image.
        prepinacKurzor = True
        ZobrazitKurzorToolStripMenuItem.Text = "Skrýt kurzor"
        ZobrazitKurzorToolStripMenuItem.Image = My.Resources.lightbulb
        ToolStripButton6.Image = My.Resources.lightbulb

        Chart1.ChartAreas(0).CursorY.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        Chart1.ChartAreas(0).CursorX.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        ' The chart cursor is moved to the selected row only when a row is selected; with no
        ' selection its position stays as it was.
        If Listview1.SelectedItems.Count > 0 Then
            ' List indices start at 0, but the cursor's X position is one higher, so the first row
            ' maps to X = 1.
            Chart1.ChartAreas(0).CursorX.Position = Listview1.SelectedItems(0).Index + 1
            ' Y is the row's second-column count times the price per piece. For example, a count
            ' of 10 with cenaStartek "65" and intKusuVkrabicce 20 gives 10 × (65 / 20) = 10 × 3.25
            ' = 32.5. The "/" operator divides in floating point, so the fraction is kept. This
            ' line runs before intKusuVkrabicce and cenaStartek are reset below, so it uses their
            ' values from that moment. CInt throws if either text is not a number.
            Chart1.ChartAreas(0).CursorY.Position = CInt(Listview1.SelectedItems(0).SubItems(1).Text) * (CInt(cenaStartek.Text) / intKusuVkrabicce)

        End If

        ' Chart colours are reset to fixed defaults in the shared colors fields before
        ' vykresliGraf runs, so the redraw can pick them up.
        colors.ekoureni = Color.DarkGoldenrod
        colors.startky = Color.Blue

        colors.startkyProkourene = Color.DarkGreen
        colors.celkem = Color.Red

        colors.pozadi = Color.White
        colors.mrizka = Color.Black
        colors.kurzor = Color.Red
        ' The count per box and the price are set both in the fields and in their text boxes. Both
        ' are written so that the displayed text matches the value stored in intKusuVkrabicce and
        ' verejnaCenaStartek.
        intKusuVkrabicce = 20
        pocetCigaretVkrabce.Text = "20"
        cenaStartek.Text = "65"
        verejnaCenaStartek = 65
        ' All defaults are assigned before these calls. zmenTexty runs last so that the captions
        ' reflect the "Start" selection made above.
        vykresliGraf()
        spocitej()
        zmenTexty()

    End Sub
    ''' <summary>
    ''' Empties the list only after the user answers Yes. Any other answer leaves everything
    ''' unchanged.
    ''' </summary>
    Private Sub VymazatVšechnyPoložkyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VymazatVšechnyPoložkyToolStripMenuItem.Click

        If MsgBox("Opravdu chceš smazat všechny položky?", vbYesNo, "Odstranit?") = vbYes Then
            Listview1.Items.Clear()

            ' Update makes the list repaint its emptied area at once, before the recalculation and
            ' redraw that follow.
            Listview1.Update()

            spocitej()
            vykresliGraf()
            ' These two items are disabled here once the list has been emptied; this handler never
            ' re-enables them.
            ToolStripButton11.Enabled = False
            DoplnitAutomatickyToolStripMenuItem.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Adds one to the count in txbPuvodneVykoureno and then copies it into puvodneVykoureno before
    ''' recalculating. The step buttons gate each other: increasing always re-enables the decrement
    ''' button. Once the value passes 98, which means it has reached 99, this button disables
    ''' itself. CInt throws if the text box holds non-numeric text.
    ''' </summary>
    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click

        txbPuvodneVykoureno.Text = CStr(CInt(txbPuvodneVykoureno.Text) + 1)
        ToolStripButton7.Enabled = True

        ' For example, a click at 98 gives 99, which is greater than 98, so the button turns off.
        ' Through the buttons, the value therefore never goes above 99.
        If CInt(txbPuvodneVykoureno.Text) > 98 Then

            ToolStripButton8.Enabled = False
        End If

        ' The field is updated before spocitej and vykresliGraf run, so both see the new count.
        puvodneVykoureno = CInt(txbPuvodneVykoureno.Text)
        spocitej()
        vykresliGraf()

    End Sub
    ''' <summary>
    ''' Mirrors the increment handler. It subtracts one, re-enables the increment button, and
    ''' disables itself once the value drops below 2. For example, a click at 2 gives 1, so the
    ''' buttons never take the count below 1. As with increment, the new value is copied into
    ''' puvodneVykoureno before spocitej and vykresliGraf run.
    ''' </summary>
    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click

        txbPuvodneVykoureno.Text = CStr(CInt(txbPuvodneVykoureno.Text) - 1)
        ToolStripButton8.Enabled = True

        If CInt(txbPuvodneVykoureno.Text) < 2 Then

            ToolStripButton7.Enabled = False
        End If

        puvodneVykoureno = CInt(txbPuvodneVykoureno.Text)
        spocitej()
        vykresliGraf()

    End Sub
    ''' <summary>
    ''' Clicking the text box only reruns spocitej and vykresliGraf. Unlike the step buttons, it
    ''' does not copy the box's text into puvodneVykoureno, so a typed value is not taken into that
    ''' field here.
    ''' </summary>
    Private Sub txbPuvodneVykoureno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txbPuvodneVykoureno.Click
        spocitej()
        vykresliGraf()

    End Sub
    ''' <summary>
    ''' Opens a new GrafMaly window modally. The handler waits at ShowDialog until that window
    ''' closes.
    ''' </summary>
    Private Sub progresLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles progresLabel.Click

        Dim grafMalyForm As New GrafMaly
        grafMalyForm.ShowDialog()
        ' A form shown with ShowDialog is hidden, not disposed, when it closes, so it is disposed
        ' explicitly here to release its resources once the dialog returns.
        grafMalyForm.Dispose()
    End Sub
End Class
