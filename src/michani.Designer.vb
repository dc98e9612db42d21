Partial Class michani
    Inherits System.Windows.Forms.Form

    'Poznámka: následující procedura je vyžadována Návrhářem systému Windows Forms
    'Při úpravách použijte Návrhář systému Windows Forms.  Neupravovat v editoru kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(michani))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.nacistRecept = New System.Windows.Forms.ToolStripButton()
        Me.save = New System.Windows.Forms.ToolStripButton()
        Me.ulozitObrazek = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSplitButton()
        Me.KombinaceBázíToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tisk = New System.Windows.Forms.ToolStripButton()
        Me.nahledTisku = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.uploadRec = New System.Windows.Forms.ToolStripButton()
        Me.stahnoutrecept = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.nudVoda = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.nudNikotin = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.nudVGprocent = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.nudPGprocent = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.nudVGprocentPozadovano = New System.Windows.Forms.NumericUpDown()
        Me.nudPGprocentPozadovano = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.nudVodaPozadovano = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.nudPozadovaneMnozstvi = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.nudPozadovanyObsahNikotinu = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.nudPocetAromat = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.nudKapek = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GBaroma = New System.Windows.Forms.GroupBox()
        Me.lblVGa = New System.Windows.Forms.Label()
        Me.lblJmenoA = New System.Windows.Forms.Label()
        Me.lblPGa = New System.Windows.Forms.Label()
        Me.A5VG = New System.Windows.Forms.NumericUpDown()
        Me.A4VG = New System.Windows.Forms.NumericUpDown()
        Me.A3VG = New System.Windows.Forms.NumericUpDown()
        Me.A2VG = New System.Windows.Forms.NumericUpDown()
        Me.A5PG = New System.Windows.Forms.NumericUpDown()
        Me.A4PG = New System.Windows.Forms.NumericUpDown()
        Me.A3PG = New System.Windows.Forms.NumericUpDown()
        Me.A2PG = New System.Windows.Forms.NumericUpDown()
        Me.A1VG = New System.Windows.Forms.NumericUpDown()
        Me.A1PG = New System.Windows.Forms.NumericUpDown()
        Me.txbAroma5 = New System.Windows.Forms.TextBox()
        Me.txbAroma4 = New System.Windows.Forms.TextBox()
        Me.txbAroma3 = New System.Windows.Forms.TextBox()
        Me.txbAroma2 = New System.Windows.Forms.TextBox()
        Me.txbAroma1 = New System.Windows.Forms.TextBox()
        Me.LabelAroma5procento = New System.Windows.Forms.Label()
        Me.nudAroma5Procent = New System.Windows.Forms.NumericUpDown()
        Me.LabelAroma5 = New System.Windows.Forms.Label()
        Me.LabelAroma4procento = New System.Windows.Forms.Label()
        Me.nudAroma4Procent = New System.Windows.Forms.NumericUpDown()
        Me.LabelAroma4 = New System.Windows.Forms.Label()
        Me.LabelAroma3procento = New System.Windows.Forms.Label()
        Me.nudAroma3Procent = New System.Windows.Forms.NumericUpDown()
        Me.LabelAroma3 = New System.Windows.Forms.Label()
        Me.LabelAroma2procento = New System.Windows.Forms.Label()
        Me.nudAroma2Procent = New System.Windows.Forms.NumericUpDown()
        Me.LabelAroma2 = New System.Windows.Forms.Label()
        Me.LabelAroma1procento = New System.Windows.Forms.Label()
        Me.nudAroma1Procent = New System.Windows.Forms.NumericUpDown()
        Me.LabelAroma1 = New System.Windows.Forms.Label()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RectangleShape3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.gbVysledek = New System.Windows.Forms.GroupBox()
        Me.lblAroma5 = New System.Windows.Forms.Label()
        Me.lblAroma4 = New System.Windows.Forms.Label()
        Me.lblAroma3 = New System.Windows.Forms.Label()
        Me.lblAroma2 = New System.Windows.Forms.Label()
        Me.lblAroma1 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.lblMnozstviPG = New System.Windows.Forms.Label()
        Me.lblProcentBaze = New System.Windows.Forms.Label()
        Me.lblKapekBaze = New System.Windows.Forms.Label()
        Me.lblMnozstviBaze = New System.Windows.Forms.Label()
        Me.lblProcentAroma5 = New System.Windows.Forms.Label()
        Me.lblProcentAroma4 = New System.Windows.Forms.Label()
        Me.lblProcentAroma3 = New System.Windows.Forms.Label()
        Me.lblProcentAroma2 = New System.Windows.Forms.Label()
        Me.lblProcentAroma1 = New System.Windows.Forms.Label()
        Me.lblProcentVodaAlk = New System.Windows.Forms.Label()
        Me.lblProcentVG = New System.Windows.Forms.Label()
        Me.lblProcentPG = New System.Windows.Forms.Label()
        Me.lblKapekAroma5 = New System.Windows.Forms.Label()
        Me.lblKapekAroma4 = New System.Windows.Forms.Label()
        Me.lblKapekAroma3 = New System.Windows.Forms.Label()
        Me.lblKapekAroma2 = New System.Windows.Forms.Label()
        Me.lblKapekAroma1 = New System.Windows.Forms.Label()
        Me.lblKapekVodaAlk = New System.Windows.Forms.Label()
        Me.lblKapekVG = New System.Windows.Forms.Label()
        Me.lblKapekPG = New System.Windows.Forms.Label()
        Me.lblMnozstviAroma5 = New System.Windows.Forms.Label()
        Me.lblMnozstviAroma4 = New System.Windows.Forms.Label()
        Me.lblMnozstviAroma3 = New System.Windows.Forms.Label()
        Me.lblMnozstviAroma2 = New System.Windows.Forms.Label()
        Me.lblMnozstviAroma1 = New System.Windows.Forms.Label()
        Me.lblMnozstviVodaAlk = New System.Windows.Forms.Label()
        Me.lblMnozstviVG = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.r11 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.r14 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.r13 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.r1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.r2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.r3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.r4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.r5 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.r6 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.r7 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.r8 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.r9 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.r12 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.r10 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txbkomentar = New System.Windows.Forms.TextBox()
        Me.txbJmeno = New System.Windows.Forms.TextBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lblstatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.nudVoda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudNikotin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudVGprocent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPGprocent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.nudVGprocentPozadovano, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPGprocentPozadovano, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudVodaPozadovano, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPozadovaneMnozstvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPozadovanyObsahNikotinu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPocetAromat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.nudKapek, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBaroma.SuspendLayout()
        CType(Me.A5VG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.A4VG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.A3VG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.A2VG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.A5PG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.A4PG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.A3PG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.A2PG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.A1VG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.A1PG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAroma5Procent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAroma4Procent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAroma3Procent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAroma2Procent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAroma1Procent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbVysledek.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.nacistRecept, Me.save, Me.ulozitObrazek, Me.ToolStripSeparator4, Me.ToolStripSplitButton1, Me.ToolStripSeparator1, Me.tisk, Me.nahledTisku, Me.ToolStripSeparator2, Me.uploadRec, Me.stahnoutrecept, Me.ToolStripSeparator3, Me.ToolStripButton2})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(700, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = My.Resources.Resources.page
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "Nový"
        Me.ToolStripButton1.ToolTipText = "Nový recept"
        '
        'nacistRecept
        '
        Me.nacistRecept.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.nacistRecept.Image = My.Resources.Resources.page_white_swoosh
        Me.nacistRecept.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.nacistRecept.Name = "nacistRecept"
        Me.nacistRecept.Size = New System.Drawing.Size(23, 22)
        Me.nacistRecept.Text = "Načíst recept"
        '
        'save
        '
        Me.save.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.save.Image = My.Resources.Resources.page_save
        Me.save.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.save.Name = "save"
        Me.save.Size = New System.Drawing.Size(23, 22)
        Me.save.Text = "Uložit recept"
        '
        'ulozitObrazek
        '
        Me.ulozitObrazek.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ulozitObrazek.Image = My.Resources.Resources.page_white_picture
        Me.ulozitObrazek.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ulozitObrazek.Name = "ulozitObrazek"
        Me.ulozitObrazek.Size = New System.Drawing.Size(23, 22)
        Me.ulozitObrazek.Text = "Uložit obrázek"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripSplitButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KombinaceBázíToolStripMenuItem})
        Me.ToolStripSplitButton1.Image = My.Resources.Resources.hammer_screwdriver
        Me.ToolStripSplitButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(32, 22)
        Me.ToolStripSplitButton1.Text = "Nástroje"
        '
        'KombinaceBázíToolStripMenuItem
        '
        Me.KombinaceBázíToolStripMenuItem.Image = My.Resources.Resources.control_equalizer
        Me.KombinaceBázíToolStripMenuItem.Name = "KombinaceBázíToolStripMenuItem"
        Me.KombinaceBázíToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.KombinaceBázíToolStripMenuItem.Text = "Kombinace bází"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'tisk
        '
        Me.tisk.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tisk.Image = My.Resources.Resources.printer1
        Me.tisk.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tisk.Name = "tisk"
        Me.tisk.Size = New System.Drawing.Size(23, 22)
        Me.tisk.Text = "Tisk"
        Me.tisk.ToolTipText = "Vytisknout recept"
        '
        'nahledTisku
        '
        Me.nahledTisku.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.nahledTisku.Image = My.Resources.Resources.doc_text_image
        Me.nahledTisku.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.nahledTisku.Name = "nahledTisku"
        Me.nahledTisku.Size = New System.Drawing.Size(23, 22)
        Me.nahledTisku.Text = "Náhled tisku"
        Me.nahledTisku.ToolTipText = "Zobrazit náhled tisku"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'uploadRec
        '
        Me.uploadRec.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uploadRec.Image = My.Resources.Resources.page_white_get
        Me.uploadRec.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uploadRec.Name = "uploadRec"
        Me.uploadRec.Size = New System.Drawing.Size(23, 22)
        Me.uploadRec.Text = "Nahrát recept na server"
        '
        'stahnoutrecept
        '
        Me.stahnoutrecept.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.stahnoutrecept.Image = My.Resources.Resources.page_white_put
        Me.stahnoutrecept.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.stahnoutrecept.Name = "stahnoutrecept"
        Me.stahnoutrecept.Size = New System.Drawing.Size(23, 22)
        Me.stahnoutrecept.Text = "Získat recept ze serveru"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = My.Resources.Resources.door_in
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "Exit"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.nudVoda)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.nudNikotin)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.nudVGprocent)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.nudPGprocent)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(132, 132)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Báze:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(103, 78)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(15, 13)
        Me.Label17.TabIndex = 11
        Me.Label17.Text = "%"
        '
        'nudVoda
        '
        Me.nudVoda.Location = New System.Drawing.Point(59, 71)
        Me.nudVoda.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudVoda.Name = "nudVoda"
        Me.nudVoda.Size = New System.Drawing.Size(38, 20)
        Me.nudVoda.TabIndex = 10
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(6, 78)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(35, 13)
        Me.Label16.TabIndex = 9
        Me.Label16.Text = "Voda:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(103, 104)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(21, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "mg"
        '
        'nudNikotin
        '
        Me.nudNikotin.Location = New System.Drawing.Point(59, 97)
        Me.nudNikotin.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudNikotin.Name = "nudNikotin"
        Me.nudNikotin.Size = New System.Drawing.Size(38, 20)
        Me.nudNikotin.TabIndex = 7
        Me.nudNikotin.Value = New Decimal(New Integer() {36, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Nikotin:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(103, 26)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(15, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "%"
        '
        'nudVGprocent
        '
        Me.nudVGprocent.Location = New System.Drawing.Point(59, 45)
        Me.nudVGprocent.Name = "nudVGprocent"
        Me.nudVGprocent.Size = New System.Drawing.Size(38, 20)
        Me.nudVGprocent.TabIndex = 4
        Me.nudVGprocent.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(25, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "VG:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(103, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(15, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "%"
        '
        'nudPGprocent
        '
        Me.nudPGprocent.Location = New System.Drawing.Point(59, 19)
        Me.nudPGprocent.Name = "nudPGprocent"
        Me.nudPGprocent.Size = New System.Drawing.Size(38, 20)
        Me.nudPGprocent.TabIndex = 1
        Me.nudPGprocent.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(25, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "PG:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.nudVGprocentPozadovano)
        Me.GroupBox2.Controls.Add(Me.nudPGprocentPozadovano)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.nudVodaPozadovano)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.nudPozadovaneMnozstvi)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.nudPozadovanyObsahNikotinu)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.nudPocetAromat)
        Me.GroupBox2.Location = New System.Drawing.Point(144, 19)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(169, 193)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Požadováno:"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(143, 130)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(15, 13)
        Me.Label28.TabIndex = 17
        Me.Label28.Text = "%"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(143, 104)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(15, 13)
        Me.Label27.TabIndex = 16
        Me.Label27.Text = "%"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(6, 104)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(25, 13)
        Me.Label26.TabIndex = 12
        Me.Label26.Text = "VG:"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(6, 77)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(25, 13)
        Me.Label25.TabIndex = 12
        Me.Label25.Text = "PG:"
        '
        'nudVGprocentPozadovano
        '
        Me.nudVGprocentPozadovano.Location = New System.Drawing.Point(100, 97)
        Me.nudVGprocentPozadovano.Name = "nudVGprocentPozadovano"
        Me.nudVGprocentPozadovano.Size = New System.Drawing.Size(38, 20)
        Me.nudVGprocentPozadovano.TabIndex = 12
        Me.nudVGprocentPozadovano.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'nudPGprocentPozadovano
        '
        Me.nudPGprocentPozadovano.Location = New System.Drawing.Point(100, 71)
        Me.nudPGprocentPozadovano.Name = "nudPGprocentPozadovano"
        Me.nudPGprocentPozadovano.Size = New System.Drawing.Size(38, 20)
        Me.nudPGprocentPozadovano.TabIndex = 12
        Me.nudPGprocentPozadovano.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(143, 77)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(15, 13)
        Me.Label12.TabIndex = 9
        Me.Label12.Text = "%"
        '
        'nudVodaPozadovano
        '
        Me.nudVodaPozadovano.Location = New System.Drawing.Point(100, 123)
        Me.nudVodaPozadovano.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudVodaPozadovano.Name = "nudVodaPozadovano"
        Me.nudVodaPozadovano.Size = New System.Drawing.Size(38, 20)
        Me.nudVodaPozadovano.TabIndex = 14
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 130)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 13)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "Voda / alkohol:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(143, 52)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(17, 13)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "ml"
        '
        'nudPozadovaneMnozstvi
        '
        Me.nudPozadovaneMnozstvi.Location = New System.Drawing.Point(100, 45)
        Me.nudPozadovaneMnozstvi.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudPozadovaneMnozstvi.Name = "nudPozadovaneMnozstvi"
        Me.nudPozadovaneMnozstvi.Size = New System.Drawing.Size(38, 20)
        Me.nudPozadovaneMnozstvi.TabIndex = 11
        Me.nudPozadovaneMnozstvi.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 52)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(54, 13)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "Množství:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(143, 26)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(21, 13)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "mg"
        '
        'nudPozadovanyObsahNikotinu
        '
        Me.nudPozadovanyObsahNikotinu.Location = New System.Drawing.Point(100, 19)
        Me.nudPozadovanyObsahNikotinu.Name = "nudPozadovanyObsahNikotinu"
        Me.nudPozadovanyObsahNikotinu.Size = New System.Drawing.Size(38, 20)
        Me.nudPozadovanyObsahNikotinu.TabIndex = 9
        Me.nudPozadovanyObsahNikotinu.Value = New Decimal(New Integer() {16, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 26)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(87, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Obsaho nikotinu:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 156)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(73, 13)
        Me.Label13.TabIndex = 15
        Me.Label13.Text = "Počet aromat:"
        '
        'nudPocetAromat
        '
        Me.nudPocetAromat.Location = New System.Drawing.Point(100, 149)
        Me.nudPocetAromat.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudPocetAromat.Name = "nudPocetAromat"
        Me.nudPocetAromat.Size = New System.Drawing.Size(38, 20)
        Me.nudPocetAromat.TabIndex = 15
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GroupBox5)
        Me.GroupBox3.Controls.Add(Me.GBaroma)
        Me.GroupBox3.Controls.Add(Me.GroupBox1)
        Me.GroupBox3.Controls.Add(Me.GroupBox2)
        Me.GroupBox3.Location = New System.Drawing.Point(13, 29)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(319, 436)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Vstup:"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.nudKapek)
        Me.GroupBox5.Controls.Add(Me.Label15)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 157)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(132, 55)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        '
        'nudKapek
        '
        Me.nudKapek.Location = New System.Drawing.Point(46, 19)
        Me.nudKapek.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudKapek.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudKapek.Name = "nudKapek"
        Me.nudKapek.Size = New System.Drawing.Size(38, 20)
        Me.nudKapek.TabIndex = 9
        Me.nudKapek.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(90, 26)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(37, 13)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "kapek"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(5, 26)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(35, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "1 ml ="
        '
        'GBaroma
        '
        Me.GBaroma.Controls.Add(Me.lblVGa)
        Me.GBaroma.Controls.Add(Me.lblJmenoA)
        Me.GBaroma.Controls.Add(Me.lblPGa)
        Me.GBaroma.Controls.Add(Me.A5VG)
        Me.GBaroma.Controls.Add(Me.A4VG)
        Me.GBaroma.Controls.Add(Me.A3VG)
        Me.GBaroma.Controls.Add(Me.A2VG)
        Me.GBaroma.Controls.Add(Me.A5PG)
        Me.GBaroma.Controls.Add(Me.A4PG)
        Me.GBaroma.Controls.Add(Me.A3PG)
        Me.GBaroma.Controls.Add(Me.A2PG)
        Me.GBaroma.Controls.Add(Me.A1VG)
        Me.GBaroma.Controls.Add(Me.A1PG)
        Me.GBaroma.Controls.Add(Me.txbAroma5)
        Me.GBaroma.Controls.Add(Me.txbAroma4)
        Me.GBaroma.Controls.Add(Me.txbAroma3)
        Me.GBaroma.Controls.Add(Me.txbAroma2)
        Me.GBaroma.Controls.Add(Me.txbAroma1)
        Me.GBaroma.Controls.Add(Me.LabelAroma5procento)
        Me.GBaroma.Controls.Add(Me.nudAroma5Procent)
        Me.GBaroma.Controls.Add(Me.LabelAroma5)
        Me.GBaroma.Controls.Add(Me.LabelAroma4procento)
        Me.GBaroma.Controls.Add(Me.nudAroma4Procent)
        Me.GBaroma.Controls.Add(Me.LabelAroma4)
        Me.GBaroma.Controls.Add(Me.LabelAroma3procento)
        Me.GBaroma.Controls.Add(Me.nudAroma3Procent)
        Me.GBaroma.Controls.Add(Me.LabelAroma3)
        Me.GBaroma.Controls.Add(Me.LabelAroma2procento)
        Me.GBaroma.Controls.Add(Me.nudAroma2Procent)
        Me.GBaroma.Controls.Add(Me.LabelAroma2)
        Me.GBaroma.Controls.Add(Me.LabelAroma1procento)
        Me.GBaroma.Controls.Add(Me.nudAroma1Procent)
        Me.GBaroma.Controls.Add(Me.LabelAroma1)
        Me.GBaroma.Controls.Add(Me.ShapeContainer2)
        Me.GBaroma.Enabled = False
        Me.GBaroma.Location = New System.Drawing.Point(6, 218)
        Me.GBaroma.Name = "GBaroma"
        Me.GBaroma.Size = New System.Drawing.Size(307, 197)
        Me.GBaroma.TabIndex = 3
        Me.GBaroma.TabStop = False
        Me.GBaroma.Text = "Aroma:"
        '
        'lblVGa
        '
        Me.lblVGa.AutoSize = True
        Me.lblVGa.Location = New System.Drawing.Point(187, 34)
        Me.lblVGa.Name = "lblVGa"
        Me.lblVGa.Size = New System.Drawing.Size(25, 13)
        Me.lblVGa.TabIndex = 61
        Me.lblVGa.Text = "VG:"
        '
        'lblJmenoA
        '
        Me.lblJmenoA.AutoSize = True
        Me.lblJmenoA.Location = New System.Drawing.Point(56, 35)
        Me.lblJmenoA.Name = "lblJmenoA"
        Me.lblJmenoA.Size = New System.Drawing.Size(41, 13)
        Me.lblJmenoA.TabIndex = 60
        Me.lblJmenoA.Text = "Jméno:"
        '
        'lblPGa
        '
        Me.lblPGa.AutoSize = True
        Me.lblPGa.Location = New System.Drawing.Point(144, 35)
        Me.lblPGa.Name = "lblPGa"
        Me.lblPGa.Size = New System.Drawing.Size(25, 13)
        Me.lblPGa.TabIndex = 59
        Me.lblPGa.Text = "PG:"
        '
        'A5VG
        '
        Me.A5VG.Enabled = False
        Me.A5VG.Location = New System.Drawing.Point(189, 157)
        Me.A5VG.Name = "A5VG"
        Me.A5VG.Size = New System.Drawing.Size(38, 20)
        Me.A5VG.TabIndex = 58
        '
        'A4VG
        '
        Me.A4VG.Enabled = False
        Me.A4VG.Location = New System.Drawing.Point(189, 132)
        Me.A4VG.Name = "A4VG"
        Me.A4VG.Size = New System.Drawing.Size(38, 20)
        Me.A4VG.TabIndex = 57
        '
        'A3VG
        '
        Me.A3VG.Enabled = False
        Me.A3VG.Location = New System.Drawing.Point(189, 105)
        Me.A3VG.Name = "A3VG"
        Me.A3VG.Size = New System.Drawing.Size(38, 20)
        Me.A3VG.TabIndex = 56
        '
        'A2VG
        '
        Me.A2VG.Enabled = False
        Me.A2VG.Location = New System.Drawing.Point(189, 79)
        Me.A2VG.Name = "A2VG"
        Me.A2VG.Size = New System.Drawing.Size(38, 20)
        Me.A2VG.TabIndex = 55
        '
        'A5PG
        '
        Me.A5PG.Enabled = False
        Me.A5PG.Location = New System.Drawing.Point(145, 157)
        Me.A5PG.Name = "A5PG"
        Me.A5PG.Size = New System.Drawing.Size(38, 20)
        Me.A5PG.TabIndex = 54
        Me.A5PG.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'A4PG
        '
        Me.A4PG.Enabled = False
        Me.A4PG.Location = New System.Drawing.Point(145, 131)
        Me.A4PG.Name = "A4PG"
        Me.A4PG.Size = New System.Drawing.Size(38, 20)
        Me.A4PG.TabIndex = 53
        Me.A4PG.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'A3PG
        '
        Me.A3PG.Enabled = False
        Me.A3PG.Location = New System.Drawing.Point(145, 105)
        Me.A3PG.Name = "A3PG"
        Me.A3PG.Size = New System.Drawing.Size(38, 20)
        Me.A3PG.TabIndex = 52
        Me.A3PG.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'A2PG
        '
        Me.A2PG.Enabled = False
        Me.A2PG.Location = New System.Drawing.Point(145, 79)
        Me.A2PG.Name = "A2PG"
        Me.A2PG.Size = New System.Drawing.Size(38, 20)
        Me.A2PG.TabIndex = 51
        Me.A2PG.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'A1VG
        '
        Me.A1VG.Enabled = False
        Me.A1VG.Location = New System.Drawing.Point(189, 52)
        Me.A1VG.Name = "A1VG"
        Me.A1VG.Size = New System.Drawing.Size(38, 20)
        Me.A1VG.TabIndex = 50
        '
        'A1PG
        '
        Me.A1PG.Enabled = False
        Me.A1PG.Location = New System.Drawing.Point(145, 53)
        Me.A1PG.Name = "A1PG"
        Me.A1PG.Size = New System.Drawing.Size(38, 20)
        Me.A1PG.TabIndex = 49
        Me.A1PG.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'txbAroma5
        '
        Me.txbAroma5.Enabled = False
        Me.txbAroma5.Location = New System.Drawing.Point(59, 157)
        Me.txbAroma5.MaxLength = 8
        Me.txbAroma5.Name = "txbAroma5"
        Me.txbAroma5.Size = New System.Drawing.Size(80, 20)
        Me.txbAroma5.TabIndex = 48
        Me.txbAroma5.Text = "Esence5"
        '
        'txbAroma4
        '
        Me.txbAroma4.Enabled = False
        Me.txbAroma4.Location = New System.Drawing.Point(59, 131)
        Me.txbAroma4.MaxLength = 8
        Me.txbAroma4.Name = "txbAroma4"
        Me.txbAroma4.Size = New System.Drawing.Size(80, 20)
        Me.txbAroma4.TabIndex = 47
        Me.txbAroma4.Text = "Esence4"
        '
        'txbAroma3
        '
        Me.txbAroma3.Enabled = False
        Me.txbAroma3.Location = New System.Drawing.Point(59, 105)
        Me.txbAroma3.MaxLength = 8
        Me.txbAroma3.Name = "txbAroma3"
        Me.txbAroma3.Size = New System.Drawing.Size(80, 20)
        Me.txbAroma3.TabIndex = 46
        Me.txbAroma3.Text = "Esence3"
        '
        'txbAroma2
        '
        Me.txbAroma2.Enabled = False
        Me.txbAroma2.Location = New System.Drawing.Point(59, 79)
        Me.txbAroma2.MaxLength = 8
        Me.txbAroma2.Name = "txbAroma2"
        Me.txbAroma2.Size = New System.Drawing.Size(80, 20)
        Me.txbAroma2.TabIndex = 45
        Me.txbAroma2.Text = "Esence2"
        '
        'txbAroma1
        '
        Me.txbAroma1.Enabled = False
        Me.txbAroma1.Location = New System.Drawing.Point(59, 53)
        Me.txbAroma1.MaxLength = 8
        Me.txbAroma1.Name = "txbAroma1"
        Me.txbAroma1.Size = New System.Drawing.Size(80, 20)
        Me.txbAroma1.TabIndex = 44
        Me.txbAroma1.Text = "Esence1"
        '
        'LabelAroma5procento
        '
        Me.LabelAroma5procento.AutoSize = True
        Me.LabelAroma5procento.Enabled = False
        Me.LabelAroma5procento.Location = New System.Drawing.Point(279, 164)
        Me.LabelAroma5procento.Name = "LabelAroma5procento"
        Me.LabelAroma5procento.Size = New System.Drawing.Size(15, 13)
        Me.LabelAroma5procento.TabIndex = 30
        Me.LabelAroma5procento.Text = "%"
        '
        'nudAroma5Procent
        '
        Me.nudAroma5Procent.Enabled = False
        Me.nudAroma5Procent.Location = New System.Drawing.Point(236, 157)
        Me.nudAroma5Procent.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.nudAroma5Procent.Name = "nudAroma5Procent"
        Me.nudAroma5Procent.Size = New System.Drawing.Size(38, 20)
        Me.nudAroma5Procent.TabIndex = 31
        '
        'LabelAroma5
        '
        Me.LabelAroma5.AutoSize = True
        Me.LabelAroma5.Enabled = False
        Me.LabelAroma5.Location = New System.Drawing.Point(5, 164)
        Me.LabelAroma5.Name = "LabelAroma5"
        Me.LabelAroma5.Size = New System.Drawing.Size(49, 13)
        Me.LabelAroma5.TabIndex = 33
        Me.LabelAroma5.Text = "Aroma 5:"
        '
        'LabelAroma4procento
        '
        Me.LabelAroma4procento.AutoSize = True
        Me.LabelAroma4procento.Enabled = False
        Me.LabelAroma4procento.Location = New System.Drawing.Point(279, 138)
        Me.LabelAroma4procento.Name = "LabelAroma4procento"
        Me.LabelAroma4procento.Size = New System.Drawing.Size(15, 13)
        Me.LabelAroma4procento.TabIndex = 26
        Me.LabelAroma4procento.Text = "%"
        '
        'nudAroma4Procent
        '
        Me.nudAroma4Procent.Enabled = False
        Me.nudAroma4Procent.Location = New System.Drawing.Point(235, 131)
        Me.nudAroma4Procent.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.nudAroma4Procent.Name = "nudAroma4Procent"
        Me.nudAroma4Procent.Size = New System.Drawing.Size(38, 20)
        Me.nudAroma4Procent.TabIndex = 27
        '
        'LabelAroma4
        '
        Me.LabelAroma4.AutoSize = True
        Me.LabelAroma4.Enabled = False
        Me.LabelAroma4.Location = New System.Drawing.Point(5, 138)
        Me.LabelAroma4.Name = "LabelAroma4"
        Me.LabelAroma4.Size = New System.Drawing.Size(49, 13)
        Me.LabelAroma4.TabIndex = 29
        Me.LabelAroma4.Text = "Aroma 4:"
        '
        'LabelAroma3procento
        '
        Me.LabelAroma3procento.AutoSize = True
        Me.LabelAroma3procento.Enabled = False
        Me.LabelAroma3procento.Location = New System.Drawing.Point(279, 112)
        Me.LabelAroma3procento.Name = "LabelAroma3procento"
        Me.LabelAroma3procento.Size = New System.Drawing.Size(15, 13)
        Me.LabelAroma3procento.TabIndex = 22
        Me.LabelAroma3procento.Text = "%"
        '
        'nudAroma3Procent
        '
        Me.nudAroma3Procent.Enabled = False
        Me.nudAroma3Procent.Location = New System.Drawing.Point(235, 105)
        Me.nudAroma3Procent.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.nudAroma3Procent.Name = "nudAroma3Procent"
        Me.nudAroma3Procent.Size = New System.Drawing.Size(38, 20)
        Me.nudAroma3Procent.TabIndex = 23
        '
        'LabelAroma3
        '
        Me.LabelAroma3.AutoSize = True
        Me.LabelAroma3.Enabled = False
        Me.LabelAroma3.Location = New System.Drawing.Point(5, 112)
        Me.LabelAroma3.Name = "LabelAroma3"
        Me.LabelAroma3.Size = New System.Drawing.Size(49, 13)
        Me.LabelAroma3.TabIndex = 25
        Me.LabelAroma3.Text = "Aroma 3:"
        '
        'LabelAroma2procento
        '
        Me.LabelAroma2procento.AutoSize = True
        Me.LabelAroma2procento.Enabled = False
        Me.LabelAroma2procento.Location = New System.Drawing.Point(279, 86)
        Me.LabelAroma2procento.Name = "LabelAroma2procento"
        Me.LabelAroma2procento.Size = New System.Drawing.Size(15, 13)
        Me.LabelAroma2procento.TabIndex = 18
        Me.LabelAroma2procento.Text = "%"
        '
        'nudAroma2Procent
        '
        Me.nudAroma2Procent.Enabled = False
        Me.nudAroma2Procent.Location = New System.Drawing.Point(235, 79)
        Me.nudAroma2Procent.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.nudAroma2Procent.Name = "nudAroma2Procent"
        Me.nudAroma2Procent.Size = New System.Drawing.Size(38, 20)
        Me.nudAroma2Procent.TabIndex = 19
        '
        'LabelAroma2
        '
        Me.LabelAroma2.AutoSize = True
        Me.LabelAroma2.Enabled = False
        Me.LabelAroma2.Location = New System.Drawing.Point(5, 86)
        Me.LabelAroma2.Name = "LabelAroma2"
        Me.LabelAroma2.Size = New System.Drawing.Size(49, 13)
        Me.LabelAroma2.TabIndex = 21
        Me.LabelAroma2.Text = "Aroma 2:"
        '
        'LabelAroma1procento
        '
        Me.LabelAroma1procento.AutoSize = True
        Me.LabelAroma1procento.Enabled = False
        Me.LabelAroma1procento.Location = New System.Drawing.Point(281, 59)
        Me.LabelAroma1procento.Name = "LabelAroma1procento"
        Me.LabelAroma1procento.Size = New System.Drawing.Size(15, 13)
        Me.LabelAroma1procento.TabIndex = 9
        Me.LabelAroma1procento.Text = "%"
        '
        'nudAroma1Procent
        '
        Me.nudAroma1Procent.Enabled = False
        Me.nudAroma1Procent.Location = New System.Drawing.Point(233, 52)
        Me.nudAroma1Procent.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.nudAroma1Procent.Name = "nudAroma1Procent"
        Me.nudAroma1Procent.Size = New System.Drawing.Size(38, 20)
        Me.nudAroma1Procent.TabIndex = 15
        '
        'LabelAroma1
        '
        Me.LabelAroma1.AutoSize = True
        Me.LabelAroma1.Enabled = False
        Me.LabelAroma1.Location = New System.Drawing.Point(5, 59)
        Me.LabelAroma1.Name = "LabelAroma1"
        Me.LabelAroma1.Size = New System.Drawing.Size(49, 13)
        Me.LabelAroma1.TabIndex = 17
        Me.LabelAroma1.Text = "Aroma 1:"
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(3, 16)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape3, Me.RectangleShape2, Me.RectangleShape1})
        Me.ShapeContainer2.Size = New System.Drawing.Size(301, 178)
        Me.ShapeContainer2.TabIndex = 62
        Me.ShapeContainer2.TabStop = False
        '
        'RectangleShape3
        '
        Me.RectangleShape3.BorderColor = System.Drawing.Color.LightGray
        Me.RectangleShape3.Location = New System.Drawing.Point(51, 15)
        Me.RectangleShape3.Name = "RectangleShape3"
        Me.RectangleShape3.Size = New System.Drawing.Size(89, 153)
        '
        'RectangleShape2
        '
        Me.RectangleShape2.BorderColor = System.Drawing.Color.LightGray
        Me.RectangleShape2.Location = New System.Drawing.Point(183, 15)
        Me.RectangleShape2.Name = "RectangleShape2"
        Me.RectangleShape2.Size = New System.Drawing.Size(44, 153)
        '
        'RectangleShape1
        '
        Me.RectangleShape1.BorderColor = System.Drawing.Color.LightGray
        Me.RectangleShape1.Location = New System.Drawing.Point(140, 15)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(43, 153)
        '
        'gbVysledek
        '
        Me.gbVysledek.Controls.Add(Me.lblAroma5)
        Me.gbVysledek.Controls.Add(Me.lblAroma4)
        Me.gbVysledek.Controls.Add(Me.lblAroma3)
        Me.gbVysledek.Controls.Add(Me.lblAroma2)
        Me.gbVysledek.Controls.Add(Me.lblAroma1)
        Me.gbVysledek.Controls.Add(Me.Label24)
        Me.gbVysledek.Controls.Add(Me.Label23)
        Me.gbVysledek.Controls.Add(Me.Label22)
        Me.gbVysledek.Controls.Add(Me.Label29)
        Me.gbVysledek.Controls.Add(Me.lblMnozstviPG)
        Me.gbVysledek.Controls.Add(Me.lblProcentBaze)
        Me.gbVysledek.Controls.Add(Me.lblKapekBaze)
        Me.gbVysledek.Controls.Add(Me.lblMnozstviBaze)
        Me.gbVysledek.Controls.Add(Me.lblProcentAroma5)
        Me.gbVysledek.Controls.Add(Me.lblProcentAroma4)
        Me.gbVysledek.Controls.Add(Me.lblProcentAroma3)
        Me.gbVysledek.Controls.Add(Me.lblProcentAroma2)
        Me.gbVysledek.Controls.Add(Me.lblProcentAroma1)
        Me.gbVysledek.Controls.Add(Me.lblProcentVodaAlk)
        Me.gbVysledek.Controls.Add(Me.lblProcentVG)
        Me.gbVysledek.Controls.Add(Me.lblProcentPG)
        Me.gbVysledek.Controls.Add(Me.lblKapekAroma5)
        Me.gbVysledek.Controls.Add(Me.lblKapekAroma4)
        Me.gbVysledek.Controls.Add(Me.lblKapekAroma3)
        Me.gbVysledek.Controls.Add(Me.lblKapekAroma2)
        Me.gbVysledek.Controls.Add(Me.lblKapekAroma1)
        Me.gbVysledek.Controls.Add(Me.lblKapekVodaAlk)
        Me.gbVysledek.Controls.Add(Me.lblKapekVG)
        Me.gbVysledek.Controls.Add(Me.lblKapekPG)
        Me.gbVysledek.Controls.Add(Me.lblMnozstviAroma5)
        Me.gbVysledek.Controls.Add(Me.lblMnozstviAroma4)
        Me.gbVysledek.Controls.Add(Me.lblMnozstviAroma3)
        Me.gbVysledek.Controls.Add(Me.lblMnozstviAroma2)
        Me.gbVysledek.Controls.Add(Me.lblMnozstviAroma1)
        Me.gbVysledek.Controls.Add(Me.lblMnozstviVodaAlk)
        Me.gbVysledek.Controls.Add(Me.lblMnozstviVG)
        Me.gbVysledek.Controls.Add(Me.Label18)
        Me.gbVysledek.Controls.Add(Me.Label21)
        Me.gbVysledek.Controls.Add(Me.Label20)
        Me.gbVysledek.Controls.Add(Me.Label19)
        Me.gbVysledek.Controls.Add(Me.ShapeContainer1)
        Me.gbVysledek.Location = New System.Drawing.Point(339, 29)
        Me.gbVysledek.Name = "gbVysledek"
        Me.gbVysledek.Size = New System.Drawing.Size(349, 391)
        Me.gbVysledek.TabIndex = 4
        Me.gbVysledek.TabStop = False
        Me.gbVysledek.Text = "Výsledek:"
        '
        'lblAroma5
        '
        Me.lblAroma5.AutoSize = True
        Me.lblAroma5.Location = New System.Drawing.Point(14, 348)
        Me.lblAroma5.Name = "lblAroma5"
        Me.lblAroma5.Size = New System.Drawing.Size(55, 13)
        Me.lblAroma5.TabIndex = 38
        Me.lblAroma5.Text = "Aroma č.5"
        Me.lblAroma5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblAroma5.Visible = False
        '
        'lblAroma4
        '
        Me.lblAroma4.AutoSize = True
        Me.lblAroma4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblAroma4.Location = New System.Drawing.Point(15, 314)
        Me.lblAroma4.Name = "lblAroma4"
        Me.lblAroma4.Size = New System.Drawing.Size(55, 13)
        Me.lblAroma4.TabIndex = 37
        Me.lblAroma4.Text = "Aroma č.4"
        Me.lblAroma4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblAroma4.Visible = False
        '
        'lblAroma3
        '
        Me.lblAroma3.AutoSize = True
        Me.lblAroma3.Location = New System.Drawing.Point(16, 279)
        Me.lblAroma3.Name = "lblAroma3"
        Me.lblAroma3.Size = New System.Drawing.Size(55, 13)
        Me.lblAroma3.TabIndex = 36
        Me.lblAroma3.Text = "Aroma č.3"
        Me.lblAroma3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblAroma3.Visible = False
        '
        'lblAroma2
        '
        Me.lblAroma2.AutoSize = True
        Me.lblAroma2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblAroma2.Location = New System.Drawing.Point(15, 246)
        Me.lblAroma2.Name = "lblAroma2"
        Me.lblAroma2.Size = New System.Drawing.Size(55, 13)
        Me.lblAroma2.TabIndex = 35
        Me.lblAroma2.Text = "Aroma č.2"
        Me.lblAroma2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblAroma2.Visible = False
        '
        'lblAroma1
        '
        Me.lblAroma1.AutoSize = True
        Me.lblAroma1.Location = New System.Drawing.Point(15, 210)
        Me.lblAroma1.Name = "lblAroma1"
        Me.lblAroma1.Size = New System.Drawing.Size(55, 13)
        Me.lblAroma1.TabIndex = 34
        Me.lblAroma1.Text = "Aroma č.1"
        Me.lblAroma1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblAroma1.Visible = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label24.Location = New System.Drawing.Point(14, 175)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(77, 13)
        Me.Label24.TabIndex = 16
        Me.Label24.Text = "Voda / alkohol"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(15, 138)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(22, 13)
        Me.Label23.TabIndex = 13
        Me.Label23.Text = "VG"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label22.Location = New System.Drawing.Point(16, 106)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(22, 13)
        Me.Label22.TabIndex = 12
        Me.Label22.Text = "PG"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(16, 71)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(31, 13)
        Me.Label29.TabIndex = 63
        Me.Label29.Text = "Báze"
        '
        'lblMnozstviPG
        '
        Me.lblMnozstviPG.AutoSize = True
        Me.lblMnozstviPG.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblMnozstviPG.Location = New System.Drawing.Point(100, 106)
        Me.lblMnozstviPG.Name = "lblMnozstviPG"
        Me.lblMnozstviPG.Size = New System.Drawing.Size(17, 13)
        Me.lblMnozstviPG.TabIndex = 39
        Me.lblMnozstviPG.Text = "xx"
        Me.lblMnozstviPG.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblProcentBaze
        '
        Me.lblProcentBaze.AutoSize = True
        Me.lblProcentBaze.Location = New System.Drawing.Point(267, 71)
        Me.lblProcentBaze.Name = "lblProcentBaze"
        Me.lblProcentBaze.Size = New System.Drawing.Size(17, 13)
        Me.lblProcentBaze.TabIndex = 66
        Me.lblProcentBaze.Text = "xx"
        Me.lblProcentBaze.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKapekBaze
        '
        Me.lblKapekBaze.AutoSize = True
        Me.lblKapekBaze.Location = New System.Drawing.Point(183, 71)
        Me.lblKapekBaze.Name = "lblKapekBaze"
        Me.lblKapekBaze.Size = New System.Drawing.Size(17, 13)
        Me.lblKapekBaze.TabIndex = 65
        Me.lblKapekBaze.Text = "xx"
        Me.lblKapekBaze.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMnozstviBaze
        '
        Me.lblMnozstviBaze.AutoSize = True
        Me.lblMnozstviBaze.Location = New System.Drawing.Point(100, 71)
        Me.lblMnozstviBaze.Name = "lblMnozstviBaze"
        Me.lblMnozstviBaze.Size = New System.Drawing.Size(17, 13)
        Me.lblMnozstviBaze.TabIndex = 64
        Me.lblMnozstviBaze.Text = "xx"
        Me.lblMnozstviBaze.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblProcentAroma5
        '
        Me.lblProcentAroma5.AutoSize = True
        Me.lblProcentAroma5.Location = New System.Drawing.Point(267, 351)
        Me.lblProcentAroma5.Name = "lblProcentAroma5"
        Me.lblProcentAroma5.Size = New System.Drawing.Size(17, 13)
        Me.lblProcentAroma5.TabIndex = 62
        Me.lblProcentAroma5.Text = "xx"
        Me.lblProcentAroma5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblProcentAroma5.Visible = False
        '
        'lblProcentAroma4
        '
        Me.lblProcentAroma4.AutoSize = True
        Me.lblProcentAroma4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblProcentAroma4.Location = New System.Drawing.Point(267, 314)
        Me.lblProcentAroma4.Name = "lblProcentAroma4"
        Me.lblProcentAroma4.Size = New System.Drawing.Size(17, 13)
        Me.lblProcentAroma4.TabIndex = 61
        Me.lblProcentAroma4.Text = "xx"
        Me.lblProcentAroma4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblProcentAroma4.Visible = False
        '
        'lblProcentAroma3
        '
        Me.lblProcentAroma3.AutoSize = True
        Me.lblProcentAroma3.Location = New System.Drawing.Point(267, 279)
        Me.lblProcentAroma3.Name = "lblProcentAroma3"
        Me.lblProcentAroma3.Size = New System.Drawing.Size(17, 13)
        Me.lblProcentAroma3.TabIndex = 60
        Me.lblProcentAroma3.Text = "xx"
        Me.lblProcentAroma3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblProcentAroma3.Visible = False
        '
        'lblProcentAroma2
        '
        Me.lblProcentAroma2.AutoSize = True
        Me.lblProcentAroma2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblProcentAroma2.Location = New System.Drawing.Point(267, 246)
        Me.lblProcentAroma2.Name = "lblProcentAroma2"
        Me.lblProcentAroma2.Size = New System.Drawing.Size(17, 13)
        Me.lblProcentAroma2.TabIndex = 59
        Me.lblProcentAroma2.Text = "xx"
        Me.lblProcentAroma2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblProcentAroma2.Visible = False
        '
        'lblProcentAroma1
        '
        Me.lblProcentAroma1.AutoSize = True
        Me.lblProcentAroma1.Location = New System.Drawing.Point(267, 210)
        Me.lblProcentAroma1.Name = "lblProcentAroma1"
        Me.lblProcentAroma1.Size = New System.Drawing.Size(17, 13)
        Me.lblProcentAroma1.TabIndex = 58
        Me.lblProcentAroma1.Text = "xx"
        Me.lblProcentAroma1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblProcentAroma1.Visible = False
        '
        'lblProcentVodaAlk
        '
        Me.lblProcentVodaAlk.AutoSize = True
        Me.lblProcentVodaAlk.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblProcentVodaAlk.Location = New System.Drawing.Point(267, 175)
        Me.lblProcentVodaAlk.Name = "lblProcentVodaAlk"
        Me.lblProcentVodaAlk.Size = New System.Drawing.Size(17, 13)
        Me.lblProcentVodaAlk.TabIndex = 57
        Me.lblProcentVodaAlk.Text = "xx"
        Me.lblProcentVodaAlk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblProcentVG
        '
        Me.lblProcentVG.AutoSize = True
        Me.lblProcentVG.Location = New System.Drawing.Point(267, 138)
        Me.lblProcentVG.Name = "lblProcentVG"
        Me.lblProcentVG.Size = New System.Drawing.Size(17, 13)
        Me.lblProcentVG.TabIndex = 56
        Me.lblProcentVG.Text = "xx"
        Me.lblProcentVG.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblProcentPG
        '
        Me.lblProcentPG.AutoSize = True
        Me.lblProcentPG.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblProcentPG.Location = New System.Drawing.Point(267, 106)
        Me.lblProcentPG.Name = "lblProcentPG"
        Me.lblProcentPG.Size = New System.Drawing.Size(17, 13)
        Me.lblProcentPG.TabIndex = 55
        Me.lblProcentPG.Text = "xx"
        Me.lblProcentPG.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKapekAroma5
        '
        Me.lblKapekAroma5.AutoSize = True
        Me.lblKapekAroma5.Location = New System.Drawing.Point(183, 348)
        Me.lblKapekAroma5.Name = "lblKapekAroma5"
        Me.lblKapekAroma5.Size = New System.Drawing.Size(17, 13)
        Me.lblKapekAroma5.TabIndex = 54
        Me.lblKapekAroma5.Text = "xx"
        Me.lblKapekAroma5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblKapekAroma5.Visible = False
        '
        'lblKapekAroma4
        '
        Me.lblKapekAroma4.AutoSize = True
        Me.lblKapekAroma4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblKapekAroma4.Location = New System.Drawing.Point(183, 314)
        Me.lblKapekAroma4.Name = "lblKapekAroma4"
        Me.lblKapekAroma4.Size = New System.Drawing.Size(17, 13)
        Me.lblKapekAroma4.TabIndex = 53
        Me.lblKapekAroma4.Text = "xx"
        Me.lblKapekAroma4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblKapekAroma4.Visible = False
        '
        'lblKapekAroma3
        '
        Me.lblKapekAroma3.AutoSize = True
        Me.lblKapekAroma3.Location = New System.Drawing.Point(183, 279)
        Me.lblKapekAroma3.Name = "lblKapekAroma3"
        Me.lblKapekAroma3.Size = New System.Drawing.Size(17, 13)
        Me.lblKapekAroma3.TabIndex = 52
        Me.lblKapekAroma3.Text = "xx"
        Me.lblKapekAroma3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblKapekAroma3.Visible = False
        '
        'lblKapekAroma2
        '
        Me.lblKapekAroma2.AutoSize = True
        Me.lblKapekAroma2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblKapekAroma2.Location = New System.Drawing.Point(183, 246)
        Me.lblKapekAroma2.Name = "lblKapekAroma2"
        Me.lblKapekAroma2.Size = New System.Drawing.Size(17, 13)
        Me.lblKapekAroma2.TabIndex = 51
        Me.lblKapekAroma2.Text = "xx"
        Me.lblKapekAroma2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblKapekAroma2.Visible = False
        '
        'lblKapekAroma1
        '
        Me.lblKapekAroma1.AutoSize = True
        Me.lblKapekAroma1.Location = New System.Drawing.Point(183, 210)
        Me.lblKapekAroma1.Name = "lblKapekAroma1"
        Me.lblKapekAroma1.Size = New System.Drawing.Size(17, 13)
        Me.lblKapekAroma1.TabIndex = 50
        Me.lblKapekAroma1.Text = "xx"
        Me.lblKapekAroma1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblKapekAroma1.Visible = False
        '
        'lblKapekVodaAlk
        '
        Me.lblKapekVodaAlk.AutoSize = True
        Me.lblKapekVodaAlk.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblKapekVodaAlk.Location = New System.Drawing.Point(183, 175)
        Me.lblKapekVodaAlk.Name = "lblKapekVodaAlk"
        Me.lblKapekVodaAlk.Size = New System.Drawing.Size(17, 13)
        Me.lblKapekVodaAlk.TabIndex = 49
        Me.lblKapekVodaAlk.Text = "xx"
        Me.lblKapekVodaAlk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKapekVG
        '
        Me.lblKapekVG.AutoSize = True
        Me.lblKapekVG.Location = New System.Drawing.Point(183, 138)
        Me.lblKapekVG.Name = "lblKapekVG"
        Me.lblKapekVG.Size = New System.Drawing.Size(17, 13)
        Me.lblKapekVG.TabIndex = 48
        Me.lblKapekVG.Text = "xx"
        Me.lblKapekVG.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKapekPG
        '
        Me.lblKapekPG.AutoSize = True
        Me.lblKapekPG.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblKapekPG.Location = New System.Drawing.Point(183, 106)
        Me.lblKapekPG.Name = "lblKapekPG"
        Me.lblKapekPG.Size = New System.Drawing.Size(17, 13)
        Me.lblKapekPG.TabIndex = 47
        Me.lblKapekPG.Text = "xx"
        Me.lblKapekPG.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMnozstviAroma5
        '
        Me.lblMnozstviAroma5.AutoSize = True
        Me.lblMnozstviAroma5.Location = New System.Drawing.Point(100, 348)
        Me.lblMnozstviAroma5.Name = "lblMnozstviAroma5"
        Me.lblMnozstviAroma5.Size = New System.Drawing.Size(17, 13)
        Me.lblMnozstviAroma5.TabIndex = 46
        Me.lblMnozstviAroma5.Text = "xx"
        Me.lblMnozstviAroma5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblMnozstviAroma5.Visible = False
        '
        'lblMnozstviAroma4
        '
        Me.lblMnozstviAroma4.AutoSize = True
        Me.lblMnozstviAroma4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblMnozstviAroma4.Location = New System.Drawing.Point(100, 314)
        Me.lblMnozstviAroma4.Name = "lblMnozstviAroma4"
        Me.lblMnozstviAroma4.Size = New System.Drawing.Size(17, 13)
        Me.lblMnozstviAroma4.TabIndex = 45
        Me.lblMnozstviAroma4.Text = "xx"
        Me.lblMnozstviAroma4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblMnozstviAroma4.Visible = False
        '
        'lblMnozstviAroma3
        '
        Me.lblMnozstviAroma3.AutoSize = True
        Me.lblMnozstviAroma3.Location = New System.Drawing.Point(100, 279)
        Me.lblMnozstviAroma3.Name = "lblMnozstviAroma3"
        Me.lblMnozstviAroma3.Size = New System.Drawing.Size(17, 13)
        Me.lblMnozstviAroma3.TabIndex = 44
        Me.lblMnozstviAroma3.Text = "xx"
        Me.lblMnozstviAroma3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblMnozstviAroma3.Visible = False
        '
        'lblMnozstviAroma2
        '
        Me.lblMnozstviAroma2.AutoSize = True
        Me.lblMnozstviAroma2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblMnozstviAroma2.Location = New System.Drawing.Point(100, 246)
        Me.lblMnozstviAroma2.Name = "lblMnozstviAroma2"
        Me.lblMnozstviAroma2.Size = New System.Drawing.Size(17, 13)
        Me.lblMnozstviAroma2.TabIndex = 43
        Me.lblMnozstviAroma2.Text = "xx"
        Me.lblMnozstviAroma2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblMnozstviAroma2.Visible = False
        '
        'lblMnozstviAroma1
        '
        Me.lblMnozstviAroma1.AutoSize = True
        Me.lblMnozstviAroma1.Location = New System.Drawing.Point(100, 210)
        Me.lblMnozstviAroma1.Name = "lblMnozstviAroma1"
        Me.lblMnozstviAroma1.Size = New System.Drawing.Size(17, 13)
        Me.lblMnozstviAroma1.TabIndex = 42
        Me.lblMnozstviAroma1.Text = "xx"
        Me.lblMnozstviAroma1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblMnozstviAroma1.Visible = False
        '
        'lblMnozstviVodaAlk
        '
        Me.lblMnozstviVodaAlk.AutoSize = True
        Me.lblMnozstviVodaAlk.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblMnozstviVodaAlk.Location = New System.Drawing.Point(100, 175)
        Me.lblMnozstviVodaAlk.Name = "lblMnozstviVodaAlk"
        Me.lblMnozstviVodaAlk.Size = New System.Drawing.Size(17, 13)
        Me.lblMnozstviVodaAlk.TabIndex = 41
        Me.lblMnozstviVodaAlk.Text = "xx"
        Me.lblMnozstviVodaAlk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMnozstviVG
        '
        Me.lblMnozstviVG.AutoSize = True
        Me.lblMnozstviVG.Location = New System.Drawing.Point(100, 138)
        Me.lblMnozstviVG.Name = "lblMnozstviVG"
        Me.lblMnozstviVG.Size = New System.Drawing.Size(17, 13)
        Me.lblMnozstviVG.TabIndex = 40
        Me.lblMnozstviVG.Text = "xx"
        Me.lblMnozstviVG.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(14, 36)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(63, 13)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Ingredience"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(267, 36)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(61, 13)
        Me.Label21.TabIndex = 3
        Me.Label21.Text = "Procent (%)"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(183, 36)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(38, 13)
        Me.Label20.TabIndex = 2
        Me.Label20.Text = "Kapek"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(100, 36)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(70, 13)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "Množství (ml)"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(3, 16)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.r11, Me.r14, Me.r13, Me.r1, Me.r2, Me.r3, Me.r4, Me.r5, Me.r6, Me.r7, Me.r8, Me.r9, Me.r12, Me.r10})
        Me.ShapeContainer1.Size = New System.Drawing.Size(343, 372)
        Me.ShapeContainer1.TabIndex = 4
        Me.ShapeContainer1.TabStop = False
        '
        'r11
        '
        Me.r11.BorderColor = System.Drawing.Color.Gray
        Me.r11.Location = New System.Drawing.Point(7, 6)
        Me.r11.Name = "r11"
        Me.r11.Size = New System.Drawing.Size(82, 350)
        '
        'r14
        '
        Me.r14.BorderColor = System.Drawing.Color.Gray
        Me.r14.Location = New System.Drawing.Point(253, 6)
        Me.r14.Name = "r14"
        Me.r14.Size = New System.Drawing.Size(82, 350)
        '
        'r13
        '
        Me.r13.BorderColor = System.Drawing.Color.Gray
        Me.r13.Location = New System.Drawing.Point(171, 6)
        Me.r13.Name = "r13"
        Me.r13.Size = New System.Drawing.Size(82, 350)
        '
        'r1
        '
        Me.r1.BackColor = System.Drawing.Color.DarkSlateGray
        Me.r1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.r1.BorderColor = System.Drawing.Color.Gray
        Me.r1.Location = New System.Drawing.Point(7, 6)
        Me.r1.Name = "r1"
        Me.r1.Size = New System.Drawing.Size(328, 35)
        '
        'r2
        '
        Me.r2.BorderColor = System.Drawing.Color.Gray
        Me.r2.Location = New System.Drawing.Point(7, 41)
        Me.r2.Name = "r2"
        Me.r2.Size = New System.Drawing.Size(328, 35)
        '
        'r3
        '
        Me.r3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.r3.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.r3.BorderColor = System.Drawing.Color.Gray
        Me.r3.Location = New System.Drawing.Point(7, 76)
        Me.r3.Name = "r3"
        Me.r3.Size = New System.Drawing.Size(328, 35)
        '
        'r4
        '
        Me.r4.BorderColor = System.Drawing.Color.Gray
        Me.r4.Location = New System.Drawing.Point(7, 111)
        Me.r4.Name = "r4"
        Me.r4.Size = New System.Drawing.Size(328, 35)
        '
        'r5
        '
        Me.r5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.r5.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.r5.BorderColor = System.Drawing.Color.Gray
        Me.r5.Location = New System.Drawing.Point(7, 146)
        Me.r5.Name = "r5"
        Me.r5.Size = New System.Drawing.Size(328, 35)
        '
        'r6
        '
        Me.r6.BorderColor = System.Drawing.Color.Gray
        Me.r6.Location = New System.Drawing.Point(7, 181)
        Me.r6.Name = "r6"
        Me.r6.Size = New System.Drawing.Size(328, 35)
        '
        'r7
        '
        Me.r7.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.r7.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.r7.BorderColor = System.Drawing.Color.Gray
        Me.r7.Location = New System.Drawing.Point(7, 216)
        Me.r7.Name = "r7"
        Me.r7.Size = New System.Drawing.Size(328, 35)
        '
        'r8
        '
        Me.r8.BorderColor = System.Drawing.Color.Gray
        Me.r8.Location = New System.Drawing.Point(7, 251)
        Me.r8.Name = "r8"
        Me.r8.Size = New System.Drawing.Size(328, 35)
        '
        'r9
        '
        Me.r9.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.r9.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.r9.BorderColor = System.Drawing.Color.Gray
        Me.r9.Location = New System.Drawing.Point(7, 286)
        Me.r9.Name = "r9"
        Me.r9.Size = New System.Drawing.Size(328, 35)
        '
        'r12
        '
        Me.r12.BorderColor = System.Drawing.Color.Gray
        Me.r12.Location = New System.Drawing.Point(89, 6)
        Me.r12.Name = "r12"
        Me.r12.Size = New System.Drawing.Size(82, 350)
        '
        'r10
        '
        Me.r10.BorderColor = System.Drawing.Color.Gray
        Me.r10.Location = New System.Drawing.Point(7, 321)
        Me.r10.Name = "r10"
        Me.r10.Size = New System.Drawing.Size(328, 35)
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txbkomentar)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 471)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(676, 41)
        Me.GroupBox4.TabIndex = 5
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Komentář:"
        '
        'txbkomentar
        '
        Me.txbkomentar.Location = New System.Drawing.Point(9, 15)
        Me.txbkomentar.MaxLength = 81
        Me.txbkomentar.Name = "txbkomentar"
        Me.txbkomentar.Size = New System.Drawing.Size(659, 20)
        Me.txbkomentar.TabIndex = 0
        '
        'txbJmeno
        '
        Me.txbJmeno.Location = New System.Drawing.Point(10, 18)
        Me.txbJmeno.MaxLength = 35
        Me.txbJmeno.Name = "txbJmeno"
        Me.txbJmeno.Size = New System.Drawing.Size(329, 20)
        Me.txbJmeno.TabIndex = 2
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "Recept | *.mix"
        Me.SaveFileDialog1.Title = "Uložit recept"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.Filter = "Recept | *.mix"
        Me.OpenFileDialog1.Title = "Načíst recept"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.DataBindings.Add(New System.Windows.Forms.Binding("StartPosition", My.MySettings.Default, "pozice", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PrintPreviewDialog1.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "jmeno", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.ShowIcon = False
        Me.PrintPreviewDialog1.StartPosition = My.MySettings.Default.pozice
        Me.PrintPreviewDialog1.Text = My.MySettings.Default.jmeno
        Me.PrintPreviewDialog1.Visible = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.txbJmeno)
        Me.GroupBox6.Location = New System.Drawing.Point(339, 421)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(349, 44)
        Me.GroupBox6.TabIndex = 6
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Jméno liquidu:"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblstatus})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 515)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(700, 22)
        Me.StatusStrip1.TabIndex = 7
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lblstatus
        '
        Me.lblstatus.Name = "lblstatus"
        Me.lblstatus.Size = New System.Drawing.Size(50, 17)
        Me.lblstatus.Text = "Složení: "
        '
        'michani
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(700, 537)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.gbVysledek)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "michani"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Míchání"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.nudVoda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudNikotin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudVGprocent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPGprocent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.nudVGprocentPozadovano, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPGprocentPozadovano, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudVodaPozadovano, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPozadovaneMnozstvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPozadovanyObsahNikotinu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPocetAromat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.nudKapek, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBaroma.ResumeLayout(False)
        Me.GBaroma.PerformLayout()
        CType(Me.A5VG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.A4VG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.A3VG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.A2VG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.A5PG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.A4PG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.A3PG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.A2PG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.A1VG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.A1PG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAroma5Procent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAroma4Procent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAroma3Procent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAroma2Procent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAroma1Procent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbVysledek.ResumeLayout(False)
        Me.gbVysledek.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
