<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UPcalc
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UPcalc))
        Me.lblU = New System.Windows.Forms.Label()
        Me.lblR = New System.Windows.Forms.Label()
        Me.lblI = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.nudR = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txbP = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txbI = New System.Windows.Forms.TextBox()
        Me.lblProud = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.nudU = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.wTxbUU = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.wTxbI = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.wNudP = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.wNudR = New System.Windows.Forms.NumericUpDown()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.nudU, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.wNudP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wNudR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblU
        '
        Me.lblU.AutoSize = True
        Me.lblU.Location = New System.Drawing.Point(82, 75)
        Me.lblU.Name = "lblU"
        Me.lblU.Size = New System.Drawing.Size(52, 13)
        Me.lblU.TabIndex = 1
        Me.lblU.Text = "U = 3,0 V"
        '
        'lblR
        '
        Me.lblR.AutoSize = True
        Me.lblR.Location = New System.Drawing.Point(82, 12)
        Me.lblR.Name = "lblR"
        Me.lblR.Size = New System.Drawing.Size(54, 13)
        Me.lblR.TabIndex = 2
        Me.lblR.Text = "R = 2,0 Ω"
        '
        'lblI
        '
        Me.lblI.AutoSize = True
        Me.lblI.Location = New System.Drawing.Point(193, 50)
        Me.lblI.Name = "lblI"
        Me.lblI.Size = New System.Drawing.Size(10, 13)
        Me.lblI.TabIndex = 3
        Me.lblI.Text = "I"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.RUI
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(200, 120)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Odpor spirály R = "
        '
        'nudR
        '
        Me.nudR.DecimalPlaces = 1
        Me.nudR.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudR.Location = New System.Drawing.Point(104, 17)
        Me.nudR.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudR.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudR.Name = "nudR"
        Me.nudR.Size = New System.Drawing.Size(57, 20)
        Me.nudR.TabIndex = 5
        Me.nudR.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(167, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(16, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Ω"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TabControl1.Location = New System.Drawing.Point(0, 138)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(257, 184)
        Me.TabControl1.TabIndex = 7
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.txbP)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.txbI)
        Me.TabPage1.Controls.Add(Me.lblProud)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.nudU)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.nudR)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(249, 158)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "U -> P"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.Location = New System.Drawing.Point(167, 108)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(23, 16)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "W"
        '
        'txbP
        '
        Me.txbP.BackColor = System.Drawing.Color.White
        Me.txbP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txbP.Location = New System.Drawing.Point(104, 105)
        Me.txbP.Name = "txbP"
        Me.txbP.ReadOnly = True
        Me.txbP.Size = New System.Drawing.Size(57, 22)
        Me.txbP.TabIndex = 14
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 108)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 16)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Výkon P = "
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(167, 73)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(14, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "A"
        '
        'txbI
        '
        Me.txbI.BackColor = System.Drawing.Color.White
        Me.txbI.Location = New System.Drawing.Point(104, 70)
        Me.txbI.Name = "txbI"
        Me.txbI.ReadOnly = True
        Me.txbI.Size = New System.Drawing.Size(57, 20)
        Me.txbI.TabIndex = 11
        '
        'lblProud
        '
        Me.lblProud.AutoSize = True
        Me.lblProud.Location = New System.Drawing.Point(8, 73)
        Me.lblProud.Name = "lblProud"
        Me.lblProud.Size = New System.Drawing.Size(50, 13)
        Me.lblProud.TabIndex = 10
        Me.lblProud.Text = "Proud I ="
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(167, 45)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(14, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "V"
        '
        'nudU
        '
        Me.nudU.DecimalPlaces = 1
        Me.nudU.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudU.Location = New System.Drawing.Point(104, 43)
        Me.nudU.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudU.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudU.Name = "nudU"
        Me.nudU.Size = New System.Drawing.Size(57, 20)
        Me.nudU.TabIndex = 8
        Me.nudU.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Napětí U = "
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.wTxbUU)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.wTxbI)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.wNudP)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.wNudR)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(249, 158)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "P -> U"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.Location = New System.Drawing.Point(167, 108)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(19, 16)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "V"
        '
        'wTxbUU
        '
        Me.wTxbUU.BackColor = System.Drawing.Color.White
        Me.wTxbUU.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.wTxbUU.Location = New System.Drawing.Point(104, 105)
        Me.wTxbUU.Name = "wTxbUU"
        Me.wTxbUU.ReadOnly = True
        Me.wTxbUU.Size = New System.Drawing.Size(57, 22)
        Me.wTxbUU.TabIndex = 26
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label9.Location = New System.Drawing.Point(8, 108)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(92, 16)
        Me.Label9.TabIndex = 25
        Me.Label9.Text = "Napětí U = "
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(167, 73)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(14, 13)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "A"
        '
        'wTxbI
        '
        Me.wTxbI.BackColor = System.Drawing.Color.White
        Me.wTxbI.Location = New System.Drawing.Point(104, 70)
        Me.wTxbI.Name = "wTxbI"
        Me.wTxbI.ReadOnly = True
        Me.wTxbI.Size = New System.Drawing.Size(57, 20)
        Me.wTxbI.TabIndex = 23
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(8, 73)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(50, 13)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Proud I ="
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(167, 45)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(18, 13)
        Me.Label12.TabIndex = 21
        Me.Label12.Text = "W"
        '
        'wNudP
        '
        Me.wNudP.DecimalPlaces = 1
        Me.wNudP.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.wNudP.Location = New System.Drawing.Point(104, 43)
        Me.wNudP.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.wNudP.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.wNudP.Name = "wNudP"
        Me.wNudP.Size = New System.Drawing.Size(57, 20)
        Me.wNudP.TabIndex = 20
        Me.wNudP.Value = New Decimal(New Integer() {45, 0, 0, 65536})
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 45)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(59, 13)
        Me.Label13.TabIndex = 19
        Me.Label13.Text = "Výkon P = "
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(8, 19)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(91, 13)
        Me.Label14.TabIndex = 16
        Me.Label14.Text = "Odpor spirály R = "
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(167, 19)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(16, 13)
        Me.Label15.TabIndex = 18
        Me.Label15.Text = "Ω"
        '
        'wNudR
        '
        Me.wNudR.DecimalPlaces = 1
        Me.wNudR.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.wNudR.Location = New System.Drawing.Point(104, 17)
        Me.wNudR.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.wNudR.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.wNudR.Name = "wNudR"
        Me.wNudR.Size = New System.Drawing.Size(57, 20)
        Me.wNudR.TabIndex = 17
        Me.wNudR.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'UPcalc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(257, 322)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.lblI)
        Me.Controls.Add(Me.lblR)
        Me.Controls.Add(Me.lblU)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "UPcalc"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "U / P kalkulačka"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.nudU, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.wNudP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wNudR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblU As System.Windows.Forms.Label
    Friend WithEvents lblR As System.Windows.Forms.Label
    Friend WithEvents lblI As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents nudR As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txbP As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txbI As System.Windows.Forms.TextBox
    Friend WithEvents lblProud As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents nudU As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents wTxbUU As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents wTxbI As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents wNudP As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents wNudR As System.Windows.Forms.NumericUpDown
End Class
