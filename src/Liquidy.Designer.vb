<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Liquidy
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Liquidy))
        Me.VyberFirmy = New System.Windows.Forms.ComboBox()
        Me.VyberLiquidu = New System.Windows.Forms.ComboBox()
        Me.VyberObsahuNikotinu = New System.Windows.Forms.ComboBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RadioButtonBronze = New System.Windows.Forms.RadioButton()
        Me.RadioButtonSilver = New System.Windows.Forms.RadioButton()
        Me.RadioButtonGold = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnPrehledLiquidu = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.PicNazev = New System.Windows.Forms.PictureBox()
        Me.ButtonSmazatLiquid = New System.Windows.Forms.Button()
        Me.PicObsahNikotinu = New System.Windows.Forms.PictureBox()
        Me.ButtonNew = New System.Windows.Forms.Button()
        Me.PicVyrobce = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ButtonUlozitText = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PicNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicObsahNikotinu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicVyrobce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'VyberFirmy
        '
        Me.VyberFirmy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VyberFirmy.FormattingEnabled = True
        Me.VyberFirmy.Location = New System.Drawing.Point(136, 19)
        Me.VyberFirmy.Name = "VyberFirmy"
        Me.VyberFirmy.Size = New System.Drawing.Size(211, 21)
        Me.VyberFirmy.TabIndex = 0
        '
        'VyberLiquidu
        '
        Me.VyberLiquidu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VyberLiquidu.Enabled = False
        Me.VyberLiquidu.FormattingEnabled = True
        Me.VyberLiquidu.Location = New System.Drawing.Point(136, 46)
        Me.VyberLiquidu.Name = "VyberLiquidu"
        Me.VyberLiquidu.Size = New System.Drawing.Size(211, 21)
        Me.VyberLiquidu.TabIndex = 1
        '
        'VyberObsahuNikotinu
        '
        Me.VyberObsahuNikotinu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VyberObsahuNikotinu.Enabled = False
        Me.VyberObsahuNikotinu.FormattingEnabled = True
        Me.VyberObsahuNikotinu.Location = New System.Drawing.Point(136, 73)
        Me.VyberObsahuNikotinu.Name = "VyberObsahuNikotinu"
        Me.VyberObsahuNikotinu.Size = New System.Drawing.Size(211, 21)
        Me.VyberObsahuNikotinu.TabIndex = 2
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.Enabled = False
        Me.TextBox1.Location = New System.Drawing.Point(6, 19)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(363, 321)
        Me.TextBox1.TabIndex = 3
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.PicNazev)
        Me.GroupBox1.Controls.Add(Me.ButtonSmazatLiquid)
        Me.GroupBox1.Controls.Add(Me.PicObsahNikotinu)
        Me.GroupBox1.Controls.Add(Me.ButtonNew)
        Me.GroupBox1.Controls.Add(Me.PicVyrobce)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.VyberObsahuNikotinu)
        Me.GroupBox1.Controls.Add(Me.VyberLiquidu)
        Me.GroupBox1.Controls.Add(Me.VyberFirmy)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(375, 131)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Liquid:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 81)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(119, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Obsah nikotinu (mg/ml):"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Liquid:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Výrobce:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.PictureBox3)
        Me.GroupBox2.Controls.Add(Me.RadioButtonBronze)
        Me.GroupBox2.Controls.Add(Me.PictureBox2)
        Me.GroupBox2.Controls.Add(Me.RadioButtonSilver)
        Me.GroupBox2.Controls.Add(Me.PictureBox1)
        Me.GroupBox2.Controls.Add(Me.RadioButtonGold)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.ButtonUlozitText)
        Me.GroupBox2.Controls.Add(Me.TextBox1)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 149)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(375, 375)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Popis liquidu:"
        '
        'RadioButtonBronze
        '
        Me.RadioButtonBronze.AutoSize = True
        Me.RadioButtonBronze.Enabled = False
        Me.RadioButtonBronze.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.RadioButtonBronze.Location = New System.Drawing.Point(188, 356)
        Me.RadioButtonBronze.Name = "RadioButtonBronze"
        Me.RadioButtonBronze.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonBronze.TabIndex = 13
        Me.RadioButtonBronze.TabStop = True
        Me.RadioButtonBronze.UseVisualStyleBackColor = True
        '
        'RadioButtonSilver
        '
        Me.RadioButtonSilver.AutoSize = True
        Me.RadioButtonSilver.Enabled = False
        Me.RadioButtonSilver.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.RadioButtonSilver.Location = New System.Drawing.Point(132, 356)
        Me.RadioButtonSilver.Name = "RadioButtonSilver"
        Me.RadioButtonSilver.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonSilver.TabIndex = 11
        Me.RadioButtonSilver.TabStop = True
        Me.RadioButtonSilver.UseVisualStyleBackColor = True
        '
        'RadioButtonGold
        '
        Me.RadioButtonGold.AutoSize = True
        Me.RadioButtonGold.Enabled = False
        Me.RadioButtonGold.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.RadioButtonGold.Location = New System.Drawing.Point(76, 356)
        Me.RadioButtonGold.Name = "RadioButtonGold"
        Me.RadioButtonGold.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonGold.TabIndex = 9
        Me.RadioButtonGold.TabStop = True
        Me.RadioButtonGold.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Enabled = False
        Me.Label4.Location = New System.Drawing.Point(6, 356)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Hodnocení:"
        '
        'btnPrehledLiquidu
        '
        Me.btnPrehledLiquidu.Image = Global.WindowsApplication1.My.Resources.Resources.doc_table
        Me.btnPrehledLiquidu.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrehledLiquidu.Location = New System.Drawing.Point(196, 529)
        Me.btnPrehledLiquidu.Name = "btnPrehledLiquidu"
        Me.btnPrehledLiquidu.Size = New System.Drawing.Size(119, 23)
        Me.btnPrehledLiquidu.TabIndex = 14
        Me.btnPrehledLiquidu.Text = "Celkový přehled"
        Me.btnPrehledLiquidu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrehledLiquidu.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Image = Global.WindowsApplication1.My.Resources.Resources.door_in
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(321, 530)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(62, 23)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "Zavřít"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'PicNazev
        '
        Me.PicNazev.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicNazev.Image = Global.WindowsApplication1.My.Resources.Resources.cross
        Me.PicNazev.Location = New System.Drawing.Point(353, 51)
        Me.PicNazev.Name = "PicNazev"
        Me.PicNazev.Size = New System.Drawing.Size(16, 16)
        Me.PicNazev.TabIndex = 9
        Me.PicNazev.TabStop = False
        '
        'ButtonSmazatLiquid
        '
        Me.ButtonSmazatLiquid.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSmazatLiquid.Enabled = False
        Me.ButtonSmazatLiquid.Image = Global.WindowsApplication1.My.Resources.Resources.delete
        Me.ButtonSmazatLiquid.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonSmazatLiquid.Location = New System.Drawing.Point(269, 102)
        Me.ButtonSmazatLiquid.Name = "ButtonSmazatLiquid"
        Me.ButtonSmazatLiquid.Size = New System.Drawing.Size(100, 23)
        Me.ButtonSmazatLiquid.TabIndex = 6
        Me.ButtonSmazatLiquid.Text = "Smazat liquid"
        Me.ButtonSmazatLiquid.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonSmazatLiquid.UseVisualStyleBackColor = True
        '
        'PicObsahNikotinu
        '
        Me.PicObsahNikotinu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicObsahNikotinu.Image = Global.WindowsApplication1.My.Resources.Resources.cross
        Me.PicObsahNikotinu.Location = New System.Drawing.Point(353, 78)
        Me.PicObsahNikotinu.Name = "PicObsahNikotinu"
        Me.PicObsahNikotinu.Size = New System.Drawing.Size(16, 16)
        Me.PicObsahNikotinu.TabIndex = 10
        Me.PicObsahNikotinu.TabStop = False
        '
        'ButtonNew
        '
        Me.ButtonNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonNew.Image = Global.WindowsApplication1.My.Resources.Resources.add
        Me.ButtonNew.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonNew.Location = New System.Drawing.Point(163, 102)
        Me.ButtonNew.Name = "ButtonNew"
        Me.ButtonNew.Size = New System.Drawing.Size(100, 23)
        Me.ButtonNew.TabIndex = 4
        Me.ButtonNew.Text = "Přidat liquid"
        Me.ButtonNew.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonNew.UseVisualStyleBackColor = True
        '
        'PicVyrobce
        '
        Me.PicVyrobce.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicVyrobce.Image = Global.WindowsApplication1.My.Resources.Resources.cross
        Me.PicVyrobce.Location = New System.Drawing.Point(353, 24)
        Me.PicVyrobce.Name = "PicVyrobce"
        Me.PicVyrobce.Size = New System.Drawing.Size(16, 16)
        Me.PicVyrobce.TabIndex = 8
        Me.PicVyrobce.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Enabled = False
        Me.PictureBox3.Image = Global.WindowsApplication1.My.Resources.Resources.heart_empty
        Me.PictureBox3.Location = New System.Drawing.Point(208, 351)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(30, 18)
        Me.PictureBox3.TabIndex = 14
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Enabled = False
        Me.PictureBox2.Image = Global.WindowsApplication1.My.Resources.Resources.heart_half
        Me.PictureBox2.Location = New System.Drawing.Point(152, 351)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(30, 18)
        Me.PictureBox2.TabIndex = 12
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Enabled = False
        Me.PictureBox1.Image = Global.WindowsApplication1.My.Resources.Resources.heart
        Me.PictureBox1.Location = New System.Drawing.Point(96, 351)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(30, 18)
        Me.PictureBox1.TabIndex = 10
        Me.PictureBox1.TabStop = False
        '
        'ButtonUlozitText
        '
        Me.ButtonUlozitText.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonUlozitText.Enabled = False
        Me.ButtonUlozitText.Image = Global.WindowsApplication1.My.Resources.Resources.disk
        Me.ButtonUlozitText.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonUlozitText.Location = New System.Drawing.Point(269, 346)
        Me.ButtonUlozitText.Name = "ButtonUlozitText"
        Me.ButtonUlozitText.Size = New System.Drawing.Size(100, 23)
        Me.ButtonUlozitText.TabIndex = 7
        Me.ButtonUlozitText.Text = "Uložit popis"
        Me.ButtonUlozitText.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonUlozitText.UseVisualStyleBackColor = True
        '
        'Liquidy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(395, 565)
        Me.Controls.Add(Me.btnPrehledLiquidu)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(401, 593)
        Me.Name = "Liquidy"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Liquidy"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PicNazev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicObsahNikotinu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicVyrobce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents VyberFirmy As System.Windows.Forms.ComboBox
    Friend WithEvents VyberLiquidu As System.Windows.Forms.ComboBox
    Friend WithEvents VyberObsahuNikotinu As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonNew As System.Windows.Forms.Button
    Friend WithEvents ButtonSmazatLiquid As System.Windows.Forms.Button
    Friend WithEvents ButtonUlozitText As System.Windows.Forms.Button
    Friend WithEvents PicVyrobce As System.Windows.Forms.PictureBox
    Friend WithEvents PicNazev As System.Windows.Forms.PictureBox
    Friend WithEvents PicObsahNikotinu As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents RadioButtonGold As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents RadioButtonSilver As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents RadioButtonBronze As System.Windows.Forms.RadioButton
    Friend WithEvents btnPrehledLiquidu As System.Windows.Forms.Button
End Class
