Partial Class HlavniForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HlavniForm))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.celkemUsetreno = New System.Windows.Forms.TextBox()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dneskaDoKasicky = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.nevykoureno = New System.Windows.Forms.TextBox()
        Me.celkemVykoureno = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ZáznamToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NovýZáznamToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpravitZáznamToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OdstranitZáznamToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DoplnitAutomatickyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NástrojeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KalkulačkyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RychlýPřehledToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MícháníToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SléváníLiquiduToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PřevodEpyroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UPKalkulačkaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KalkulačkaWindowsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UkažGrafToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZobrazitGrafToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZměnitBarvyGrafuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EkouřeníToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.StartkyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StartkyProkouřenoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CelkovýPrůměrToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PozadíToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MřížkaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KurzorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZobrazitKurzorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.VytisknoutStatistikuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZobrazitNáhledToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DatabázeLiquidůToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatistikaLiquiduToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Stat2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportTabulkyDoWorduToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VybratJinéCigaretyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KontrolaSprávnostiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NačístVýchozíNastaveníToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZálohovatDatabáziToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ObnovitZeZálohyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VymazatVšechnyPoložkyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NápovědaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CoJeNovéhoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KontrolaNoveVerzeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OměToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LicenceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NávrhyAPřipomínkyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.NewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton11 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.cenaStartek = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripright = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripleft = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.pocetCigaretVkrabce = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.kusuDown = New System.Windows.Forms.ToolStripButton()
        Me.kusuUp = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.txbPuvodneVykoureno = New System.Windows.Forms.ToolStripTextBox()
        Me.cigaretLbl = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.barvy = New System.Windows.Forms.ToolStripSplitButton()
        Me.EKouřeníToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StratkyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StartkyProkouřenoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CelkovýPrůměrToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PozadíToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MřížkaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.KurzorToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.stat1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.RychlýPřehledToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MícháníToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SléváníLiquiduToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PřevodEpyroToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PřehledMnožstvíLiquidůToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KalkulačkaWindowsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.cas = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.progresLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblPopis = New System.Windows.Forms.ToolStripStatusLabel()
        Me.progressLbl2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.prgressLblciga = New System.Windows.Forms.ToolStripStatusLabel()
        Me.progressLbl22 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txbRealneUtraceno = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ZaEkoureni = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CheckBoxMaximum = New System.Windows.Forms.CheckBox()
        Me.TrackBarMaximum = New System.Windows.Forms.TrackBar()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.TimerKontrolaDer = New System.Windows.Forms.Timer(Me.components)
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Listview1 = New WindowsApplication1.listviewEx()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.UPKalkulačkaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.TrackBarMaximum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 386)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Celkem ušetřeno:"
        '
        'celkemUsetreno
        '
        Me.celkemUsetreno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.celkemUsetreno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.celkemUsetreno.ForeColor = System.Drawing.Color.Black
        Me.celkemUsetreno.Location = New System.Drawing.Point(163, 432)
        Me.celkemUsetreno.Name = "celkemUsetreno"
        Me.celkemUsetreno.ReadOnly = True
        Me.celkemUsetreno.Size = New System.Drawing.Size(67, 20)
        Me.celkemUsetreno.TabIndex = 5
        Me.celkemUsetreno.TabStop = False
        Me.celkemUsetreno.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.celkemUsetreno.WordWrap = False
        '
        'Chart1
        '
        Me.Chart1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Chart1.BackColor = System.Drawing.SystemColors.Control
        Me.Chart1.BackSecondaryColor = System.Drawing.Color.White
        Me.Chart1.BorderlineColor = System.Drawing.Color.Black
        ChartArea1.AxisY.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[True]
        ChartArea1.BackSecondaryColor = System.Drawing.Color.Red
        ChartArea1.CursorX.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        ChartArea1.CursorY.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Me.Chart1.Cursor = System.Windows.Forms.Cursors.Hand
        Legend1.Alignment = System.Drawing.StringAlignment.Center
        Legend1.BackColor = System.Drawing.SystemColors.Control
        Legend1.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend1.LegendStyle = System.Windows.Forms.DataVisualization.Charting.LegendStyle.Row
        Legend1.Name = "Legend1"
        Legend1.TableStyle = System.Windows.Forms.DataVisualization.Charting.LegendTableStyle.Tall
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Location = New System.Drawing.Point(3, 6)
        Me.Chart1.Name = "Chart1"
        Me.Chart1.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Grayscale
        Series1.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.LeftRight
        Series1.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.NotSet
        Series1.ChartArea = "ChartArea1"
        Series1.Color = System.Drawing.Color.Goldenrod
        Series1.Legend = "Legend1"
        Series1.Name = "E-Kouření"
        Series2.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.LeftRight
        Series2.ChartArea = "ChartArea1"
        Series2.Color = System.Drawing.Color.DeepSkyBlue
        Series2.Legend = "Legend1"
        Series2.Name = "Startky"
        Series3.BorderWidth = 2
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series3.Color = System.Drawing.Color.DarkGreen
        Series3.Legend = "Legend1"
        Series3.Name = "Startky prokouřené"
        Series3.YValuesPerPoint = 2
        Series4.ChartArea = "ChartArea1"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series4.Color = System.Drawing.Color.Red
        Series4.Legend = "Legend1"
        Series4.Name = "Celková ztráta"
        Series4.YValuesPerPoint = 3
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Series.Add(Series2)
        Me.Chart1.Series.Add(Series3)
        Me.Chart1.Series.Add(Series4)
        Me.Chart1.Size = New System.Drawing.Size(461, 406)
        Me.Chart1.TabIndex = 10
        Me.Chart1.Text = "Chart1"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(271, 439)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(101, 13)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Dneska do kasičky:"
        '
        'dneskaDoKasicky
        '
        Me.dneskaDoKasicky.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dneskaDoKasicky.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dneskaDoKasicky.ForeColor = System.Drawing.Color.Black
        Me.dneskaDoKasicky.Location = New System.Drawing.Point(369, 379)
        Me.dneskaDoKasicky.Name = "dneskaDoKasicky"
        Me.dneskaDoKasicky.ReadOnly = True
        Me.dneskaDoKasicky.Size = New System.Drawing.Size(67, 20)
        Me.dneskaDoKasicky.TabIndex = 15
        Me.dneskaDoKasicky.TabStop = False
        Me.dneskaDoKasicky.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 420)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(121, 13)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Nevykouřených startek:"
        '
        'nevykoureno
        '
        Me.nevykoureno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.nevykoureno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nevykoureno.ForeColor = System.Drawing.Color.Black
        Me.nevykoureno.Location = New System.Drawing.Point(163, 466)
        Me.nevykoureno.Name = "nevykoureno"
        Me.nevykoureno.ReadOnly = True
        Me.nevykoureno.Size = New System.Drawing.Size(67, 20)
        Me.nevykoureno.TabIndex = 17
        Me.nevykoureno.TabStop = False
        Me.nevykoureno.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'celkemVykoureno
        '
        Me.celkemVykoureno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.celkemVykoureno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.celkemVykoureno.ForeColor = System.Drawing.Color.Black
        Me.celkemVykoureno.Location = New System.Drawing.Point(369, 413)
        Me.celkemVykoureno.Name = "celkemVykoureno"
        Me.celkemVykoureno.ReadOnly = True
        Me.celkemVykoureno.Size = New System.Drawing.Size(67, 20)
        Me.celkemVykoureno.TabIndex = 19
        Me.celkemVykoureno.TabStop = False
        Me.celkemVykoureno.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(271, 473)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(109, 13)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Zbytečně vykouřeno:"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ZáznamToolStripMenuItem, Me.NástrojeToolStripMenuItem, Me.NápovědaToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(972, 24)
        Me.MenuStrip1.TabIndex = 20
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ZáznamToolStripMenuItem
        '
        Me.ZáznamToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NovýZáznamToolStripMenuItem1, Me.UpravitZáznamToolStripMenuItem1, Me.OdstranitZáznamToolStripMenuItem1, Me.DoplnitAutomatickyToolStripMenuItem})
        Me.ZáznamToolStripMenuItem.Image = My.Resources.Resources.application_cascade
        Me.ZáznamToolStripMenuItem.Name = "ZáznamToolStripMenuItem"
        Me.ZáznamToolStripMenuItem.Size = New System.Drawing.Size(77, 20)
        Me.ZáznamToolStripMenuItem.Text = "&Záznam"
        '
        'NovýZáznamToolStripMenuItem1
        '
        Me.NovýZáznamToolStripMenuItem1.Image = My.Resources.Resources.application_add
        Me.NovýZáznamToolStripMenuItem1.Name = "NovýZáznamToolStripMenuItem1"
        Me.NovýZáznamToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NovýZáznamToolStripMenuItem1.Size = New System.Drawing.Size(208, 22)
        Me.NovýZáznamToolStripMenuItem1.Text = "&Nový záznam"
        '
        'UpravitZáznamToolStripMenuItem1
        '
        Me.UpravitZáznamToolStripMenuItem1.Enabled = False
        Me.UpravitZáznamToolStripMenuItem1.Image = My.Resources.Resources.application_edit
        Me.UpravitZáznamToolStripMenuItem1.Name = "UpravitZáznamToolStripMenuItem1"
        Me.UpravitZáznamToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.UpravitZáznamToolStripMenuItem1.Size = New System.Drawing.Size(208, 22)
        Me.UpravitZáznamToolStripMenuItem1.Text = "&Upravit záznam"
        '
        'OdstranitZáznamToolStripMenuItem1
        '
        Me.OdstranitZáznamToolStripMenuItem1.Enabled = False
        Me.OdstranitZáznamToolStripMenuItem1.Image = My.Resources.Resources.application_delete
        Me.OdstranitZáznamToolStripMenuItem1.Name = "OdstranitZáznamToolStripMenuItem1"
        Me.OdstranitZáznamToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.OdstranitZáznamToolStripMenuItem1.Size = New System.Drawing.Size(208, 22)
        Me.OdstranitZáznamToolStripMenuItem1.Text = "&Odstranit záznam"
        '
        'DoplnitAutomatickyToolStripMenuItem
        '
        Me.DoplnitAutomatickyToolStripMenuItem.Image = My.Resources.Resources.application_go
        Me.DoplnitAutomatickyToolStripMenuItem.Name = "DoplnitAutomatickyToolStripMenuItem"
        Me.DoplnitAutomatickyToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.DoplnitAutomatickyToolStripMenuItem.Text = "&Doplnit chybějící"
        Me.DoplnitAutomatickyToolStripMenuItem.ToolTipText = "Automaticky doplnit chybějící data"
        '
        'NástrojeToolStripMenuItem
        '
        Me.NástrojeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KalkulačkyToolStripMenuItem, Me.UkažGrafToolStripMenuItem, Me.ToolStripMenuItem1, Me.DatabázeLiquidůToolStripMenuItem, Me.StatistikaLiquiduToolStripMenuItem, Me.Stat2, Me.ExportTabulkyDoWorduToolStripMenuItem, Me.VybratJinéCigaretyToolStripMenuItem, Me.KontrolaSprávnostiToolStripMenuItem, Me.NačístVýchozíNastaveníToolStripMenuItem, Me.ZálohovatDatabáziToolStripMenuItem, Me.ObnovitZeZálohyToolStripMenuItem, Me.VymazatVšechnyPoložkyToolStripMenuItem})
        Me.NástrojeToolStripMenuItem.Image = My.Resources.Resources.hammer_screwdriver
        Me.NástrojeToolStripMenuItem.Name = "NástrojeToolStripMenuItem"
        Me.NástrojeToolStripMenuItem.Size = New System.Drawing.Size(79, 20)
        Me.NástrojeToolStripMenuItem.Text = "&Nástroje"
        '
        'KalkulačkyToolStripMenuItem
        '
        Me.KalkulačkyToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RychlýPřehledToolStripMenuItem1, Me.MícháníToolStripMenuItem1, Me.SléváníLiquiduToolStripMenuItem, Me.PřevodEpyroToolStripMenuItem, Me.UPKalkulačkaToolStripMenuItem, Me.KalkulačkaWindowsToolStripMenuItem})
        Me.KalkulačkyToolStripMenuItem.Image = My.Resources.Resources.calculator
        Me.KalkulačkyToolStripMenuItem.Name = "KalkulačkyToolStripMenuItem"
        Me.KalkulačkyToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.KalkulačkyToolStripMenuItem.Text = "&Kalkulačky"
        '
        'RychlýPřehledToolStripMenuItem1
        '
        Me.RychlýPřehledToolStripMenuItem1.Image = My.Resources.Resources.lightning
        Me.RychlýPřehledToolStripMenuItem1.Name = "RychlýPřehledToolStripMenuItem1"
        Me.RychlýPřehledToolStripMenuItem1.Size = New System.Drawing.Size(180, 22)
        Me.RychlýPřehledToolStripMenuItem1.Text = "&Rychlý přehled"
        '
        'MícháníToolStripMenuItem1
        '
        Me.MícháníToolStripMenuItem1.Image = My.Resources.Resources.summercocktailsicon
        Me.MícháníToolStripMenuItem1.Name = "MícháníToolStripMenuItem1"
        Me.MícháníToolStripMenuItem1.Size = New System.Drawing.Size(180, 22)
        Me.MícháníToolStripMenuItem1.Text = "&Míchání"
        '
        'SléváníLiquiduToolStripMenuItem
        '
        Me.SléváníLiquiduToolStripMenuItem.Image = My.Resources.Resources.drink
        Me.SléváníLiquiduToolStripMenuItem.Name = "SléváníLiquiduToolStripMenuItem"
        Me.SléváníLiquiduToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.SléváníLiquiduToolStripMenuItem.Text = "&Slévání liquidu"
        '
        'PřevodEpyroToolStripMenuItem
        '
        Me.PřevodEpyroToolStripMenuItem.Image = My.Resources.Resources.dashboard
        Me.PřevodEpyroToolStripMenuItem.Name = "PřevodEpyroToolStripMenuItem"
        Me.PřevodEpyroToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.PřevodEpyroToolStripMenuItem.Text = "&Převod E<->pyro"
        '
        'UPKalkulačkaToolStripMenuItem
        '
        Me.UPKalkulačkaToolStripMenuItem.Image = CType(resources.GetObject("UPKalkulačkaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.UPKalkulačkaToolStripMenuItem.Name = "UPKalkulačkaToolStripMenuItem"
        Me.UPKalkulačkaToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.UPKalkulačkaToolStripMenuItem.Text = "U/P kalkulačka"
        '
        'KalkulačkaWindowsToolStripMenuItem
        '
        Me.KalkulačkaWindowsToolStripMenuItem.Image = My.Resources.Resources.calculator
        Me.KalkulačkaWindowsToolStripMenuItem.Name = "KalkulačkaWindowsToolStripMenuItem"
        Me.KalkulačkaWindowsToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.KalkulačkaWindowsToolStripMenuItem.Text = "Ka&lkulačka windows"
        '
        'UkažGrafToolStripMenuItem
        '
        Me.UkažGrafToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ZobrazitGrafToolStripMenuItem, Me.ZměnitBarvyGrafuToolStripMenuItem, Me.ZobrazitKurzorToolStripMenuItem})
        Me.UkažGrafToolStripMenuItem.Image = My.Resources.Resources.chart_bar
        Me.UkažGrafToolStripMenuItem.Name = "UkažGrafToolStripMenuItem"
        Me.UkažGrafToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.UkažGrafToolStripMenuItem.Text = "&Graf"
        '
        'ZobrazitGrafToolStripMenuItem
        '
        Me.ZobrazitGrafToolStripMenuItem.Image = My.Resources.Resources.report
        Me.ZobrazitGrafToolStripMenuItem.Name = "ZobrazitGrafToolStripMenuItem"
        Me.ZobrazitGrafToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.G), System.Windows.Forms.Keys)
        Me.ZobrazitGrafToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.ZobrazitGrafToolStripMenuItem.Text = "Z&obrazit graf"
        '
        'ZměnitBarvyGrafuToolStripMenuItem
        '
        Me.ZměnitBarvyGrafuToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EkouřeníToolStripMenuItem1, Me.StartkyToolStripMenuItem, Me.StartkyProkouřenoToolStripMenuItem1, Me.CelkovýPrůměrToolStripMenuItem1, Me.PozadíToolStripMenuItem1, Me.MřížkaToolStripMenuItem, Me.KurzorToolStripMenuItem})
        Me.ZměnitBarvyGrafuToolStripMenuItem.Image = My.Resources.Resources.palette
        Me.ZměnitBarvyGrafuToolStripMenuItem.Name = "ZměnitBarvyGrafuToolStripMenuItem"
        Me.ZměnitBarvyGrafuToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.ZměnitBarvyGrafuToolStripMenuItem.Text = "Změnit barvy grafu"
        '
        'EkouřeníToolStripMenuItem1
        '
        Me.EkouřeníToolStripMenuItem1.Image = My.Resources.Resources.color_swatch_2
        Me.EkouřeníToolStripMenuItem1.Name = "EkouřeníToolStripMenuItem1"
        Me.EkouřeníToolStripMenuItem1.Size = New System.Drawing.Size(175, 22)
        Me.EkouřeníToolStripMenuItem1.Text = "E-kouření"
        '
        'StartkyToolStripMenuItem
        '
        Me.StartkyToolStripMenuItem.Image = My.Resources.Resources.color_swatch_2
        Me.StartkyToolStripMenuItem.Name = "StartkyToolStripMenuItem"
        Me.StartkyToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.StartkyToolStripMenuItem.Text = "Startky"
        '
        'StartkyProkouřenoToolStripMenuItem1
        '
        Me.StartkyProkouřenoToolStripMenuItem1.Image = My.Resources.Resources.color_swatch_2
        Me.StartkyProkouřenoToolStripMenuItem1.Name = "StartkyProkouřenoToolStripMenuItem1"
        Me.StartkyProkouřenoToolStripMenuItem1.Size = New System.Drawing.Size(175, 22)
        Me.StartkyProkouřenoToolStripMenuItem1.Text = "Startky prokouřeno"
        '
        'CelkovýPrůměrToolStripMenuItem1
        '
        Me.CelkovýPrůměrToolStripMenuItem1.Image = My.Resources.Resources.color_swatch_2
        Me.CelkovýPrůměrToolStripMenuItem1.Name = "CelkovýPrůměrToolStripMenuItem1"
        Me.CelkovýPrůměrToolStripMenuItem1.Size = New System.Drawing.Size(175, 22)
        Me.CelkovýPrůměrToolStripMenuItem1.Text = "Celková ztráta"
        '
        'PozadíToolStripMenuItem1
        '
        Me.PozadíToolStripMenuItem1.Image = My.Resources.Resources.color_swatch_2
        Me.PozadíToolStripMenuItem1.Name = "PozadíToolStripMenuItem1"
        Me.PozadíToolStripMenuItem1.Size = New System.Drawing.Size(175, 22)
        Me.PozadíToolStripMenuItem1.Text = "Pozadí"
        '
        'MřížkaToolStripMenuItem
        '
        Me.MřížkaToolStripMenuItem.Image = My.Resources.Resources.color_swatch_2
        Me.MřížkaToolStripMenuItem.Name = "MřížkaToolStripMenuItem"
        Me.MřížkaToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.MřížkaToolStripMenuItem.Text = "Mřížka"
        '
        'KurzorToolStripMenuItem
        '
        Me.KurzorToolStripMenuItem.Image = My.Resources.Resources.color_swatch_2
        Me.KurzorToolStripMenuItem.Name = "KurzorToolStripMenuItem"
        Me.KurzorToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.KurzorToolStripMenuItem.Text = "Kurzor"
        '
        'ZobrazitKurzorToolStripMenuItem
        '
        Me.ZobrazitKurzorToolStripMenuItem.Image = My.Resources.Resources.lightbulb
        Me.ZobrazitKurzorToolStripMenuItem.Name = "ZobrazitKurzorToolStripMenuItem"
        Me.ZobrazitKurzorToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.ZobrazitKurzorToolStripMenuItem.Text = "Skrýt kurzor"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VytisknoutStatistikuToolStripMenuItem, Me.ZobrazitNáhledToolStripMenuItem})
        Me.ToolStripMenuItem1.Image = My.Resources.Resources.printer1
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(225, 22)
        Me.ToolStripMenuItem1.Text = "&Tisk"
        '
        'VytisknoutStatistikuToolStripMenuItem
        '
        Me.VytisknoutStatistikuToolStripMenuItem.Image = My.Resources.Resources.printer1
        Me.VytisknoutStatistikuToolStripMenuItem.Name = "VytisknoutStatistikuToolStripMenuItem"
        Me.VytisknoutStatistikuToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.VytisknoutStatistikuToolStripMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.VytisknoutStatistikuToolStripMenuItem.Text = "Vy&tisknout statistiku"
        '
        'ZobrazitNáhledToolStripMenuItem
        '
        Me.ZobrazitNáhledToolStripMenuItem.Image = My.Resources.Resources.doc_text_image
        Me.ZobrazitNáhledToolStripMenuItem.Name = "ZobrazitNáhledToolStripMenuItem"
        Me.ZobrazitNáhledToolStripMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.ZobrazitNáhledToolStripMenuItem.Text = "Zobrazit &náhled"
        '
        'DatabázeLiquidůToolStripMenuItem
        '
        Me.DatabázeLiquidůToolStripMenuItem.Image = My.Resources.Resources.juice
        Me.DatabázeLiquidůToolStripMenuItem.Name = "DatabázeLiquidůToolStripMenuItem"
        Me.DatabázeLiquidůToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.DatabázeLiquidůToolStripMenuItem.Text = "&Databáze liquidů"
        '
        'StatistikaLiquiduToolStripMenuItem
        '
        Me.StatistikaLiquiduToolStripMenuItem.Image = CType(resources.GetObject("StatistikaLiquiduToolStripMenuItem.Image"), System.Drawing.Image)
        Me.StatistikaLiquiduToolStripMenuItem.Name = "StatistikaLiquiduToolStripMenuItem"
        Me.StatistikaLiquiduToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.StatistikaLiquiduToolStripMenuItem.Text = "Přehled množství Liquidů"
        '
        'Stat2
        '
        Me.Stat2.Enabled = False
        Me.Stat2.Image = My.Resources.Resources.page_excel
        Me.Stat2.Name = "Stat2"
        Me.Stat2.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.Stat2.Size = New System.Drawing.Size(225, 22)
        Me.Stat2.Text = "&Podrobná statistika "
        '
        'ExportTabulkyDoWorduToolStripMenuItem
        '
        Me.ExportTabulkyDoWorduToolStripMenuItem.Image = CType(resources.GetObject("ExportTabulkyDoWorduToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExportTabulkyDoWorduToolStripMenuItem.Name = "ExportTabulkyDoWorduToolStripMenuItem"
        Me.ExportTabulkyDoWorduToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.ExportTabulkyDoWorduToolStripMenuItem.Text = "Export tabulky do MS Wordu"
        '
        'VybratJinéCigaretyToolStripMenuItem
        '
        Me.VybratJinéCigaretyToolStripMenuItem.Image = My.Resources.Resources.layout_split_vertical
        Me.VybratJinéCigaretyToolStripMenuItem.Name = "VybratJinéCigaretyToolStripMenuItem"
        Me.VybratJinéCigaretyToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.VybratJinéCigaretyToolStripMenuItem.Text = "&Vybrat jiné cigarety"
        '
        'KontrolaSprávnostiToolStripMenuItem
        '
        Me.KontrolaSprávnostiToolStripMenuItem.Image = My.Resources.Resources.zone_money
        Me.KontrolaSprávnostiToolStripMenuItem.Name = "KontrolaSprávnostiToolStripMenuItem"
        Me.KontrolaSprávnostiToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.KontrolaSprávnostiToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.KontrolaSprávnostiToolStripMenuItem.Text = "Kon&trola správnosti"
        '
        'NačístVýchozíNastaveníToolStripMenuItem
        '
        Me.NačístVýchozíNastaveníToolStripMenuItem.Image = My.Resources.Resources.application_home
        Me.NačístVýchozíNastaveníToolStripMenuItem.Name = "NačístVýchozíNastaveníToolStripMenuItem"
        Me.NačístVýchozíNastaveníToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.NačístVýchozíNastaveníToolStripMenuItem.Text = "O&bnovit výchozí nastavení"
        '
        'ZálohovatDatabáziToolStripMenuItem
        '
        Me.ZálohovatDatabáziToolStripMenuItem.Image = My.Resources.Resources.safe
        Me.ZálohovatDatabáziToolStripMenuItem.Name = "ZálohovatDatabáziToolStripMenuItem"
        Me.ZálohovatDatabáziToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.ZálohovatDatabáziToolStripMenuItem.Text = "&Zálohovat databázi"
        '
        'ObnovitZeZálohyToolStripMenuItem
        '
        Me.ObnovitZeZálohyToolStripMenuItem.Image = My.Resources.Resources.wand
        Me.ObnovitZeZálohyToolStripMenuItem.Name = "ObnovitZeZálohyToolStripMenuItem"
        Me.ObnovitZeZálohyToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.ObnovitZeZálohyToolStripMenuItem.Text = "&Obnovit ze zálohy"
        '
        'VymazatVšechnyPoložkyToolStripMenuItem
        '
        Me.VymazatVšechnyPoložkyToolStripMenuItem.Image = My.Resources.Resources.delete
        Me.VymazatVšechnyPoložkyToolStripMenuItem.Name = "VymazatVšechnyPoložkyToolStripMenuItem"
        Me.VymazatVšechnyPoložkyToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.VymazatVšechnyPoložkyToolStripMenuItem.Text = "Vy&mazat všechny položky"
        '
        'NápovědaToolStripMenuItem
        '
        Me.NápovědaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CoJeNovéhoToolStripMenuItem, Me.KontrolaNoveVerzeToolStripMenuItem, Me.OměToolStripMenuItem1, Me.LicenceToolStripMenuItem, Me.NávrhyAPřipomínkyToolStripMenuItem})
        Me.NápovědaToolStripMenuItem.Image = My.Resources.Resources.help
        Me.NápovědaToolStripMenuItem.Name = "NápovědaToolStripMenuItem"
        Me.NápovědaToolStripMenuItem.Size = New System.Drawing.Size(89, 20)
        Me.NápovědaToolStripMenuItem.Text = "Ná&pověda"
        '
        'CoJeNovéhoToolStripMenuItem
        '
        Me.CoJeNovéhoToolStripMenuItem.Image = My.Resources.Resources.exclamation
        Me.CoJeNovéhoToolStripMenuItem.Name = "CoJeNovéhoToolStripMenuItem"
        Me.CoJeNovéhoToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.CoJeNovéhoToolStripMenuItem.Text = "Co je nového"
        '
        'KontrolaNoveVerzeToolStripMenuItem
        '
        Me.KontrolaNoveVerzeToolStripMenuItem.Image = My.Resources.Resources.clock
        Me.KontrolaNoveVerzeToolStripMenuItem.Name = "KontrolaNoveVerzeToolStripMenuItem"
        Me.KontrolaNoveVerzeToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.KontrolaNoveVerzeToolStripMenuItem.Text = "&Kontrola Nové verze"
        '
        'OměToolStripMenuItem1
        '
        Me.OměToolStripMenuItem1.Image = My.Resources.Resources.user
        Me.OměToolStripMenuItem1.Name = "OměToolStripMenuItem1"
        Me.OměToolStripMenuItem1.Size = New System.Drawing.Size(185, 22)
        Me.OměToolStripMenuItem1.Text = "O &mě"
        '
        'LicenceToolStripMenuItem
        '
        Me.LicenceToolStripMenuItem.Image = My.Resources.Resources.bookmark_book_open
        Me.LicenceToolStripMenuItem.Name = "LicenceToolStripMenuItem"
        Me.LicenceToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.LicenceToolStripMenuItem.Text = "Licence"
        '
        'NávrhyAPřipomínkyToolStripMenuItem
        '
        Me.NávrhyAPřipomínkyToolStripMenuItem.Image = CType(resources.GetObject("NávrhyAPřipomínkyToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NávrhyAPřipomínkyToolStripMenuItem.Name = "NávrhyAPřipomínkyToolStripMenuItem"
        Me.NávrhyAPřipomínkyToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.NávrhyAPřipomínkyToolStripMenuItem.Text = "Návrhy a připomínky"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripButton, Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripButton11, Me.ToolStripSeparator3, Me.ToolStripButton9, Me.ToolStripButton10, Me.toolStripSeparator, Me.ToolStripLabel1, Me.cenaStartek, Me.ToolStripLabel2, Me.ToolStripright, Me.ToolStripleft, Me.ToolStripSeparator4, Me.ToolStripLabel4, Me.pocetCigaretVkrabce, Me.ToolStripLabel5, Me.kusuDown, Me.kusuUp, Me.ToolStripSeparator5, Me.ToolStripLabel3, Me.txbPuvodneVykoureno, Me.cigaretLbl, Me.ToolStripButton7, Me.ToolStripButton8, Me.ToolStripSeparator6, Me.barvy, Me.ToolStripButton6, Me.ToolStripSeparator2, Me.stat1, Me.ToolStripButton4, Me.ToolStripLabel6, Me.ToolStripSeparator1, Me.ToolStripButton3, Me.ToolStripDropDownButton1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(972, 25)
        Me.ToolStrip1.TabIndex = 21
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'NewToolStripButton
        '
        Me.NewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewToolStripButton.Image = My.Resources.Resources.application_add
        Me.NewToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NewToolStripButton.Name = "NewToolStripButton"
        Me.NewToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.NewToolStripButton.Text = "&Nový záznam"
        Me.NewToolStripButton.ToolTipText = "Přidat nový záznam do seznamu"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Enabled = False
        Me.ToolStripButton1.Image = My.Resources.Resources.application_edit
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "Upravit záznam"
        Me.ToolStripButton1.ToolTipText = "Upravit vybranou položku seznamu "
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Enabled = False
        Me.ToolStripButton2.Image = My.Resources.Resources.application_delete
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "Odstranit záznam"
        Me.ToolStripButton2.ToolTipText = "Odstranit vybranou položku seznamu "
        '
        'ToolStripButton11
        '
        Me.ToolStripButton11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton11.Enabled = False
        Me.ToolStripButton11.Image = My.Resources.Resources.application_go
        Me.ToolStripButton11.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton11.Name = "ToolStripButton11"
        Me.ToolStripButton11.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton11.Text = "Doplnit"
        Me.ToolStripButton11.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ToolStripButton11.ToolTipText = "Automaticky doplnit chybějící data"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton9.Image = My.Resources.Resources.printer1
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton9.Text = "Tisk"
        Me.ToolStripButton9.ToolTipText = "Vytisknout statistiku"
        '
        'ToolStripButton10
        '
        Me.ToolStripButton10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton10.Image = My.Resources.Resources.doc_text_image
        Me.ToolStripButton10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton10.Name = "ToolStripButton10"
        Me.ToolStripButton10.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton10.Text = "Náhled"
        Me.ToolStripButton10.ToolTipText = "Zobrazit náhled tisku"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(76, 22)
        Me.ToolStripLabel1.Text = "Cena Startek:"
        '
        'cenaStartek
        '
        Me.cenaStartek.BackColor = System.Drawing.Color.OliveDrab
        Me.cenaStartek.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cenaStartek.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cenaStartek.ForeColor = System.Drawing.SystemColors.Control
        Me.cenaStartek.Name = "cenaStartek"
        Me.cenaStartek.ReadOnly = True
        Me.cenaStartek.Size = New System.Drawing.Size(25, 25)
        Me.cenaStartek.Text = "65"
        Me.cenaStartek.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.cenaStartek.ToolTipText = "Cena krabičky cigaret"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(20, 22)
        Me.ToolStripLabel2.Text = "Kč"
        '
        'ToolStripright
        '
        Me.ToolStripright.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripright.Image = My.Resources.Resources.arrow_down
        Me.ToolStripright.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripright.Name = "ToolStripright"
        Me.ToolStripright.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripright.Text = "ToolStripButton6"
        Me.ToolStripright.ToolTipText = "Snížit cenu o 1 Kč"
        '
        'ToolStripleft
        '
        Me.ToolStripleft.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripleft.Image = My.Resources.Resources.arrow_up
        Me.ToolStripleft.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripleft.Name = "ToolStripleft"
        Me.ToolStripleft.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripleft.Text = "ToolStripButton5"
        Me.ToolStripleft.ToolTipText = "Zvýšit cenu o 1 Kč"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(95, 22)
        Me.ToolStripLabel4.Text = "Cigaret v krabce:"
        '
        'pocetCigaretVkrabce
        '
        Me.pocetCigaretVkrabce.BackColor = System.Drawing.Color.OliveDrab
        Me.pocetCigaretVkrabce.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.pocetCigaretVkrabce.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.pocetCigaretVkrabce.ForeColor = System.Drawing.SystemColors.Control
        Me.pocetCigaretVkrabce.Name = "pocetCigaretVkrabce"
        Me.pocetCigaretVkrabce.ReadOnly = True
        Me.pocetCigaretVkrabce.Size = New System.Drawing.Size(16, 25)
        Me.pocetCigaretVkrabce.Text = "20"
        Me.pocetCigaretVkrabce.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.pocetCigaretVkrabce.ToolTipText = "Počet cigaret v jedné krabičce"
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(18, 22)
        Me.ToolStripLabel5.Text = "ks"
        '
        'kusuDown
        '
        Me.kusuDown.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.kusuDown.Image = My.Resources.Resources.arrow_down
        Me.kusuDown.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.kusuDown.Name = "kusuDown"
        Me.kusuDown.Size = New System.Drawing.Size(23, 22)
        Me.kusuDown.Text = "ToolStripButton6"
        Me.kusuDown.ToolTipText = "Snížit počet cigaret v krabičce o 1 kus"
        '
        'kusuUp
        '
        Me.kusuUp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.kusuUp.Image = My.Resources.Resources.arrow_up
        Me.kusuUp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.kusuUp.Name = "kusuUp"
        Me.kusuUp.Size = New System.Drawing.Size(23, 22)
        Me.kusuUp.Text = "ToolStripButton5"
        Me.kusuUp.ToolTipText = "Zvýšit počet cigaret v krabičce o 1 kus"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(152, 22)
        Me.ToolStripLabel3.Text = "Původně denně vykouřeno:"
        '
        'txbPuvodneVykoureno
        '
        Me.txbPuvodneVykoureno.BackColor = System.Drawing.Color.OliveDrab
        Me.txbPuvodneVykoureno.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txbPuvodneVykoureno.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txbPuvodneVykoureno.ForeColor = System.Drawing.SystemColors.Control
        Me.txbPuvodneVykoureno.Name = "txbPuvodneVykoureno"
        Me.txbPuvodneVykoureno.ReadOnly = True
        Me.txbPuvodneVykoureno.Size = New System.Drawing.Size(16, 25)
        Me.txbPuvodneVykoureno.Text = "20"
        Me.txbPuvodneVykoureno.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txbPuvodneVykoureno.ToolTipText = "Původně kouřeno denně cigaret" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'cigaretLbl
        '
        Me.cigaretLbl.Name = "cigaretLbl"
        Me.cigaretLbl.Size = New System.Drawing.Size(43, 22)
        Me.cigaretLbl.Text = "Startek"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton7.Image = My.Resources.Resources.arrow_down
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton7.Text = "ToolStripButton6"
        Me.ToolStripButton7.ToolTipText = "Snížit počet denně kouřených cigaret o 1"
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton8.Image = My.Resources.Resources.arrow_up
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton8.Text = "ToolStripButton5"
        Me.ToolStripButton8.ToolTipText = "Zvýšit počet denně kouřených cigaret o 1"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'barvy
        '
        Me.barvy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.barvy.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EKouřeníToolStripMenuItem, Me.StratkyToolStripMenuItem, Me.StartkyProkouřenoToolStripMenuItem, Me.CelkovýPrůměrToolStripMenuItem, Me.PozadíToolStripMenuItem, Me.MřížkaToolStripMenuItem1, Me.KurzorToolStripMenuItem1})
        Me.barvy.Image = My.Resources.Resources.palette
        Me.barvy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.barvy.Name = "barvy"
        Me.barvy.Size = New System.Drawing.Size(32, 22)
        Me.barvy.Text = "Změnit barvy grafu"
        '
        'EKouřeníToolStripMenuItem
        '
        Me.EKouřeníToolStripMenuItem.Image = My.Resources.Resources.color_swatch_2
        Me.EKouřeníToolStripMenuItem.Name = "EKouřeníToolStripMenuItem"
        Me.EKouřeníToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.EKouřeníToolStripMenuItem.Text = "E-Kouření"
        '
        'StratkyToolStripMenuItem
        '
        Me.StratkyToolStripMenuItem.Image = My.Resources.Resources.color_swatch_2
        Me.StratkyToolStripMenuItem.Name = "StratkyToolStripMenuItem"
        Me.StratkyToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.StratkyToolStripMenuItem.Text = "Startky"
        '
        'StartkyProkouřenoToolStripMenuItem
        '
        Me.StartkyProkouřenoToolStripMenuItem.Image = My.Resources.Resources.color_swatch_2
        Me.StartkyProkouřenoToolStripMenuItem.Name = "StartkyProkouřenoToolStripMenuItem"
        Me.StartkyProkouřenoToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.StartkyProkouřenoToolStripMenuItem.Text = "Startky prokouřené"
        '
        'CelkovýPrůměrToolStripMenuItem
        '
        Me.CelkovýPrůměrToolStripMenuItem.Image = My.Resources.Resources.color_swatch_2
        Me.CelkovýPrůměrToolStripMenuItem.Name = "CelkovýPrůměrToolStripMenuItem"
        Me.CelkovýPrůměrToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.CelkovýPrůměrToolStripMenuItem.Text = "Celková ztráta"
        '
        'PozadíToolStripMenuItem
        '
        Me.PozadíToolStripMenuItem.Image = My.Resources.Resources.color_swatch_2
        Me.PozadíToolStripMenuItem.Name = "PozadíToolStripMenuItem"
        Me.PozadíToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.PozadíToolStripMenuItem.Text = "Pozadí"
        '
        'MřížkaToolStripMenuItem1
        '
        Me.MřížkaToolStripMenuItem1.ForeColor = System.Drawing.Color.Black
        Me.MřížkaToolStripMenuItem1.Image = My.Resources.Resources.color_swatch_2
        Me.MřížkaToolStripMenuItem1.Name = "MřížkaToolStripMenuItem1"
        Me.MřížkaToolStripMenuItem1.Size = New System.Drawing.Size(174, 22)
        Me.MřížkaToolStripMenuItem1.Text = "Mřížka"
        '
        'KurzorToolStripMenuItem1
        '
        Me.KurzorToolStripMenuItem1.Image = My.Resources.Resources.color_swatch_2
        Me.KurzorToolStripMenuItem1.Name = "KurzorToolStripMenuItem1"
        Me.KurzorToolStripMenuItem1.Size = New System.Drawing.Size(174, 22)
        Me.KurzorToolStripMenuItem1.Text = "Kurzor"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = My.Resources.Resources.lightbulb
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton6.Text = "Zobrazit kurzor"
        Me.ToolStripButton6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton6.ToolTipText = "Zobrazit / skrýt kurzor"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'stat1
        '
        Me.stat1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.stat1.Enabled = False
        Me.stat1.Image = My.Resources.Resources.page_excel
        Me.stat1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.stat1.Name = "stat1"
        Me.stat1.Size = New System.Drawing.Size(23, 22)
        Me.stat1.Text = "Podrobná statistika"
        Me.stat1.ToolTipText = "Zobrazit tabulku s podrobnou statistikou"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = My.Resources.Resources.door_in
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton4.Text = "Exit"
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(10, 22)
        Me.ToolStripLabel6.Text = " "
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = My.Resources.Resources.juice
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "Databáze Liquidů"
        Me.ToolStripButton3.ToolTipText = "Popis vyzkoušených liquidů"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RychlýPřehledToolStripMenuItem, Me.MícháníToolStripMenuItem, Me.SléváníLiquiduToolStripMenuItem1, Me.PřevodEpyroToolStripMenuItem1, Me.UPKalkulačkaToolStripMenuItem1, Me.PřehledMnožstvíLiquidůToolStripMenuItem, Me.KalkulačkaWindowsToolStripMenuItem1})
        Me.ToolStripDropDownButton1.Image = My.Resources.Resources.calculator
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(29, 22)
        Me.ToolStripDropDownButton1.Text = "Kalkulačky"
        '
        'RychlýPřehledToolStripMenuItem
        '
        Me.RychlýPřehledToolStripMenuItem.Image = My.Resources.Resources.lightning
        Me.RychlýPřehledToolStripMenuItem.Name = "RychlýPřehledToolStripMenuItem"
        Me.RychlýPřehledToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.RychlýPřehledToolStripMenuItem.Text = "Rychlý přehled"
        Me.RychlýPřehledToolStripMenuItem.ToolTipText = "Rychlá kalkulačka - v případě totálního přechodu na eKouření"
        '
        'MícháníToolStripMenuItem
        '
        Me.MícháníToolStripMenuItem.Image = My.Resources.Resources.summercocktailsicon
        Me.MícháníToolStripMenuItem.Name = "MícháníToolStripMenuItem"
        Me.MícháníToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.MícháníToolStripMenuItem.Text = "Míchání"
        '
        'SléváníLiquiduToolStripMenuItem1
        '
        Me.SléváníLiquiduToolStripMenuItem1.Image = My.Resources.Resources.drink
        Me.SléváníLiquiduToolStripMenuItem1.Name = "SléváníLiquiduToolStripMenuItem1"
        Me.SléváníLiquiduToolStripMenuItem1.Size = New System.Drawing.Size(205, 22)
        Me.SléváníLiquiduToolStripMenuItem1.Text = "Slévání liquidu"
        Me.SléváníLiquiduToolStripMenuItem1.ToolTipText = "Výpočet obsahu nikotinu po slévání"
        '
        'PřevodEpyroToolStripMenuItem1
        '
        Me.PřevodEpyroToolStripMenuItem1.Image = My.Resources.Resources.dashboard
        Me.PřevodEpyroToolStripMenuItem1.Name = "PřevodEpyroToolStripMenuItem1"
        Me.PřevodEpyroToolStripMenuItem1.Size = New System.Drawing.Size(205, 22)
        Me.PřevodEpyroToolStripMenuItem1.Text = "Převod E<->pyro"
        '
        'PřehledMnožstvíLiquidůToolStripMenuItem
        '
        Me.PřehledMnožstvíLiquidůToolStripMenuItem.Image = CType(resources.GetObject("PřehledMnožstvíLiquidůToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PřehledMnožstvíLiquidůToolStripMenuItem.Name = "PřehledMnožstvíLiquidůToolStripMenuItem"
        Me.PřehledMnožstvíLiquidůToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.PřehledMnožstvíLiquidůToolStripMenuItem.Text = "Přehled množství liquidů"
        '
        'KalkulačkaWindowsToolStripMenuItem1
        '
        Me.KalkulačkaWindowsToolStripMenuItem1.Image = My.Resources.Resources.calculator
        Me.KalkulačkaWindowsToolStripMenuItem1.Name = "KalkulačkaWindowsToolStripMenuItem1"
        Me.KalkulačkaWindowsToolStripMenuItem1.Size = New System.Drawing.Size(205, 22)
        Me.KalkulačkaWindowsToolStripMenuItem1.Text = "Kalkulačka windows"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel, Me.cas, Me.ToolStripStatusLabel2, Me.progresLabel, Me.lblPopis, Me.progressLbl2, Me.prgressLblciga, Me.progressLbl22})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 533)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(972, 22)
        Me.StatusStrip1.TabIndex = 22
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripLabel
        '
        Me.ToolStripLabel.Name = "ToolStripLabel"
        Me.ToolStripLabel.Size = New System.Drawing.Size(42, 17)
        Me.ToolStripLabel.Text = "datum"
        '
        'cas
        '
        Me.cas.Name = "cas"
        Me.cas.Size = New System.Drawing.Size(24, 17)
        Me.cas.Text = "cas"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel2.Text = "|"
        '
        'progresLabel
        '
        Me.progresLabel.Image = My.Resources.Resources.chart_bar
        Me.progresLabel.Name = "progresLabel"
        Me.progresLabel.Size = New System.Drawing.Size(68, 17)
        Me.progresLabel.Text = "progress"
        Me.progresLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPopis
        '
        Me.lblPopis.Name = "lblPopis"
        Me.lblPopis.Size = New System.Drawing.Size(0, 17)
        '
        'progressLbl2
        '
        Me.progressLbl2.Name = "progressLbl2"
        Me.progressLbl2.Size = New System.Drawing.Size(0, 17)
        '
        'prgressLblciga
        '
        Me.prgressLblciga.Name = "prgressLblciga"
        Me.prgressLblciga.Size = New System.Drawing.Size(0, 17)
        '
        'progressLbl22
        '
        Me.progressLbl22.Name = "progressLbl22"
        Me.progressLbl22.Size = New System.Drawing.Size(0, 17)
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(259, 451)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 13)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "Utraceno za Startky:"
        '
        'txbRealneUtraceno
        '
        Me.txbRealneUtraceno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txbRealneUtraceno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txbRealneUtraceno.ForeColor = System.Drawing.Color.Black
        Me.txbRealneUtraceno.Location = New System.Drawing.Point(369, 444)
        Me.txbRealneUtraceno.Name = "txbRealneUtraceno"
        Me.txbRealneUtraceno.ReadOnly = True
        Me.txbRealneUtraceno.Size = New System.Drawing.Size(67, 20)
        Me.txbRealneUtraceno.TabIndex = 24
        Me.txbRealneUtraceno.TabStop = False
        Me.txbRealneUtraceno.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(3, 451)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(119, 13)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = "Utraceno za E-kouření:"
        '
        'ZaEkoureni
        '
        Me.ZaEkoureni.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ZaEkoureni.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ZaEkoureni.ForeColor = System.Drawing.Color.Black
        Me.ZaEkoureni.Location = New System.Drawing.Point(163, 497)
        Me.ZaEkoureni.Name = "ZaEkoureni"
        Me.ZaEkoureni.ReadOnly = True
        Me.ZaEkoureni.Size = New System.Drawing.Size(67, 20)
        Me.ZaEkoureni.TabIndex = 26
        Me.ZaEkoureni.TabStop = False
        Me.ZaEkoureni.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 429)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 13)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Zoom:"
        '
        'CheckBoxMaximum
        '
        Me.CheckBoxMaximum.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxMaximum.AutoSize = True
        Me.CheckBoxMaximum.Checked = True
        Me.CheckBoxMaximum.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxMaximum.Location = New System.Drawing.Point(3, 457)
        Me.CheckBoxMaximum.Name = "CheckBoxMaximum"
        Me.CheckBoxMaximum.Size = New System.Drawing.Size(84, 17)
        Me.CheckBoxMaximum.TabIndex = 12
        Me.CheckBoxMaximum.Text = "Automaticky"
        Me.CheckBoxMaximum.UseVisualStyleBackColor = True
        '
        'TrackBarMaximum
        '
        Me.TrackBarMaximum.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TrackBarMaximum.Enabled = False
        Me.TrackBarMaximum.Location = New System.Drawing.Point(93, 429)
        Me.TrackBarMaximum.Maximum = 4000
        Me.TrackBarMaximum.Minimum = 100
        Me.TrackBarMaximum.Name = "TrackBarMaximum"
        Me.TrackBarMaximum.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TrackBarMaximum.Size = New System.Drawing.Size(371, 45)
        Me.TrackBarMaximum.TabIndex = 11
        Me.TrackBarMaximum.TickFrequency = 50
        Me.TrackBarMaximum.Value = 400
        '
        'PrintDocument1
        '
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 500
        '
        'ColorDialog1
        '
        Me.ColorDialog1.AnyColor = True
        Me.ColorDialog1.FullOpen = True
        '
        'TimerKontrolaDer
        '
        Me.TimerKontrolaDer.Enabled = True
        Me.TimerKontrolaDer.Interval = 120000
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Cursor = System.Windows.Forms.Cursors.VSplit
        Me.SplitContainer1.Location = New System.Drawing.Point(12, 53)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainer1.Panel1.Controls.Add(Me.Listview1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txbRealneUtraceno)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label8)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label5)
        Me.SplitContainer1.Panel1.Controls.Add(Me.dneskaDoKasicky)
        Me.SplitContainer1.Panel1.Controls.Add(Me.celkemVykoureno)
        Me.SplitContainer1.Panel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.SplitContainer1.Panel1MinSize = 477
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Chart1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TrackBarMaximum)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CheckBoxMaximum)
        Me.SplitContainer1.Panel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.SplitContainer1.Panel2MinSize = 100
        Me.SplitContainer1.Size = New System.Drawing.Size(948, 477)
        Me.SplitContainer1.SplitterDistance = 477
        Me.SplitContainer1.TabIndex = 28
        '
        'Listview1
        '
        Me.Listview1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Listview1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.Listview1.FullRowSelect = True
        Me.Listview1.GridLines = True
        Me.Listview1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.Listview1.Location = New System.Drawing.Point(3, 3)
        Me.Listview1.MultiSelect = False
        Me.Listview1.Name = "Listview1"
        Me.Listview1.Size = New System.Drawing.Size(471, 370)
        Me.Listview1.TabIndex = 26
        Me.Listview1.UseCompatibleStateImageBehavior = False
        Me.Listview1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Datum"
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Vykouřeno Startek"
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Utraceno za E-Kouření"
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Koupeno krabiček"
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Komentář"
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
        'UPKalkulačkaToolStripMenuItem1
        '
        Me.UPKalkulačkaToolStripMenuItem1.Image = CType(resources.GetObject("UPKalkulačkaToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.UPKalkulačkaToolStripMenuItem1.Name = "UPKalkulačkaToolStripMenuItem1"
        Me.UPKalkulačkaToolStripMenuItem1.Size = New System.Drawing.Size(205, 22)
        Me.UPKalkulačkaToolStripMenuItem1.Text = "U / P kalkulačka"
        '
        'HlavniForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(972, 555)
        Me.Controls.Add(Me.ZaEkoureni)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.nevykoureno)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.celkemUsetreno)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.SplitContainer1)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "MainFormLocation", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = My.MySettings.Default.MainFormLocation
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(988, 593)
        Me.Name = "HlavniForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Statistika E-Kouření"
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.TrackBarMaximum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
