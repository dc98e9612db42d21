<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NovyZaznam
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.datum = New System.Windows.Forms.DateTimePicker()
        Me.startek = New System.Windows.Forms.NumericUpDown()
        Me.utraceno = New System.Windows.Forms.NumericUpDown()
        Me.KoupenoKrabicek = New System.Windows.Forms.NumericUpDown()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.startek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utraceno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KoupenoKrabicek, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(165, 170)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 5
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Zrušit"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Datum:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Vykouřeno cigaret:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Utraceno za e-kouření (Kč):"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 105)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Koupeno krabiček:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 135)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Poznámka:"
        '
        'datum
        '
        Me.datum.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.datum.Location = New System.Drawing.Point(171, 12)
        Me.datum.Name = "datum"
        Me.datum.Size = New System.Drawing.Size(140, 20)
        Me.datum.TabIndex = 0
        '
        'startek
        '
        Me.startek.Location = New System.Drawing.Point(171, 43)
        Me.startek.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.startek.Name = "startek"
        Me.startek.Size = New System.Drawing.Size(140, 20)
        Me.startek.TabIndex = 1
        '
        'utraceno
        '
        Me.utraceno.Location = New System.Drawing.Point(171, 73)
        Me.utraceno.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.utraceno.Name = "utraceno"
        Me.utraceno.Size = New System.Drawing.Size(140, 20)
        Me.utraceno.TabIndex = 2
        '
        'KoupenoKrabicek
        '
        Me.KoupenoKrabicek.Location = New System.Drawing.Point(171, 103)
        Me.KoupenoKrabicek.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.KoupenoKrabicek.Name = "KoupenoKrabicek"
        Me.KoupenoKrabicek.Size = New System.Drawing.Size(140, 20)
        Me.KoupenoKrabicek.TabIndex = 3
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(171, 132)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(140, 20)
        Me.TextBox1.TabIndex = 4
        '
        'NovyZaznam
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(323, 211)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.KoupenoKrabicek)
        Me.Controls.Add(Me.utraceno)
        Me.Controls.Add(Me.startek)
        Me.Controls.Add(Me.datum)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "NovyZaznam"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Nový záznam"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.startek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utraceno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KoupenoKrabicek, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents datum As System.Windows.Forms.DateTimePicker
    Friend WithEvents startek As System.Windows.Forms.NumericUpDown
    Friend WithEvents utraceno As System.Windows.Forms.NumericUpDown
    Friend WithEvents KoupenoKrabicek As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox

End Class
