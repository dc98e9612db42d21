<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CalcBaze
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CalcBaze))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.b1nic = New System.Windows.Forms.NumericUpDown()
        Me.b1mn = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.b2mn = New System.Windows.Forms.NumericUpDown()
        Me.b2nic = New System.Windows.Forms.NumericUpDown()
        Me.b3mn = New System.Windows.Forms.NumericUpDown()
        Me.b3nic = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.vyslNic = New System.Windows.Forms.TextBox()
        Me.vyslMn = New System.Windows.Forms.TextBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        CType(Me.b1nic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b1mn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b2mn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b2nic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b3mn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b3nic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(73, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Nikotin (mg/ml):"
        '
        'b1nic
        '
        Me.b1nic.Location = New System.Drawing.Point(76, 30)
        Me.b1nic.Name = "b1nic"
        Me.b1nic.Size = New System.Drawing.Size(78, 20)
        Me.b1nic.TabIndex = 2
        Me.b1nic.Value = New Decimal(New Integer() {36, 0, 0, 0})
        '
        'b1mn
        '
        Me.b1mn.Location = New System.Drawing.Point(160, 30)
        Me.b1mn.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.b1mn.Name = "b1mn"
        Me.b1mn.Size = New System.Drawing.Size(73, 20)
        Me.b1mn.TabIndex = 3
        Me.b1mn.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(160, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Množství (ml):"
        '
        'b2mn
        '
        Me.b2mn.Enabled = False
        Me.b2mn.Location = New System.Drawing.Point(160, 56)
        Me.b2mn.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.b2mn.Name = "b2mn"
        Me.b2mn.Size = New System.Drawing.Size(73, 20)
        Me.b2mn.TabIndex = 7
        '
        'b2nic
        '
        Me.b2nic.Enabled = False
        Me.b2nic.Location = New System.Drawing.Point(76, 56)
        Me.b2nic.Name = "b2nic"
        Me.b2nic.Size = New System.Drawing.Size(78, 20)
        Me.b2nic.TabIndex = 6
        '
        'b3mn
        '
        Me.b3mn.Enabled = False
        Me.b3mn.Location = New System.Drawing.Point(160, 82)
        Me.b3mn.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.b3mn.Name = "b3mn"
        Me.b3mn.Size = New System.Drawing.Size(73, 20)
        Me.b3mn.TabIndex = 10
        '
        'b3nic
        '
        Me.b3nic.Enabled = False
        Me.b3nic.Location = New System.Drawing.Point(76, 82)
        Me.b3nic.Name = "b3nic"
        Me.b3nic.Size = New System.Drawing.Size(78, 20)
        Me.b3nic.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(17, 115)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Výsledek:"
        '
        'vyslNic
        '
        Me.vyslNic.Location = New System.Drawing.Point(76, 108)
        Me.vyslNic.Name = "vyslNic"
        Me.vyslNic.ReadOnly = True
        Me.vyslNic.Size = New System.Drawing.Size(78, 20)
        Me.vyslNic.TabIndex = 12
        '
        'vyslMn
        '
        Me.vyslMn.Location = New System.Drawing.Point(160, 108)
        Me.vyslMn.Name = "vyslMn"
        Me.vyslMn.ReadOnly = True
        Me.vyslMn.Size = New System.Drawing.Size(73, 20)
        Me.vyslMn.TabIndex = 13
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(8, 59)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(62, 17)
        Me.CheckBox1.TabIndex = 14
        Me.CheckBox1.Text = "Báze 2:"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Enabled = False
        Me.CheckBox2.Location = New System.Drawing.Point(8, 85)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(62, 17)
        Me.CheckBox2.TabIndex = 15
        Me.CheckBox2.Text = "Báze 3:"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(27, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 13)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Báze 1:"
        '
        'Button1
        '
        Me.Button1.Image = My.Resources.Resources.cancel
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(160, 134)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(73, 23)
        Me.Button1.TabIndex = 17
        Me.Button1.Text = "Cancel"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Image = My.Resources.Resources.accept
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(76, 134)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(78, 23)
        Me.Button2.TabIndex = 18
        Me.Button2.Text = "OK"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.UseVisualStyleBackColor = True
        '
        'CalcBaze
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(243, 169)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.vyslMn)
        Me.Controls.Add(Me.vyslNic)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.b3mn)
        Me.Controls.Add(Me.b3nic)
        Me.Controls.Add(Me.b2mn)
        Me.Controls.Add(Me.b2nic)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.b1mn)
        Me.Controls.Add(Me.b1nic)
        Me.Controls.Add(Me.Label2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "CalcBaze"
        Me.Text = "Míchání bází"
        CType(Me.b1nic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b1mn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b2mn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b2nic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b3mn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b3nic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents b1nic As System.Windows.Forms.NumericUpDown
    Friend WithEvents b1mn As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents b2mn As System.Windows.Forms.NumericUpDown
    Friend WithEvents b2nic As System.Windows.Forms.NumericUpDown
    Friend WithEvents b3mn As System.Windows.Forms.NumericUpDown
    Friend WithEvents b3nic As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents vyslNic As System.Windows.Forms.TextBox
    Friend WithEvents vyslMn As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
