<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrZweiInEins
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrZweiInEins))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.TSSl1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSSl4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TSBEnde = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBStart = New System.Windows.Forms.ToolStripButton()
        Me.TSBStatus = New System.Windows.Forms.ToolStripButton()
        Me.TSBStop = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBPLaden = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBErgebLaden = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBinDB = New System.Windows.Forms.ToolStripButton()
        Me.TSBVergleich = New System.Windows.Forms.ToolStripButton()
        Me.TSBV = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.DGHV = New System.Windows.Forms.DataGridView()
        Me.CPos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CHVPara = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CHVPinP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CHVPinM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CHVVolt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CHVFreq = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CHVMax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CHVMin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CHVRamp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CHVHaltezeit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CHVArc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CHVOffsr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CHVOffsi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CHVOpen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CHVDLY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGVPara = New System.Windows.Forms.DataGridView()
        Me.CPrim = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CSec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cpara = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CFreq = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CVolt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CStd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cmax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cmin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CPrit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CPol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CBias = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CDLY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CPinP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CPinM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CShort1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CDevia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.DGErgeb = New System.Windows.Forms.DataGridView()
        Me.CNr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CWind = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CFunc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CMinE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CMaxE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CEH = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CPass = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.LBAnz = New System.Windows.Forms.Label()
        Me.LBAnzPass = New System.Windows.Forms.Label()
        Me.LBAnzPassP = New System.Windows.Forms.Label()
        Me.LBAnzFail = New System.Windows.Forms.Label()
        Me.LBAnzFailP = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CBOperator = New System.Windows.Forms.ComboBox()
        Me.CBFixture = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TBSerial = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TBTransid = New System.Windows.Forms.TextBox()
        Me.LBFixture = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CBBatch = New System.Windows.Forms.ComboBox()
        Me.FileSystemWatcher1 = New System.IO.FileSystemWatcher()
        Me.FileSystemWatcher2 = New System.IO.FileSystemWatcher()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TBTestfile = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TBErgebfile = New System.Windows.Forms.TextBox()
        Me.BTErgebfile = New System.Windows.Forms.Button()
        Me.BTTestfile = New System.Windows.Forms.Button()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CB626X = New System.Windows.Forms.ComboBox()
        Me.CB7631 = New System.Windows.Forms.ComboBox()
        Me.BTConnect = New System.Windows.Forms.Button()
        Me.CBBoud626x = New System.Windows.Forms.ComboBox()
        Me.CBBoud7631 = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.DGHV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVPara, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.DGErgeb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FileSystemWatcher2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSSl1, Me.TSSl4})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 867)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1559, 22)
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'TSSl1
        '
        Me.TSSl1.Name = "TSSl1"
        Me.TSSl1.Size = New System.Drawing.Size(10, 17)
        Me.TSSl1.Text = "."
        '
        'TSSl4
        '
        Me.TSSl4.Name = "TSSl4"
        Me.TSSl4.Size = New System.Drawing.Size(10, 17)
        Me.TSSl4.Text = "."
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSBEnde, Me.ToolStripSeparator4, Me.TSBStart, Me.TSBStatus, Me.TSBStop, Me.ToolStripSeparator1, Me.TSBPLaden, Me.ToolStripSeparator2, Me.TSBErgebLaden, Me.ToolStripSeparator3, Me.TSBinDB, Me.TSBVergleich, Me.TSBV, Me.ToolStripButton1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1559, 39)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TSBEnde
        '
        Me.TSBEnde.Image = CType(resources.GetObject("TSBEnde.Image"), System.Drawing.Image)
        Me.TSBEnde.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBEnde.Name = "TSBEnde"
        Me.TSBEnde.Size = New System.Drawing.Size(69, 36)
        Me.TSBEnde.Text = "Ende"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.AutoSize = False
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(60, 39)
        '
        'TSBStart
        '
        Me.TSBStart.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBStart.Image = CType(resources.GetObject("TSBStart.Image"), System.Drawing.Image)
        Me.TSBStart.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBStart.Name = "TSBStart"
        Me.TSBStart.Size = New System.Drawing.Size(36, 36)
        Me.TSBStart.Text = "ToolStripButton3"
        '
        'TSBStatus
        '
        Me.TSBStatus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBStatus.Image = CType(resources.GetObject("TSBStatus.Image"), System.Drawing.Image)
        Me.TSBStatus.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBStatus.Name = "TSBStatus"
        Me.TSBStatus.Size = New System.Drawing.Size(36, 36)
        Me.TSBStatus.Text = "ToolStripButton1"
        '
        'TSBStop
        '
        Me.TSBStop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBStop.Image = CType(resources.GetObject("TSBStop.Image"), System.Drawing.Image)
        Me.TSBStop.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBStop.Name = "TSBStop"
        Me.TSBStop.Size = New System.Drawing.Size(36, 36)
        Me.TSBStop.Text = "ToolStripButton2"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.AutoSize = False
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(60, 39)
        '
        'TSBPLaden
        '
        Me.TSBPLaden.Image = My.Resources.Resources.OEFFNE
        Me.TSBPLaden.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBPLaden.Name = "TSBPLaden"
        Me.TSBPLaden.Size = New System.Drawing.Size(154, 36)
        Me.TSBPLaden.Text = "Prüfprogramm laden"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 39)
        '
        'TSBErgebLaden
        '
        Me.TSBErgebLaden.Image = CType(resources.GetObject("TSBErgebLaden.Image"), System.Drawing.Image)
        Me.TSBErgebLaden.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBErgebLaden.Name = "TSBErgebLaden"
        Me.TSBErgebLaden.Size = New System.Drawing.Size(146, 36)
        Me.TSBErgebLaden.Text = "Ergebnisdatei laden"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 39)
        '
        'TSBinDB
        '
        Me.TSBinDB.Image = CType(resources.GetObject("TSBinDB.Image"), System.Drawing.Image)
        Me.TSBinDB.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBinDB.Name = "TSBinDB"
        Me.TSBinDB.Size = New System.Drawing.Size(167, 36)
        Me.TSBinDB.Text = "In Datenbank schreiben"
        '
        'TSBVergleich
        '
        Me.TSBVergleich.Image = CType(resources.GetObject("TSBVergleich.Image"), System.Drawing.Image)
        Me.TSBVergleich.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBVergleich.Name = "TSBVergleich"
        Me.TSBVergleich.Size = New System.Drawing.Size(104, 36)
        Me.TSBVergleich.Text = "Vergleichen"
        '
        'TSBV
        '
        Me.TSBV.BackColor = System.Drawing.Color.Red
        Me.TSBV.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSBV.Image = CType(resources.GetObject("TSBV.Image"), System.Drawing.Image)
        Me.TSBV.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBV.Name = "TSBV"
        Me.TSBV.Size = New System.Drawing.Size(81, 36)
        Me.TSBV.Text = "Ungleicht <>"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(121, 36)
        Me.ToolStripButton1.Text = "Testdatei laden"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1222, 740)
        Me.TabControl1.TabIndex = 5
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.DGHV)
        Me.TabPage1.Controls.Add(Me.DGVPara)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1214, 714)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Einstellung"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'DGHV
        '
        Me.DGHV.AllowUserToAddRows = False
        Me.DGHV.AllowUserToDeleteRows = False
        Me.DGHV.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGHV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGHV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CPos, Me.CHVPara, Me.CHVPinP, Me.CHVPinM, Me.CHVVolt, Me.CHVFreq, Me.CHVMax, Me.CHVMin, Me.CHVRamp, Me.CHVHaltezeit, Me.CHVArc, Me.CHVOffsr, Me.CHVOffsi, Me.CHVOpen, Me.CHVDLY})
        Me.DGHV.Location = New System.Drawing.Point(6, 421)
        Me.DGHV.Name = "DGHV"
        Me.DGHV.ReadOnly = True
        Me.DGHV.Size = New System.Drawing.Size(1200, 287)
        Me.DGHV.TabIndex = 7
        '
        'CPos
        '
        Me.CPos.HeaderText = "Pos"
        Me.CPos.Name = "CPos"
        Me.CPos.ReadOnly = True
        '
        'CHVPara
        '
        Me.CHVPara.HeaderText = "Parameter"
        Me.CHVPara.Name = "CHVPara"
        Me.CHVPara.ReadOnly = True
        '
        'CHVPinP
        '
        Me.CHVPinP.HeaderText = "Pin+"
        Me.CHVPinP.Name = "CHVPinP"
        Me.CHVPinP.ReadOnly = True
        '
        'CHVPinM
        '
        Me.CHVPinM.HeaderText = "Pin-"
        Me.CHVPinM.Name = "CHVPinM"
        Me.CHVPinM.ReadOnly = True
        '
        'CHVVolt
        '
        Me.CHVVolt.HeaderText = "Volt"
        Me.CHVVolt.Name = "CHVVolt"
        Me.CHVVolt.ReadOnly = True
        '
        'CHVFreq
        '
        Me.CHVFreq.HeaderText = "Freq"
        Me.CHVFreq.Name = "CHVFreq"
        Me.CHVFreq.ReadOnly = True
        '
        'CHVMax
        '
        Me.CHVMax.HeaderText = "Max"
        Me.CHVMax.Name = "CHVMax"
        Me.CHVMax.ReadOnly = True
        '
        'CHVMin
        '
        Me.CHVMin.HeaderText = "Min"
        Me.CHVMin.Name = "CHVMin"
        Me.CHVMin.ReadOnly = True
        '
        'CHVRamp
        '
        Me.CHVRamp.HeaderText = "Ramp"
        Me.CHVRamp.Name = "CHVRamp"
        Me.CHVRamp.ReadOnly = True
        '
        'CHVHaltezeit
        '
        Me.CHVHaltezeit.HeaderText = "Haltezeit"
        Me.CHVHaltezeit.Name = "CHVHaltezeit"
        Me.CHVHaltezeit.ReadOnly = True
        '
        'CHVArc
        '
        Me.CHVArc.HeaderText = "Arc"
        Me.CHVArc.Name = "CHVArc"
        Me.CHVArc.ReadOnly = True
        '
        'CHVOffsr
        '
        Me.CHVOffsr.HeaderText = "OffSr"
        Me.CHVOffsr.Name = "CHVOffsr"
        Me.CHVOffsr.ReadOnly = True
        '
        'CHVOffsi
        '
        Me.CHVOffsi.HeaderText = "Offsi"
        Me.CHVOffsi.Name = "CHVOffsi"
        Me.CHVOffsi.ReadOnly = True
        '
        'CHVOpen
        '
        Me.CHVOpen.HeaderText = "Open"
        Me.CHVOpen.Name = "CHVOpen"
        Me.CHVOpen.ReadOnly = True
        '
        'CHVDLY
        '
        Me.CHVDLY.HeaderText = "DLY"
        Me.CHVDLY.Name = "CHVDLY"
        Me.CHVDLY.ReadOnly = True
        '
        'DGVPara
        '
        Me.DGVPara.AllowUserToAddRows = False
        Me.DGVPara.AllowUserToDeleteRows = False
        Me.DGVPara.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVPara.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVPara.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CPrim, Me.CSec, Me.Cpara, Me.CFreq, Me.CVolt, Me.CStd, Me.Cmax, Me.Cmin, Me.CPrit, Me.CPol, Me.CRate, Me.CBias, Me.CDLY, Me.CPinP, Me.CPinM, Me.CShort1, Me.CDevia})
        Me.DGVPara.Location = New System.Drawing.Point(3, 8)
        Me.DGVPara.Name = "DGVPara"
        Me.DGVPara.ReadOnly = True
        Me.DGVPara.Size = New System.Drawing.Size(1203, 407)
        Me.DGVPara.TabIndex = 3
        '
        'CPrim
        '
        Me.CPrim.HeaderText = "Primär"
        Me.CPrim.Name = "CPrim"
        Me.CPrim.ReadOnly = True
        '
        'CSec
        '
        Me.CSec.HeaderText = "Sekundär"
        Me.CSec.Name = "CSec"
        Me.CSec.ReadOnly = True
        '
        'Cpara
        '
        Me.Cpara.HeaderText = "Para"
        Me.Cpara.Name = "Cpara"
        Me.Cpara.ReadOnly = True
        '
        'CFreq
        '
        Me.CFreq.HeaderText = "freq"
        Me.CFreq.Name = "CFreq"
        Me.CFreq.ReadOnly = True
        '
        'CVolt
        '
        Me.CVolt.HeaderText = "Volt"
        Me.CVolt.Name = "CVolt"
        Me.CVolt.ReadOnly = True
        '
        'CStd
        '
        Me.CStd.HeaderText = "Std"
        Me.CStd.Name = "CStd"
        Me.CStd.ReadOnly = True
        '
        'Cmax
        '
        Me.Cmax.HeaderText = "Max"
        Me.Cmax.Name = "Cmax"
        Me.Cmax.ReadOnly = True
        '
        'Cmin
        '
        Me.Cmin.HeaderText = "Min"
        Me.Cmin.Name = "Cmin"
        Me.Cmin.ReadOnly = True
        '
        'CPrit
        '
        Me.CPrit.HeaderText = "Pimary Turns"
        Me.CPrit.Name = "CPrit"
        Me.CPrit.ReadOnly = True
        '
        'CPol
        '
        Me.CPol.HeaderText = "Polarität"
        Me.CPol.Name = "CPol"
        Me.CPol.ReadOnly = True
        '
        'CRate
        '
        Me.CRate.HeaderText = "Rate"
        Me.CRate.Name = "CRate"
        Me.CRate.ReadOnly = True
        '
        'CBias
        '
        Me.CBias.HeaderText = "Bias"
        Me.CBias.Name = "CBias"
        Me.CBias.ReadOnly = True
        '
        'CDLY
        '
        Me.CDLY.HeaderText = "DLY"
        Me.CDLY.Name = "CDLY"
        Me.CDLY.ReadOnly = True
        '
        'CPinP
        '
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CPinP.DefaultCellStyle = DataGridViewCellStyle1
        Me.CPinP.HeaderText = "Pin+"
        Me.CPinP.Name = "CPinP"
        Me.CPinP.ReadOnly = True
        '
        'CPinM
        '
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CPinM.DefaultCellStyle = DataGridViewCellStyle2
        Me.CPinM.HeaderText = "Pin-"
        Me.CPinM.Name = "CPinM"
        Me.CPinM.ReadOnly = True
        '
        'CShort1
        '
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CShort1.DefaultCellStyle = DataGridViewCellStyle3
        Me.CShort1.HeaderText = "Short"
        Me.CShort1.Name = "CShort1"
        Me.CShort1.ReadOnly = True
        '
        'CDevia
        '
        Me.CDevia.HeaderText = "Devia"
        Me.CDevia.Name = "CDevia"
        Me.CDevia.ReadOnly = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.DGErgeb)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1214, 714)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Messwerte"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'DGErgeb
        '
        Me.DGErgeb.AllowUserToAddRows = False
        Me.DGErgeb.AllowUserToDeleteRows = False
        Me.DGErgeb.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGErgeb.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CNr, Me.CWind, Me.CFunc, Me.CMinE, Me.CMaxE, Me.CValue, Me.CEH, Me.CPass})
        Me.DGErgeb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGErgeb.Location = New System.Drawing.Point(3, 3)
        Me.DGErgeb.Name = "DGErgeb"
        Me.DGErgeb.ReadOnly = True
        Me.DGErgeb.Size = New System.Drawing.Size(1208, 708)
        Me.DGErgeb.TabIndex = 2
        '
        'CNr
        '
        Me.CNr.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.CNr.HeaderText = "Nr"
        Me.CNr.Name = "CNr"
        Me.CNr.ReadOnly = True
        Me.CNr.Width = 43
        '
        'CWind
        '
        Me.CWind.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.CWind.HeaderText = "Wind"
        Me.CWind.Name = "CWind"
        Me.CWind.ReadOnly = True
        Me.CWind.Width = 57
        '
        'CFunc
        '
        Me.CFunc.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.CFunc.HeaderText = "Funct"
        Me.CFunc.Name = "CFunc"
        Me.CFunc.ReadOnly = True
        Me.CFunc.Width = 59
        '
        'CMinE
        '
        Me.CMinE.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.CMinE.HeaderText = "Min"
        Me.CMinE.Name = "CMinE"
        Me.CMinE.ReadOnly = True
        Me.CMinE.Width = 49
        '
        'CMaxE
        '
        Me.CMaxE.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.CMaxE.HeaderText = "Max"
        Me.CMaxE.Name = "CMaxE"
        Me.CMaxE.ReadOnly = True
        Me.CMaxE.Width = 52
        '
        'CValue
        '
        Me.CValue.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.CValue.DefaultCellStyle = DataGridViewCellStyle4
        Me.CValue.HeaderText = "Value"
        Me.CValue.Name = "CValue"
        Me.CValue.ReadOnly = True
        Me.CValue.Width = 59
        '
        'CEH
        '
        Me.CEH.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.CEH.HeaderText = "Einheit"
        Me.CEH.Name = "CEH"
        Me.CEH.ReadOnly = True
        Me.CEH.Width = 64
        '
        'CPass
        '
        Me.CPass.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.CPass.HeaderText = "P/F"
        Me.CPass.Name = "CPass"
        Me.CPass.ReadOnly = True
        Me.CPass.Width = 50
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 42.70833!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 57.29167!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label7, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label8, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label9, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label10, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label11, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label12, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Button1, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.LBAnz, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.LBAnzPass, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.LBAnzPassP, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.LBAnzFail, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.LBAnzFailP, 1, 6)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TableLayoutPanel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 424)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 8
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 42.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(333, 316)
        Me.TableLayoutPanel2.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(3, 74)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(136, 30)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Num"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label8, 2)
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(3, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(327, 32)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Statistc"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(3, 104)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(136, 30)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Pass"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(3, 134)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(136, 30)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Pass%"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(3, 164)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(136, 30)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Fail"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(3, 194)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(136, 30)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Fail%"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.SetColumnSpan(Me.Button1, 2)
        Me.Button1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button1.Location = New System.Drawing.Point(3, 35)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(327, 36)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Clear Statistic"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'LBAnz
        '
        Me.LBAnz.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBAnz.AutoSize = True
        Me.LBAnz.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.LBAnz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBAnz.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LBAnz.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LBAnz.Location = New System.Drawing.Point(145, 74)
        Me.LBAnz.Name = "LBAnz"
        Me.LBAnz.Size = New System.Drawing.Size(185, 30)
        Me.LBAnz.TabIndex = 0
        Me.LBAnz.Text = "0"
        Me.LBAnz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBAnzPass
        '
        Me.LBAnzPass.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBAnzPass.AutoSize = True
        Me.LBAnzPass.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.LBAnzPass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBAnzPass.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LBAnzPass.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LBAnzPass.Location = New System.Drawing.Point(145, 104)
        Me.LBAnzPass.Name = "LBAnzPass"
        Me.LBAnzPass.Size = New System.Drawing.Size(185, 30)
        Me.LBAnzPass.TabIndex = 0
        Me.LBAnzPass.Text = "0"
        Me.LBAnzPass.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBAnzPassP
        '
        Me.LBAnzPassP.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBAnzPassP.AutoSize = True
        Me.LBAnzPassP.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.LBAnzPassP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBAnzPassP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LBAnzPassP.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LBAnzPassP.Location = New System.Drawing.Point(145, 134)
        Me.LBAnzPassP.Name = "LBAnzPassP"
        Me.LBAnzPassP.Size = New System.Drawing.Size(185, 30)
        Me.LBAnzPassP.TabIndex = 0
        Me.LBAnzPassP.Text = "0"
        Me.LBAnzPassP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBAnzFail
        '
        Me.LBAnzFail.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBAnzFail.AutoSize = True
        Me.LBAnzFail.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.LBAnzFail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBAnzFail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LBAnzFail.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LBAnzFail.Location = New System.Drawing.Point(145, 164)
        Me.LBAnzFail.Name = "LBAnzFail"
        Me.LBAnzFail.Size = New System.Drawing.Size(185, 30)
        Me.LBAnzFail.TabIndex = 0
        Me.LBAnzFail.Text = "0"
        Me.LBAnzFail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBAnzFailP
        '
        Me.LBAnzFailP.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBAnzFailP.AutoSize = True
        Me.LBAnzFailP.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.LBAnzFailP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBAnzFailP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LBAnzFailP.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LBAnzFailP.Location = New System.Drawing.Point(145, 194)
        Me.LBAnzFailP.Name = "LBAnzFailP"
        Me.LBAnzFailP.Size = New System.Drawing.Size(185, 30)
        Me.LBAnzFailP.TabIndex = 0
        Me.LBAnzFailP.Text = "0"
        Me.LBAnzFailP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 91.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 49.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 225.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CBOperator, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.CBFixture, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.TBSerial, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TBTransid, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LBFixture, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.CBBatch, 0, 10)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 12
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(333, 342)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label1, 4)
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(327, 27)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Transformer ID"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CBOperator
        '
        Me.CBOperator.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CBOperator.BackColor = System.Drawing.Color.LightCoral
        Me.TableLayoutPanel1.SetColumnSpan(Me.CBOperator, 4)
        Me.CBOperator.FormattingEnabled = True
        Me.CBOperator.Location = New System.Drawing.Point(3, 165)
        Me.CBOperator.Name = "CBOperator"
        Me.CBOperator.Size = New System.Drawing.Size(327, 26)
        Me.CBOperator.TabIndex = 2
        '
        'CBFixture
        '
        Me.CBFixture.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CBFixture.BackColor = System.Drawing.Color.LightCoral
        Me.TableLayoutPanel1.SetColumnSpan(Me.CBFixture, 4)
        Me.CBFixture.FormattingEnabled = True
        Me.CBFixture.Location = New System.Drawing.Point(3, 219)
        Me.CBFixture.Name = "CBFixture"
        Me.CBFixture.Size = New System.Drawing.Size(327, 26)
        Me.CBFixture.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label4, 4)
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(3, 135)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(327, 27)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Operator"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TBSerial
        '
        Me.TBSerial.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.SetColumnSpan(Me.TBSerial, 4)
        Me.TBSerial.Location = New System.Drawing.Point(3, 84)
        Me.TBSerial.Name = "TBSerial"
        Me.TBSerial.Size = New System.Drawing.Size(327, 24)
        Me.TBSerial.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label5, 4)
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(3, 54)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(327, 27)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Serial No."
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TBTransid
        '
        Me.TBTransid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.SetColumnSpan(Me.TBTransid, 4)
        Me.TBTransid.Location = New System.Drawing.Point(3, 30)
        Me.TBTransid.Name = "TBTransid"
        Me.TBTransid.Size = New System.Drawing.Size(327, 24)
        Me.TBTransid.TabIndex = 1
        '
        'LBFixture
        '
        Me.LBFixture.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBFixture.AutoSize = True
        Me.LBFixture.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel1.SetColumnSpan(Me.LBFixture, 4)
        Me.LBFixture.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LBFixture.Location = New System.Drawing.Point(3, 189)
        Me.LBFixture.Name = "LBFixture"
        Me.LBFixture.Size = New System.Drawing.Size(327, 27)
        Me.LBFixture.TabIndex = 0
        Me.LBFixture.Text = "Fixture"
        Me.LBFixture.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label6, 4)
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(3, 243)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(327, 27)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Batch"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CBBatch
        '
        Me.CBBatch.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CBBatch.BackColor = System.Drawing.Color.LightCoral
        Me.TableLayoutPanel1.SetColumnSpan(Me.CBBatch, 4)
        Me.CBBatch.FormattingEnabled = True
        Me.CBBatch.Location = New System.Drawing.Point(3, 273)
        Me.CBBatch.Name = "CBBatch"
        Me.CBBatch.Size = New System.Drawing.Size(327, 26)
        Me.CBBatch.TabIndex = 2
        '
        'FileSystemWatcher1
        '
        Me.FileSystemWatcher1.EnableRaisingEvents = True
        Me.FileSystemWatcher1.SynchronizingObject = Me
        '
        'FileSystemWatcher2
        '
        Me.FileSystemWatcher2.EnableRaisingEvents = True
        Me.FileSystemWatcher2.SynchronizingObject = Me
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(670, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(111, 18)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Testprogramfile"
        '
        'TBTestfile
        '
        Me.TBTestfile.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBTestfile.Location = New System.Drawing.Point(866, 14)
        Me.TBTestfile.Name = "TBTestfile"
        Me.TBTestfile.Size = New System.Drawing.Size(681, 24)
        Me.TBTestfile.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(697, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 18)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Ergebnisfile"
        '
        'TBErgebfile
        '
        Me.TBErgebfile.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBErgebfile.Location = New System.Drawing.Point(866, 42)
        Me.TBErgebfile.Name = "TBErgebfile"
        Me.TBErgebfile.Size = New System.Drawing.Size(681, 24)
        Me.TBErgebfile.TabIndex = 7
        '
        'BTErgebfile
        '
        Me.BTErgebfile.Location = New System.Drawing.Point(797, 44)
        Me.BTErgebfile.Name = "BTErgebfile"
        Me.BTErgebfile.Size = New System.Drawing.Size(50, 23)
        Me.BTErgebfile.TabIndex = 8
        Me.BTErgebfile.Text = "..."
        Me.BTErgebfile.UseVisualStyleBackColor = True
        '
        'BTTestfile
        '
        Me.BTTestfile.Location = New System.Drawing.Point(797, 16)
        Me.BTTestfile.Name = "BTTestfile"
        Me.BTTestfile.Size = New System.Drawing.Size(50, 23)
        Me.BTTestfile.TabIndex = 8
        Me.BTTestfile.Text = "..."
        Me.BTTestfile.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TableLayoutPanel2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TabControl1)
        Me.SplitContainer1.Size = New System.Drawing.Size(1559, 740)
        Me.SplitContainer1.SplitterDistance = 333
        Me.SplitContainer1.TabIndex = 9
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 39)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.BTConnect)
        Me.SplitContainer2.Panel1.Controls.Add(Me.CB7631)
        Me.SplitContainer2.Panel1.Controls.Add(Me.CBBoud7631)
        Me.SplitContainer2.Panel1.Controls.Add(Me.CBBoud626x)
        Me.SplitContainer2.Panel1.Controls.Add(Me.CB626X)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label16)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label15)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label14)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label13)
        Me.SplitContainer2.Panel1.Controls.Add(Me.TBTestfile)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer2.Panel1.Controls.Add(Me.BTTestfile)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label3)
        Me.SplitContainer2.Panel1.Controls.Add(Me.BTErgebfile)
        Me.SplitContainer2.Panel1.Controls.Add(Me.TBErgebfile)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer1)
        Me.SplitContainer2.Size = New System.Drawing.Size(1559, 828)
        Me.SplitContainer2.SplitterDistance = 84
        Me.SplitContainer2.TabIndex = 10
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(14, 46)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 13)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "7631 Port"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(14, 18)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(54, 13)
        Me.Label14.TabIndex = 9
        Me.Label14.Text = "626X Port"
        '
        'CB626X
        '
        Me.CB626X.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB626X.FormattingEnabled = True
        Me.CB626X.Location = New System.Drawing.Point(74, 14)
        Me.CB626X.Name = "CB626X"
        Me.CB626X.Size = New System.Drawing.Size(112, 21)
        Me.CB626X.TabIndex = 10
        '
        'CB7631
        '
        Me.CB7631.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB7631.FormattingEnabled = True
        Me.CB7631.Location = New System.Drawing.Point(73, 43)
        Me.CB7631.Name = "CB7631"
        Me.CB7631.Size = New System.Drawing.Size(113, 21)
        Me.CB7631.TabIndex = 10
        '
        'BTConnect
        '
        Me.BTConnect.Location = New System.Drawing.Point(363, 13)
        Me.BTConnect.Name = "BTConnect"
        Me.BTConnect.Size = New System.Drawing.Size(102, 50)
        Me.BTConnect.TabIndex = 11
        Me.BTConnect.Text = "Unconnect"
        Me.BTConnect.UseVisualStyleBackColor = True
        '
        'CBBoud626x
        '
        Me.CBBoud626x.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBBoud626x.FormattingEnabled = True
        Me.CBBoud626x.Items.AddRange(New Object() {"9600", "19200", "38400", "57600", "115200"})
        Me.CBBoud626x.Location = New System.Drawing.Point(254, 14)
        Me.CBBoud626x.Name = "CBBoud626x"
        Me.CBBoud626x.Size = New System.Drawing.Size(94, 21)
        Me.CBBoud626x.TabIndex = 10
        '
        'CBBoud7631
        '
        Me.CBBoud7631.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBBoud7631.FormattingEnabled = True
        Me.CBBoud7631.Items.AddRange(New Object() {"9600", "19200", "38400", "57600", "115200"})
        Me.CBBoud7631.Location = New System.Drawing.Point(254, 43)
        Me.CBBoud7631.Name = "CBBoud7631"
        Me.CBBoud7631.Size = New System.Drawing.Size(94, 21)
        Me.CBBoud7631.TabIndex = 10
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(207, 18)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(32, 13)
        Me.Label15.TabIndex = 9
        Me.Label15.Text = "Boud"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(207, 47)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(32, 13)
        Me.Label16.TabIndex = 9
        Me.Label16.Text = "Boud"
        '
        'FrZweiInEins
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1559, 889)
        Me.Controls.Add(Me.SplitContainer2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Name = "FrZweiInEins"
        Me.Text = "FrZweiInEins"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.DGHV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVPara, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.DGErgeb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FileSystemWatcher2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CBOperator As System.Windows.Forms.ComboBox
    Friend WithEvents CBFixture As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TBSerial As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TBTransid As System.Windows.Forms.TextBox
    Friend WithEvents LBFixture As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CBBatch As System.Windows.Forms.ComboBox
    Friend WithEvents TSBEnde As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSBPLaden As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSBStart As System.Windows.Forms.ToolStripButton
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents LBAnz As System.Windows.Forms.Label
    Friend WithEvents LBAnzPass As System.Windows.Forms.Label
    Friend WithEvents LBAnzPassP As System.Windows.Forms.Label
    Friend WithEvents LBAnzFail As System.Windows.Forms.Label
    Friend WithEvents LBAnzFailP As System.Windows.Forms.Label
    Friend WithEvents FileSystemWatcher1 As System.IO.FileSystemWatcher
    Friend WithEvents FileSystemWatcher2 As System.IO.FileSystemWatcher
    Friend WithEvents TSBStatus As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSBStop As System.Windows.Forms.ToolStripButton
    Friend WithEvents TBErgebfile As System.Windows.Forms.TextBox
    Friend WithEvents TBTestfile As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BTTestfile As System.Windows.Forms.Button
    Friend WithEvents BTErgebfile As System.Windows.Forms.Button
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents DGErgeb As System.Windows.Forms.DataGridView
    Friend WithEvents DGVPara As System.Windows.Forms.DataGridView
    Friend WithEvents DGHV As System.Windows.Forms.DataGridView
    Friend WithEvents CPos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CHVPara As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CHVPinP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CHVPinM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CHVVolt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CHVFreq As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CHVMax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CHVMin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CHVRamp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CHVHaltezeit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CHVArc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CHVOffsr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CHVOffsi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CHVOpen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CHVDLY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TSBErgebLaden As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSBinDB As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSSl1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TSSl4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSBVergleich As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSBV As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents CPrim As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CSec As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cpara As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CFreq As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CVolt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CStd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cmax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cmin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CPrit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CPol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CBias As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CDLY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CPinP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CPinM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CShort1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CDevia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CNr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CWind As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CFunc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CMinE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CMaxE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CEH As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CPass As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents CB7631 As System.Windows.Forms.ComboBox
    Friend WithEvents CB626X As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents BTConnect As System.Windows.Forms.Button
    Friend WithEvents CBBoud7631 As System.Windows.Forms.ComboBox
    Friend WithEvents CBBoud626x As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
End Class
