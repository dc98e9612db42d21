''' <summary>
''' Plots every row of the main form's list view as one point in each of four chart series when the
''' form loads: three per-row values and a running total that is shown as zero whenever it is not
''' positive. Series names, colours and the Y-axis maximum are taken from the main form. Clicking
''' the button or the chart closes the form.
''' </summary>
Public Class GrafFullScreen

    Private Sub GrafFullScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Chart1.Series(0).Points.Clear()
        Chart1.Series(2).Points.Clear()
        Chart1.Series(3).Points.Clear()
        Chart1.Series(1).Points.Clear()
        ' Only series 1 and 2 take their names from the main form's chart, so series 0 and 3 keep
        ' their own names.
        Chart1.Series(1).Name = HlavniForm.Chart1.Series.Item(1).Name
        Chart1.Series(2).Name = HlavniForm.Chart1.Series.Item(2).Name


        Chart1.ChartAreas(0).AxisY.Maximum = HlavniForm.automaticky
        Chart1.ChartAreas(0).AxisX.LabelStyle.Angle = -90

        Dim i As Integer = 0
        Dim ekoureni As Integer
        Dim startky As Integer
        Dim startkyProkourene As Integer


        Dim celkova_ztrata As Double
        celkova_ztrata = 0

        ' Each row adds exactly one point to every series, so point i in each series belongs to
        ' row i.
        For i = 0 To (HlavniForm.Listview1.Items.Count - 1)

            ' The cells are converted to numbers implicitly, so a non-numeric cell raises an
            ' exception and stops the load.
            ekoureni = HlavniForm.Listview1.Items(i).SubItems(2).Text
            ' Price per cigarette from the pack size: price 100, 20 per pack and a column 1 value
            ' of 5 give 25, stored as Integer.
            startkyProkourene = CInt(HlavniForm.Listview1.Items(i).SubItems(1).Text) * (CInt(HlavniForm.cenaStartek.Text) / HlavniForm.intKusuVkrabicce)
            startky = CInt(HlavniForm.Listview1.Items(i).SubItems(3).Text) * CInt(HlavniForm.cenaStartek.Text)
            ' The total adds this row's two values and subtracts a fixed amount. For example,
            ' startky 50, ekoureni 30, price 100, 20 per pack and 4 give 50 + 30 - 100/20*4 = 60
            ' added.
            celkova_ztrata = celkova_ztrata + (startky + ekoureni) - ((HlavniForm.cenaStartek.Text / HlavniForm.pocetCigaretVkrabce.Text) * HlavniForm.txbPuvodneVykoureno.Text)
            Chart1.Series(0).Points.AddY(ekoureni)
            Chart1.Series(2).Points.AddY(startkyProkourene)
            ' The running total itself is never floored, so a negative balance carries into later
            ' rows. Exactly one branch adds a point, which keeps point i in place for the date
            ' label below.
            If celkova_ztrata > 0 Then
                Chart1.Series(3).Points.AddY(celkova_ztrata)
            End If
            If (celkova_ztrata <= 0) Then
                Chart1.Series(3).Points.AddY(0)
            End If

            Chart1.Series(1).Points.AddY(startky)
            Chart1.Series(3).Points.Item(i).AxisLabel = CDate((HlavniForm.Listview1.Items(i).Text)).ToShortDateString

            ' Colours are reassigned on every row, so with an empty list no series or grid colours
            ' are set.
            Chart1.Series(0).Color = HlavniForm.colors.ekoureni
            Chart1.Series(2).Color = HlavniForm.colors.startkyProkourene
            Chart1.Series(1).Color = HlavniForm.colors.startky
            Chart1.Series(3).Color = HlavniForm.colors.celkem

            Chart1.ChartAreas(0).BackColor = HlavniForm.colors.pozadi
            Chart1.ChartAreas(0).AxisX.LineColor = HlavniForm.colors.mrizka
            Chart1.ChartAreas(0).AxisX.MajorGrid.LineColor = HlavniForm.colors.mrizka
            Chart1.ChartAreas(0).AxisY.LineColor = HlavniForm.colors.mrizka
            Chart1.ChartAreas(0).AxisY.MajorGrid.LineColor = HlavniForm.colors.mrizka

            Chart1.ChartAreas(0).AxisY.Maximum = HlavniForm.automaticky
        Next


    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Chart1_Click(sender As Object, e As EventArgs) Handles Chart1.Click
        Me.Close()
    End Sub

End Class
