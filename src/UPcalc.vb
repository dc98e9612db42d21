''' <summary>
''' Ohm's law calculator with two tabs. The first tab turns voltage and resistance into current and
''' power. The second turns power and resistance into voltage and current. Both write the same three
''' labels, so entering a tab or changing one of its inputs recalculates and refreshes them.
''' </summary>
Public Class UPcalc

    Private Sub nudR_ValueChanged(sender As Object, e As EventArgs) Handles nudR.ValueChanged
        spocitej()
    End Sub


    Private Sub spocitej()
        Dim i, U, p, R As Double
        U = nudU.Value
        R = nudR.Value
        ' For example, U = 12 and R = 4 give i = 3 and p = 36. If R is 0, this Double division
        ' gives Infinity, or NaN when U is also 0, instead of throwing.
        i = U / R
        p = U * i
        txbI.Text = Math.Round(i, 1)
        txbP.Text = Math.Round(p, 1)
        lblI.Text = "I = " & txbI.Text & " A"
        lblR.Text = "R = " & R & " Ω"
        lblU.Text = "U = " & U & " V"
    End Sub
    Private Sub nudU_ValueChanged(sender As Object, e As EventArgs) Handles nudU.ValueChanged
        spocitej()
    End Sub

    Private Sub UPcalc_Load(sender As Object, e As EventArgs) Handles Me.Load
        spocitej()
    End Sub

    Private Sub TabPage1_Enter(sender As Object, e As EventArgs) Handles TabPage1.Enter
        spocitej()
    End Sub

    Private Sub spocitej2()
        Dim i, U, P, R As Double
        P = wNudP.Value
        R = wNudR.Value

        ' Since P = U²/R, U = √(R·P). For example, P = 50 and R = 2 give U = 10 and i = 5.
        U = Math.Sqrt(R * P)
        i = U / R

        wTxbI.Text = Math.Round(i, 1)
        wTxbUU.Text = Math.Round(U, 1)
        ' These labels are the same ones the first tab's calculation writes.
        lblI.Text = "I = " & wTxbI.Text & " A"
        lblR.Text = "R = " & R & " Ω"
        lblU.Text = "U = " & wTxbUU.Text & " V"

    End Sub
    Private Sub TabPage2_Enter(sender As Object, e As EventArgs) Handles TabPage2.Enter
        spocitej2()
    End Sub

    Private Sub wNudR_ValueChanged(sender As Object, e As EventArgs) Handles wNudR.ValueChanged
        spocitej2()
    End Sub

    Private Sub wNudP_ValueChanged(sender As Object, e As EventArgs) Handles wNudP.ValueChanged
        spocitej2()
    End Sub


End Class
