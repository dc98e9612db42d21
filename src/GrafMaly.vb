''' <summary>
''' Shows a small chart with one point in each of two series, both read from the main form, hides
''' the X-axis labels, and closes when the chart is clicked.
''' </summary>
Public Class GrafMaly
    Private Sub GrafMaly_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Chart1.Series(1).Points.Clear()

        Chart1.Series(0).Points.Clear()
        Chart1.Series(1).Points.AddY(HlavniForm.DoMalyhoGrafu1)
        Chart1.Series(0).Points.AddY(HlavniForm.DoMalyhoGrafu2)
        Chart1.ChartAreas(0).AxisX.LabelStyle.Enabled = False

    End Sub

    Private Sub Chart1_Click(sender As Object, e As EventArgs) Handles Chart1.Click
        Me.Close()
    End Sub
End Class
