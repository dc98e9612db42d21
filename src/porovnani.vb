''' <summary>
''' Computes nicotine-equivalent conversions between daily liquid use and the Pyro inputs, and shows
''' them in two text boxes. Form load, every input's ValueChanged and each radio button's
''' CheckedChanged all call spocitej. It recomputes both results from the current control values and
''' enables only the input that belongs to the checked mode. Nothing is kept between calls.
''' </summary>
Public Class porovnani

    ''' <summary>
    ''' Rounds both results to one decimal. The mode-dependent enabling of controls sits inside the
    ''' Try, so a throw in the first formula also leaves the control states unchanged.
    ''' </summary>
    Private Sub spocitej()

        Dim spotrebaPyro As Double
        Dim vysledekPE As Double
        Try
            ' Example: 3 * 12 / 1 gives 36.0, and a third input of 0.8 gives 45.0.
            spotrebaPyro = Math.Round(((mnozstviLiquiduDenneEP.Value * ObsahNikotinuEP.Value) / (PyroObsahNikotinuEP.Value)), 1)
            ' If neither radio button is checked, vysledekPE stays 0 and the enabled states are
            ' left as they were.
            If RadioButtonObsahNNikotinu.Checked = True Then


                RadioButtonMnozstviLiquidu.ForeColor = Color.Gray
                RadioButtonObsahNNikotinu.ForeColor = Color.Black
                mnozstviLiquiduPE.Enabled = False
                Label14.Enabled = False
                obsahNikotinu.Enabled = True
                Label15.Enabled = True
                LabelVysledek.Text = "Odpovídající mnozství liquidu:"
                LabelVysledek2.Text = "ml/den"
                ' Example: 20 * 0.8 / 4 gives 4.0.
                vysledekPE = Math.Round(((kourenoPyrodennePE.Value * obsahPyroPE.Value) / (obsahNikotinu.Value)), 1)
            End If

            If RadioButtonMnozstviLiquidu.Checked = True Then
                RadioButtonObsahNNikotinu.ForeColor = Color.Gray
                RadioButtonMnozstviLiquidu.ForeColor = Color.Black


                mnozstviLiquiduPE.Enabled = True
                Label14.Enabled = True
                obsahNikotinu.Enabled = False
                Label15.Enabled = False
                LabelVysledek.Text = "Odpovídající obsah nikotinu:"
                LabelVysledek2.Text = "mg/ml"
                vysledekPE = Math.Round(((kourenoPyrodennePE.Value * obsahPyroPE.Value) / (mnozstviLiquiduPE.Value)), 1)
            End If


        Catch ex As Exception
            ' On any exception both result boxes keep their previous text.
            Exit Sub
        End Try
        txbVysledek.Text = spotrebaPyro.ToString
        txbVysledekPE.Text = vysledekPE.ToString


    End Sub

    Private Sub porovnani_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        spocitej()

    End Sub

    Private Sub mnozstviLiquiduDenneEP_ValueChanged(sender As System.Object, e As System.EventArgs) Handles mnozstviLiquiduDenneEP.ValueChanged

        spocitej()

    End Sub

    Private Sub ObsahNikotinuEP_ValueChanged(sender As System.Object, e As System.EventArgs) Handles ObsahNikotinuEP.ValueChanged

        spocitej()
    End Sub

    Private Sub PyroObsahNikotinuEP_ValueChanged(sender As System.Object, e As System.EventArgs) Handles PyroObsahNikotinuEP.ValueChanged

        spocitej()
    End Sub

    Private Sub kourenoPyrodennePE_ValueChanged(sender As System.Object, e As System.EventArgs) Handles kourenoPyrodennePE.ValueChanged

        spocitej()
    End Sub

    Private Sub obsahPyroPE_ValueChanged(sender As System.Object, e As System.EventArgs) Handles obsahPyroPE.ValueChanged

        spocitej()
    End Sub

    Private Sub obsahNikotinu_ValueChanged(sender As System.Object, e As System.EventArgs) Handles obsahNikotinu.ValueChanged

        spocitej()
    End Sub

    Private Sub mnozstviLiquiduPE_ValueChanged(sender As System.Object, e As System.EventArgs) Handles mnozstviLiquiduPE.ValueChanged

        spocitej()
    End Sub

    ''' <summary>
    ''' Switching modes raises CheckedChanged on both radio buttons, so the results are recomputed
    ''' twice, and the second call sees the final state.
    ''' </summary>
    Private Sub RadioButtonMnozstviLiquidu_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonMnozstviLiquidu.CheckedChanged

        spocitej()
    End Sub

    Private Sub RadioButtonObsahNNikotinu_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonObsahNNikotinu.CheckedChanged

        spocitej()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        Me.Close()

    End Sub
End Class
