''' <summary>
''' Mixes up to six liquids and shows their total amount and the amount-weighted average of their
''' content. The number chosen in PocetLiquidu decides how many row groups (gL1 to gL6) are visible
''' and how many pairs of L*mnozstvi and L*obsah values enter the calculation. Every value-change
''' handler, and the form's Load, calls the single routine spocitej, so nothing is cached between
''' calls. Each call recomputes both results from the current control values and overwrites the two
''' output boxes.
''' </summary>
Public Class slevani

    ''' <summary>
    ''' Only the first N rows take part, where N is PocetLiquidu.Value. Rows beyond N are hidden and
    ''' their values are ignored even if they were set earlier. Both locals start at 0.
    ''' </summary>
    Private Sub spocitej()
        Dim celkove As Double
        Dim prumernyObsah As Double
        ' If the count is outside 2 to 6, no Case matches. In that case visibility is left
        ' unchanged, and both outputs show 0.
        Select Case PocetLiquidu.Value
            Case 2
                gL1.Visible = True
                gL2.Visible = True
                gL3.Visible = False
                gL4.Visible = False
                gL5.Visible = False
                gL6.Visible = False
                ' Total is the plain sum of the amounts of the visible rows only.
                celkove = L1mnozstvi.Value + L2mnozstvi.Value

                Try
                    ' Each content is weighted by its amount, then the mean is rounded to one
                    ' decimal place. For example, 100 at 18 and 50 at 0 gives (1800 + 0) / 150 =
                    ' 12.0.
                    prumernyObsah = Math.Round(((L1mnozstvi.Value * L1obsah.Value) + (L2mnozstvi.Value * L2obsah.Value)) / celkove, 1)
                Catch ex As Exception
                    prumernyObsah = 0
                End Try
            ' Cases 3 to 6 repeat the Case 2 pattern, each adding one more visible group and one
            ' more amount-times-content term. A new row must be added to every later Case.
            Case 3
                gL1.Visible = True
                gL2.Visible = True
                gL3.Visible = True
                gL4.Visible = False
                gL5.Visible = False
                gL6.Visible = False
                celkove = L1mnozstvi.Value + L2mnozstvi.Value _
                + L3mnozstvi.Value

                Try
                    prumernyObsah = Math.Round(((L1mnozstvi.Value * L1obsah.Value) _
                + (L2mnozstvi.Value * L2obsah.Value) + _
                (L3mnozstvi.Value * L3obsah.Value)) / celkove, 1)
                Catch ex As Exception
                    prumernyObsah = 0
                End Try

            Case 4
                gL1.Visible = True
                gL2.Visible = True
                gL3.Visible = True
                gL4.Visible = True
                gL5.Visible = False
                gL6.Visible = False
                celkove = L1mnozstvi.Value + L2mnozstvi.Value _
                + L3mnozstvi.Value + L4mnozstvi.Value

                Try
                    prumernyObsah = Math.Round(((L1mnozstvi.Value * L1obsah.Value) _
                + (L2mnozstvi.Value * L2obsah.Value) + _
                (L3mnozstvi.Value * L3obsah.Value) _
                + (L4mnozstvi.Value * L4obsah.Value)) / celkove, 1)
                Catch ex As Exception
                    prumernyObsah = 0
                End Try
            Case 5
                gL1.Visible = True
                gL2.Visible = True
                gL3.Visible = True
                gL4.Visible = True
                gL5.Visible = True
                gL6.Visible = False
                celkove = L1mnozstvi.Value + L2mnozstvi.Value _
                + L3mnozstvi.Value + L4mnozstvi.Value + L5mnozstvi.Value

                Try
                    prumernyObsah = Math.Round(((L1mnozstvi.Value * L1obsah.Value) _
                + (L2mnozstvi.Value * L2obsah.Value) + _
                (L3mnozstvi.Value * L3obsah.Value) _
                + (L4mnozstvi.Value * L4obsah.Value) _
                + (L5mnozstvi.Value * L5obsah.Value)) / celkove, 1)
                Catch ex As Exception
                    prumernyObsah = 0
                End Try
            Case 6
                gL1.Visible = True
                gL2.Visible = True
                gL3.Visible = True
                gL4.Visible = True
                gL5.Visible = True
                gL6.Visible = True
                celkove = L1mnozstvi.Value + L2mnozstvi.Value _
                + L3mnozstvi.Value + L4mnozstvi.Value + L5mnozstvi.Value _
                + L6mnozstvi.Value

                Try
                    prumernyObsah = Math.Round(((L1mnozstvi.Value * L1obsah.Value) _
                    + (L2mnozstvi.Value * L2obsah.Value) + _
                    (L3mnozstvi.Value * L3obsah.Value) _
                    + (L4mnozstvi.Value * L4obsah.Value) _
                    + (L5mnozstvi.Value * L5obsah.Value) _
                    + (L6mnozstvi.Value * L6obsah.Value)) / celkove, 1)
                Catch ex As Exception
                    prumernyObsah = 0
                End Try
        End Select
        ' Both results are written after the Select. This means a count outside 2 to 6 still
        ' overwrites the boxes with 0.
        CelkemLiquiduTxb.Text = celkove
        Me.vysledek.Text = prumernyObsah
    End Sub

    ''' <summary>
    ''' Changing the count must recompute, so that row visibility and the sums shrink or grow to
    ''' match the new number of rows.
    ''' </summary>
    Private Sub PocetLiquidu_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PocetLiquidu.ValueChanged
        spocitej()
    End Sub

    ''' <summary>
    ''' Each amount and content control has its own handler that only calls spocitej. A control
    ''' without a Handles entry would not refresh the results.
    ''' </summary>
    Private Sub L1mnozstvi_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L1mnozstvi.ValueChanged
        spocitej()
    End Sub

    Private Sub L1obsah_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L1obsah.ValueChanged
        spocitej()
    End Sub

    Private Sub L3mnozstvi_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L3mnozstvi.ValueChanged
        spocitej()
    End Sub

    Private Sub L3obsah_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L3obsah.ValueChanged
        spocitej()
    End Sub

    Private Sub L5mnozstvi_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L5mnozstvi.ValueChanged
        spocitej()
    End Sub

    Private Sub L5obsah_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L5obsah.ValueChanged
        spocitej()
    End Sub

    Private Sub L2mnozstvi_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L2mnozstvi.ValueChanged
        spocitej()
    End Sub

    Private Sub L2obsah_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L2obsah.ValueChanged
        spocitej()
    End Sub

    Private Sub L4mnozstvi_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L4mnozstvi.ValueChanged
        spocitej()
    End Sub

    Private Sub L4obsah_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L4obsah.ValueChanged
        spocitej()
    End Sub

    Private Sub L6mnozstvi_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L6mnozstvi.ValueChanged
        spocitej()
    End Sub

    Private Sub L6obsah_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L6obsah.ValueChanged
        spocitej()
    End Sub

    ''' <summary>
    ''' Runs one calculation at startup so visibility and outputs match the initial control values.
    ''' Any exception raised during this first pass is swallowed.
    ''' </summary>
    Private Sub slevani_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            spocitej()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Closes the form. The computed results are not kept anywhere else.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
