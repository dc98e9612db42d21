' Computes a mixing recipe from a nicotine base, a target amount and up to five aromas, and keeps
' the form's inputs and results in step. The aroma-count handler enables or shows one row of aroma
' controls per aroma. The three ratio handlers keep the base's PG, VG and water summing to 100 by
' adjusting one of the other two controls. Every handler ends by calling spocitej, which writes
' the ml, drop and percent labels for the base, each aroma and the extra PG, VG and water/alcohol.
' Depending on whether any extra amount comes out negative, spocitej also highlights the failing
' rows, sets the shared prepUloz flag and enables or disables the load, save, image, print,
' preview, upload and download buttons. The shared prepinac flag, set outside this code, turns off
' the ratio handlers' rebalancing.
Imports Microsoft.VisualBasic.PowerPacks

Partial Public Class michani
    Inherits Form

    ''' <summary>
    ''' The value n shows and enables rows 1 to n and switches off rows n+1 to 5. A value outside 0
    ''' to 5, or one with a fraction, matches no Case, so every control keeps its current state but
    ''' spocitej still runs. Switching a row off does not reset its nudAromaXProcent, A#PG or A#VG
    ''' values, and spocitej reads all five rows either way.
    ''' </summary>
    Private Sub nudPocetAromat_ValueChanged(sender As Object, e As EventArgs) Handles nudPocetAromat.ValueChanged
        Select Case nudPocetAromat.Value
            Case 0
                ' Only the zero case disables the whole GBaroma group; every other case re-enables
                ' it.
                GBaroma.Enabled = False

                LabelAroma1.Enabled = False
                LabelAroma2.Enabled = False
                LabelAroma3.Enabled = False
                LabelAroma4.Enabled = False
                LabelAroma5.Enabled = False

                LabelAroma1procento.Enabled = False
                LabelAroma2procento.Enabled = False
                LabelAroma3procento.Enabled = False
                LabelAroma4procento.Enabled = False
                LabelAroma5procento.Enabled = False


                txbAroma1.Enabled = False
                txbAroma2.Enabled = False
                txbAroma3.Enabled = False
                txbAroma4.Enabled = False
                txbAroma5.Enabled = False

                nudAroma1Procent.Enabled = False
                nudAroma2Procent.Enabled = False
                nudAroma3Procent.Enabled = False
                nudAroma4Procent.Enabled = False
                nudAroma5Procent.Enabled = False

                ' Input controls are greyed out with Enabled, while the result labels are hidden
                ' with Visible, so an unused aroma keeps its entry fields in place but shows no
                ' results.
                lblAroma1.Visible = False
                lblAroma2.Visible = False
                lblAroma3.Visible = False
                lblAroma4.Visible = False
                lblAroma5.Visible = False

                lblMnozstviAroma1.Visible = False
                lblMnozstviAroma2.Visible = False
                lblMnozstviAroma3.Visible = False
                lblMnozstviAroma4.Visible = False
                lblMnozstviAroma5.Visible = False

                lblKapekAroma1.Visible = False
                lblKapekAroma2.Visible = False
                lblKapekAroma3.Visible = False
                lblKapekAroma4.Visible = False
                lblKapekAroma5.Visible = False

                lblProcentAroma1.Visible = False
                lblProcentAroma2.Visible = False
                lblProcentAroma3.Visible = False
                lblProcentAroma4.Visible = False
                lblProcentAroma5.Visible = False

                ' A#PG and A#VG hold each aroma's PG and VG percentages; spocitej derives the
                ' aroma's water share as what remains of 100.
                A1PG.Enabled = False
                A1VG.Enabled = False
                A2PG.Enabled = False
                A2VG.Enabled = False
                A3PG.Enabled = False
                A3VG.Enabled = False
                A4PG.Enabled = False
                A4VG.Enabled = False
                A5PG.Enabled = False
                A5VG.Enabled = False
            ' Cases 1 to 5 repeat one pattern: every control group is switched on for rows up to
            ' the case number and off for the rest.
            Case 1
                GBaroma.Enabled = True
                LabelAroma1.Enabled = True
                LabelAroma2.Enabled = False
                LabelAroma3.Enabled = False
                LabelAroma4.Enabled = False
                LabelAroma5.Enabled = False

                LabelAroma1procento.Enabled = True
                LabelAroma2procento.Enabled = False
                LabelAroma3procento.Enabled = False
                LabelAroma4procento.Enabled = False
                LabelAroma5procento.Enabled = False

                txbAroma1.Enabled = True
                txbAroma2.Enabled = False
                txbAroma3.Enabled = False
                txbAroma4.Enabled = False
                txbAroma5.Enabled = False

                nudAroma1Procent.Enabled = True
                nudAroma2Procent.Enabled = False
                nudAroma3Procent.Enabled = False
                nudAroma4Procent.Enabled = False
                nudAroma5Procent.Enabled = False

                lblAroma1.Visible = True
                lblAroma2.Visible = False
                lblAroma3.Visible = False
                lblAroma4.Visible = False
                lblAroma5.Visible = False

                lblMnozstviAroma1.Visible = True
                lblMnozstviAroma2.Visible = False
                lblMnozstviAroma3.Visible = False
                lblMnozstviAroma4.Visible = False
                lblMnozstviAroma5.Visible = False

                lblKapekAroma1.Visible = True
                lblKapekAroma2.Visible = False
                lblKapekAroma3.Visible = False
                lblKapekAroma4.Visible = False
                lblKapekAroma5.Visible = False

                lblProcentAroma1.Visible = True
                lblProcentAroma2.Visible = False
                lblProcentAroma3.Visible = False
                lblProcentAroma4.Visible = False
                lblProcentAroma5.Visible = False


                A1PG.Enabled = True
                A1VG.Enabled = True
                A2PG.Enabled = False
                A2VG.Enabled = False
                A3PG.Enabled = False
                A3VG.Enabled = False
                A4PG.Enabled = False
                A4VG.Enabled = False
                A5PG.Enabled = False
                A5VG.Enabled = False
            Case 2
                GBaroma.Enabled = True
                LabelAroma1.Enabled = True
                LabelAroma2.Enabled = True
                LabelAroma3.Enabled = False
                LabelAroma4.Enabled = False
                LabelAroma5.Enabled = False

                LabelAroma1procento.Enabled = True
                LabelAroma2procento.Enabled = True
                LabelAroma3procento.Enabled = False
                LabelAroma4procento.Enabled = False
                LabelAroma5procento.Enabled = False

                txbAroma1.Enabled = True
                txbAroma2.Enabled = True
                txbAroma3.Enabled = False
                txbAroma4.Enabled = False
                txbAroma5.Enabled = False

                nudAroma1Procent.Enabled = True
                nudAroma2Procent.Enabled = True
                nudAroma3Procent.Enabled = False
                nudAroma4Procent.Enabled = False
                nudAroma5Procent.Enabled = False

                lblAroma1.Visible = True
                lblAroma2.Visible = True
                lblAroma3.Visible = False
                lblAroma4.Visible = False
                lblAroma5.Visible = False

                lblMnozstviAroma1.Visible = True
                lblMnozstviAroma2.Visible = True
                lblMnozstviAroma3.Visible = False
                lblMnozstviAroma4.Visible = False
                lblMnozstviAroma5.Visible = False

                lblKapekAroma1.Visible = True
                lblKapekAroma2.Visible = True
                lblKapekAroma3.Visible = False
                lblKapekAroma4.Visible = False
                lblKapekAroma5.Visible = False

                lblProcentAroma1.Visible = True
                lblProcentAroma2.Visible = True
                lblProcentAroma3.Visible = False
                lblProcentAroma4.Visible = False
                lblProcentAroma5.Visible = False


                A1PG.Enabled = True
                A1VG.Enabled = True
                A2PG.Enabled = True
                A2VG.Enabled = True
                A3PG.Enabled = False
                A3VG.Enabled = False
                A4PG.Enabled = False
                A4VG.Enabled = False
                A5PG.Enabled = False
                A5VG.Enabled = False
            Case 3
                GBaroma.Enabled = True
                LabelAroma1.Enabled = True
                LabelAroma2.Enabled = True
                LabelAroma3.Enabled = True
                LabelAroma4.Enabled = False
                LabelAroma5.Enabled = False

                LabelAroma1procento.Enabled = True
                LabelAroma2procento.Enabled = True
                LabelAroma3procento.Enabled = True
                LabelAroma4procento.Enabled = False
                LabelAroma5procento.Enabled = False

                txbAroma1.Enabled = True
                txbAroma2.Enabled = True
                txbAroma3.Enabled = True
                txbAroma4.Enabled = False
                txbAroma5.Enabled = False

                nudAroma1Procent.Enabled = True
                nudAroma2Procent.Enabled = True
                nudAroma3Procent.Enabled = True
                nudAroma4Procent.Enabled = False
                nudAroma5Procent.Enabled = False

                lblAroma1.Visible = True
                lblAroma2.Visible = True
                lblAroma3.Visible = True
                lblAroma4.Visible = False
                lblAroma5.Visible = False

                lblMnozstviAroma1.Visible = True
                lblMnozstviAroma2.Visible = True
                lblMnozstviAroma3.Visible = True
                lblMnozstviAroma4.Visible = False
                lblMnozstviAroma5.Visible = False

                lblKapekAroma1.Visible = True
                lblKapekAroma2.Visible = True
                lblKapekAroma3.Visible = True
                lblKapekAroma4.Visible = False
                lblKapekAroma5.Visible = False

                lblProcentAroma1.Visible = True
                lblProcentAroma2.Visible = True
                lblProcentAroma3.Visible = True
                lblProcentAroma4.Visible = False
                lblProcentAroma5.Visible = False


                A1PG.Enabled = True
                A1VG.Enabled = True
                A2PG.Enabled = True
                A2VG.Enabled = True
                A3PG.Enabled = True
                A3VG.Enabled = True
                A4PG.Enabled = False
                A4VG.Enabled = False
                A5PG.Enabled = False
                A5VG.Enabled = False
            Case 4
                GBaroma.Enabled = True
                LabelAroma1.Enabled = True
                LabelAroma2.Enabled = True
                LabelAroma3.Enabled = True
                LabelAroma4.Enabled = True
                LabelAroma5.Enabled = False

                LabelAroma1procento.Enabled = True
                LabelAroma2procento.Enabled = True
                LabelAroma3procento.Enabled = True
                LabelAroma4procento.Enabled = True
                LabelAroma5procento.Enabled = False

                txbAroma1.Enabled = True
                txbAroma2.Enabled = True
                txbAroma3.Enabled = True
                txbAroma4.Enabled = True
                txbAroma5.Enabled = False

                nudAroma1Procent.Enabled = True
                nudAroma2Procent.Enabled = True
                nudAroma3Procent.Enabled = True
                nudAroma4Procent.Enabled = True
                nudAroma5Procent.Enabled = False

                lblAroma1.Visible = True
                lblAroma2.Visible = True
                lblAroma3.Visible = True
                lblAroma4.Visible = True
                lblAroma5.Visible = False

                lblMnozstviAroma1.Visible = True
                lblMnozstviAroma2.Visible = True
                lblMnozstviAroma3.Visible = True
                lblMnozstviAroma4.Visible = True
                lblMnozstviAroma5.Visible = False

                lblKapekAroma1.Visible = True
                lblKapekAroma2.Visible = True
                lblKapekAroma3.Visible = True
                lblKapekAroma4.Visible = True
                lblKapekAroma5.Visible = False

                lblProcentAroma1.Visible = True
                lblProcentAroma2.Visible = True
                lblProcentAroma3.Visible = True
                lblProcentAroma4.Visible = True
                lblProcentAroma5.Visible = False

                A1PG.Enabled = True
                A1VG.Enabled = True
                A2PG.Enabled = True
                A2VG.Enabled = True
                A3PG.Enabled = True
                A3VG.Enabled = True
                A4PG.Enabled = True
                A4VG.Enabled = True
                A5PG.Enabled = False
                A5VG.Enabled = False
            Case 5
                GBaroma.Enabled = True
                LabelAroma1.Enabled = True
                LabelAroma2.Enabled = True
                LabelAroma3.Enabled = True
                LabelAroma4.Enabled = True
                LabelAroma5.Enabled = True

                LabelAroma1procento.Enabled = True
                LabelAroma2procento.Enabled = True
                LabelAroma3procento.Enabled = True
                LabelAroma4procento.Enabled = True
                LabelAroma5procento.Enabled = True

                txbAroma1.Enabled = True
                txbAroma2.Enabled = True
                txbAroma3.Enabled = True
                txbAroma4.Enabled = True
                txbAroma5.Enabled = True

                nudAroma1Procent.Enabled = True
                nudAroma2Procent.Enabled = True
                nudAroma3Procent.Enabled = True
                nudAroma4Procent.Enabled = True
                nudAroma5Procent.Enabled = True

                lblAroma1.Visible = True
                lblAroma2.Visible = True
                lblAroma3.Visible = True
                lblAroma4.Visible = True
                lblAroma5.Visible = True

                lblMnozstviAroma1.Visible = True
                lblMnozstviAroma2.Visible = True
                lblMnozstviAroma3.Visible = True
                lblMnozstviAroma4.Visible = True
                lblMnozstviAroma5.Visible = True

                lblKapekAroma1.Visible = True
                lblKapekAroma2.Visible = True
                lblKapekAroma3.Visible = True
                lblKapekAroma4.Visible = True
                lblKapekAroma5.Visible = True

                lblProcentAroma1.Visible = True
                lblProcentAroma2.Visible = True
                lblProcentAroma3.Visible = True
                lblProcentAroma4.Visible = True
                lblProcentAroma5.Visible = True

                A1PG.Enabled = True
                A1VG.Enabled = True
                A2PG.Enabled = True
                A2VG.Enabled = True
                A3PG.Enabled = True
                A3VG.Enabled = True
                A4PG.Enabled = True
                A4VG.Enabled = True
                A5PG.Enabled = True
                A5VG.Enabled = True
        End Select

        ' Runs after every count change, including values that matched no Case, so the result
        ' labels always reflect the new count.
        spocitej()
    End Sub

    ''' <summary>
    ''' Keeps base PG + VG + water at 100 after PG changes: VG absorbs the difference when it is
    ''' above zero, otherwise water does.
    ''' </summary>
    Private Sub nudPGprocent_ValueChanged(sender As Object, e As EventArgs) Handles nudPGprocent.ValueChanged
        Try
            ' prepinac is shared form state; when it is True the handler returns here, which also
            ' skips the spocitej call after the Try block.
            If (prepinac = True) Then Exit Sub

            Dim PGprocent, VGprocent, Voda As Integer

            ' Convert.ToInt32 on a Decimal rounds to the nearest integer, with .5 going to the
            ' even neighbour, so the rebalance works in whole percent.
            Voda = Convert.ToInt32(nudVoda.Value)
            VGprocent = Convert.ToInt32(nudVGprocent.Value)
            PGprocent = Convert.ToInt32(nudPGprocent.Value)

            ' Example: PG 70, VG 30, water 0, and the user sets PG to 60; VG is above zero, so VG
            ' becomes 100 - 60 - 0 = 40.
            If (VGprocent > 0) Then
                VGprocent = 100 - PGprocent - Voda
                ' This assignment raises nudVGprocent_ValueChanged. That handler computes PG = 100
                ' - 40 - 0 = 60, which is unchanged, so no further event fires; spocitej therefore
                ' runs once there and once more here.
                nudVGprocent.Value = VGprocent
            Else
                ' Example: PG 80, VG 0, water 20, and the user sets PG to 90; water becomes 100 -
                ' 90 - 0 = 10.
                Voda = 100 - PGprocent - VGprocent
                nudVoda.Value = Voda
            End If
        Catch ex As Exception
            ' The catch handles a result outside the target control's Minimum..Maximum, which
            ' NumericUpDown rejects with an exception. It repeats the same calculation but clamps
            ' the value through vRozsahu, so after clamping the three values may no longer add to
            ' 100.
            If (prepinac = True) Then Exit Sub

            Dim PGprocent, VGprocent, Voda As Integer

            Voda = Convert.ToInt32(nudVoda.Value)
            VGprocent = Convert.ToInt32(nudVGprocent.Value)
            PGprocent = Convert.ToInt32(nudPGprocent.Value)

            If (VGprocent > 0) Then
                VGprocent = 100 - PGprocent - Voda
                ' Example: PG 100, water 10, VG 5 gives VG = -10; vRozsahu raises it to
                ' nudVGprocent.Minimum.
                nudVGprocent.Value = vRozsahu(nudVGprocent, VGprocent)
            Else
                Voda = 100 - PGprocent - VGprocent
                nudVoda.Value = vRozsahu(nudVoda, Voda)
            End If
        End Try
        ' Reached after either the normal path or the catch path, but not after the prepinac early
        ' exit.
        spocitej()
    End Sub

    ''' <summary>
    ''' Mirror of the PG handler for a VG change: PG absorbs the difference when it is above zero,
    ''' otherwise water does.
    ''' </summary>
    Private Sub nudVGprocent_ValueChanged(sender As Object, e As EventArgs) Handles nudVGprocent.ValueChanged
        Try
            If (prepinac = True) Then Exit Sub

            Dim PGprocent, VGprocent, Voda As Integer

            Voda = Convert.ToInt32(nudVoda.Value)
            VGprocent = Convert.ToInt32(nudVGprocent.Value)
            PGprocent = Convert.ToInt32(nudPGprocent.Value)

            ' Example: PG 70, VG 50 (just changed from 30), water 0; PG is above zero, so it
            ' becomes 100 - 50 - 0 = 50.
            If (PGprocent > 0) Then
                PGprocent = 100 - VGprocent - Voda
                ' Setting PG raises nudPGprocent_ValueChanged. That handler recomputes VG as 100 -
                ' 50 - 0 = 50, which is unchanged, so the chain stops there.
                nudPGprocent.Value = PGprocent
            Else
                Voda = 100 - PGprocent - VGprocent
                nudVoda.Value = Voda
            End If
        Catch ex As Exception
            ' Same calculation as the Try block, with the result clamped to the target control's
            ' range through vRozsahu.
            Dim PGprocent, VGprocent, Voda As Integer

            Voda = Convert.ToInt32(nudVoda.Value)
            VGprocent = Convert.ToInt32(nudVGprocent.Value)
            PGprocent = Convert.ToInt32(nudPGprocent.Value)

            If (PGprocent > 0) Then
                PGprocent = 100 - VGprocent - Voda
                nudPGprocent.Value = vRozsahu(nudPGprocent, PGprocent)
            Else
                Voda = 100 - PGprocent - VGprocent
                nudVoda.Value = vRozsahu(nudVoda, Voda)
            End If
        End Try
        ' Refreshes the results after any rebalance, including a clamped one.
        spocitej()
    End Sub

    ''' <summary>
    ''' For a water change, VG absorbs the difference when it is above zero, otherwise PG does;
    ''' water itself is never recomputed here.
    ''' </summary>
    Private Sub nudVoda_ValueChanged(sender As Object, e As EventArgs) Handles nudVoda.ValueChanged
        Try
            If (prepinac = True) Then Exit Sub

            Dim PGprocent, VGprocent, Voda As Integer

            Voda = Convert.ToInt32(nudVoda.Value)
            PGprocent = Convert.ToInt32(nudPGprocent.Value)
            VGprocent = Convert.ToInt32(nudVGprocent.Value)

            ' Example: PG 50, VG 50, and water set to 10; VG becomes 100 - 50 - 10 = 40.
            If (VGprocent > 0) Then
                VGprocent = 100 - PGprocent - Voda
                nudVGprocent.Value = VGprocent
            Else
                ' With VG at zero: water set to 30 while PG is 80 gives PG = 100 - 0 - 30 = 70.
                PGprocent = 100 - VGprocent - Voda
                nudPGprocent.Value = PGprocent
            End If
        Catch ex As Exception
            ' Catch path: same split as above, but the result is clamped into the target control's
            ' range through vRozsahu.
            Dim PGprocent, VGprocent, Voda As Integer

            Voda = Convert.ToInt32(nudVoda.Value)
            PGprocent = Convert.ToInt32(nudPGprocent.Value)
            VGprocent = Convert.ToInt32(nudVGprocent.Value)

            If (VGprocent > 0) Then
                VGprocent = 100 - PGprocent - Voda
                nudVGprocent.Value = vRozsahu(nudVGprocent, VGprocent)
            Else
                PGprocent = 100 - VGprocent - Voda
                nudPGprocent.Value = vRozsahu(nudPGprocent, PGprocent)
            End If
        End Try
        ' Recalculates the recipe with the new water share.
        spocitej()
    End Sub

    ''' <summary>
    ''' The value held inside the control's Minimum..Maximum, for the catch paths of the
    ''' rebalancing handlers.
    ''' </summary>
    Private Function vRozsahu(ByVal pole As NumericUpDown, ByVal hodnota As Integer) As Decimal
        ' Math.Max widens the Integer argument to Decimal. With Minimum 0 and Maximum 100, an
        ' input of -5 gives 0, 120 gives 100, and 40 is returned unchanged.
        Return Math.Min(Math.Max(hodnota, pole.Minimum), pole.Maximum)
    End Function

    ''' <summary>
    ''' Reads every input control and computes how much base, each aroma, and extra PG, VG and
    ''' water/alcohol to add so the mix reaches the requested total and composition. It then fills
    ''' the ml, drops and percent labels and sets the status line, highlighting and button states.
    ''' </summary>
    Private Sub spocitej()
        ' Doubles keep fractional ml and percent values. Dividing by a zero total or a zero
        ' nudNikotin gives Infinity or NaN rather than an exception.
        Dim PGprocent, VGprocent, Voda, Nikotin, Kapek As Double
        PGprocent = Convert.ToDouble(nudPGprocent.Value)
        VGprocent = Convert.ToDouble(nudVGprocent.Value)
        Voda = Convert.ToDouble(nudVoda.Value)
        Nikotin = Convert.ToDouble(nudNikotin.Value)
        Kapek = Convert.ToDouble(nudKapek.Value)

        ' These are each aroma's PG percentages.
        Dim A1PGSila, A2PGSila, A3PGSila, A4PGSila, A5PGSila As Double
        A1PGSila = Convert.ToDouble(A1PG.Value)
        A2PGSila = Convert.ToDouble(A2PG.Value)
        A3PGSila = Convert.ToDouble(A3PG.Value)
        A4PGSila = Convert.ToDouble(A4PG.Value)
        A5PGSila = Convert.ToDouble(A5PG.Value)

        Dim A1VGSila, A2VGSila, A3VGSila, A4VGSila, A5VGSila As Double
        A1VGSila = Convert.ToDouble(A1VG.Value)
        A2VGSila = Convert.ToDouble(A2VG.Value)
        A3VGSila = Convert.ToDouble(A3VG.Value)
        A4VGSila = Convert.ToDouble(A4VG.Value)
        A5VGSila = Convert.ToDouble(A5VG.Value)

        Dim A1VodaSila, A2VodaSila, A3VodaSila, A4VodaSila, A5VodaSila As Double
        ' Each aroma's water share is what remains after its PG and VG; it goes negative if the
        ' two exceed 100.
        A1VodaSila = 100 - A1PGSila - A1VGSila
        A2VodaSila = 100 - A2PGSila - A2VGSila
        A3VodaSila = 100 - A3PGSila - A3VGSila
        A4VodaSila = 100 - A4PGSila - A4VGSila
        A5VodaSila = 100 - A5PGSila - A5VGSila

        Dim pozadovanyNikotin, pozadovaneMnozstvi, A1Procent, A2Procent, A3Procent, A4Procent, A5Procent As Double
        pozadovanyNikotin = Convert.ToDouble(nudPozadovanyObsahNikotinu.Value)
        pozadovaneMnozstvi = Convert.ToDouble(nudPozadovaneMnozstvi.Value)
        A1Procent = Convert.ToDouble(nudAroma1Procent.Value)
        A2Procent = Convert.ToDouble(nudAroma2Procent.Value)
        A3Procent = Convert.ToDouble(nudAroma3Procent.Value)
        A4Procent = Convert.ToDouble(nudAroma4Procent.Value)
        A5Procent = Convert.ToDouble(nudAroma5Procent.Value)

        Dim pozadovanyPGprocent, pozadovanyVGprocent, pozadovanaVoda As Double
        pozadovanyPGprocent = Convert.ToDouble(nudPGprocentPozadovano.Value)
        pozadovanyVGprocent = Convert.ToDouble(nudVGprocentPozadovano.Value)
        pozadovanaVoda = Convert.ToDouble(nudVodaPozadovano.Value)

        Dim A1PGml, A2PGml, A3PGml, A4PGml, A5PGml As Double
        ' PG in ml that each aroma brings = total ml × aroma percent × aroma PG percent; e.g. 100
        ' ml × 10% × 100% = 10 ml.
        A1PGml = pozadovaneMnozstvi * (A1Procent / 100) * (A1PGSila / 100)
        A2PGml = pozadovaneMnozstvi * (A2Procent / 100) * (A2PGSila / 100)
        A3PGml = pozadovaneMnozstvi * (A3Procent / 100) * (A3PGSila / 100)
        A4PGml = pozadovaneMnozstvi * (A4Procent / 100) * (A4PGSila / 100)
        A5PGml = pozadovaneMnozstvi * (A5Procent / 100) * (A5PGSila / 100)


        Dim A1VGml, A2VGml, A3VGml, A4VGml, A5VGml As Double
        A1VGml = pozadovaneMnozstvi * (A1Procent / 100) * (A1VGSila / 100)    'Aplikace vzorce: C(j) = x(j) * l * (p / 100) * (A1sila / 100)   *
        A2VGml = pozadovaneMnozstvi * (A2Procent / 100) * (A2VGSila / 100)
        A3VGml = pozadovaneMnozstvi * (A3Procent / 100) * (A3VGSila / 100)    ' C(j) je obsah látky j v receptu                                *
        A4VGml = pozadovaneMnozstvi * (A4Procent / 100) * (A4VGSila / 100)    ' x(j) je podíl látky j v ml na jednom litru výsledné šťávy     *
        A5VGml = pozadovaneMnozstvi * (A5Procent / 100) * (A5VGSila / 100)    ' l je praktická aromatizace - potřebný objem v ml na 1 litr    *
        '                                                                 ' p je procentuální zastoupení v %                              *
        '                                                                 ' A1sila je aromatizace v % PG nebo VG                           *
        Dim A1Vodaml, A2Vodaml, A3Vodaml, A4Vodaml, A5Vodaml As Double
        ' The aroma's water ml comes from the same product, using the derived water share.
        A1Vodaml = pozadovaneMnozstvi * (A1Procent / 100) * (A1VodaSila / 100)
        A2Vodaml = pozadovaneMnozstvi * (A2Procent / 100) * (A2VodaSila / 100)
        A3Vodaml = pozadovaneMnozstvi * (A3Procent / 100) * (A3VodaSila / 100)
        A4Vodaml = pozadovaneMnozstvi * (A4Procent / 100) * (A4VodaSila / 100)
        A5Vodaml = pozadovaneMnozstvi * (A5Procent / 100) * (A5VodaSila / 100)

        'Výpočet PG a VG z technické stránky
        Dim pozadovanyZaklad As Double 'Pozadovany zaklad v ml nikotinem, vyskladnime si dle pozadovaneho obsahu nikotinu
        ' The base volume scales the total by the ratio of requested to base nicotine. Example:
        ' 100 ml at 6 from an 18 base needs 100 × 6 / 18 = 33.3 ml of base.
        pozadovanyZaklad = pozadovaneMnozstvi * (pozadovanyNikotin / Nikotin)

        Dim PGvZaklade, VGvZaklade, VodvZaklade As Double ' Jak je PG, VG a voda v ml zastouapena v zakladu
        ' The base volume is split by the base's own PG/VG/water ratio; with a 50/50/0 base and
        ' 33.3 ml, that is 16.7 ml PG, 16.7 ml VG and 0 ml water.
        PGvZaklade = pozadovanyZaklad * (PGprocent / 100)
        VGvZaklade = pozadovanyZaklad * (VGprocent / 100)
        VodvZaklade = pozadovanyZaklad * (Voda / 100)

        Dim zbylaPrazdnaVoda As Double
        zbylaPrazdnaVoda = pozadovaneMnozstvi - pozadovanyZaklad

        Dim technPG, technVG, technVoda As Double ' Vypocteme si jakou PG, VG a Vodu bychom meli mit dle nasi konecne aromatizace. Aromatizace neni jen VG/PG!
        ' These are the target ml of each component in the finished mix; a 30/60/10 request on 100
        ' ml gives 30, 60 and 10.
        technPG = pozadovaneMnozstvi * (pozadovanyPGprocent / 100)
        technVG = pozadovaneMnozstvi * (pozadovanyVGprocent / 100)
        technVoda = pozadovaneMnozstvi * (pozadovanaVoda / 100)

        Dim rozdilPG, rozdilVG, rozdilVoda As Double
        ' What each component still lacks after the base; continuing the example, 13.3 ml PG, 43.3
        ' ml VG and 10 ml water.
        rozdilPG = technPG - PGvZaklade
        rozdilVG = technVG - VGvZaklade
        rozdilVoda = technVoda - VodvZaklade

        Dim aromaPG, aromaVG, aromaVoda As Double

        ' All five rows are summed whether or not the aroma count enables them, so a disabled row
        ' with a nonzero percent still counts.
        aromaPG = A1PGml + A2PGml + A3PGml + A4PGml + A5PGml
        aromaVG = A1VGml + A2VGml + A3VGml + A4VGml + A5VGml
        aromaVoda = A1Vodaml + A2Vodaml + A3Vodaml + A4Vodaml + A5Vodaml

        Dim zbylaPG, zbylaVG, zbylaVodaAL As Double
        ' The remainders are the pure PG, VG and water/alcohol still to add. In the example, one
        ' 10% aroma of 100% PG leaves 3.3 ml PG, 43.3 ml VG and 10 ml water. A negative remainder
        ' means the base and aromas already exceed the target.
        zbylaPG = rozdilPG - aromaPG
        zbylaVG = rozdilVG - aromaVG
        zbylaVodaAL = rozdilVoda - aromaVoda

        ' ml results are rounded to one decimal place.
        lblMnozstviBaze.Text = Math.Round(pozadovanyZaklad, 1).ToString
        lblMnozstviPG.Text = Math.Round(zbylaPG, 1).ToString
        lblMnozstviVG.Text = Math.Round(zbylaVG, 1).ToString
        lblMnozstviVodaAlk.Text = Math.Round(zbylaVodaAL, 1).ToString
        ' An aroma's ml is the total times its percent, whatever its PG/VG split.
        lblMnozstviAroma1.Text = Math.Round(pozadovaneMnozstvi * (A1Procent / 100), 1).ToString
        lblMnozstviAroma2.Text = Math.Round(pozadovaneMnozstvi * (A2Procent / 100), 1).ToString
        lblMnozstviAroma3.Text = Math.Round(pozadovaneMnozstvi * (A3Procent / 100), 1).ToString
        lblMnozstviAroma4.Text = Math.Round(pozadovaneMnozstvi * (A4Procent / 100), 1).ToString
        lblMnozstviAroma5.Text = Math.Round(pozadovaneMnozstvi * (A5Procent / 100), 1).ToString


        ' Drops = ml × drops per ml (nudKapek), rounded to a whole number; Math.Round sends .5 to
        ' the even neighbour, so 2.5 becomes 2.
        lblKapekBaze.Text = Math.Round(pozadovanyZaklad * Kapek).ToString
        lblKapekPG.Text = Math.Round(zbylaPG * Kapek).ToString
        lblKapekVG.Text = Math.Round(zbylaVG * Kapek).ToString
        lblKapekVodaAlk.Text = Math.Round(zbylaVodaAL * Kapek).ToString
        lblKapekAroma1.Text = Math.Round(pozadovaneMnozstvi * (A1Procent / 100) * Kapek).ToString
        lblKapekAroma2.Text = Math.Round(pozadovaneMnozstvi * (A2Procent / 100) * Kapek).ToString
        lblKapekAroma3.Text = Math.Round(pozadovaneMnozstvi * (A3Procent / 100) * Kapek).ToString
        lblKapekAroma4.Text = Math.Round(pozadovaneMnozstvi * (A4Procent / 100) * Kapek).ToString
        lblKapekAroma5.Text = Math.Round(pozadovaneMnozstvi * (A5Procent / 100) * Kapek).ToString


        ' Percent of the total volume. A zero total yields NaN or Infinity, shown as text.
        lblProcentBaze.Text = Math.Round(pozadovanyZaklad / pozadovaneMnozstvi * 100, 1).ToString
        lblProcentPG.Text = Math.Round(zbylaPG / pozadovaneMnozstvi * 100, 1).ToString
        lblProcentVG.Text = Math.Round(zbylaVG / pozadovaneMnozstvi * 100, 1).ToString
        lblProcentVodaAlk.Text = Math.Round(zbylaVodaAL / pozadovaneMnozstvi * 100, 1).ToString
        ' This cancels to the aroma's own percent, rounded to one decimal.
        lblProcentAroma1.Text = Math.Round(pozadovaneMnozstvi * (A1Procent / 100) / pozadovaneMnozstvi * 100, 1).ToString
        lblProcentAroma2.Text = Math.Round(pozadovaneMnozstvi * (A2Procent / 100) / pozadovaneMnozstvi * 100, 1).ToString
        lblProcentAroma3.Text = Math.Round(pozadovaneMnozstvi * (A3Procent / 100) / pozadovaneMnozstvi * 100, 1).ToString
        lblProcentAroma4.Text = Math.Round(pozadovaneMnozstvi * (A4Procent / 100) / pozadovaneMnozstvi * 100, 1).ToString
        lblProcentAroma5.Text = Math.Round(pozadovaneMnozstvi * (A5Procent / 100) / pozadovaneMnozstvi * 100, 1).ToString

        Dim PGProcentFin, VGProcentFin, VodaProcent, ObsahNikotinu As Double
        ' Base + aroma + remainder equals technPG by construction, so each final percentage equals
        ' the requested percentage, up to rounding.
        PGProcentFin = Math.Round((PGvZaklade + aromaPG + zbylaPG) / pozadovaneMnozstvi * 100, 1)
        VGProcentFin = Math.Round((VGvZaklade + aromaVG + zbylaVG) / pozadovaneMnozstvi * 100, 1)
        VodaProcent = Math.Round((VodvZaklade + aromaVoda + zbylaVodaAL) / pozadovaneMnozstvi * 100, 1)
        ' base / total × base nicotine reduces to the requested nicotine, up to rounding.
        ObsahNikotinu = Math.Round(pozadovanyZaklad / pozadovaneMnozstvi * Nikotin, 1)
        ' Water/alcohol is checked first, then VG, then PG. Each failing check colours its row,
        ' writes its own message and disables the load, save, image, print, preview, upload and
        ' download buttons.
        If (zbylaVodaAL < 0) Then
            r5.BackColor = Color.Salmon
            Label24.BackColor = Color.Salmon
            lblMnozstviVodaAlk.BackColor = Color.Salmon
            lblKapekVodaAlk.BackColor = Color.Salmon
            lblProcentVodaAlk.BackColor = Color.Salmon
            ' A later failing check or the combined-message branches below can overwrite this
            ' text.
            lblstatus.Text = "Chybí ti voda/alkohol. Přidávané množství nemůže být záporné číslo!"
            lblstatus.ForeColor = Color.Red
            nacistRecept.Enabled = False
            save.Enabled = False
            ulozitObrazek.Enabled = False
            tisk.Enabled = False
            nahledTisku.Enabled = False
            uploadRec.Enabled = False
            stahnoutrecept.Enabled = False
            ' prepUloz is True whenever any remainder is negative; only the all-clear branch below
            ' resets it.
            prepUloz = True
        Else
            ' This restores only the colours. The buttons stay disabled until the all-clear branch
            ' re-enables them.
            r5.BackColor = SystemColors.ControlLightLight
            Label24.BackColor = SystemColors.ControlLightLight
            lblMnozstviVodaAlk.BackColor = SystemColors.ControlLightLight
            lblKapekVodaAlk.BackColor = SystemColors.ControlLightLight
            lblProcentVodaAlk.BackColor = SystemColors.ControlLightLight
        End If

        ' Same check for VG, with the standard Control colour used instead of ControlLightLight
        ' when there is no shortfall.
        If (zbylaVG < 0) Then
            r4.BackColor = Color.Salmon
            ' r4's BackStyle (a PowerPacks setting) is made opaque so the salmon fill shows, and
            ' made transparent again below; r3 and r5 keep their BackStyle.
            r4.BackStyle = BackStyle.Opaque
            Label23.BackColor = Color.Salmon
            lblMnozstviVG.BackColor = Color.Salmon
            lblProcentVG.BackColor = Color.Salmon
            lblKapekVG.BackColor = Color.Salmon
            lblstatus.Text = "Chybí ti VG. Přidávané množství nemůže být záporné číslo!"
            lblstatus.ForeColor = Color.Red
            nacistRecept.Enabled = False
            save.Enabled = False
            ulozitObrazek.Enabled = False
            tisk.Enabled = False
            nahledTisku.Enabled = False
            uploadRec.Enabled = False
            stahnoutrecept.Enabled = False
            prepUloz = True
        Else
            r4.BackColor = SystemColors.Control
            r4.BackStyle = BackStyle.Transparent
            Label23.BackColor = SystemColors.Control
            lblMnozstviVG.BackColor = SystemColors.Control
            lblProcentVG.BackColor = SystemColors.Control
            lblKapekVG.BackColor = SystemColors.Control
        End If

        ' PG is checked last, so a lone PG shortfall leaves its own message in lblstatus.
        If (zbylaPG < 0) Then
            r3.BackColor = Color.Salmon
            Label22.BackColor = Color.Salmon
            lblMnozstviPG.BackColor = Color.Salmon
            lblKapekPG.BackColor = Color.Salmon
            lblProcentPG.BackColor = Color.Salmon
            lblstatus.Text = "Chybí ti PG. Přidávané množství nemůže být záporné číslo!"
            lblstatus.ForeColor = Color.Red
            nacistRecept.Enabled = False
            save.Enabled = False
            ulozitObrazek.Enabled = False
            tisk.Enabled = False
            nahledTisku.Enabled = False
            uploadRec.Enabled = False
            stahnoutrecept.Enabled = False
            prepUloz = True
        Else
            r3.BackColor = SystemColors.ControlLightLight
            Label22.BackColor = SystemColors.ControlLightLight
            lblMnozstviPG.BackColor = SystemColors.ControlLightLight
            lblKapekPG.BackColor = SystemColors.ControlLightLight
            lblProcentPG.BackColor = SystemColors.ControlLightLight
        End If

        ' If a remainder is NaN, for example with both nicotine inputs at zero, every comparison
        ' is false. No highlighting or branch runs, and the status, buttons and prepUloz keep
        ' their previous state.
        If (zbylaPG >= 0 And zbylaVG >= 0 And zbylaVodaAL >= 0) Then
            lblstatus.ForeColor = Color.Black
            ' The shown amount is the sum of the three final percentages / 100 × total; with 30 +
            ' 60 + 10 on 100 ml it reads 100ml, and it equals the total whenever the requested
            ' percentages add to 100.
            lblstatus.Text = "Množství: " & (PGProcentFin + VodaProcent + VGProcentFin) / 100 * pozadovaneMnozstvi & "ml | " & "Složení: " & "PG = " & PGProcentFin.ToString & "% VG = " & VGProcentFin.ToString & "% Voda/alkohol = " _
            & VodaProcent & "% | " & "Obsah nikotinu = " & ObsahNikotinu & "mg/ml"
            nacistRecept.Enabled = True
            save.Enabled = True
            ulozitObrazek.Enabled = True
            tisk.Enabled = True
            nahledTisku.Enabled = True
            uploadRec.Enabled = True
            stahnoutrecept.Enabled = True
            prepUloz = False
        ElseIf (zbylaPG < 0 And zbylaVG < 0 And zbylaVodaAL >= 0) Then
            lblstatus.Text = "Chybí ti PG a VG. Přidávané množství nemůže být záporné číslo!"
            lblstatus.ForeColor = Color.Red
            nacistRecept.Enabled = False
            save.Enabled = False
            ulozitObrazek.Enabled = False
            tisk.Enabled = False
            nahledTisku.Enabled = False
            uploadRec.Enabled = False
            stahnoutrecept.Enabled = False
            prepUloz = True
        ElseIf (zbylaPG < 0 And zbylaVodaAL < 0 And zbylaVG >= 0) Then
            lblstatus.Text = "Chybí ti PG a voda/alkohol. Přidávané množství nemůže být záporné číslo!"
            lblstatus.ForeColor = Color.Red
            nacistRecept.Enabled = False
            save.Enabled = False
            ulozitObrazek.Enabled = False
            tisk.Enabled = False
            nahledTisku.Enabled = False
            uploadRec.Enabled = False
            stahnoutrecept.Enabled = False
            prepUloz = True
        ElseIf (zbylaVG < 0 And zbylaVodaAL < 0 And zbylaPG >= 0) Then
            lblstatus.Text = "Chybí ti VG a voda/alkohol. Přidávané množství nemůže být záporné číslo!"
            lblstatus.ForeColor = Color.Red
            nacistRecept.Enabled = False
            save.Enabled = False
            ulozitObrazek.Enabled = False
            tisk.Enabled = False
            nahledTisku.Enabled = False
            uploadRec.Enabled = False
            stahnoutrecept.Enabled = False
            prepUloz = True
        ElseIf (zbylaVG < 0 And zbylaVodaAL < 0 And zbylaPG < 0) Then
            lblstatus.Text = "Chybí ti VG, PG i voda/alkohol. Přidávané množství nemůže být záporné číslo!"
            lblstatus.ForeColor = Color.Red
            nacistRecept.Enabled = False
            save.Enabled = False
            ulozitObrazek.Enabled = False
            tisk.Enabled = False
            nahledTisku.Enabled = False
            uploadRec.Enabled = False
            stahnoutrecept.Enabled = False
            prepUloz = True
        End If
    End Sub
End Class
