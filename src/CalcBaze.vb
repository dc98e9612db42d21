''' <summary>
''' Dialog that averages the nic values of up to three bases, weighted by their mn volumes, and
''' shows the average with the total volume. On load, base 1 is seeded from the owner form. Each
''' value or checkbox change reruns spocitej, which rewrites vyslNic and vyslMn. CheckBox1 unlocks
''' base 2 and CheckBox2 unlocks base 3; turning either off zeroes and disables the inputs it
''' governs. Button2 closes with OK, and Button1 just closes.
''' </summary>
Public Class CalcBaze

    Private Sub CalcBaze_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form must be shown with a michani owner, or this cast or the member access throws.
        ' Setting these values already fires their ValueChanged handlers.
        b1nic.Value = CType(Owner, michani).nudNikotin.Value
        b2nic.Value = 0
        b3nic.Value = 0
        b1mn.Value = CType(Owner, michani).nudPozadovaneMnozstvi.Value
        ' Recompute explicitly, because no ValueChanged event fires when a seeded value equals the
        ' control's current value.
        spocitej()
    End Sub

    Private Sub spocitej()
        ' Base 3 without base 2 has no branch. CheckBox1's handler clears and disables CheckBox2
        ' whenever base 2 is off, so that state cannot arise. With no volume at all the average
        ' has nothing to divide by, and the result shown stays as it was.
        If CheckBox1.Checked = False And CheckBox2.Checked = False Then 'jiba 1 báze
            vyslNic.Text = b1nic.Value
            vyslMn.Text = b1mn.Value
        ElseIf CheckBox1.Checked = True And CheckBox2.Checked = False And b1mn.Value + b2mn.Value > 0 Then 'pridana 2 báze
            ' The Decimal overload of Math.Round rounds half to even. With b1mn=10, b1nic=18,
            ' b2mn=30 and b2nic=0, the sum 180 divided by 40 gives 4.5, which shows as 4.
            vyslNic.Text = Math.Round((b1mn.Value * b1nic.Value + b2mn.Value * b2nic.Value) _
                / (b1mn.Value + b2mn.Value))
            vyslMn.Text = b1mn.Value + b2mn.Value
        ElseIf CheckBox1.Checked = True And CheckBox2.Checked = True And b1mn.Value + b2mn.Value + b3mn.Value > 0 Then 'pridana 2 i 3 báze
            vyslNic.Text = Math.Round((b1mn.Value * b1nic.Value + b2mn.Value * b2nic.Value + b3mn.Value * b3nic.Value) _
                / (b1mn.Value + b2mn.Value + b3mn.Value))
            vyslMn.Text = b1mn.Value + b2mn.Value + b3mn.Value
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Close() 'cancel
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            b2nic.Enabled = True
            b2mn.Enabled = True
            ' If CheckBox2 was checked, this raises its handler, which clears base 3 and
            ' recomputes before this handler recomputes again.
            CheckBox2.Checked = False
            b3nic.Enabled = False
            b3mn.Enabled = False
            b3mn.Value = 0
            b3nic.Value = 0
            ' Base 3 can only be switched on while base 2 is active.
            CheckBox2.Enabled = True
        Else
            CheckBox2.Enabled = False
            b2mn.Enabled = False
            b2nic.Enabled = False
            b2mn.Value = 0
            b2nic.Value = 0
            CheckBox2.Checked = False
            b3nic.Enabled = False
            b3mn.Enabled = False
            b3mn.Value = 0
            b3nic.Value = 0
        End If
        spocitej()
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked = True Then
            b3nic.Enabled = True
            b3mn.Enabled = True
        Else
            b3nic.Enabled = False
            b3mn.Enabled = False
            b3mn.Value = 0
            b3nic.Value = 0
        End If
        spocitej()
    End Sub

    Private Sub b1nic_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b1nic.ValueChanged
        ' Each of the six input handlers simply recomputes, so the result follows every edit.
        spocitej()
    End Sub

    Private Sub b1mn_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b1mn.ValueChanged
        spocitej()
    End Sub

    Private Sub b2nic_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b2nic.ValueChanged
        spocitej()
    End Sub

    Private Sub b2mn_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b2mn.ValueChanged
        spocitej()
    End Sub

    Private Sub b3nic_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b3nic.ValueChanged
        spocitej()
    End Sub

    Private Sub b3mn_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b3mn.ValueChanged
        spocitej()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Set before Close so that ShowDialog returns OK to the caller. Closing through Button1
        ' leaves it as Cancel.
        DialogResult = DialogResult.OK
        Close()
    End Sub
End Class
