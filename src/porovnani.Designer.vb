<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class porovnani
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(porovnani))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txbVysledek = New System.Windows.Forms.TextBox()
        Me.LabelVysledekEP = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PyroObsahNikotinuEP = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ObsahNikotinuEP = New System.Windows.Forms.NumericUpDown()
        Me.mnozstviLiquiduDenneEP = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.LabelVysledek2 = New System.Windows.Forms.Label()
        Me.txbVysledekPE = New System.Windows.Forms.TextBox()
        Me.LabelVysledek = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.mnozstviLiquiduPE = New System.Windows.Forms.NumericUpDown()
        Me.RadioButtonMnozstviLiquidu = New System.Windows.Forms.RadioButton()
        Me.RadioButtonObsahNNikotinu = New System.Windows.Forms.RadioButton()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.obsahNikotinu = New System.Windows.Forms.NumericUpDown()
        Me.Pyro = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.obsahPyroPE = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.kourenoPyrodennePE = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PyroObsahNikotinuEP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.ObsahNikotinuEP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mnozstviLiquiduDenneEP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.mnozstviLiquiduPE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.obsahNikotinu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pyro.SuspendLayout()
        CType(Me.obsahPyroPE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kourenoPyrodennePE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(298, 248)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(290, 222)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "E -> Pyro"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.txbVysledek)
        Me.GroupBox3.Controls.Add(Me.LabelVysledekEP)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 149)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(276, 65)
        Me.GroupBox3.TabIndex = 9
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Výsledek"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(196, 38)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 13)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "cigaretám."
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(196, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(27, 13)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "pyro"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(29, 33)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "nikotinu odpovídá:"
        '
        'txbVysledek
        '
        Me.txbVysledek.BackColor = System.Drawing.Color.White
        Me.txbVysledek.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txbVysledek.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txbVysledek.ForeColor = System.Drawing.Color.Crimson
        Me.txbVysledek.Location = New System.Drawing.Point(131, 18)
        Me.txbVysledek.Multiline = True
        Me.txbVysledek.Name = "txbVysledek"
        Me.txbVysledek.ReadOnly = True
        Me.txbVysledek.Size = New System.Drawing.Size(59, 33)
        Me.txbVysledek.TabIndex = 1
        '
        'LabelVysledekEP
        '
        Me.LabelVysledekEP.AutoSize = True
        Me.LabelVysledekEP.Location = New System.Drawing.Point(7, 20)
        Me.LabelVysledekEP.Name = "LabelVysledekEP"
        Me.LabelVysledekEP.Size = New System.Drawing.Size(118, 13)
        Me.LabelVysledekEP.TabIndex = 0
        Me.LabelVysledekEP.Text = "Vy-E-kouřené množství"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.PyroObsahNikotinuEP)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 95)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(279, 48)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Pyro"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(180, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 13)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "mg/cig."
        '
        'PyroObsahNikotinuEP
        '
        Me.PyroObsahNikotinuEP.DecimalPlaces = 1
        Me.PyroObsahNikotinuEP.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.PyroObsahNikotinuEP.Location = New System.Drawing.Point(123, 14)
        Me.PyroObsahNikotinuEP.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.PyroObsahNikotinuEP.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.PyroObsahNikotinuEP.Name = "PyroObsahNikotinuEP"
        Me.PyroObsahNikotinuEP.Size = New System.Drawing.Size(51, 20)
        Me.PyroObsahNikotinuEP.TabIndex = 7
        Me.PyroObsahNikotinuEP.Value = New Decimal(New Integer() {7, 0, 0, 65536})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(81, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Obsah nikotinu:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.ObsahNikotinuEP)
        Me.GroupBox1.Controls.Add(Me.mnozstviLiquiduDenneEP)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(279, 80)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "E-kouření"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(180, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "ml liquidu"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(180, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "mg/ml"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Obsah nikotinu:"
        '
        'ObsahNikotinuEP
        '
        Me.ObsahNikotinuEP.Location = New System.Drawing.Point(123, 45)
        Me.ObsahNikotinuEP.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.ObsahNikotinuEP.Name = "ObsahNikotinuEP"
        Me.ObsahNikotinuEP.Size = New System.Drawing.Size(51, 20)
        Me.ObsahNikotinuEP.TabIndex = 5
        Me.ObsahNikotinuEP.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'mnozstviLiquiduDenneEP
        '
        Me.mnozstviLiquiduDenneEP.DecimalPlaces = 1
        Me.mnozstviLiquiduDenneEP.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.mnozstviLiquiduDenneEP.Location = New System.Drawing.Point(123, 19)
        Me.mnozstviLiquiduDenneEP.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.mnozstviLiquiduDenneEP.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.mnozstviLiquiduDenneEP.Name = "mnozstviLiquiduDenneEP"
        Me.mnozstviLiquiduDenneEP.Size = New System.Drawing.Size(51, 20)
        Me.mnozstviLiquiduDenneEP.TabIndex = 2
        Me.mnozstviLiquiduDenneEP.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Denně vykouřeno cca"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.Pyro)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(290, 222)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Pyro -> E"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.LabelVysledek2)
        Me.GroupBox5.Controls.Add(Me.txbVysledekPE)
        Me.GroupBox5.Controls.Add(Me.LabelVysledek)
        Me.GroupBox5.Location = New System.Drawing.Point(9, 162)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(273, 56)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Výsledek"
        '
        'LabelVysledek2
        '
        Me.LabelVysledek2.AutoSize = True
        Me.LabelVysledek2.Location = New System.Drawing.Point(225, 25)
        Me.LabelVysledek2.Name = "LabelVysledek2"
        Me.LabelVysledek2.Size = New System.Drawing.Size(40, 13)
        Me.LabelVysledek2.TabIndex = 2
        Me.LabelVysledek2.Text = "ml/den"
        '
        'txbVysledekPE
        '
        Me.txbVysledekPE.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txbVysledekPE.ForeColor = System.Drawing.Color.Crimson
        Me.txbVysledekPE.Location = New System.Drawing.Point(165, 13)
        Me.txbVysledekPE.Name = "txbVysledekPE"
        Me.txbVysledekPE.Size = New System.Drawing.Size(54, 31)
        Me.txbVysledekPE.TabIndex = 1
        '
        'LabelVysledek
        '
        Me.LabelVysledek.AutoSize = True
        Me.LabelVysledek.Location = New System.Drawing.Point(6, 25)
        Me.LabelVysledek.Name = "LabelVysledek"
        Me.LabelVysledek.Size = New System.Drawing.Size(153, 13)
        Me.LabelVysledek.TabIndex = 0
        Me.LabelVysledek.Text = "Odpovídající mnozství liquidu:"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.mnozstviLiquiduPE)
        Me.GroupBox4.Controls.Add(Me.RadioButtonMnozstviLiquidu)
        Me.GroupBox4.Controls.Add(Me.RadioButtonObsahNNikotinu)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.obsahNikotinu)
        Me.GroupBox4.Location = New System.Drawing.Point(9, 85)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(273, 70)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "E-kouření"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Enabled = False
        Me.Label14.Location = New System.Drawing.Point(173, 50)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 13)
        Me.Label14.TabIndex = 10
        Me.Label14.Text = "ml/den"
        '
        'mnozstviLiquiduPE
        '
        Me.mnozstviLiquiduPE.DecimalPlaces = 1
        Me.mnozstviLiquiduPE.Enabled = False
        Me.mnozstviLiquiduPE.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.mnozstviLiquiduPE.Location = New System.Drawing.Point(113, 43)
        Me.mnozstviLiquiduPE.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.mnozstviLiquiduPE.Minimum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.mnozstviLiquiduPE.Name = "mnozstviLiquiduPE"
        Me.mnozstviLiquiduPE.Size = New System.Drawing.Size(54, 20)
        Me.mnozstviLiquiduPE.TabIndex = 9
        Me.mnozstviLiquiduPE.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'RadioButtonMnozstviLiquidu
        '
        Me.RadioButtonMnozstviLiquidu.AutoSize = True
        Me.RadioButtonMnozstviLiquidu.Location = New System.Drawing.Point(8, 46)
        Me.RadioButtonMnozstviLiquidu.Name = "RadioButtonMnozstviLiquidu"
        Me.RadioButtonMnozstviLiquidu.Size = New System.Drawing.Size(105, 17)
        Me.RadioButtonMnozstviLiquidu.TabIndex = 8
        Me.RadioButtonMnozstviLiquidu.Text = "Mnozství liquidu:"
        Me.RadioButtonMnozstviLiquidu.UseVisualStyleBackColor = True
        '
        'RadioButtonObsahNNikotinu
        '
        Me.RadioButtonObsahNNikotinu.AutoSize = True
        Me.RadioButtonObsahNNikotinu.Checked = True
        Me.RadioButtonObsahNNikotinu.Location = New System.Drawing.Point(8, 20)
        Me.RadioButtonObsahNNikotinu.Name = "RadioButtonObsahNNikotinu"
        Me.RadioButtonObsahNNikotinu.Size = New System.Drawing.Size(99, 17)
        Me.RadioButtonObsahNNikotinu.TabIndex = 7
        Me.RadioButtonObsahNNikotinu.TabStop = True
        Me.RadioButtonObsahNNikotinu.Text = "Obsah nikotinu:"
        Me.RadioButtonObsahNNikotinu.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(173, 24)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(36, 13)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "mg/ml"
        '
        'obsahNikotinu
        '
        Me.obsahNikotinu.Location = New System.Drawing.Point(113, 17)
        Me.obsahNikotinu.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.obsahNikotinu.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.obsahNikotinu.Name = "obsahNikotinu"
        Me.obsahNikotinu.Size = New System.Drawing.Size(54, 20)
        Me.obsahNikotinu.TabIndex = 6
        Me.obsahNikotinu.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'Pyro
        '
        Me.Pyro.Controls.Add(Me.Label13)
        Me.Pyro.Controls.Add(Me.obsahPyroPE)
        Me.Pyro.Controls.Add(Me.Label12)
        Me.Pyro.Controls.Add(Me.Label11)
        Me.Pyro.Controls.Add(Me.kourenoPyrodennePE)
        Me.Pyro.Controls.Add(Me.Label10)
        Me.Pyro.Location = New System.Drawing.Point(7, 7)
        Me.Pyro.Name = "Pyro"
        Me.Pyro.Size = New System.Drawing.Size(275, 71)
        Me.Pyro.TabIndex = 0
        Me.Pyro.TabStop = False
        Me.Pyro.Text = "Pyro"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(175, 45)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(43, 13)
        Me.Label13.TabIndex = 5
        Me.Label13.Text = "mg/cig."
        '
        'obsahPyroPE
        '
        Me.obsahPyroPE.DecimalPlaces = 1
        Me.obsahPyroPE.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.obsahPyroPE.Location = New System.Drawing.Point(115, 38)
        Me.obsahPyroPE.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.obsahPyroPE.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.obsahPyroPE.Name = "obsahPyroPE"
        Me.obsahPyroPE.Size = New System.Drawing.Size(54, 20)
        Me.obsahPyroPE.TabIndex = 4
        Me.obsahPyroPE.Value = New Decimal(New Integer() {7, 0, 0, 65536})
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(7, 45)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(81, 13)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "Obsah nikotinu:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(175, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(42, 13)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "cigaret."
        '
        'kourenoPyrodennePE
        '
        Me.kourenoPyrodennePE.Location = New System.Drawing.Point(115, 13)
        Me.kourenoPyrodennePE.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.kourenoPyrodennePE.Name = "kourenoPyrodennePE"
        Me.kourenoPyrodennePE.Size = New System.Drawing.Size(54, 20)
        Me.kourenoPyrodennePE.TabIndex = 1
        Me.kourenoPyrodennePE.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(7, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(84, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Kouřeno denně:"
        '
        'Button1
        '
        Me.Button1.Image = My.Resources.Resources.door_in
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(243, 250)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(51, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Exit"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'porovnani
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(298, 276)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "porovnani"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "porovnani"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PyroObsahNikotinuEP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.ObsahNikotinuEP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mnozstviLiquiduDenneEP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.mnozstviLiquiduPE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.obsahNikotinu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pyro.ResumeLayout(False)
        Me.Pyro.PerformLayout()
        CType(Me.obsahPyroPE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kourenoPyrodennePE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelVysledekEP As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PyroObsahNikotinuEP As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ObsahNikotinuEP As System.Windows.Forms.NumericUpDown
    Friend WithEvents mnozstviLiquiduDenneEP As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txbVysledek As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelVysledek2 As System.Windows.Forms.Label
    Friend WithEvents txbVysledekPE As System.Windows.Forms.TextBox
    Friend WithEvents LabelVysledek As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents mnozstviLiquiduPE As System.Windows.Forms.NumericUpDown
    Friend WithEvents RadioButtonMnozstviLiquidu As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonObsahNNikotinu As System.Windows.Forms.RadioButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents obsahNikotinu As System.Windows.Forms.NumericUpDown
    Friend WithEvents Pyro As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents obsahPyroPE As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents kourenoPyrodennePE As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
