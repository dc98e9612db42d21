<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class slevani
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(slevani))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PocetLiquidu = New System.Windows.Forms.NumericUpDown()
        Me.gL1 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.L1obsah = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.L1mnozstvi = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.gL2 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.L2obsah = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.L2mnozstvi = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.gL3 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.L3obsah = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.L3mnozstvi = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.gL4 = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.L4obsah = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.L4mnozstvi = New System.Windows.Forms.NumericUpDown()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.gL5 = New System.Windows.Forms.GroupBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.L5obsah = New System.Windows.Forms.NumericUpDown()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.L5mnozstvi = New System.Windows.Forms.NumericUpDown()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.gL6 = New System.Windows.Forms.GroupBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.L6obsah = New System.Windows.Forms.NumericUpDown()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.L6mnozstvi = New System.Windows.Forms.NumericUpDown()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.vysledek = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.CelkemLiquiduTxb = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        CType(Me.PocetLiquidu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gL1.SuspendLayout()
        CType(Me.L1obsah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L1mnozstvi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gL2.SuspendLayout()
        CType(Me.L2obsah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L2mnozstvi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gL3.SuspendLayout()
        CType(Me.L3obsah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L3mnozstvi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gL4.SuspendLayout()
        CType(Me.L4obsah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L4mnozstvi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gL5.SuspendLayout()
        CType(Me.L5obsah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L5mnozstvi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gL6.SuspendLayout()
        CType(Me.L6obsah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L6mnozstvi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Crimson
        Me.Label1.Location = New System.Drawing.Point(12, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(127, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Počet míchaných liquidů:"
        '
        'PocetLiquidu
        '
        Me.PocetLiquidu.Location = New System.Drawing.Point(163, 12)
        Me.PocetLiquidu.Maximum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.PocetLiquidu.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.PocetLiquidu.Name = "PocetLiquidu"
        Me.PocetLiquidu.Size = New System.Drawing.Size(37, 20)
        Me.PocetLiquidu.TabIndex = 2
        Me.PocetLiquidu.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'gL1
        '
        Me.gL1.Controls.Add(Me.Label5)
        Me.gL1.Controls.Add(Me.L1obsah)
        Me.gL1.Controls.Add(Me.Label4)
        Me.gL1.Controls.Add(Me.Label3)
        Me.gL1.Controls.Add(Me.L1mnozstvi)
        Me.gL1.Controls.Add(Me.Label2)
        Me.gL1.Location = New System.Drawing.Point(12, 91)
        Me.gL1.Name = "gL1"
        Me.gL1.Size = New System.Drawing.Size(287, 100)
        Me.gL1.TabIndex = 3
        Me.gL1.TabStop = False
        Me.gL1.Text = "Liquid č. 1"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(194, 62)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(36, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "mg/ml"
        '
        'L1obsah
        '
        Me.L1obsah.Location = New System.Drawing.Point(128, 55)
        Me.L1obsah.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.L1obsah.Name = "L1obsah"
        Me.L1obsah.Size = New System.Drawing.Size(60, 20)
        Me.L1obsah.TabIndex = 4
        Me.L1obsah.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 62)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(81, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Obsah nikotinu:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(194, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "ml"
        '
        'L1mnozstvi
        '
        Me.L1mnozstvi.DecimalPlaces = 1
        Me.L1mnozstvi.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.L1mnozstvi.Location = New System.Drawing.Point(128, 19)
        Me.L1mnozstvi.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.L1mnozstvi.Name = "L1mnozstvi"
        Me.L1mnozstvi.Size = New System.Drawing.Size(60, 20)
        Me.L1mnozstvi.TabIndex = 1
        Me.L1mnozstvi.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Množství liquidu:"
        '
        'gL2
        '
        Me.gL2.Controls.Add(Me.Label6)
        Me.gL2.Controls.Add(Me.L2obsah)
        Me.gL2.Controls.Add(Me.Label7)
        Me.gL2.Controls.Add(Me.Label8)
        Me.gL2.Controls.Add(Me.L2mnozstvi)
        Me.gL2.Controls.Add(Me.Label9)
        Me.gL2.Location = New System.Drawing.Point(305, 91)
        Me.gL2.Name = "gL2"
        Me.gL2.Size = New System.Drawing.Size(287, 100)
        Me.gL2.TabIndex = 6
        Me.gL2.TabStop = False
        Me.gL2.Text = "Liquid č. 2"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(194, 62)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(36, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "mg/ml"
        '
        'L2obsah
        '
        Me.L2obsah.Location = New System.Drawing.Point(128, 55)
        Me.L2obsah.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.L2obsah.Name = "L2obsah"
        Me.L2obsah.Size = New System.Drawing.Size(60, 20)
        Me.L2obsah.TabIndex = 4
        Me.L2obsah.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 62)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(81, 13)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Obsah nikotinu:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(194, 26)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(17, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "ml"
        '
        'L2mnozstvi
        '
        Me.L2mnozstvi.DecimalPlaces = 1
        Me.L2mnozstvi.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.L2mnozstvi.Location = New System.Drawing.Point(128, 19)
        Me.L2mnozstvi.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.L2mnozstvi.Name = "L2mnozstvi"
        Me.L2mnozstvi.Size = New System.Drawing.Size(60, 20)
        Me.L2mnozstvi.TabIndex = 1
        Me.L2mnozstvi.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 26)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(87, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Množství liquidu:"
        '
        'gL3
        '
        Me.gL3.Controls.Add(Me.Label10)
        Me.gL3.Controls.Add(Me.L3obsah)
        Me.gL3.Controls.Add(Me.Label11)
        Me.gL3.Controls.Add(Me.Label12)
        Me.gL3.Controls.Add(Me.L3mnozstvi)
        Me.gL3.Controls.Add(Me.Label13)
        Me.gL3.Location = New System.Drawing.Point(12, 197)
        Me.gL3.Name = "gL3"
        Me.gL3.Size = New System.Drawing.Size(287, 100)
        Me.gL3.TabIndex = 7
        Me.gL3.TabStop = False
        Me.gL3.Text = "Liquid č. 3"
        Me.gL3.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(194, 62)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(36, 13)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "mg/ml"
        '
        'L3obsah
        '
        Me.L3obsah.Location = New System.Drawing.Point(128, 55)
        Me.L3obsah.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.L3obsah.Name = "L3obsah"
        Me.L3obsah.Size = New System.Drawing.Size(60, 20)
        Me.L3obsah.TabIndex = 4
        Me.L3obsah.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 62)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(81, 13)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "Obsah nikotinu:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(194, 26)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(17, 13)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "ml"
        '
        'L3mnozstvi
        '
        Me.L3mnozstvi.DecimalPlaces = 1
        Me.L3mnozstvi.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.L3mnozstvi.Location = New System.Drawing.Point(128, 19)
        Me.L3mnozstvi.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.L3mnozstvi.Name = "L3mnozstvi"
        Me.L3mnozstvi.Size = New System.Drawing.Size(60, 20)
        Me.L3mnozstvi.TabIndex = 1
        Me.L3mnozstvi.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 26)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(87, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Množství liquidu:"
        '
        'gL4
        '
        Me.gL4.Controls.Add(Me.Label14)
        Me.gL4.Controls.Add(Me.L4obsah)
        Me.gL4.Controls.Add(Me.Label15)
        Me.gL4.Controls.Add(Me.Label16)
        Me.gL4.Controls.Add(Me.L4mnozstvi)
        Me.gL4.Controls.Add(Me.Label17)
        Me.gL4.Location = New System.Drawing.Point(305, 197)
        Me.gL4.Name = "gL4"
        Me.gL4.Size = New System.Drawing.Size(287, 100)
        Me.gL4.TabIndex = 6
        Me.gL4.TabStop = False
        Me.gL4.Text = "Liquid č. 4"
        Me.gL4.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(194, 62)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(36, 13)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "mg/ml"
        '
        'L4obsah
        '
        Me.L4obsah.Location = New System.Drawing.Point(128, 55)
        Me.L4obsah.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.L4obsah.Name = "L4obsah"
        Me.L4obsah.Size = New System.Drawing.Size(60, 20)
        Me.L4obsah.TabIndex = 4
        Me.L4obsah.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 62)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(81, 13)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = "Obsah nikotinu:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(194, 26)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(17, 13)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "ml"
        '
        'L4mnozstvi
        '
        Me.L4mnozstvi.DecimalPlaces = 1
        Me.L4mnozstvi.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.L4mnozstvi.Location = New System.Drawing.Point(128, 19)
        Me.L4mnozstvi.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.L4mnozstvi.Name = "L4mnozstvi"
        Me.L4mnozstvi.Size = New System.Drawing.Size(60, 20)
        Me.L4mnozstvi.TabIndex = 1
        Me.L4mnozstvi.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 26)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(87, 13)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Množství liquidu:"
        '
        'gL5
        '
        Me.gL5.Controls.Add(Me.Label18)
        Me.gL5.Controls.Add(Me.L5obsah)
        Me.gL5.Controls.Add(Me.Label19)
        Me.gL5.Controls.Add(Me.Label20)
        Me.gL5.Controls.Add(Me.L5mnozstvi)
        Me.gL5.Controls.Add(Me.Label21)
        Me.gL5.Location = New System.Drawing.Point(12, 303)
        Me.gL5.Name = "gL5"
        Me.gL5.Size = New System.Drawing.Size(287, 100)
        Me.gL5.TabIndex = 7
        Me.gL5.TabStop = False
        Me.gL5.Text = "Liquid č. 5"
        Me.gL5.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(194, 62)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(36, 13)
        Me.Label18.TabIndex = 5
        Me.Label18.Text = "mg/ml"
        '
        'L5obsah
        '
        Me.L5obsah.Location = New System.Drawing.Point(128, 55)
        Me.L5obsah.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.L5obsah.Name = "L5obsah"
        Me.L5obsah.Size = New System.Drawing.Size(60, 20)
        Me.L5obsah.TabIndex = 4
        Me.L5obsah.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(6, 62)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(81, 13)
        Me.Label19.TabIndex = 3
        Me.Label19.Text = "Obsah nikotinu:"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(194, 26)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(17, 13)
        Me.Label20.TabIndex = 2
        Me.Label20.Text = "ml"
        '
        'L5mnozstvi
        '
        Me.L5mnozstvi.DecimalPlaces = 1
        Me.L5mnozstvi.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.L5mnozstvi.Location = New System.Drawing.Point(128, 19)
        Me.L5mnozstvi.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.L5mnozstvi.Name = "L5mnozstvi"
        Me.L5mnozstvi.Size = New System.Drawing.Size(60, 20)
        Me.L5mnozstvi.TabIndex = 1
        Me.L5mnozstvi.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(6, 26)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(87, 13)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Množství liquidu:"
        '
        'gL6
        '
        Me.gL6.Controls.Add(Me.Label22)
        Me.gL6.Controls.Add(Me.L6obsah)
        Me.gL6.Controls.Add(Me.Label23)
        Me.gL6.Controls.Add(Me.Label24)
        Me.gL6.Controls.Add(Me.L6mnozstvi)
        Me.gL6.Controls.Add(Me.Label25)
        Me.gL6.Location = New System.Drawing.Point(305, 303)
        Me.gL6.Name = "gL6"
        Me.gL6.Size = New System.Drawing.Size(287, 100)
        Me.gL6.TabIndex = 8
        Me.gL6.TabStop = False
        Me.gL6.Text = "Liquid č. 6"
        Me.gL6.Visible = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(194, 62)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(36, 13)
        Me.Label22.TabIndex = 5
        Me.Label22.Text = "mg/ml"
        '
        'L6obsah
        '
        Me.L6obsah.Location = New System.Drawing.Point(128, 55)
        Me.L6obsah.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.L6obsah.Name = "L6obsah"
        Me.L6obsah.Size = New System.Drawing.Size(60, 20)
        Me.L6obsah.TabIndex = 4
        Me.L6obsah.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(6, 62)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(81, 13)
        Me.Label23.TabIndex = 3
        Me.Label23.Text = "Obsah nikotinu:"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(194, 26)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(17, 13)
        Me.Label24.TabIndex = 2
        Me.Label24.Text = "ml"
        '
        'L6mnozstvi
        '
        Me.L6mnozstvi.DecimalPlaces = 1
        Me.L6mnozstvi.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.L6mnozstvi.Location = New System.Drawing.Point(128, 19)
        Me.L6mnozstvi.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.L6mnozstvi.Name = "L6mnozstvi"
        Me.L6mnozstvi.Size = New System.Drawing.Size(60, 20)
        Me.L6mnozstvi.TabIndex = 1
        Me.L6mnozstvi.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(6, 26)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(87, 13)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "Množství liquidu:"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.Crimson
        Me.Label26.Location = New System.Drawing.Point(311, 19)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(124, 13)
        Me.Label26.TabIndex = 9
        Me.Label26.Text = "Výsledný obsah nikotinu:"
        '
        'vysledek
        '
        Me.vysledek.Location = New System.Drawing.Point(433, 12)
        Me.vysledek.Name = "vysledek"
        Me.vysledek.ReadOnly = True
        Me.vysledek.Size = New System.Drawing.Size(60, 20)
        Me.vysledek.TabIndex = 10
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(499, 19)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(36, 13)
        Me.Label27.TabIndex = 6
        Me.Label27.Text = "mg/ml"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.Color.Crimson
        Me.Label28.Location = New System.Drawing.Point(311, 46)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(81, 13)
        Me.Label28.TabIndex = 11
        Me.Label28.Text = "Liquidu celkem:"
        '
        'CelkemLiquiduTxb
        '
        Me.CelkemLiquiduTxb.Location = New System.Drawing.Point(433, 39)
        Me.CelkemLiquiduTxb.Name = "CelkemLiquiduTxb"
        Me.CelkemLiquiduTxb.ReadOnly = True
        Me.CelkemLiquiduTxb.Size = New System.Drawing.Size(60, 20)
        Me.CelkemLiquiduTxb.TabIndex = 12
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(499, 46)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(17, 13)
        Me.Label29.TabIndex = 6
        Me.Label29.Text = "ml"
        '
        'Button1
        '
        Me.Button1.Image = My.Resources.Resources.door_in
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(540, 409)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(52, 23)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "Exit"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'slevani
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(606, 438)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.CelkemLiquiduTxb)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.vysledek)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.gL6)
        Me.Controls.Add(Me.gL5)
        Me.Controls.Add(Me.gL4)
        Me.Controls.Add(Me.gL3)
        Me.Controls.Add(Me.gL2)
        Me.Controls.Add(Me.gL1)
        Me.Controls.Add(Me.PocetLiquidu)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "slevani"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Výpočet obsahu nikotinu"
        CType(Me.PocetLiquidu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gL1.ResumeLayout(False)
        Me.gL1.PerformLayout()
        CType(Me.L1obsah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L1mnozstvi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gL2.ResumeLayout(False)
        Me.gL2.PerformLayout()
        CType(Me.L2obsah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L2mnozstvi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gL3.ResumeLayout(False)
        Me.gL3.PerformLayout()
        CType(Me.L3obsah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L3mnozstvi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gL4.ResumeLayout(False)
        Me.gL4.PerformLayout()
        CType(Me.L4obsah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L4mnozstvi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gL5.ResumeLayout(False)
        Me.gL5.PerformLayout()
        CType(Me.L5obsah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L5mnozstvi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gL6.ResumeLayout(False)
        Me.gL6.PerformLayout()
        CType(Me.L6obsah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L6mnozstvi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PocetLiquidu As System.Windows.Forms.NumericUpDown
    Friend WithEvents gL1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents L1obsah As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents L1mnozstvi As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents gL2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents L2obsah As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents L2mnozstvi As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents gL3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents L3obsah As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents L3mnozstvi As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents gL4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents L4obsah As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents L4mnozstvi As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents gL5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents L5obsah As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents L5mnozstvi As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents gL6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents L6obsah As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents L6mnozstvi As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents vysledek As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents CelkemLiquiduTxb As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
