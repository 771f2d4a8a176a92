Partial Class FrMMSerie
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrMMSerie))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.DG1 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TCH2 = New Steema.TeeChart.TChart()
        Me.LResistor = New Steema.TeeChart.Styles.Line()
        Me.Ltemp = New Steema.TeeChart.Styles.Line()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.TSSl1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSSL2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSSLm = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSSL3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSSL4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TSBEnde = New System.Windows.Forms.ToolStripButton()
        Me.TSBLaden = New System.Windows.Forms.ToolStripSplitButton()
        Me.TSBLgerät = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSBLdatei = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSBSpeichern = New System.Windows.Forms.ToolStripSplitButton()
        Me.TSBSGerät = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSBSDatei = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.TSBLesen = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tslScanner = New System.Windows.Forms.ToolStripLabel()
        Me.TSCScanner = New System.Windows.Forms.ToolStripComboBox()
        Me.TSBEnglisch = New System.Windows.Forms.ToolStripButton()
        Me.TSBDeutsch = New System.Windows.Forms.ToolStripButton()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnzeigeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MMEAS = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSTAT = New System.Windows.Forms.ToolStripMenuItem()
        Me.MMSET = New System.Windows.Forms.ToolStripMenuItem()
        Me.MUCORR = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSYST = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DatenbankverbindungToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TPMeas = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TLP4 = New System.Windows.Forms.TableLayoutPanel()
        Me.TBPart = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.LBOperator = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TBTester = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TB2SN = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.LBMinAbw = New System.Windows.Forms.Label()
        Me.LBMaxAbw = New System.Windows.Forms.Label()
        Me.TBMaxAbw = New System.Windows.Forms.TextBox()
        Me.TBMinAbw = New System.Windows.Forms.TextBox()
        Me.TBTrdel = New System.Windows.Forms.TextBox()
        Me.CBTrig = New System.Windows.Forms.ComboBox()
        Me.CBComp = New System.Windows.Forms.ComboBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TBMaxWert = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TBMinWert = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TBNom = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.CBMode = New System.Windows.Forms.ComboBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.CBSpeed = New System.Windows.Forms.ComboBox()
        Me.CBRange = New System.Windows.Forms.ComboBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.CBbatch = New System.Windows.Forms.ComboBox()
        Me.CBOper = New System.Windows.Forms.ComboBox()
        Me.CBFixture = New System.Windows.Forms.ComboBox()
        Me.LBMinEh = New System.Windows.Forms.Label()
        Me.LBMaxEh = New System.Windows.Forms.Label()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.LBPrim = New System.Windows.Forms.Label()
        Me.LBTemp = New System.Windows.Forms.Label()
        Me.LBEh = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.LBHigh = New System.Windows.Forms.Label()
        Me.LBPass = New System.Windows.Forms.Label()
        Me.LBLow = New System.Windows.Forms.Label()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.TSB2Start = New System.Windows.Forms.ToolStripButton()
        Me.TSB2Stop = New System.Windows.Forms.ToolStripButton()
        Me.TSLStatus = New System.Windows.Forms.ToolStripLabel()
        Me.TSBStatus = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox()
        Me.TSB2Export = New System.Windows.Forms.ToolStripButton()
        Me.TSB2Trigger = New System.Windows.Forms.ToolStripButton()
        Me.TSBSchreiben = New System.Windows.Forms.ToolStripButton()
        Me.TBMSetup = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TBAver = New System.Windows.Forms.TextBox()
        Me.CB2Short = New System.Windows.Forms.ComboBox()
        Me.CB2comp = New System.Windows.Forms.ComboBox()
        Me.CB4Stats = New System.Windows.Forms.ComboBox()
        Me.CB4Speed = New System.Windows.Forms.ComboBox()
        Me.CB4Range = New System.Windows.Forms.ComboBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.CB4Trig = New System.Windows.Forms.ComboBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.TB4Delay = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.CBTrigEdge = New System.Windows.Forms.ComboBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.CBHandler = New System.Windows.Forms.ComboBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.TBPulswidth = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.TBStation = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CBLoad = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TB4MaxAbw = New System.Windows.Forms.TextBox()
        Me.LB4MaxDev = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TB4MinAbw = New System.Windows.Forms.TextBox()
        Me.LB4MinDev = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.TB4MaxWert = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.TB4MinWert = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.TB4Nom = New System.Windows.Forms.TextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.CB2Mode = New System.Windows.Forms.ComboBox()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TBCalNum1 = New System.Windows.Forms.TextBox()
        Me.TBCalNum2 = New System.Windows.Forms.TextBox()
        Me.TBCalMax1 = New System.Windows.Forms.TextBox()
        Me.TBCalMean = New System.Windows.Forms.TextBox()
        Me.TBCalMax2 = New System.Windows.Forms.TextBox()
        Me.TBCalLim1 = New System.Windows.Forms.TextBox()
        Me.TBCalLim2 = New System.Windows.Forms.TextBox()
        Me.TBCalLim3 = New System.Windows.Forms.TextBox()
        Me.TBCalLim4 = New System.Windows.Forms.TextBox()
        Me.TBCAlMin1 = New System.Windows.Forms.TextBox()
        Me.TBCalMin2 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TBCalDev1 = New System.Windows.Forms.TextBox()
        Me.TBCaldev2 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.TSB2lesen = New System.Windows.Forms.ToolStripButton()
        Me.TSBStatlösch = New System.Windows.Forms.ToolStripButton()
        Me.SPScanner = New System.IO.Ports.SerialPort(Me.components)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.DG1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TPMeas.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TLP4.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.TBMSetup.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.StatusStrip2.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        resources.ApplyResources(Me.SplitContainer1, "SplitContainer1")
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.DG1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TCH2)
        '
        'DG1
        '
        Me.DG1.AllowUserToAddRows = False
        Me.DG1.AllowUserToDeleteRows = False
        Me.DG1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column5, Me.Column2, Me.Column3, Me.Column6, Me.Column4})
        resources.ApplyResources(Me.DG1, "DG1")
        Me.DG1.Name = "DG1"
        Me.DG1.ReadOnly = True
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        resources.ApplyResources(Me.Column1, "Column1")
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column5
        '
        Me.Column5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        resources.ApplyResources(Me.Column5, "Column5")
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle1.Format = "G"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle1
        resources.ApplyResources(Me.Column2, "Column2")
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        resources.ApplyResources(Me.Column3, "Column3")
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Column6
        '
        Me.Column6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        resources.ApplyResources(Me.Column6, "Column6")
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'Column4
        '
        Me.Column4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        resources.ApplyResources(Me.Column4, "Column4")
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'TCH2
        '
        Me.TCH2.Axes.Bottom.Labels.Bevel.Outer = Steema.TeeChart.Drawing.BevelStyles.None
        Me.TCH2.Axes.Bottom.Labels.Brush.Color = System.Drawing.Color.White
        Me.TCH2.Axes.Bottom.Labels.Brush.Solid = True
        Me.TCH2.Axes.Bottom.Labels.Brush.Visible = True
        Me.TCH2.Axes.Bottom.Labels.Font.Bold = False
        Me.TCH2.Axes.Bottom.Labels.Font.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TCH2.Axes.Bottom.Labels.Font.Brush.Solid = True
        Me.TCH2.Axes.Bottom.Labels.Font.Brush.Visible = True
        Me.TCH2.Axes.Bottom.Labels.Font.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.TCH2.Axes.Bottom.Labels.Font.Shadow.Brush.Solid = True
        Me.TCH2.Axes.Bottom.Labels.Font.Shadow.Brush.Visible = True
        Me.TCH2.Axes.Bottom.Labels.Font.Size = 9
        Me.TCH2.Axes.Bottom.Labels.Font.SizeFloat = 9.0!
        Me.TCH2.Axes.Bottom.Labels.ImageBevel.Brush.Color = System.Drawing.Color.LightGray
        Me.TCH2.Axes.Bottom.Labels.ImageBevel.Brush.Solid = True
        Me.TCH2.Axes.Bottom.Labels.ImageBevel.Brush.Visible = True
        Me.TCH2.Axes.Bottom.Labels.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.TCH2.Axes.Bottom.Labels.Shadow.Brush.Solid = True
        Me.TCH2.Axes.Bottom.Labels.Shadow.Brush.Visible = True
        Me.TCH2.Axes.Bottom.Title.Angle = 0
        Me.TCH2.Axes.Bottom.Title.Bevel.Outer = Steema.TeeChart.Drawing.BevelStyles.None
        Me.TCH2.Axes.Bottom.Title.Brush.Color = System.Drawing.Color.Silver
        Me.TCH2.Axes.Bottom.Title.Brush.Solid = True
        Me.TCH2.Axes.Bottom.Title.Brush.Visible = True
        Me.TCH2.Axes.Bottom.Title.Font.Bold = False
        Me.TCH2.Axes.Bottom.Title.Font.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TCH2.Axes.Bottom.Title.Font.Brush.Solid = True
        Me.TCH2.Axes.Bottom.Title.Font.Brush.Visible = True
        Me.TCH2.Axes.Bottom.Title.Font.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.TCH2.Axes.Bottom.Title.Font.Shadow.Brush.Solid = True
        Me.TCH2.Axes.Bottom.Title.Font.Shadow.Brush.Visible = True
        Me.TCH2.Axes.Bottom.Title.Font.Size = 11
        Me.TCH2.Axes.Bottom.Title.Font.SizeFloat = 11.0!
        Me.TCH2.Axes.Bottom.Title.ImageBevel.Brush.Color = System.Drawing.Color.LightGray
        Me.TCH2.Axes.Bottom.Title.ImageBevel.Brush.Solid = True
        Me.TCH2.Axes.Bottom.Title.ImageBevel.Brush.Visible = True
        Me.TCH2.Axes.Bottom.Title.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.TCH2.Axes.Bottom.Title.Shadow.Brush.Solid = True
        Me.TCH2.Axes.Bottom.Title.Shadow.Brush.Visible = True
        Me.TCH2.Axes.Depth.Labels.Bevel.Outer = Steema.TeeChart.Drawing.BevelStyles.None
        Me.TCH2.Axes.Depth.Labels.Brush.Color = System.Drawing.Color.White
        Me.TCH2.Axes.Depth.Labels.Brush.Solid = True
        Me.TCH2.Axes.Depth.Labels.Brush.Visible = True
        Me.TCH2.Axes.Depth.Labels.Font.Bold = False
        Me.TCH2.Axes.Depth.Labels.Font.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TCH2.Axes.Depth.Labels.Font.Brush.Solid = True
        Me.TCH2.Axes.Depth.Labels.Font.Brush.Visible = True
        Me.TCH2.Axes.Depth.Labels.Font.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.TCH2.Axes.Depth.Labels.Font.Shadow.Brush.Solid = True
        Me.TCH2.Axes.Depth.Labels.Font.Shadow.Brush.Visible = True
        Me.TCH2.Axes.Depth.Labels.Font.Size = 9
        Me.TCH2.Axes.Depth.Labels.Font.SizeFloat = 9.0!
        Me.TCH2.Axes.Depth.Labels.ImageBevel.Brush.Color = System.Drawing.Color.LightGray
        Me.TCH2.Axes.Depth.Labels.ImageBevel.Brush.Solid = True
        Me.TCH2.Axes.Depth.Labels.ImageBevel.Brush.Visible = True
        Me.TCH2.Axes.Depth.Labels.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.TCH2.Axes.Depth.Labels.Shadow.Brush.Solid = True
        Me.TCH2.Axes.Depth.Labels.Shadow.Brush.Visible = True
        Me.TCH2.Axes.Depth.Title.Angle = 0
        Me.TCH2.Axes.Depth.Title.Bevel.Outer = Steema.TeeChart.Drawing.BevelStyles.None
        Me.TCH2.Axes.Depth.Title.Brush.Color = System.Drawing.Color.Silver
        Me.TCH2.Axes.Depth.Title.Brush.Solid = True
        Me.TCH2.Axes.Depth.Title.Brush.Visible = True
        Me.TCH2.Axes.Depth.Title.Font.Bold = False
        Me.TCH2.Axes.Depth.Title.Font.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TCH2.Axes.Depth.Title.Font.Brush.Solid = True
        Me.TCH2.Axes.Depth.Title.Font.Brush.Visible = True
        Me.TCH2.Axes.Depth.Title.Font.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.TCH2.Axes.Depth.Title.Font.Shadow.Brush.Solid = True
        Me.TCH2.Axes.Depth.Title.Font.Shadow.Brush.Visible = True
        Me.TCH2.Axes.Depth.Title.Font.Size = 11
        Me.TCH2.Axes.Depth.Title.Font.SizeFloat = 11.0!
        Me.TCH2.Axes.Depth.Title.ImageBevel.Brush.Color = System.Drawing.Color.LightGray
        Me.TCH2.Axes.Depth.Title.ImageBevel.Brush.Solid = True
        Me.TCH2.Axes.Depth.Title.ImageBevel.Brush.Visible = True
        Me.TCH2.Axes.Depth.Title.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.TCH2.Axes.Depth.Title.Shadow.Brush.Solid = True
        Me.TCH2.Axes.Depth.Title.Shadow.Brush.Visible = True
        Me.TCH2.Axes.DepthTop.Labels.Bevel.Outer = Steema.TeeChart.Drawing.BevelStyles.None
        Me.TCH2.Axes.DepthTop.Labels.Brush.Color = System.Drawing.Color.White
        Me.TCH2.Axes.DepthTop.Labels.Brush.Solid = True
        Me.TCH2.Axes.DepthTop.Labels.Brush.Visible = True
        Me.TCH2.Axes.DepthTop.Labels.Font.Bold = False
        Me.TCH2.Axes.DepthTop.Labels.Font.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TCH2.Axes.DepthTop.Labels.Font.Brush.Solid = True
        Me.TCH2.Axes.DepthTop.Labels.Font.Brush.Visible = True
        Me.TCH2.Axes.DepthTop.Labels.Font.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.TCH2.Axes.DepthTop.Labels.Font.Shadow.Brush.Solid = True
        Me.TCH2.Axes.DepthTop.Labels.Font.Shadow.Brush.Visible = True
        Me.TCH2.Axes.DepthTop.Labels.Font.Size = 9
        Me.TCH2.Axes.DepthTop.Labels.Font.SizeFloat = 9.0!
        Me.TCH2.Axes.DepthTop.Labels.ImageBevel.Brush.Color = System.Drawing.Color.LightGray
        Me.TCH2.Axes.DepthTop.Labels.ImageBevel.Brush.Solid = True
        Me.TCH2.Axes.DepthTop.Labels.ImageBevel.Brush.Visible = True
        Me.TCH2.Axes.DepthTop.Labels.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.TCH2.Axes.DepthTop.Labels.Shadow.Brush.Solid = True
        Me.TCH2.Axes.DepthTop.Labels.Shadow.Brush.Visible = True
        Me.TCH2.Axes.DepthTop.Title.Angle = 0
        Me.TCH2.Axes.DepthTop.Title.Bevel.Outer = Steema.TeeChart.Drawing.BevelStyles.None
        Me.TCH2.Axes.DepthTop.Title.Brush.Color = System.Drawing.Color.Silver
        Me.TCH2.Axes.DepthTop.Title.Brush.Solid = True
        Me.TCH2.Axes.DepthTop.Title.Brush.Visible = True
        Me.TCH2.Axes.DepthTop.Title.Font.Bold = False
        Me.TCH2.Axes.DepthTop.Title.Font.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TCH2.Axes.DepthTop.Title.Font.Brush.Solid = True
        Me.TCH2.Axes.DepthTop.Title.Font.Brush.Visible = True
        Me.TCH2.Axes.DepthTop.Title.Font.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.TCH2.Axes.DepthTop.Title.Font.Shadow.Brush.Solid = True
        Me.TCH2.Axes.DepthTop.Title.Font.Shadow.Brush.Visible = True
        Me.TCH2.Axes.DepthTop.Title.Font.Size = 11
        Me.TCH2.Axes.DepthTop.Title.Font.SizeFloat = 11.0!
        Me.TCH2.Axes.DepthTop.Title.ImageBevel.Brush.Color = System.Drawing.Color.LightGray
        Me.TCH2.Axes.DepthTop.Title.ImageBevel.Brush.Solid = True
        Me.TCH2.Axes.DepthTop.Title.ImageBevel.Brush.Visible = True
        Me.TCH2.Axes.DepthTop.Title.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.TCH2.Axes.DepthTop.Title.Shadow.Brush.Solid = True
        Me.TCH2.Axes.DepthTop.Title.Shadow.Brush.Visible = True
        Me.TCH2.Axes.Left.FixedLabelSize = False
        Me.TCH2.Axes.Left.Labels.Bevel.Outer = Steema.TeeChart.Drawing.BevelStyles.None
        Me.TCH2.Axes.Left.Labels.Brush.Color = System.Drawing.Color.White
        Me.TCH2.Axes.Left.Labels.Brush.Solid = True
        Me.TCH2.Axes.Left.Labels.Brush.Visible = True
        Me.TCH2.Axes.Left.Labels.Font.Bold = False
        Me.TCH2.Axes.Left.Labels.Font.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TCH2.Axes.Left.Labels.Font.Brush.Solid = True
        Me.TCH2.Axes.Left.Labels.Font.Brush.Visible = True
        Me.TCH2.Axes.Left.Labels.Font.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.TCH2.Axes.Left.Labels.Font.Shadow.Brush.Solid = True
        Me.TCH2.Axes.Left.Labels.Font.Shadow.Brush.Visible = True
        Me.TCH2.Axes.Left.Labels.Font.Size = 9
        Me.TCH2.Axes.Left.Labels.Font.SizeFloat = 9.0!
        Me.TCH2.Axes.Left.Labels.ImageBevel.Brush.Color = System.Drawing.Color.LightGray
        Me.TCH2.Axes.Left.Labels.ImageBevel.Brush.Solid = True
        Me.TCH2.Axes.Left.Labels.ImageBevel.Brush.Visible = True
        Me.TCH2.Axes.Left.Labels.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.TCH2.Axes.Left.Labels.Shadow.Brush.Solid = True
        Me.TCH2.Axes.Left.Labels.Shadow.Brush.Visible = True
        Me.TCH2.Axes.Left.Title.Angle = 90
        Me.TCH2.Axes.Left.Title.Bevel.Outer = Steema.TeeChart.Drawing.BevelStyles.None
        Me.TCH2.Axes.Left.Title.Brush.Color = System.Drawing.Color.Silver
        Me.TCH2.Axes.Left.Title.Brush.Solid = True
        Me.TCH2.Axes.Left.Title.Brush.Visible = True
        Me.TCH2.Axes.Left.Title.Caption = "Resistance"
        Me.TCH2.Axes.Left.Title.Font.Bold = False
        Me.TCH2.Axes.Left.Title.Font.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TCH2.Axes.Left.Title.Font.Brush.Solid = True
        Me.TCH2.Axes.Left.Title.Font.Brush.Visible = True
        Me.TCH2.Axes.Left.Title.Font.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.TCH2.Axes.Left.Title.Font.Shadow.Brush.Solid = True
        Me.TCH2.Axes.Left.Title.Font.Shadow.Brush.Visible = True
        Me.TCH2.Axes.Left.Title.Font.Size = 11
        Me.TCH2.Axes.Left.Title.Font.SizeFloat = 11.0!
        Me.TCH2.Axes.Left.Title.ImageBevel.Brush.Color = System.Drawing.Color.LightGray
        Me.TCH2.Axes.Left.Title.ImageBevel.Brush.Solid = True
        Me.TCH2.Axes.Left.Title.ImageBevel.Brush.Visible = True
        Me.TCH2.Axes.Left.Title.Lines = New String() {"Resistance"}
        Me.TCH2.Axes.Left.Title.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.TCH2.Axes.Left.Title.Shadow.Brush.Solid = True
        Me.TCH2.Axes.Left.Title.Shadow.Brush.Visible = True
        Me.TCH2.Axes.Right.Labels.Bevel.Outer = Steema.TeeChart.Drawing.BevelStyles.None
        Me.TCH2.Axes.Right.Labels.Brush.Color = System.Drawing.Color.White
        Me.TCH2.Axes.Right.Labels.Brush.Solid = True
        Me.TCH2.Axes.Right.Labels.Brush.Visible = True
        Me.TCH2.Axes.Right.Labels.Font.Bold = False
        Me.TCH2.Axes.Right.Labels.Font.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TCH2.Axes.Right.Labels.Font.Brush.Solid = True
        Me.TCH2.Axes.Right.Labels.Font.Brush.Visible = True
        Me.TCH2.Axes.Right.Labels.Font.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.TCH2.Axes.Right.Labels.Font.Shadow.Brush.Solid = True
        Me.TCH2.Axes.Right.Labels.Font.Shadow.Brush.Visible = True
        Me.TCH2.Axes.Right.Labels.Font.Size = 9
        Me.TCH2.Axes.Right.Labels.Font.SizeFloat = 9.0!
        Me.TCH2.Axes.Right.Labels.ImageBevel.Brush.Color = System.Drawing.Color.LightGray
        Me.TCH2.Axes.Right.Labels.ImageBevel.Brush.Solid = True
        Me.TCH2.Axes.Right.Labels.ImageBevel.Brush.Visible = True
        Me.TCH2.Axes.Right.Labels.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.TCH2.Axes.Right.Labels.Shadow.Brush.Solid = True
        Me.TCH2.Axes.Right.Labels.Shadow.Brush.Visible = True
        Me.TCH2.Axes.Right.Title.Angle = 270
        Me.TCH2.Axes.Right.Title.Bevel.Outer = Steema.TeeChart.Drawing.BevelStyles.None
        Me.TCH2.Axes.Right.Title.Brush.Color = System.Drawing.Color.Silver
        Me.TCH2.Axes.Right.Title.Brush.Solid = True
        Me.TCH2.Axes.Right.Title.Brush.Visible = True
        Me.TCH2.Axes.Right.Title.Caption = "Temperatur"
        Me.TCH2.Axes.Right.Title.Font.Bold = False
        Me.TCH2.Axes.Right.Title.Font.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TCH2.Axes.Right.Title.Font.Brush.Solid = True
        Me.TCH2.Axes.Right.Title.Font.Brush.Visible = True
        Me.TCH2.Axes.Right.Title.Font.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.TCH2.Axes.Right.Title.Font.Shadow.Brush.Solid = True
        Me.TCH2.Axes.Right.Title.Font.Shadow.Brush.Visible = True
        Me.TCH2.Axes.Right.Title.Font.Size = 11
        Me.TCH2.Axes.Right.Title.Font.SizeFloat = 11.0!
        Me.TCH2.Axes.Right.Title.ImageBevel.Brush.Color = System.Drawing.Color.LightGray
        Me.TCH2.Axes.Right.Title.ImageBevel.Brush.Solid = True
        Me.TCH2.Axes.Right.Title.ImageBevel.Brush.Visible = True
        Me.TCH2.Axes.Right.Title.Lines = New String() {"Temperatur"}
        Me.TCH2.Axes.Right.Title.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.TCH2.Axes.Right.Title.Shadow.Brush.Solid = True
        Me.TCH2.Axes.Right.Title.Shadow.Brush.Visible = True
        Me.TCH2.Axes.Top.Labels.Bevel.Outer = Steema.TeeChart.Drawing.BevelStyles.None
        Me.TCH2.Axes.Top.Labels.Brush.Color = System.Drawing.Color.White
        Me.TCH2.Axes.Top.Labels.Brush.Solid = True
        Me.TCH2.Axes.Top.Labels.Brush.Visible = True
        Me.TCH2.Axes.Top.Labels.Font.Bold = False
        Me.TCH2.Axes.Top.Labels.Font.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TCH2.Axes.Top.Labels.Font.Brush.Solid = True
        Me.TCH2.Axes.Top.Labels.Font.Brush.Visible = True
        Me.TCH2.Axes.Top.Labels.Font.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.TCH2.Axes.Top.Labels.Font.Shadow.Brush.Solid = True
        Me.TCH2.Axes.Top.Labels.Font.Shadow.Brush.Visible = True
        Me.TCH2.Axes.Top.Labels.Font.Size = 9
        Me.TCH2.Axes.Top.Labels.Font.SizeFloat = 9.0!
        Me.TCH2.Axes.Top.Labels.ImageBevel.Brush.Color = System.Drawing.Color.LightGray
        Me.TCH2.Axes.Top.Labels.ImageBevel.Brush.Solid = True
        Me.TCH2.Axes.Top.Labels.ImageBevel.Brush.Visible = True
        Me.TCH2.Axes.Top.Labels.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.TCH2.Axes.Top.Labels.Shadow.Brush.Solid = True
        Me.TCH2.Axes.Top.Labels.Shadow.Brush.Visible = True
        Me.TCH2.Axes.Top.Title.Angle = 0
        Me.TCH2.Axes.Top.Title.Bevel.Outer = Steema.TeeChart.Drawing.BevelStyles.None
        Me.TCH2.Axes.Top.Title.Brush.Color = System.Drawing.Color.Silver
        Me.TCH2.Axes.Top.Title.Brush.Solid = True
        Me.TCH2.Axes.Top.Title.Brush.Visible = True
        Me.TCH2.Axes.Top.Title.Font.Bold = False
        Me.TCH2.Axes.Top.Title.Font.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TCH2.Axes.Top.Title.Font.Brush.Solid = True
        Me.TCH2.Axes.Top.Title.Font.Brush.Visible = True
        Me.TCH2.Axes.Top.Title.Font.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.TCH2.Axes.Top.Title.Font.Shadow.Brush.Solid = True
        Me.TCH2.Axes.Top.Title.Font.Shadow.Brush.Visible = True
        Me.TCH2.Axes.Top.Title.Font.Size = 11
        Me.TCH2.Axes.Top.Title.Font.SizeFloat = 11.0!
        Me.TCH2.Axes.Top.Title.ImageBevel.Brush.Color = System.Drawing.Color.LightGray
        Me.TCH2.Axes.Top.Title.ImageBevel.Brush.Solid = True
        Me.TCH2.Axes.Top.Title.ImageBevel.Brush.Visible = True
        Me.TCH2.Axes.Top.Title.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.TCH2.Axes.Top.Title.Shadow.Brush.Solid = True
        Me.TCH2.Axes.Top.Title.Shadow.Brush.Visible = True
        Me.TCH2.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TCH2, "TCH2")
        Me.TCH2.Footer.Bevel.Outer = Steema.TeeChart.Drawing.BevelStyles.None
        Me.TCH2.Footer.Brush.Color = System.Drawing.Color.Silver
        Me.TCH2.Footer.Brush.Solid = True
        Me.TCH2.Footer.Brush.Visible = True
        Me.TCH2.Footer.Font.Bold = False
        Me.TCH2.Footer.Font.Brush.Color = System.Drawing.Color.Red
        Me.TCH2.Footer.Font.Brush.Solid = True
        Me.TCH2.Footer.Font.Brush.Visible = True
        Me.TCH2.Footer.Font.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.TCH2.Footer.Font.Shadow.Brush.Solid = True
        Me.TCH2.Footer.Font.Shadow.Brush.Visible = True
        Me.TCH2.Footer.Font.Size = 8
        Me.TCH2.Footer.Font.SizeFloat = 8.0!
        Me.TCH2.Footer.ImageBevel.Brush.Color = System.Drawing.Color.LightGray
        Me.TCH2.Footer.ImageBevel.Brush.Solid = True
        Me.TCH2.Footer.ImageBevel.Brush.Visible = True
        Me.TCH2.Footer.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.TCH2.Footer.Shadow.Brush.Solid = True
        Me.TCH2.Footer.Shadow.Brush.Visible = True
        Me.TCH2.Header.Bevel.Outer = Steema.TeeChart.Drawing.BevelStyles.None
        Me.TCH2.Header.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TCH2.Header.Brush.Gradient.EndColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TCH2.Header.Brush.Gradient.MiddleColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TCH2.Header.Brush.Gradient.StartColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TCH2.Header.Brush.Gradient.UseMiddle = True
        Me.TCH2.Header.Brush.Solid = True
        Me.TCH2.Header.Brush.Visible = True
        Me.TCH2.Header.Font.Bold = False
        Me.TCH2.Header.Font.Brush.Color = System.Drawing.Color.Gray
        Me.TCH2.Header.Font.Brush.Solid = True
        Me.TCH2.Header.Font.Brush.Visible = True
        Me.TCH2.Header.Font.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.TCH2.Header.Font.Shadow.Brush.Solid = True
        Me.TCH2.Header.Font.Shadow.Brush.Visible = True
        Me.TCH2.Header.Font.Size = 12
        Me.TCH2.Header.Font.SizeFloat = 12.0!
        Me.TCH2.Header.ImageBevel.Brush.Color = System.Drawing.Color.LightGray
        Me.TCH2.Header.ImageBevel.Brush.Solid = True
        Me.TCH2.Header.ImageBevel.Brush.Visible = True
        Me.TCH2.Header.Lines = New String() {"Results"}
        Me.TCH2.Header.Shadow.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.TCH2.Header.Shadow.Brush.Solid = True
        Me.TCH2.Header.Shadow.Brush.Visible = True
        Me.TCH2.Legend.Alignment = Steema.TeeChart.LegendAlignments.Bottom
        Me.TCH2.Legend.Bevel.Outer = Steema.TeeChart.Drawing.BevelStyles.None
        Me.TCH2.Legend.Brush.Color = System.Drawing.Color.White
        Me.TCH2.Legend.Brush.Gradient.EndColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TCH2.Legend.Brush.Gradient.MiddleColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TCH2.Legend.Brush.Gradient.StartColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TCH2.Legend.Brush.Gradient.UseMiddle = True
        Me.TCH2.Legend.Brush.Solid = True
        Me.TCH2.Legend.Brush.Visible = True
        Me.TCH2.Legend.CheckBoxes = True
        Me.TCH2.Legend.Font.Bold = False
        Me.TCH2.Legend.Font.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TCH2.Legend.Font.Brush.Solid = True
        Me.TCH2.Legend.Font.Brush.Visible = True
        Me.TCH2.Legend.Font.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.TCH2.Legend.Font.Shadow.Brush.Solid = True
        Me.TCH2.Legend.Font.Shadow.Brush.Visible = True
        Me.TCH2.Legend.Font.Size = 9
        Me.TCH2.Legend.Font.SizeFloat = 9.0!
        Me.TCH2.Legend.ImageBevel.Brush.Color = System.Drawing.Color.LightGray
        Me.TCH2.Legend.ImageBevel.Brush.Solid = True
        Me.TCH2.Legend.ImageBevel.Brush.Visible = True
        Me.TCH2.Legend.LegendStyle = Steema.TeeChart.LegendStyles.Series
        Me.TCH2.Legend.Shadow.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TCH2.Legend.Shadow.Brush.Solid = True
        Me.TCH2.Legend.Shadow.Brush.Visible = True
        Me.TCH2.Legend.Symbol.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.TCH2.Legend.Symbol.Shadow.Brush.Solid = True
        Me.TCH2.Legend.Symbol.Shadow.Brush.Visible = True
        Me.TCH2.Legend.Title.Bevel.Outer = Steema.TeeChart.Drawing.BevelStyles.None
        Me.TCH2.Legend.Title.Brush.Color = System.Drawing.Color.White
        Me.TCH2.Legend.Title.Brush.Solid = True
        Me.TCH2.Legend.Title.Brush.Visible = True
        Me.TCH2.Legend.Title.Font.Bold = True
        Me.TCH2.Legend.Title.Font.Brush.Color = System.Drawing.Color.Black
        Me.TCH2.Legend.Title.Font.Brush.Solid = True
        Me.TCH2.Legend.Title.Font.Brush.Visible = True
        Me.TCH2.Legend.Title.Font.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.TCH2.Legend.Title.Font.Shadow.Brush.Solid = True
        Me.TCH2.Legend.Title.Font.Shadow.Brush.Visible = True
        Me.TCH2.Legend.Title.Font.Size = 8
        Me.TCH2.Legend.Title.Font.SizeFloat = 8.0!
        Me.TCH2.Legend.Title.ImageBevel.Brush.Color = System.Drawing.Color.LightGray
        Me.TCH2.Legend.Title.ImageBevel.Brush.Solid = True
        Me.TCH2.Legend.Title.ImageBevel.Brush.Visible = True
        Me.TCH2.Legend.Title.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.TCH2.Legend.Title.Shadow.Brush.Solid = True
        Me.TCH2.Legend.Title.Shadow.Brush.Visible = True
        Me.TCH2.Name = "TCH2"
        Me.TCH2.Panel.Bevel.Outer = Steema.TeeChart.Drawing.BevelStyles.Raised
        Me.TCH2.Panel.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TCH2.Panel.Brush.Solid = True
        Me.TCH2.Panel.Brush.Visible = True
        Me.TCH2.Panel.ImageBevel.Brush.Color = System.Drawing.Color.LightGray
        Me.TCH2.Panel.ImageBevel.Brush.Solid = True
        Me.TCH2.Panel.ImageBevel.Brush.Visible = True
        Me.TCH2.Panel.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.TCH2.Panel.Shadow.Brush.Solid = True
        Me.TCH2.Panel.Shadow.Brush.Visible = True
        Me.TCH2.Series.Add(Me.LResistor)
        Me.TCH2.Series.Add(Me.Ltemp)
        Me.TCH2.SubFooter.Bevel.Outer = Steema.TeeChart.Drawing.BevelStyles.None
        Me.TCH2.SubFooter.Brush.Color = System.Drawing.Color.Silver
        Me.TCH2.SubFooter.Brush.Solid = True
        Me.TCH2.SubFooter.Brush.Visible = True
        Me.TCH2.SubFooter.Font.Bold = False
        Me.TCH2.SubFooter.Font.Brush.Color = System.Drawing.Color.Red
        Me.TCH2.SubFooter.Font.Brush.Solid = True
        Me.TCH2.SubFooter.Font.Brush.Visible = True
        Me.TCH2.SubFooter.Font.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.TCH2.SubFooter.Font.Shadow.Brush.Solid = True
        Me.TCH2.SubFooter.Font.Shadow.Brush.Visible = True
        Me.TCH2.SubFooter.Font.Size = 8
        Me.TCH2.SubFooter.Font.SizeFloat = 8.0!
        Me.TCH2.SubFooter.ImageBevel.Brush.Color = System.Drawing.Color.LightGray
        Me.TCH2.SubFooter.ImageBevel.Brush.Solid = True
        Me.TCH2.SubFooter.ImageBevel.Brush.Visible = True
        Me.TCH2.SubFooter.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.TCH2.SubFooter.Shadow.Brush.Solid = True
        Me.TCH2.SubFooter.Shadow.Brush.Visible = True
        Me.TCH2.SubHeader.Bevel.Outer = Steema.TeeChart.Drawing.BevelStyles.None
        Me.TCH2.SubHeader.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TCH2.SubHeader.Brush.Solid = True
        Me.TCH2.SubHeader.Brush.Visible = True
        Me.TCH2.SubHeader.Font.Bold = False
        Me.TCH2.SubHeader.Font.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TCH2.SubHeader.Font.Brush.Solid = True
        Me.TCH2.SubHeader.Font.Brush.Visible = True
        Me.TCH2.SubHeader.Font.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.TCH2.SubHeader.Font.Shadow.Brush.Solid = True
        Me.TCH2.SubHeader.Font.Shadow.Brush.Visible = True
        Me.TCH2.SubHeader.Font.Size = 12
        Me.TCH2.SubHeader.Font.SizeFloat = 12.0!
        Me.TCH2.SubHeader.ImageBevel.Brush.Color = System.Drawing.Color.LightGray
        Me.TCH2.SubHeader.ImageBevel.Brush.Solid = True
        Me.TCH2.SubHeader.ImageBevel.Brush.Visible = True
        Me.TCH2.SubHeader.Shadow.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.TCH2.SubHeader.Shadow.Brush.Solid = True
        Me.TCH2.SubHeader.Shadow.Brush.Visible = True
        Me.TCH2.Walls.Back.Bevel.Outer = Steema.TeeChart.Drawing.BevelStyles.None
        Me.TCH2.Walls.Back.Brush.Color = System.Drawing.Color.Silver
        Me.TCH2.Walls.Back.Brush.Gradient.MiddleColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TCH2.Walls.Back.Brush.Solid = True
        Me.TCH2.Walls.Back.Brush.Visible = False
        Me.TCH2.Walls.Back.ImageBevel.Brush.Color = System.Drawing.Color.LightGray
        Me.TCH2.Walls.Back.ImageBevel.Brush.Solid = True
        Me.TCH2.Walls.Back.ImageBevel.Brush.Visible = True
        Me.TCH2.Walls.Back.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.TCH2.Walls.Back.Shadow.Brush.Solid = True
        Me.TCH2.Walls.Back.Shadow.Brush.Visible = True
        Me.TCH2.Walls.Bottom.Bevel.Outer = Steema.TeeChart.Drawing.BevelStyles.None
        Me.TCH2.Walls.Bottom.Brush.Color = System.Drawing.Color.White
        Me.TCH2.Walls.Bottom.Brush.Gradient.EndColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TCH2.Walls.Bottom.Brush.Gradient.MiddleColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TCH2.Walls.Bottom.Brush.Gradient.StartColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TCH2.Walls.Bottom.Brush.Gradient.UseMiddle = True
        Me.TCH2.Walls.Bottom.Brush.Solid = True
        Me.TCH2.Walls.Bottom.Brush.Visible = True
        Me.TCH2.Walls.Bottom.ImageBevel.Brush.Color = System.Drawing.Color.LightGray
        Me.TCH2.Walls.Bottom.ImageBevel.Brush.Solid = True
        Me.TCH2.Walls.Bottom.ImageBevel.Brush.Visible = True
        Me.TCH2.Walls.Bottom.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.TCH2.Walls.Bottom.Shadow.Brush.Solid = True
        Me.TCH2.Walls.Bottom.Shadow.Brush.Visible = True
        Me.TCH2.Walls.Bottom.Visible = False
        Me.TCH2.Walls.Left.Bevel.Outer = Steema.TeeChart.Drawing.BevelStyles.None
        Me.TCH2.Walls.Left.Brush.Color = System.Drawing.Color.LightYellow
        Me.TCH2.Walls.Left.Brush.Gradient.EndColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TCH2.Walls.Left.Brush.Gradient.MiddleColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TCH2.Walls.Left.Brush.Gradient.StartColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TCH2.Walls.Left.Brush.Gradient.UseMiddle = True
        Me.TCH2.Walls.Left.Brush.Solid = True
        Me.TCH2.Walls.Left.Brush.Visible = True
        Me.TCH2.Walls.Left.ImageBevel.Brush.Color = System.Drawing.Color.LightGray
        Me.TCH2.Walls.Left.ImageBevel.Brush.Solid = True
        Me.TCH2.Walls.Left.ImageBevel.Brush.Visible = True
        Me.TCH2.Walls.Left.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.TCH2.Walls.Left.Shadow.Brush.Solid = True
        Me.TCH2.Walls.Left.Shadow.Brush.Visible = True
        Me.TCH2.Walls.Left.Visible = False
        Me.TCH2.Walls.Right.Bevel.Outer = Steema.TeeChart.Drawing.BevelStyles.None
        Me.TCH2.Walls.Right.Brush.Color = System.Drawing.Color.LightYellow
        Me.TCH2.Walls.Right.Brush.Gradient.EndColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TCH2.Walls.Right.Brush.Gradient.MiddleColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TCH2.Walls.Right.Brush.Gradient.StartColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TCH2.Walls.Right.Brush.Gradient.UseMiddle = True
        Me.TCH2.Walls.Right.Brush.Solid = True
        Me.TCH2.Walls.Right.Brush.Visible = True
        Me.TCH2.Walls.Right.ImageBevel.Brush.Color = System.Drawing.Color.LightGray
        Me.TCH2.Walls.Right.ImageBevel.Brush.Solid = True
        Me.TCH2.Walls.Right.ImageBevel.Brush.Visible = True
        Me.TCH2.Walls.Right.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.TCH2.Walls.Right.Shadow.Brush.Solid = True
        Me.TCH2.Walls.Right.Shadow.Brush.Visible = True
        Me.TCH2.Zoom.Brush.Color = System.Drawing.Color.LightBlue
        Me.TCH2.Zoom.Brush.Solid = True
        Me.TCH2.Zoom.Brush.Visible = True
        '
        'LResistor
        '
        Me.LResistor.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(119, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.LResistor.Brush.Solid = True
        Me.LResistor.Brush.Visible = True
        Me.LResistor.Color = System.Drawing.Color.FromArgb(CType(CType(119, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.LResistor.ColorEach = False
        Me.LResistor.Legend.Bevel.Outer = Steema.TeeChart.Drawing.BevelStyles.None
        Me.LResistor.Legend.Brush.Color = System.Drawing.Color.White
        Me.LResistor.Legend.Brush.Solid = True
        Me.LResistor.Legend.Brush.Visible = True
        Me.LResistor.Legend.Font.Bold = False
        Me.LResistor.Legend.Font.Brush.Color = System.Drawing.Color.Black
        Me.LResistor.Legend.Font.Brush.Solid = True
        Me.LResistor.Legend.Font.Brush.Visible = True
        Me.LResistor.Legend.Font.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.LResistor.Legend.Font.Shadow.Brush.Solid = True
        Me.LResistor.Legend.Font.Shadow.Brush.Visible = True
        Me.LResistor.Legend.Font.Size = 8
        Me.LResistor.Legend.Font.SizeFloat = 8.0!
        Me.LResistor.Legend.ImageBevel.Brush.Color = System.Drawing.Color.LightGray
        Me.LResistor.Legend.ImageBevel.Brush.Solid = True
        Me.LResistor.Legend.ImageBevel.Brush.Visible = True
        Me.LResistor.Legend.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.LResistor.Legend.Shadow.Brush.Solid = True
        Me.LResistor.Legend.Shadow.Brush.Visible = True
        Me.LResistor.LinePen.Color = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LResistor.Marks.Arrow.Visible = False
        Me.LResistor.Marks.ArrowLength = 8
        Me.LResistor.Marks.Bevel.Outer = Steema.TeeChart.Drawing.BevelStyles.None
        Me.LResistor.Marks.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LResistor.Marks.Brush.Gradient.EndColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LResistor.Marks.Brush.Gradient.MiddleColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LResistor.Marks.Brush.Gradient.SigmaFocus = 0.0!
        Me.LResistor.Marks.Brush.Gradient.SigmaScale = 0.0!
        Me.LResistor.Marks.Brush.Gradient.StartColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LResistor.Marks.Brush.Solid = True
        Me.LResistor.Marks.Brush.Visible = True
        Me.LResistor.Marks.Font.Bold = False
        Me.LResistor.Marks.Font.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.LResistor.Marks.Font.Brush.Solid = True
        Me.LResistor.Marks.Font.Brush.Visible = True
        Me.LResistor.Marks.Font.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.LResistor.Marks.Font.Shadow.Brush.Solid = True
        Me.LResistor.Marks.Font.Shadow.Brush.Visible = True
        Me.LResistor.Marks.Font.Size = 8
        Me.LResistor.Marks.Font.SizeFloat = 8.0!
        Me.LResistor.Marks.ImageBevel.Brush.Color = System.Drawing.Color.LightGray
        Me.LResistor.Marks.ImageBevel.Brush.Solid = True
        Me.LResistor.Marks.ImageBevel.Brush.Visible = True
        Me.LResistor.Marks.Pen.Color = System.Drawing.Color.FromArgb(CType(CType(107, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.LResistor.Marks.Shadow.Brush.Color = System.Drawing.Color.Gray
        Me.LResistor.Marks.Shadow.Brush.Solid = True
        Me.LResistor.Marks.Shadow.Brush.Visible = True
        Me.LResistor.Marks.Symbol.Bevel.Outer = Steema.TeeChart.Drawing.BevelStyles.None
        Me.LResistor.Marks.Symbol.Brush.Color = System.Drawing.Color.White
        Me.LResistor.Marks.Symbol.Brush.Solid = True
        Me.LResistor.Marks.Symbol.Brush.Visible = True
        Me.LResistor.Marks.Symbol.ImageBevel.Brush.Color = System.Drawing.Color.LightGray
        Me.LResistor.Marks.Symbol.ImageBevel.Brush.Solid = True
        Me.LResistor.Marks.Symbol.ImageBevel.Brush.Visible = True
        Me.LResistor.Marks.Symbol.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.LResistor.Marks.Symbol.Shadow.Brush.Solid = True
        Me.LResistor.Marks.Symbol.Shadow.Brush.Visible = True
        Me.LResistor.Marks.TailParams.Align = Steema.TeeChart.Styles.TailAlignment.Automatic
        Me.LResistor.Marks.TailParams.CustomPointPos = CType(resources.GetObject("resource.CustomPointPos"), System.Drawing.PointF)
        Me.LResistor.Marks.TailParams.Margin = 0.0!
        Me.LResistor.Marks.TailParams.PointerHeight = 5.0R
        Me.LResistor.Marks.TailParams.PointerWidth = 8.0R
        Me.LResistor.OriginalCursor = System.Windows.Forms.Cursors.Default
        Me.LResistor.Pointer.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(119, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.LResistor.Pointer.Brush.Solid = True
        Me.LResistor.Pointer.Brush.Visible = True
        Me.LResistor.Pointer.SizeDouble = 0.0R
        Me.LResistor.Pointer.SizeUnits = Steema.TeeChart.Styles.PointerSizeUnits.Pixels
        Me.LResistor.Pointer.Visible = True
        resources.ApplyResources(Me.LResistor, "LResistor")
        Me.LResistor.UseExtendedNumRange = False
        Me.LResistor.XValues.DataMember = "X"
        Me.LResistor.XValues.Order = Steema.TeeChart.Styles.ValueListOrder.Ascending
        Me.LResistor.YValues.DataMember = "Y"
        '
        'Ltemp
        '
        Me.Ltemp.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.Ltemp.Brush.Solid = True
        Me.Ltemp.Brush.Visible = True
        Me.Ltemp.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.Ltemp.ColorEach = False
        Me.Ltemp.Legend.Bevel.Outer = Steema.TeeChart.Drawing.BevelStyles.None
        Me.Ltemp.Legend.Brush.Color = System.Drawing.Color.White
        Me.Ltemp.Legend.Brush.Solid = True
        Me.Ltemp.Legend.Brush.Visible = True
        Me.Ltemp.Legend.Font.Bold = False
        Me.Ltemp.Legend.Font.Brush.Color = System.Drawing.Color.Black
        Me.Ltemp.Legend.Font.Brush.Solid = True
        Me.Ltemp.Legend.Font.Brush.Visible = True
        Me.Ltemp.Legend.Font.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.Ltemp.Legend.Font.Shadow.Brush.Solid = True
        Me.Ltemp.Legend.Font.Shadow.Brush.Visible = True
        Me.Ltemp.Legend.Font.Size = 8
        Me.Ltemp.Legend.Font.SizeFloat = 8.0!
        Me.Ltemp.Legend.ImageBevel.Brush.Color = System.Drawing.Color.LightGray
        Me.Ltemp.Legend.ImageBevel.Brush.Solid = True
        Me.Ltemp.Legend.ImageBevel.Brush.Visible = True
        Me.Ltemp.Legend.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.Ltemp.Legend.Shadow.Brush.Solid = True
        Me.Ltemp.Legend.Shadow.Brush.Visible = True
        Me.Ltemp.LinePen.Color = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.Ltemp.Marks.Arrow.Visible = False
        Me.Ltemp.Marks.ArrowLength = 8
        Me.Ltemp.Marks.Bevel.Outer = Steema.TeeChart.Drawing.BevelStyles.None
        Me.Ltemp.Marks.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Ltemp.Marks.Brush.Gradient.EndColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Ltemp.Marks.Brush.Gradient.MiddleColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Ltemp.Marks.Brush.Gradient.SigmaFocus = 0.0!
        Me.Ltemp.Marks.Brush.Gradient.SigmaScale = 0.0!
        Me.Ltemp.Marks.Brush.Gradient.StartColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Ltemp.Marks.Brush.Solid = True
        Me.Ltemp.Marks.Brush.Visible = True
        Me.Ltemp.Marks.Font.Bold = False
        Me.Ltemp.Marks.Font.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.Ltemp.Marks.Font.Brush.Solid = True
        Me.Ltemp.Marks.Font.Brush.Visible = True
        Me.Ltemp.Marks.Font.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.Ltemp.Marks.Font.Shadow.Brush.Solid = True
        Me.Ltemp.Marks.Font.Shadow.Brush.Visible = True
        Me.Ltemp.Marks.Font.Size = 8
        Me.Ltemp.Marks.Font.SizeFloat = 8.0!
        Me.Ltemp.Marks.ImageBevel.Brush.Color = System.Drawing.Color.LightGray
        Me.Ltemp.Marks.ImageBevel.Brush.Solid = True
        Me.Ltemp.Marks.ImageBevel.Brush.Visible = True
        Me.Ltemp.Marks.Pen.Color = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.Ltemp.Marks.Shadow.Brush.Color = System.Drawing.Color.Gray
        Me.Ltemp.Marks.Shadow.Brush.Solid = True
        Me.Ltemp.Marks.Shadow.Brush.Visible = True
        Me.Ltemp.Marks.Symbol.Bevel.Outer = Steema.TeeChart.Drawing.BevelStyles.None
        Me.Ltemp.Marks.Symbol.Brush.Color = System.Drawing.Color.White
        Me.Ltemp.Marks.Symbol.Brush.Solid = True
        Me.Ltemp.Marks.Symbol.Brush.Visible = True
        Me.Ltemp.Marks.Symbol.ImageBevel.Brush.Color = System.Drawing.Color.LightGray
        Me.Ltemp.Marks.Symbol.ImageBevel.Brush.Solid = True
        Me.Ltemp.Marks.Symbol.ImageBevel.Brush.Visible = True
        Me.Ltemp.Marks.Symbol.Shadow.Brush.Color = System.Drawing.Color.DarkGray
        Me.Ltemp.Marks.Symbol.Shadow.Brush.Solid = True
        Me.Ltemp.Marks.Symbol.Shadow.Brush.Visible = True
        Me.Ltemp.Marks.TailParams.Align = Steema.TeeChart.Styles.TailAlignment.Automatic
        Me.Ltemp.Marks.TailParams.CustomPointPos = CType(resources.GetObject("resource.CustomPointPos1"), System.Drawing.PointF)
        Me.Ltemp.Marks.TailParams.Margin = 0.0!
        Me.Ltemp.Marks.TailParams.PointerHeight = 5.0R
        Me.Ltemp.Marks.TailParams.PointerWidth = 8.0R
        Me.Ltemp.OriginalCursor = System.Windows.Forms.Cursors.Default
        Me.Ltemp.Pointer.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.Ltemp.Pointer.Brush.Solid = True
        Me.Ltemp.Pointer.Brush.Visible = True
        Me.Ltemp.Pointer.SizeDouble = 0.0R
        Me.Ltemp.Pointer.SizeUnits = Steema.TeeChart.Styles.PointerSizeUnits.Pixels
        Me.Ltemp.Pointer.Visible = True
        resources.ApplyResources(Me.Ltemp, "Ltemp")
        Me.Ltemp.UseExtendedNumRange = False
        Me.Ltemp.VertAxis = Steema.TeeChart.Styles.VerticalAxis.Right
        Me.Ltemp.XValues.DataMember = "X"
        Me.Ltemp.XValues.Order = Steema.TeeChart.Styles.ValueListOrder.Ascending
        Me.Ltemp.YValues.DataMember = "Y"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSSl1, Me.TSSL2, Me.TSSLm, Me.TSSL3, Me.TSSL4})
        resources.ApplyResources(Me.StatusStrip1, "StatusStrip1")
        Me.StatusStrip1.Name = "StatusStrip1"
        '
        'TSSl1
        '
        Me.TSSl1.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.TSSl1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        resources.ApplyResources(Me.TSSl1, "TSSl1")
        Me.TSSl1.Name = "TSSl1"
        '
        'TSSL2
        '
        Me.TSSL2.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.TSSL2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.TSSL2.Name = "TSSL2"
        resources.ApplyResources(Me.TSSL2, "TSSL2")
        '
        'TSSLm
        '
        Me.TSSLm.Name = "TSSLm"
        resources.ApplyResources(Me.TSSLm, "TSSLm")
        Me.TSSLm.Spring = True
        '
        'TSSL3
        '
        Me.TSSL3.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.TSSL3.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.TSSL3.Name = "TSSL3"
        resources.ApplyResources(Me.TSSL3, "TSSL3")
        '
        'TSSL4
        '
        Me.TSSL4.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.TSSL4.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.TSSL4.Name = "TSSL4"
        resources.ApplyResources(Me.TSSL4, "TSSL4")
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSBEnde, Me.TSBLaden, Me.TSBSpeichern, Me.ToolStripSeparator3, Me.ToolStripButton3, Me.TSBLesen, Me.ToolStripSeparator2, Me.tslScanner, Me.TSCScanner, Me.TSBEnglisch, Me.TSBDeutsch})
        resources.ApplyResources(Me.ToolStrip1, "ToolStrip1")
        Me.ToolStrip1.Name = "ToolStrip1"
        '
        'TSBEnde
        '
        resources.ApplyResources(Me.TSBEnde, "TSBEnde")
        Me.TSBEnde.Name = "TSBEnde"
        '
        'TSBLaden
        '
        Me.TSBLaden.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSBLgerät, Me.TSBLdatei})
        resources.ApplyResources(Me.TSBLaden, "TSBLaden")
        Me.TSBLaden.Name = "TSBLaden"
        '
        'TSBLgerät
        '
        Me.TSBLgerät.Name = "TSBLgerät"
        resources.ApplyResources(Me.TSBLgerät, "TSBLgerät")
        '
        'TSBLdatei
        '
        resources.ApplyResources(Me.TSBLdatei, "TSBLdatei")
        Me.TSBLdatei.Name = "TSBLdatei"
        '
        'TSBSpeichern
        '
        Me.TSBSpeichern.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSBSGerät, Me.TSBSDatei})
        resources.ApplyResources(Me.TSBSpeichern, "TSBSpeichern")
        Me.TSBSpeichern.Name = "TSBSpeichern"
        '
        'TSBSGerät
        '
        Me.TSBSGerät.Name = "TSBSGerät"
        resources.ApplyResources(Me.TSBSGerät, "TSBSGerät")
        '
        'TSBSDatei
        '
        resources.ApplyResources(Me.TSBSDatei, "TSBSDatei")
        Me.TSBSDatei.Name = "TSBSDatei"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        '
        'ToolStripButton3
        '
        resources.ApplyResources(Me.ToolStripButton3, "ToolStripButton3")
        Me.ToolStripButton3.Name = "ToolStripButton3"
        '
        'TSBLesen
        '
        resources.ApplyResources(Me.TSBLesen, "TSBLesen")
        Me.TSBLesen.Name = "TSBLesen"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'tslScanner
        '
        Me.tslScanner.Name = "tslScanner"
        resources.ApplyResources(Me.tslScanner, "tslScanner")
        '
        'TSCScanner
        '
        Me.TSCScanner.Items.AddRange(New Object() {resources.GetString("TSCScanner.Items")})
        Me.TSCScanner.Name = "TSCScanner"
        resources.ApplyResources(Me.TSCScanner, "TSCScanner")
        '
        'TSBEnglisch
        '
        Me.TSBEnglisch.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.TSBEnglisch, "TSBEnglisch")
        Me.TSBEnglisch.Name = "TSBEnglisch"
        '
        'TSBDeutsch
        '
        Me.TSBDeutsch.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.TSBDeutsch, "TSBDeutsch")
        Me.TSBDeutsch.Name = "TSBDeutsch"
        '
        'SerialPort1
        '
        Me.SerialPort1.BaudRate = 38400
        Me.SerialPort1.PortName = "COM3"
        Me.SerialPort1.ReadTimeout = 200
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DToolStripMenuItem, Me.AnzeigeToolStripMenuItem, Me.ToolStripMenuItem1})
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'DToolStripMenuItem
        '
        resources.ApplyResources(Me.DToolStripMenuItem, "DToolStripMenuItem")
        Me.DToolStripMenuItem.Name = "DToolStripMenuItem"
        '
        'AnzeigeToolStripMenuItem
        '
        Me.AnzeigeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MMEAS, Me.MSTAT, Me.MMSET, Me.MUCORR, Me.MSYST})
        Me.AnzeigeToolStripMenuItem.Name = "AnzeigeToolStripMenuItem"
        resources.ApplyResources(Me.AnzeigeToolStripMenuItem, "AnzeigeToolStripMenuItem")
        '
        'MMEAS
        '
        Me.MMEAS.Name = "MMEAS"
        resources.ApplyResources(Me.MMEAS, "MMEAS")
        '
        'MSTAT
        '
        Me.MSTAT.Name = "MSTAT"
        resources.ApplyResources(Me.MSTAT, "MSTAT")
        '
        'MMSET
        '
        Me.MMSET.Name = "MMSET"
        resources.ApplyResources(Me.MMSET, "MMSET")
        '
        'MUCORR
        '
        Me.MUCORR.Name = "MUCORR"
        resources.ApplyResources(Me.MUCORR, "MUCORR")
        '
        'MSYST
        '
        Me.MSYST.Name = "MSYST"
        resources.ApplyResources(Me.MSYST, "MSYST")
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DatenbankverbindungToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        '
        'DatenbankverbindungToolStripMenuItem
        '
        Me.DatenbankverbindungToolStripMenuItem.Name = "DatenbankverbindungToolStripMenuItem"
        resources.ApplyResources(Me.DatenbankverbindungToolStripMenuItem, "DatenbankverbindungToolStripMenuItem")
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TPMeas)
        Me.TabControl1.Controls.Add(Me.TBMSetup)
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'TPMeas
        '
        Me.TPMeas.Controls.Add(Me.SplitContainer1)
        Me.TPMeas.Controls.Add(Me.Panel1)
        Me.TPMeas.Controls.Add(Me.ToolStrip3)
        resources.ApplyResources(Me.TPMeas, "TPMeas")
        Me.TPMeas.Name = "TPMeas"
        Me.TPMeas.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TLP4)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel4)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'TLP4
        '
        resources.ApplyResources(Me.TLP4, "TLP4")
        Me.TLP4.Controls.Add(Me.TBPart, 1, 0)
        Me.TLP4.Controls.Add(Me.Label10, 0, 1)
        Me.TLP4.Controls.Add(Me.LBOperator, 0, 2)
        Me.TLP4.Controls.Add(Me.Label22, 0, 0)
        Me.TLP4.Controls.Add(Me.Label9, 0, 3)
        Me.TLP4.Controls.Add(Me.TBTester, 1, 3)
        Me.TLP4.Controls.Add(Me.Label23, 0, 4)
        Me.TLP4.Controls.Add(Me.Label18, 0, 5)
        Me.TLP4.Controls.Add(Me.TB2SN, 1, 5)
        Me.TLP4.Controls.Add(Me.Label36, 5, 0)
        Me.TLP4.Controls.Add(Me.Label24, 5, 1)
        Me.TLP4.Controls.Add(Me.LBMinAbw, 5, 4)
        Me.TLP4.Controls.Add(Me.LBMaxAbw, 5, 5)
        Me.TLP4.Controls.Add(Me.TBMaxAbw, 6, 5)
        Me.TLP4.Controls.Add(Me.TBMinAbw, 6, 4)
        Me.TLP4.Controls.Add(Me.TBTrdel, 6, 1)
        Me.TLP4.Controls.Add(Me.CBTrig, 6, 0)
        Me.TLP4.Controls.Add(Me.CBComp, 3, 0)
        Me.TLP4.Controls.Add(Me.Label38, 2, 0)
        Me.TLP4.Controls.Add(Me.Label45, 2, 5)
        Me.TLP4.Controls.Add(Me.TBMaxWert, 3, 5)
        Me.TLP4.Controls.Add(Me.Label12, 4, 5)
        Me.TLP4.Controls.Add(Me.Label13, 4, 4)
        Me.TLP4.Controls.Add(Me.TBMinWert, 3, 4)
        Me.TLP4.Controls.Add(Me.Label44, 2, 4)
        Me.TLP4.Controls.Add(Me.Label20, 2, 3)
        Me.TLP4.Controls.Add(Me.TBNom, 3, 3)
        Me.TLP4.Controls.Add(Me.Label14, 4, 3)
        Me.TLP4.Controls.Add(Me.Label27, 2, 2)
        Me.TLP4.Controls.Add(Me.CBMode, 3, 2)
        Me.TLP4.Controls.Add(Me.Label41, 2, 1)
        Me.TLP4.Controls.Add(Me.CBSpeed, 3, 1)
        Me.TLP4.Controls.Add(Me.CBRange, 6, 2)
        Me.TLP4.Controls.Add(Me.Label39, 5, 2)
        Me.TLP4.Controls.Add(Me.CBbatch, 1, 1)
        Me.TLP4.Controls.Add(Me.CBOper, 1, 2)
        Me.TLP4.Controls.Add(Me.CBFixture, 1, 4)
        Me.TLP4.Controls.Add(Me.LBMinEh, 7, 4)
        Me.TLP4.Controls.Add(Me.LBMaxEh, 7, 5)
        Me.TLP4.Name = "TLP4"
        '
        'TBPart
        '
        resources.ApplyResources(Me.TBPart, "TBPart")
        Me.TBPart.BackColor = System.Drawing.Color.LightSkyBlue
        Me.TBPart.Name = "TBPart"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'LBOperator
        '
        resources.ApplyResources(Me.LBOperator, "LBOperator")
        Me.LBOperator.Name = "LBOperator"
        '
        'Label22
        '
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.Name = "Label22"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'TBTester
        '
        resources.ApplyResources(Me.TBTester, "TBTester")
        Me.TBTester.BackColor = System.Drawing.Color.LightSkyBlue
        Me.TBTester.Name = "TBTester"
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.Name = "Label23"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'TB2SN
        '
        resources.ApplyResources(Me.TB2SN, "TB2SN")
        Me.TB2SN.BackColor = System.Drawing.Color.LightSkyBlue
        Me.TB2SN.Name = "TB2SN"
        '
        'Label36
        '
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.Name = "Label36"
        '
        'Label24
        '
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.Name = "Label24"
        '
        'LBMinAbw
        '
        resources.ApplyResources(Me.LBMinAbw, "LBMinAbw")
        Me.LBMinAbw.Name = "LBMinAbw"
        '
        'LBMaxAbw
        '
        resources.ApplyResources(Me.LBMaxAbw, "LBMaxAbw")
        Me.LBMaxAbw.Name = "LBMaxAbw"
        '
        'TBMaxAbw
        '
        resources.ApplyResources(Me.TBMaxAbw, "TBMaxAbw")
        Me.TBMaxAbw.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.TBMaxAbw.Name = "TBMaxAbw"
        '
        'TBMinAbw
        '
        resources.ApplyResources(Me.TBMinAbw, "TBMinAbw")
        Me.TBMinAbw.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.TBMinAbw.Name = "TBMinAbw"
        '
        'TBTrdel
        '
        resources.ApplyResources(Me.TBTrdel, "TBTrdel")
        Me.TBTrdel.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.TBTrdel.Name = "TBTrdel"
        '
        'CBTrig
        '
        resources.ApplyResources(Me.CBTrig, "CBTrig")
        Me.CBTrig.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CBTrig.FormattingEnabled = True
        Me.CBTrig.Items.AddRange(New Object() {resources.GetString("CBTrig.Items"), resources.GetString("CBTrig.Items1")})
        Me.CBTrig.Name = "CBTrig"
        '
        'CBComp
        '
        resources.ApplyResources(Me.CBComp, "CBComp")
        Me.CBComp.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CBComp.FormattingEnabled = True
        Me.CBComp.Items.AddRange(New Object() {resources.GetString("CBComp.Items"), resources.GetString("CBComp.Items1")})
        Me.CBComp.Name = "CBComp"
        '
        'Label38
        '
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.Name = "Label38"
        '
        'Label45
        '
        resources.ApplyResources(Me.Label45, "Label45")
        Me.Label45.Name = "Label45"
        '
        'TBMaxWert
        '
        resources.ApplyResources(Me.TBMaxWert, "TBMaxWert")
        Me.TBMaxWert.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.TBMaxWert.Name = "TBMaxWert"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'TBMinWert
        '
        resources.ApplyResources(Me.TBMinWert, "TBMinWert")
        Me.TBMinWert.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.TBMinWert.Name = "TBMinWert"
        '
        'Label44
        '
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.Name = "Label44"
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Name = "Label20"
        '
        'TBNom
        '
        resources.ApplyResources(Me.TBNom, "TBNom")
        Me.TBNom.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.TBNom.Name = "TBNom"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Name = "Label14"
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.Name = "Label27"
        '
        'CBMode
        '
        resources.ApplyResources(Me.CBMode, "CBMode")
        Me.CBMode.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CBMode.FormattingEnabled = True
        Me.CBMode.Items.AddRange(New Object() {resources.GetString("CBMode.Items"), resources.GetString("CBMode.Items1"), resources.GetString("CBMode.Items2")})
        Me.CBMode.Name = "CBMode"
        '
        'Label41
        '
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.Name = "Label41"
        '
        'CBSpeed
        '
        resources.ApplyResources(Me.CBSpeed, "CBSpeed")
        Me.CBSpeed.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CBSpeed.FormattingEnabled = True
        Me.CBSpeed.Items.AddRange(New Object() {resources.GetString("CBSpeed.Items"), resources.GetString("CBSpeed.Items1"), resources.GetString("CBSpeed.Items2")})
        Me.CBSpeed.Name = "CBSpeed"
        '
        'CBRange
        '
        resources.ApplyResources(Me.CBRange, "CBRange")
        Me.CBRange.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CBRange.FormattingEnabled = True
        Me.CBRange.Name = "CBRange"
        '
        'Label39
        '
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.Name = "Label39"
        '
        'CBbatch
        '
        resources.ApplyResources(Me.CBbatch, "CBbatch")
        Me.CBbatch.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CBbatch.FormattingEnabled = True
        Me.CBbatch.Name = "CBbatch"
        '
        'CBOper
        '
        resources.ApplyResources(Me.CBOper, "CBOper")
        Me.CBOper.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CBOper.FormattingEnabled = True
        Me.CBOper.Name = "CBOper"
        '
        'CBFixture
        '
        resources.ApplyResources(Me.CBFixture, "CBFixture")
        Me.CBFixture.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CBFixture.FormattingEnabled = True
        Me.CBFixture.Name = "CBFixture"
        '
        'LBMinEh
        '
        resources.ApplyResources(Me.LBMinEh, "LBMinEh")
        Me.LBMinEh.Name = "LBMinEh"
        '
        'LBMaxEh
        '
        resources.ApplyResources(Me.LBMaxEh, "LBMaxEh")
        Me.LBMaxEh.Name = "LBMaxEh"
        '
        'TableLayoutPanel4
        '
        resources.ApplyResources(Me.TableLayoutPanel4, "TableLayoutPanel4")
        Me.TableLayoutPanel4.Controls.Add(Me.Label28, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label7, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label35, 1, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.LBPrim, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.LBTemp, 1, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.LBEh, 4, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label31, 4, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.LBHigh, 3, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.LBPass, 2, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.LBLow, 1, 5)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        '
        'Label28
        '
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.Name = "Label28"
        Me.TableLayoutPanel4.SetRowSpan(Me.Label28, 2)
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        Me.TableLayoutPanel4.SetRowSpan(Me.Label7, 2)
        '
        'Label35
        '
        resources.ApplyResources(Me.Label35, "Label35")
        Me.TableLayoutPanel4.SetColumnSpan(Me.Label35, 3)
        Me.Label35.Name = "Label35"
        '
        'LBPrim
        '
        resources.ApplyResources(Me.LBPrim, "LBPrim")
        Me.LBPrim.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TableLayoutPanel4.SetColumnSpan(Me.LBPrim, 3)
        Me.LBPrim.ForeColor = System.Drawing.Color.Lime
        Me.LBPrim.Name = "LBPrim"
        Me.TableLayoutPanel4.SetRowSpan(Me.LBPrim, 2)
        '
        'LBTemp
        '
        resources.ApplyResources(Me.LBTemp, "LBTemp")
        Me.LBTemp.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TableLayoutPanel4.SetColumnSpan(Me.LBTemp, 3)
        Me.LBTemp.ForeColor = System.Drawing.Color.Lime
        Me.LBTemp.Name = "LBTemp"
        Me.TableLayoutPanel4.SetRowSpan(Me.LBTemp, 2)
        '
        'LBEh
        '
        resources.ApplyResources(Me.LBEh, "LBEh")
        Me.LBEh.Name = "LBEh"
        Me.TableLayoutPanel4.SetRowSpan(Me.LBEh, 2)
        '
        'Label31
        '
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.Name = "Label31"
        Me.TableLayoutPanel4.SetRowSpan(Me.Label31, 2)
        '
        'LBHigh
        '
        resources.ApplyResources(Me.LBHigh, "LBHigh")
        Me.LBHigh.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.LBHigh.ForeColor = System.Drawing.SystemColors.InfoText
        Me.LBHigh.Name = "LBHigh"
        '
        'LBPass
        '
        resources.ApplyResources(Me.LBPass, "LBPass")
        Me.LBPass.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.LBPass.ForeColor = System.Drawing.SystemColors.InfoText
        Me.LBPass.Name = "LBPass"
        '
        'LBLow
        '
        resources.ApplyResources(Me.LBLow, "LBLow")
        Me.LBLow.BackColor = System.Drawing.Color.DimGray
        Me.LBLow.ForeColor = System.Drawing.SystemColors.InfoText
        Me.LBLow.Name = "LBLow"
        '
        'ToolStrip3
        '
        Me.ToolStrip3.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSB2Start, Me.TSB2Stop, Me.TSLStatus, Me.TSBStatus, Me.ToolStripSeparator1, Me.ToolStripTextBox1, Me.TSB2Export, Me.TSB2Trigger, Me.TSBSchreiben})
        resources.ApplyResources(Me.ToolStrip3, "ToolStrip3")
        Me.ToolStrip3.Name = "ToolStrip3"
        '
        'TSB2Start
        '
        resources.ApplyResources(Me.TSB2Start, "TSB2Start")
        Me.TSB2Start.Name = "TSB2Start"
        '
        'TSB2Stop
        '
        resources.ApplyResources(Me.TSB2Stop, "TSB2Stop")
        Me.TSB2Stop.Name = "TSB2Stop"
        '
        'TSLStatus
        '
        Me.TSLStatus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSLStatus.Name = "TSLStatus"
        resources.ApplyResources(Me.TSLStatus, "TSLStatus")
        '
        'TSBStatus
        '
        Me.TSBStatus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.TSBStatus, "TSBStatus")
        Me.TSBStatus.Name = "TSBStatus"
        '
        'ToolStripSeparator1
        '
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        resources.ApplyResources(Me.ToolStripTextBox1, "ToolStripTextBox1")
        '
        'TSB2Export
        '
        resources.ApplyResources(Me.TSB2Export, "TSB2Export")
        Me.TSB2Export.Name = "TSB2Export"
        '
        'TSB2Trigger
        '
        resources.ApplyResources(Me.TSB2Trigger, "TSB2Trigger")
        Me.TSB2Trigger.Name = "TSB2Trigger"
        '
        'TSBSchreiben
        '
        Me.TSBSchreiben.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.TSBSchreiben, "TSBSchreiben")
        Me.TSBSchreiben.Name = "TSBSchreiben"
        '
        'TBMSetup
        '
        Me.TBMSetup.Controls.Add(Me.TableLayoutPanel6)
        Me.TBMSetup.Controls.Add(Me.GroupBox15)
        resources.ApplyResources(Me.TBMSetup, "TBMSetup")
        Me.TBMSetup.Name = "TBMSetup"
        Me.TBMSetup.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.TableLayoutPanel6, "TableLayoutPanel6")
        Me.TableLayoutPanel6.Controls.Add(Me.Label42, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.TBAver, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.CB2Short, 4, 5)
        Me.TableLayoutPanel6.Controls.Add(Me.CB2comp, 4, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.CB4Stats, 4, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.CB4Speed, 4, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.CB4Range, 4, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.Label58, 3, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.Label4, 3, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.Label5, 3, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.Label51, 3, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.Label59, 3, 5)
        Me.TableLayoutPanel6.Controls.Add(Me.CB4Trig, 1, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.Label52, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.Label74, 2, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.TB4Delay, 1, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.Label54, 0, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.CBTrigEdge, 1, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.Label43, 0, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.CBHandler, 1, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.Label56, 0, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.TBPulswidth, 1, 5)
        Me.TableLayoutPanel6.Controls.Add(Me.Label61, 0, 5)
        Me.TableLayoutPanel6.Controls.Add(Me.Label73, 2, 5)
        Me.TableLayoutPanel6.Controls.Add(Me.TBStation, 1, 6)
        Me.TableLayoutPanel6.Controls.Add(Me.Label57, 0, 6)
        Me.TableLayoutPanel6.Controls.Add(Me.Label3, 3, 6)
        Me.TableLayoutPanel6.Controls.Add(Me.CBLoad, 4, 6)
        Me.TableLayoutPanel6.Controls.Add(Me.Label2, 6, 5)
        Me.TableLayoutPanel6.Controls.Add(Me.TB4MaxAbw, 7, 5)
        Me.TableLayoutPanel6.Controls.Add(Me.LB4MaxDev, 8, 5)
        Me.TableLayoutPanel6.Controls.Add(Me.Label1, 6, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.TB4MinAbw, 7, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.LB4MinDev, 8, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.Label63, 6, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.TB4MaxWert, 7, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.Label66, 8, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.Label62, 6, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.TB4MinWert, 7, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.Label65, 8, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.Label60, 6, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.TB4Nom, 7, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.Label64, 8, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.Label53, 6, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.CB2Mode, 7, 0)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        '
        'Label42
        '
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.Name = "Label42"
        '
        'TBAver
        '
        resources.ApplyResources(Me.TBAver, "TBAver")
        Me.TBAver.BackColor = System.Drawing.Color.LightSkyBlue
        Me.TBAver.Name = "TBAver"
        '
        'CB2Short
        '
        resources.ApplyResources(Me.CB2Short, "CB2Short")
        Me.CB2Short.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CB2Short.FormattingEnabled = True
        Me.CB2Short.Items.AddRange(New Object() {resources.GetString("CB2Short.Items"), resources.GetString("CB2Short.Items1"), resources.GetString("CB2Short.Items2")})
        Me.CB2Short.Name = "CB2Short"
        '
        'CB2comp
        '
        resources.ApplyResources(Me.CB2comp, "CB2comp")
        Me.CB2comp.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CB2comp.FormattingEnabled = True
        Me.CB2comp.Items.AddRange(New Object() {resources.GetString("CB2comp.Items"), resources.GetString("CB2comp.Items1")})
        Me.CB2comp.Name = "CB2comp"
        '
        'CB4Stats
        '
        resources.ApplyResources(Me.CB4Stats, "CB4Stats")
        Me.CB4Stats.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CB4Stats.FormattingEnabled = True
        Me.CB4Stats.Items.AddRange(New Object() {resources.GetString("CB4Stats.Items"), resources.GetString("CB4Stats.Items1")})
        Me.CB4Stats.Name = "CB4Stats"
        '
        'CB4Speed
        '
        resources.ApplyResources(Me.CB4Speed, "CB4Speed")
        Me.CB4Speed.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CB4Speed.FormattingEnabled = True
        Me.CB4Speed.Items.AddRange(New Object() {resources.GetString("CB4Speed.Items"), resources.GetString("CB4Speed.Items1"), resources.GetString("CB4Speed.Items2")})
        Me.CB4Speed.Name = "CB4Speed"
        '
        'CB4Range
        '
        resources.ApplyResources(Me.CB4Range, "CB4Range")
        Me.CB4Range.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CB4Range.Name = "CB4Range"
        '
        'Label58
        '
        resources.ApplyResources(Me.Label58, "Label58")
        Me.Label58.Name = "Label58"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'Label51
        '
        resources.ApplyResources(Me.Label51, "Label51")
        Me.Label51.Name = "Label51"
        '
        'Label59
        '
        resources.ApplyResources(Me.Label59, "Label59")
        Me.Label59.Name = "Label59"
        '
        'CB4Trig
        '
        resources.ApplyResources(Me.CB4Trig, "CB4Trig")
        Me.CB4Trig.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CB4Trig.FormattingEnabled = True
        Me.CB4Trig.Items.AddRange(New Object() {resources.GetString("CB4Trig.Items"), resources.GetString("CB4Trig.Items1")})
        Me.CB4Trig.Name = "CB4Trig"
        '
        'Label52
        '
        resources.ApplyResources(Me.Label52, "Label52")
        Me.Label52.Name = "Label52"
        '
        'Label74
        '
        resources.ApplyResources(Me.Label74, "Label74")
        Me.Label74.Name = "Label74"
        '
        'TB4Delay
        '
        resources.ApplyResources(Me.TB4Delay, "TB4Delay")
        Me.TB4Delay.BackColor = System.Drawing.Color.LightSkyBlue
        Me.TB4Delay.Name = "TB4Delay"
        '
        'Label54
        '
        resources.ApplyResources(Me.Label54, "Label54")
        Me.Label54.Name = "Label54"
        '
        'CBTrigEdge
        '
        resources.ApplyResources(Me.CBTrigEdge, "CBTrigEdge")
        Me.CBTrigEdge.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CBTrigEdge.FormattingEnabled = True
        Me.CBTrigEdge.Items.AddRange(New Object() {resources.GetString("CBTrigEdge.Items"), resources.GetString("CBTrigEdge.Items1")})
        Me.CBTrigEdge.Name = "CBTrigEdge"
        '
        'Label43
        '
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Label43.Name = "Label43"
        '
        'CBHandler
        '
        resources.ApplyResources(Me.CBHandler, "CBHandler")
        Me.CBHandler.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CBHandler.FormattingEnabled = True
        Me.CBHandler.Items.AddRange(New Object() {resources.GetString("CBHandler.Items"), resources.GetString("CBHandler.Items1"), resources.GetString("CBHandler.Items2")})
        Me.CBHandler.Name = "CBHandler"
        '
        'Label56
        '
        resources.ApplyResources(Me.Label56, "Label56")
        Me.Label56.Name = "Label56"
        '
        'TBPulswidth
        '
        resources.ApplyResources(Me.TBPulswidth, "TBPulswidth")
        Me.TBPulswidth.BackColor = System.Drawing.Color.LightSkyBlue
        Me.TBPulswidth.Name = "TBPulswidth"
        '
        'Label61
        '
        resources.ApplyResources(Me.Label61, "Label61")
        Me.Label61.Name = "Label61"
        '
        'Label73
        '
        resources.ApplyResources(Me.Label73, "Label73")
        Me.Label73.Name = "Label73"
        '
        'TBStation
        '
        resources.ApplyResources(Me.TBStation, "TBStation")
        Me.TBStation.BackColor = System.Drawing.Color.LightSkyBlue
        Me.TBStation.Name = "TBStation"
        '
        'Label57
        '
        resources.ApplyResources(Me.Label57, "Label57")
        Me.Label57.Name = "Label57"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'CBLoad
        '
        resources.ApplyResources(Me.CBLoad, "CBLoad")
        Me.CBLoad.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CBLoad.FormattingEnabled = True
        Me.CBLoad.Items.AddRange(New Object() {resources.GetString("CBLoad.Items"), resources.GetString("CBLoad.Items1")})
        Me.CBLoad.Name = "CBLoad"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'TB4MaxAbw
        '
        resources.ApplyResources(Me.TB4MaxAbw, "TB4MaxAbw")
        Me.TB4MaxAbw.BackColor = System.Drawing.Color.LightSkyBlue
        Me.TB4MaxAbw.Name = "TB4MaxAbw"
        '
        'LB4MaxDev
        '
        resources.ApplyResources(Me.LB4MaxDev, "LB4MaxDev")
        Me.LB4MaxDev.Name = "LB4MaxDev"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'TB4MinAbw
        '
        resources.ApplyResources(Me.TB4MinAbw, "TB4MinAbw")
        Me.TB4MinAbw.BackColor = System.Drawing.Color.LightSkyBlue
        Me.TB4MinAbw.Name = "TB4MinAbw"
        '
        'LB4MinDev
        '
        resources.ApplyResources(Me.LB4MinDev, "LB4MinDev")
        Me.LB4MinDev.Name = "LB4MinDev"
        '
        'Label63
        '
        resources.ApplyResources(Me.Label63, "Label63")
        Me.Label63.Name = "Label63"
        '
        'TB4MaxWert
        '
        resources.ApplyResources(Me.TB4MaxWert, "TB4MaxWert")
        Me.TB4MaxWert.BackColor = System.Drawing.Color.LightSkyBlue
        Me.TB4MaxWert.Name = "TB4MaxWert"
        '
        'Label66
        '
        resources.ApplyResources(Me.Label66, "Label66")
        Me.Label66.Name = "Label66"
        '
        'Label62
        '
        resources.ApplyResources(Me.Label62, "Label62")
        Me.Label62.Name = "Label62"
        '
        'TB4MinWert
        '
        resources.ApplyResources(Me.TB4MinWert, "TB4MinWert")
        Me.TB4MinWert.BackColor = System.Drawing.Color.LightSkyBlue
        Me.TB4MinWert.Name = "TB4MinWert"
        '
        'Label65
        '
        resources.ApplyResources(Me.Label65, "Label65")
        Me.Label65.Name = "Label65"
        '
        'Label60
        '
        resources.ApplyResources(Me.Label60, "Label60")
        Me.Label60.Name = "Label60"
        '
        'TB4Nom
        '
        resources.ApplyResources(Me.TB4Nom, "TB4Nom")
        Me.TB4Nom.BackColor = System.Drawing.Color.LightSkyBlue
        Me.TB4Nom.Name = "TB4Nom"
        '
        'Label64
        '
        resources.ApplyResources(Me.Label64, "Label64")
        Me.Label64.Name = "Label64"
        '
        'Label53
        '
        resources.ApplyResources(Me.Label53, "Label53")
        Me.Label53.Name = "Label53"
        '
        'CB2Mode
        '
        resources.ApplyResources(Me.CB2Mode, "CB2Mode")
        Me.CB2Mode.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CB2Mode.FormattingEnabled = True
        Me.CB2Mode.Items.AddRange(New Object() {resources.GetString("CB2Mode.Items"), resources.GetString("CB2Mode.Items1"), resources.GetString("CB2Mode.Items2")})
        Me.CB2Mode.Name = "CB2Mode"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.TableLayoutPanel2)
        Me.GroupBox15.Controls.Add(Me.StatusStrip2)
        Me.GroupBox15.Controls.Add(Me.ToolStrip2)
        resources.ApplyResources(Me.GroupBox15, "GroupBox15")
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.TabStop = False
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.LightGray
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.Controls.Add(Me.Label21, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label30, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label32, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label33, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label34, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label37, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.TBCalNum1, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TBCalNum2, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TBCalMax1, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TBCalMean, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TBCalMax2, 3, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TBCalLim1, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.TBCalLim2, 3, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.TBCalLim3, 4, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.TBCalLim4, 5, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.TBCAlMin1, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.TBCalMin2, 3, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label15, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.TBCalDev1, 1, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.TBCaldev2, 3, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Label16, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label19, 2, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label25, 2, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label26, 2, 5)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.Name = "Label21"
        '
        'Label30
        '
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.Name = "Label30"
        '
        'Label32
        '
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.Name = "Label32"
        '
        'Label33
        '
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.Name = "Label33"
        '
        'Label34
        '
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.Name = "Label34"
        '
        'Label37
        '
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.Name = "Label37"
        '
        'TBCalNum1
        '
        resources.ApplyResources(Me.TBCalNum1, "TBCalNum1")
        Me.TBCalNum1.Name = "TBCalNum1"
        '
        'TBCalNum2
        '
        resources.ApplyResources(Me.TBCalNum2, "TBCalNum2")
        Me.TBCalNum2.Name = "TBCalNum2"
        '
        'TBCalMax1
        '
        resources.ApplyResources(Me.TBCalMax1, "TBCalMax1")
        Me.TBCalMax1.Name = "TBCalMax1"
        '
        'TBCalMean
        '
        resources.ApplyResources(Me.TBCalMean, "TBCalMean")
        Me.TBCalMean.Name = "TBCalMean"
        '
        'TBCalMax2
        '
        resources.ApplyResources(Me.TBCalMax2, "TBCalMax2")
        Me.TBCalMax2.Name = "TBCalMax2"
        '
        'TBCalLim1
        '
        resources.ApplyResources(Me.TBCalLim1, "TBCalLim1")
        Me.TBCalLim1.Name = "TBCalLim1"
        '
        'TBCalLim2
        '
        resources.ApplyResources(Me.TBCalLim2, "TBCalLim2")
        Me.TBCalLim2.Name = "TBCalLim2"
        '
        'TBCalLim3
        '
        resources.ApplyResources(Me.TBCalLim3, "TBCalLim3")
        Me.TBCalLim3.Name = "TBCalLim3"
        '
        'TBCalLim4
        '
        resources.ApplyResources(Me.TBCalLim4, "TBCalLim4")
        Me.TBCalLim4.Name = "TBCalLim4"
        '
        'TBCAlMin1
        '
        resources.ApplyResources(Me.TBCAlMin1, "TBCAlMin1")
        Me.TBCAlMin1.Name = "TBCAlMin1"
        '
        'TBCalMin2
        '
        resources.ApplyResources(Me.TBCalMin2, "TBCalMin2")
        Me.TBCalMin2.Name = "TBCalMin2"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        '
        'TBCalDev1
        '
        resources.ApplyResources(Me.TBCalDev1, "TBCalDev1")
        Me.TBCalDev1.Name = "TBCalDev1"
        '
        'TBCaldev2
        '
        resources.ApplyResources(Me.TBCaldev2, "TBCaldev2")
        Me.TBCaldev2.Name = "TBCaldev2"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Name = "Label19"
        '
        'Label25
        '
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.Name = "Label25"
        '
        'Label26
        '
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.Name = "Label26"
        '
        'StatusStrip2
        '
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        resources.ApplyResources(Me.StatusStrip2, "StatusStrip2")
        Me.StatusStrip2.Name = "StatusStrip2"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        resources.ApplyResources(Me.ToolStripStatusLabel1, "ToolStripStatusLabel1")
        '
        'ToolStrip2
        '
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.TSB2lesen, Me.TSBStatlösch})
        resources.ApplyResources(Me.ToolStrip2, "ToolStrip2")
        Me.ToolStrip2.Name = "ToolStrip2"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        resources.ApplyResources(Me.ToolStripLabel1, "ToolStripLabel1")
        '
        'TSB2lesen
        '
        resources.ApplyResources(Me.TSB2lesen, "TSB2lesen")
        Me.TSB2lesen.Name = "TSB2lesen"
        '
        'TSBStatlösch
        '
        resources.ApplyResources(Me.TSBStatlösch, "TSBStatlösch")
        Me.TSBStatlösch.Name = "TSBStatlösch"
        '
        'FrMMSerie
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Name = "FrMMSerie"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.DG1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TPMeas.ResumeLayout(False)
        Me.TPMeas.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.TLP4.ResumeLayout(False)
        Me.TLP4.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.TBMSetup.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
