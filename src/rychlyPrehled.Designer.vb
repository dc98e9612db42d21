<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rychlyPrehled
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rychlyPrehled))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.numUpDownPuvodneDenneVykourenoCigaret = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DateTimePickerDatumPrechoduNaEkoureni = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.NumUpDownCenaKrabickyCigaret = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.NumUpDownPocetCigaretVkrabicce = New System.Windows.Forms.NumericUpDown()
        Me.RadioButtonCelkoveNaklady = New System.Windows.Forms.RadioButton()
        Me.MaskedTextBox1 = New System.Windows.Forms.MaskedTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.NumericUpDownCenaLiquidu = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.NumericUpDownMnozstviLiquidu = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.NumericUpDownDenniSpotrebaLiquidu = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.MaskedTextBoxCenaHW = New System.Windows.Forms.MaskedTextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        CType(Me.numUpDownPuvodneDenneVykourenoCigaret, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUpDownCenaKrabickyCigaret, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUpDownPocetCigaretVkrabicce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCenaLiquidu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownMnozstviLiquidu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownDenniSpotrebaLiquidu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(25, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(175, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Původně denně vykouřeno cigaret:"
        '
        'numUpDownPuvodneDenneVykourenoCigaret
        '
        Me.numUpDownPuvodneDenneVykourenoCigaret.Location = New System.Drawing.Point(359, 34)
        Me.numUpDownPuvodneDenneVykourenoCigaret.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numUpDownPuvodneDenneVykourenoCigaret.Name = "numUpDownPuvodneDenneVykourenoCigaret"
        Me.numUpDownPuvodneDenneVykourenoCigaret.Size = New System.Drawing.Size(41, 20)
        Me.numUpDownPuvodneDenneVykourenoCigaret.TabIndex = 1
        Me.numUpDownPuvodneDenneVykourenoCigaret.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(25, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(157, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Datum přechodu na E-Kouření:"
        '
        'DateTimePickerDatumPrechoduNaEkoureni
        '
        Me.DateTimePickerDatumPrechoduNaEkoureni.Location = New System.Drawing.Point(200, 58)
        Me.DateTimePickerDatumPrechoduNaEkoureni.Name = "DateTimePickerDatumPrechoduNaEkoureni"
        Me.DateTimePickerDatumPrechoduNaEkoureni.Size = New System.Drawing.Size(200, 20)
        Me.DateTimePickerDatumPrechoduNaEkoureni.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(24, 91)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(113, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Cena krabičky cigaret:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(403, 91)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(20, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Kč"
        '
        'NumUpDownCenaKrabickyCigaret
        '
        Me.NumUpDownCenaKrabickyCigaret.Location = New System.Drawing.Point(359, 84)
        Me.NumUpDownCenaKrabickyCigaret.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NumUpDownCenaKrabickyCigaret.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumUpDownCenaKrabickyCigaret.Name = "NumUpDownCenaKrabickyCigaret"
        Me.NumUpDownCenaKrabickyCigaret.Size = New System.Drawing.Size(41, 20)
        Me.NumUpDownCenaKrabickyCigaret.TabIndex = 6
        Me.NumUpDownCenaKrabickyCigaret.Value = New Decimal(New Integer() {65, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(24, 117)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(155, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Počet cigaret v jedné krabičce:"
        '
        'NumUpDownPocetCigaretVkrabicce
        '
        Me.NumUpDownPocetCigaretVkrabicce.Location = New System.Drawing.Point(359, 110)
        Me.NumUpDownPocetCigaretVkrabicce.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumUpDownPocetCigaretVkrabicce.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumUpDownPocetCigaretVkrabicce.Name = "NumUpDownPocetCigaretVkrabicce"
        Me.NumUpDownPocetCigaretVkrabicce.Size = New System.Drawing.Size(41, 20)
        Me.NumUpDownPocetCigaretVkrabicce.TabIndex = 8
        Me.NumUpDownPocetCigaretVkrabicce.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'RadioButtonCelkoveNaklady
        '
        Me.RadioButtonCelkoveNaklady.AutoSize = True
        Me.RadioButtonCelkoveNaklady.Location = New System.Drawing.Point(27, 141)
        Me.RadioButtonCelkoveNaklady.Name = "RadioButtonCelkoveNaklady"
        Me.RadioButtonCelkoveNaklady.Size = New System.Drawing.Size(173, 17)
        Me.RadioButtonCelkoveNaklady.TabIndex = 9
        Me.RadioButtonCelkoveNaklady.TabStop = True
        Me.RadioButtonCelkoveNaklady.Text = "Celkové náklady na E-kouření:"
        Me.RadioButtonCelkoveNaklady.UseVisualStyleBackColor = True
        '
        'MaskedTextBox1
        '
        Me.MaskedTextBox1.Location = New System.Drawing.Point(359, 136)
        Me.MaskedTextBox1.Mask = "00000"
        Me.MaskedTextBox1.Name = "MaskedTextBox1"
        Me.MaskedTextBox1.Size = New System.Drawing.Size(41, 20)
        Me.MaskedTextBox1.TabIndex = 10
        Me.MaskedTextBox1.Text = "5000"
        Me.MaskedTextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(403, 143)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(20, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Kč"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.ForeColor = System.Drawing.Color.Gray
        Me.RadioButton1.Location = New System.Drawing.Point(28, 165)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(143, 17)
        Me.RadioButton1.TabIndex = 12
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Cena oblíbeného liquidu:"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'NumericUpDownCenaLiquidu
        '
        Me.NumericUpDownCenaLiquidu.Enabled = False
        Me.NumericUpDownCenaLiquidu.Location = New System.Drawing.Point(263, 162)
        Me.NumericUpDownCenaLiquidu.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.NumericUpDownCenaLiquidu.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownCenaLiquidu.Name = "NumericUpDownCenaLiquidu"
        Me.NumericUpDownCenaLiquidu.Size = New System.Drawing.Size(50, 20)
        Me.NumericUpDownCenaLiquidu.TabIndex = 13
        Me.NumericUpDownCenaLiquidu.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Enabled = False
        Me.Label7.Location = New System.Drawing.Point(319, 169)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(34, 13)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Kč za"
        '
        'NumericUpDownMnozstviLiquidu
        '
        Me.NumericUpDownMnozstviLiquidu.Enabled = False
        Me.NumericUpDownMnozstviLiquidu.Location = New System.Drawing.Point(359, 162)
        Me.NumericUpDownMnozstviLiquidu.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownMnozstviLiquidu.Name = "NumericUpDownMnozstviLiquidu"
        Me.NumericUpDownMnozstviLiquidu.Size = New System.Drawing.Size(41, 20)
        Me.NumericUpDownMnozstviLiquidu.TabIndex = 15
        Me.NumericUpDownMnozstviLiquidu.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Enabled = False
        Me.Label8.Location = New System.Drawing.Point(406, 169)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(17, 13)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "ml"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Enabled = False
        Me.Label9.Location = New System.Drawing.Point(44, 195)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(118, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Denní spotřeba liquidu:"
        '
        'NumericUpDownDenniSpotrebaLiquidu
        '
        Me.NumericUpDownDenniSpotrebaLiquidu.DecimalPlaces = 1
        Me.NumericUpDownDenniSpotrebaLiquidu.Enabled = False
        Me.NumericUpDownDenniSpotrebaLiquidu.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownDenniSpotrebaLiquidu.Location = New System.Drawing.Point(359, 188)
        Me.NumericUpDownDenniSpotrebaLiquidu.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDownDenniSpotrebaLiquidu.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownDenniSpotrebaLiquidu.Name = "NumericUpDownDenniSpotrebaLiquidu"
        Me.NumericUpDownDenniSpotrebaLiquidu.Size = New System.Drawing.Size(41, 20)
        Me.NumericUpDownDenniSpotrebaLiquidu.TabIndex = 18
        Me.NumericUpDownDenniSpotrebaLiquidu.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Enabled = False
        Me.Label10.Location = New System.Drawing.Point(406, 195)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(17, 13)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "ml"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Enabled = False
        Me.Label11.Location = New System.Drawing.Point(44, 221)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(113, 13)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Cena HW (E-cigarety):"
        '
        'MaskedTextBoxCenaHW
        '
        Me.MaskedTextBoxCenaHW.Enabled = False
        Me.MaskedTextBoxCenaHW.Location = New System.Drawing.Point(359, 214)
        Me.MaskedTextBoxCenaHW.Mask = "00000"
        Me.MaskedTextBoxCenaHW.Name = "MaskedTextBoxCenaHW"
        Me.MaskedTextBoxCenaHW.Size = New System.Drawing.Size(41, 20)
        Me.MaskedTextBoxCenaHW.TabIndex = 21
        Me.MaskedTextBoxCenaHW.Text = "1800"
        Me.MaskedTextBoxCenaHW.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Enabled = False
        Me.Label12.Location = New System.Drawing.Point(403, 221)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(20, 13)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "Kč"
        '
        'GroupBox1
        '
        Me.GroupBox1.ForeColor = System.Drawing.Color.Teal
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(419, 247)
        Me.GroupBox1.TabIndex = 23
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Vstupní data"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextBox5)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.TextBox4)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.TextBox3)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.TextBox2)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.TextBox1)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Teal
        Me.GroupBox2.Location = New System.Drawing.Point(12, 265)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(419, 168)
        Me.GroupBox2.TabIndex = 24
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Výsledek"
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox5.Location = New System.Drawing.Point(288, 19)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(100, 20)
        Me.TextBox5.TabIndex = 36
        Me.TextBox5.Text = "0"
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(13, 26)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(57, 13)
        Me.Label20.TabIndex = 35
        Me.Label20.Text = "Počet dní:"
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox4.Location = New System.Drawing.Point(289, 123)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(100, 20)
        Me.TextBox4.TabIndex = 34
        Me.TextBox4.Text = "0"
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(14, 130)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(121, 13)
        Me.Label19.TabIndex = 33
        Me.Label19.Text = "Nevykouřených cigaret:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(392, 104)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(20, 13)
        Me.Label18.TabIndex = 32
        Me.Label18.Text = "Kč"
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox3.Location = New System.Drawing.Point(289, 97)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(100, 20)
        Me.TextBox3.TabIndex = 31
        Me.TextBox3.Text = "0"
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(14, 104)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(54, 13)
        Me.Label17.TabIndex = 30
        Me.Label17.Text = "Ušetřeno:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(392, 78)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(20, 13)
        Me.Label16.TabIndex = 29
        Me.Label16.Text = "Kč"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox2.Location = New System.Drawing.Point(289, 71)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(100, 20)
        Me.TextBox2.TabIndex = 28
        Me.TextBox2.Text = "0"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(13, 78)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(174, 13)
        Me.Label15.TabIndex = 27
        Me.Label15.Text = "Ušetřené náklady na Pyro kouření:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(392, 52)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(20, 13)
        Me.Label14.TabIndex = 25
        Me.Label14.Text = "Kč"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox1.Location = New System.Drawing.Point(289, 45)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(100, 20)
        Me.TextBox1.TabIndex = 26
        Me.TextBox1.Text = "0"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(13, 52)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(151, 13)
        Me.Label13.TabIndex = 25
        Me.Label13.Text = "Náklady celkem za E-kouření:"
        '
        'Button1
        '
        Me.Button1.Image = My.Resources.Resources.door_in
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(378, 440)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(52, 23)
        Me.Button1.TabIndex = 25
        Me.Button1.Text = "Exit"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'rychlyPrehled
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(443, 470)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.MaskedTextBoxCenaHW)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.NumericUpDownDenniSpotrebaLiquidu)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.NumericUpDownMnozstviLiquidu)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.NumericUpDownCenaLiquidu)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.MaskedTextBox1)
        Me.Controls.Add(Me.RadioButtonCelkoveNaklady)
        Me.Controls.Add(Me.NumUpDownPocetCigaretVkrabicce)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.NumUpDownCenaKrabickyCigaret)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.DateTimePickerDatumPrechoduNaEkoureni)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.numUpDownPuvodneDenneVykourenoCigaret)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "rychlyPrehled"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Rychlý přehled"
        CType(Me.numUpDownPuvodneDenneVykourenoCigaret, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUpDownCenaKrabickyCigaret, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUpDownPocetCigaretVkrabicce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownCenaLiquidu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownMnozstviLiquidu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownDenniSpotrebaLiquidu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents numUpDownPuvodneDenneVykourenoCigaret As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerDatumPrechoduNaEkoureni As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents NumUpDownCenaKrabickyCigaret As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents NumUpDownPocetCigaretVkrabicce As System.Windows.Forms.NumericUpDown
    Friend WithEvents RadioButtonCelkoveNaklady As System.Windows.Forms.RadioButton
    Friend WithEvents MaskedTextBox1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents NumericUpDownCenaLiquidu As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownMnozstviLiquidu As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownDenniSpotrebaLiquidu As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents MaskedTextBoxCenaHW As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
