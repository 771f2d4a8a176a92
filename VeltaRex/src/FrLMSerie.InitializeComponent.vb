' Builds the window: a five-page tab control between a top toolbar and a status strip; on disposal
' it releases the timers and tooltip held in the component container.
Partial Public Class FrLMSerie
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base form is still released even if disposing the container
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.LB2Bias = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.CB2Range = New System.Windows.Forms.ComboBox()
        Me.CB2Bias = New System.Windows.Forms.ComboBox()
        Me.CB2Speed = New System.Windows.Forms.ComboBox()
        Me.CB2Vm = New System.Windows.Forms.ComboBox()
        Me.CB2IM = New System.Windows.Forms.ComboBox()
        Me.CB2CorrOpen = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CB2CorrShort = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.CB2ISO = New System.Windows.Forms.CheckBox()
        Me.TPSweep = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TBSSchritt = New System.Windows.Forms.TextBox()
        Me.CBSAnfang = New System.Windows.Forms.ComboBox()
        Me.CBsEnde = New System.Windows.Forms.ComboBox()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.TSB3Start = New System.Windows.Forms.ToolStripButton()
        Me.TSB3Stop = New System.Windows.Forms.ToolStripButton()
        Me.CBIM = New System.Windows.Forms.ComboBox()
        Me.CBVM = New System.Windows.Forms.ComboBox()
        Me.CBCorrOpen = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TBPart = New System.Windows.Forms.TextBox()
        Me.TBGerät = New System.Windows.Forms.TextBox()
        Me.TBSerno = New System.Windows.Forms.TextBox()
        Me.TSSL2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSSL4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSSL5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Tssl6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSBLesen = New System.Windows.Forms.ToolStripButton()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CBCorrShort = New System.Windows.Forms.ComboBox()
        Me.Tssl3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CBDisp = New System.Windows.Forms.ComboBox()
        Me.LBlow = New System.Windows.Forms.Label()
        Me.LBPass = New System.Windows.Forms.Label()
        Me.LBhigh = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.DGalle = New System.Windows.Forms.DataGridView()
        Me.TSBMZycl = New System.Windows.Forms.ToolStrip()
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.TSB4Start = New System.Windows.Forms.ToolStripButton()
        Me.TSB4Stop = New System.Windows.Forms.ToolStripButton()
        Me.CB3Level = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.CB3Funk1 = New System.Windows.Forms.ComboBox()
        Me.CBLevel = New System.Windows.Forms.ComboBox()
        Me.DG3 = New System.Windows.Forms.DataGridView()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.CB2Aux = New System.Windows.Forms.ComboBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.CB2Swap = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TBBIN1Low = New System.Windows.Forms.TextBox()
        Me.TBBIN2Low = New System.Windows.Forms.TextBox()
        Me.TBBIN3Low = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ToolStrip4 = New System.Windows.Forms.ToolStrip()
        Me.CB2Level = New System.Windows.Forms.ComboBox()
        Me.CB2Mode = New System.Windows.Forms.ComboBox()
        Me.CB2Comp = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TB2Dev1 = New System.Windows.Forms.TextBox()
        Me.TB2Dev2 = New System.Windows.Forms.TextBox()
        Me.TBSecLow = New System.Windows.Forms.TextBox()
        Me.TB2Nom = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TBBIN2hi = New System.Windows.Forms.TextBox()
        Me.TBBIN1hi = New System.Windows.Forms.TextBox()
        Me.TBBIN3hi = New System.Windows.Forms.TextBox()
        Me.TBSecHi = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.LBBin = New System.Windows.Forms.Label()
        Me.TB2REFA = New System.Windows.Forms.TextBox()
        Me.TB2REFB = New System.Windows.Forms.TextBox()
        Me.LBDev1 = New System.Windows.Forms.Label()
        Me.LBDev2 = New System.Windows.Forms.Label()
        Me.TB3Schritt = New System.Windows.Forms.TextBox()
        Me.CB3LevelEnd = New System.Windows.Forms.ComboBox()
        Me.RBFSweep = New System.Windows.Forms.RadioButton()
        Me.RBSSweep = New System.Windows.Forms.RadioButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBLinLog = New System.Windows.Forms.ToolStripSplitButton()
        Me.TSMLog = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMLin = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.TBBin4Low = New System.Windows.Forms.TextBox()
        Me.TBBIn4hi = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.TBBin5Low = New System.Windows.Forms.TextBox()
        Me.TBBin6Low = New System.Windows.Forms.TextBox()
        Me.TBBin7Low = New System.Windows.Forms.TextBox()
        Me.TBBin8Low = New System.Windows.Forms.TextBox()
        Me.TBBin9Low = New System.Windows.Forms.TextBox()
        Me.TBBIn5hi = New System.Windows.Forms.TextBox()
        Me.TBBIn6hi = New System.Windows.Forms.TextBox()
        Me.TBBIn7hi = New System.Windows.Forms.TextBox()
        Me.TBBIn8hi = New System.Windows.Forms.TextBox()
        Me.TBBIn9hi = New System.Windows.Forms.TextBox()
        Me.CBLevelEH = New System.Windows.Forms.ComboBox()
        Me.CB3LevelEH = New System.Windows.Forms.ComboBox()
        Me.TSB4Status = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.TSCPrint = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBSettings = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.CB2LevelEH = New System.Windows.Forms.ComboBox()
        Me.CBFEH = New System.Windows.Forms.ComboBox()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBAppend = New System.Windows.Forms.ToolStripButton()
        Me.TSBInsert = New System.Windows.Forms.ToolStripButton()
        Me.TSBdelete = New System.Windows.Forms.ToolStripButton()
        Me.TSB4Trigger = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBSaveList = New System.Windows.Forms.ToolStripButton()
        Me.TSBLoadList = New System.Windows.Forms.ToolStripButton()
        Me.TCH1 = New Steema.TeeChart.TChart()
        Me.TCH2 = New Steema.TeeChart.TChart()
        Me.LSprim = New Steema.TeeChart.Styles.Line()
        Me.LSSec = New Steema.TeeChart.Styles.Line()
        Me.TSCScanner = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.CBOperator = New System.Windows.Forms.ComboBox()
        Me.CBBatch = New System.Windows.Forms.ComboBox()
        Me.CBFixture = New System.Windows.Forms.ComboBox()
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TSBEnglisch = New System.Windows.Forms.ToolStripButton()
        Me.TSBDeutsch = New System.Windows.Forms.ToolStripButton()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.TBLStart = New System.Windows.Forms.TextBox()
        Me.TBLend = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.TBRstart = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.TBRend = New System.Windows.Forms.TextBox()
        Me.CBLStart = New System.Windows.Forms.CheckBox()
        Me.CBRstart = New System.Windows.Forms.CheckBox()
        Me.CBREnd = New System.Windows.Forms.CheckBox()
        Me.CBLend = New System.Windows.Forms.CheckBox()
        Me.Column26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CPin1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CPin2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CMin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CMax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CResult = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CPass = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TPMT = New System.Windows.Forms.TabPage()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.TSBMTStart = New System.Windows.Forms.ToolStripButton()
        Me.TSBMTStop = New System.Windows.Forms.ToolStripButton()
        Me.TSBMTStatus = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.TSBMTTrigger = New System.Windows.Forms.ToolStripButton()
        Me.LPrim = New Steema.TeeChart.Styles.Line()
        Me.LSec = New Steema.TeeChart.Styles.Line()
        Me.LW3 = New Steema.TeeChart.Styles.Line()
        Me.LW4 = New Steema.TeeChart.Styles.Line()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CSN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CR1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CR2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CR3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CR4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CPF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CB3Funk4 = New System.Windows.Forms.ComboBox()
        Me.CB3Funk3 = New System.Windows.Forms.ComboBox()
        Me.CB3Funk2 = New System.Windows.Forms.ComboBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TCHMT1 = New Steema.TeeChart.TChart()
        Me.LPrimMT = New Steema.TeeChart.Styles.Line()
        Me.LSecMT = New Steema.TeeChart.Styles.Line()
        Me.LW3MT = New Steema.TeeChart.Styles.Line()
        Me.LW4MT = New Steema.TeeChart.Styles.Line()
        Me.DGMT1 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MTLBE1 = New System.Windows.Forms.Label()
        Me.MTLBE2 = New System.Windows.Forms.Label()
        Me.MTLBE3 = New System.Windows.Forms.Label()
        Me.MTLBE4 = New System.Windows.Forms.Label()
        Me.MTLBSEC = New System.Windows.Forms.Label()
        Me.MTLBZ3 = New System.Windows.Forms.Label()
        Me.MTLBZ4 = New System.Windows.Forms.Label()
        Me.MTLBHigh = New System.Windows.Forms.Label()
        Me.MTLBPass = New System.Windows.Forms.Label()
        Me.MTLBLow = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.MTLBBin = New System.Windows.Forms.Label()
        Me.MTCBFunc1 = New System.Windows.Forms.ComboBox()
        Me.MTCBFunc2 = New System.Windows.Forms.ComboBox()
        Me.MTCBFunc3 = New System.Windows.Forms.ComboBox()
        Me.MTCBFunc4 = New System.Windows.Forms.ComboBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.CBMode1 = New System.Windows.Forms.ComboBox()
        Me.CBMode2 = New System.Windows.Forms.ComboBox()
        Me.CBMode3 = New System.Windows.Forms.ComboBox()
        Me.CBMode4 = New System.Windows.Forms.ComboBox()
        Me.MTLBPRIM = New System.Windows.Forms.Label()
        Me.CBComp1 = New System.Windows.Forms.ComboBox()
        Me.CBComp2 = New System.Windows.Forms.ComboBox()
        Me.CBComp3 = New System.Windows.Forms.ComboBox()
        Me.CBComp4 = New System.Windows.Forms.ComboBox()
        Me.TBStd1 = New System.Windows.Forms.TextBox()
        Me.TBSTD2 = New System.Windows.Forms.TextBox()
        Me.TBStd3 = New System.Windows.Forms.TextBox()
        Me.TBSTD4 = New System.Windows.Forms.TextBox()
        Me.TBHi1 = New System.Windows.Forms.TextBox()
        Me.TBLo1 = New System.Windows.Forms.TextBox()
        Me.TBLo2 = New System.Windows.Forms.TextBox()
        Me.TBHi2 = New System.Windows.Forms.TextBox()
        Me.TBHi3 = New System.Windows.Forms.TextBox()
        Me.TBLo3 = New System.Windows.Forms.TextBox()
        Me.TBLo4 = New System.Windows.Forms.TextBox()
        Me.TBHi4 = New System.Windows.Forms.TextBox()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.CBMTDisp = New System.Windows.Forms.ComboBox()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.CBMTFREQ = New System.Windows.Forms.ComboBox()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.CBMTSpeed = New System.Windows.Forms.ComboBox()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.CBMTAver = New System.Windows.Forms.ComboBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.TBMTSern = New System.Windows.Forms.TextBox()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.miniToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip5 = New System.Windows.Forms.ToolStrip()
        Me.CBMTLevel = New System.Windows.Forms.ComboBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.CBMTFixture = New System.Windows.Forms.ComboBox()
        Me.CBMTOPer = New System.Windows.Forms.ComboBox()
        Me.CBMTBatch = New System.Windows.Forms.ComboBox()
        Me.TBMTPart = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label85 = New System.Windows.Forms.Label()
        Me.TSBZtrigger = New System.Windows.Forms.ToolStripButton()
        Me.tstbtcyclus = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.TSBMTZtrigger = New System.Windows.Forms.ToolStripButton()
        Me.tstbMTtcyclus = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.TSBMultizycl = New System.Windows.Forms.ToolStripButton()
        Me.TimerMulti = New System.Windows.Forms.Timer(Me.components)
        Me.TSTTime = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.TSLZeit = New System.Windows.Forms.ToolStripLabel()
        Me.TBFile = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.CB2Trig = New System.Windows.Forms.ComboBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.CB2funk = New System.Windows.Forms.ComboBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.CB2freq = New System.Windows.Forms.ComboBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TSBEnde = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.TSSl1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSCPorts = New System.Windows.Forms.ToolStripComboBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TSBLaden = New System.Windows.Forms.ToolStripSplitButton()
        Me.TSBLgerät = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSBLdatei = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSBSpeichern = New System.Windows.Forms.ToolStripSplitButton()
        Me.TSBSGerät = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSBSDatei = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TBMEAS = New System.Windows.Forms.TabPage()
        Me.DG1 = New System.Windows.Forms.DataGridView()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.LBM1 = New System.Windows.Forms.Label()
        Me.LBM2 = New System.Windows.Forms.Label()
        Me.LBM3 = New System.Windows.Forms.Label()
        Me.LBM4 = New System.Windows.Forms.Label()
        Me.LBE1 = New System.Windows.Forms.Label()
        Me.LBE2 = New System.Windows.Forms.Label()
        Me.LBE3 = New System.Windows.Forms.Label()
        Me.LBe4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CBFunk = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.CBfreq = New System.Windows.Forms.ComboBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.CBRange = New System.Windows.Forms.ComboBox()
        Me.LBBias = New System.Windows.Forms.Label()
        Me.CBBias = New System.Windows.Forms.ComboBox()
        Me.LBPrim = New System.Windows.Forms.Label()
        Me.LBSec = New System.Windows.Forms.Label()
        Me.LBZ3 = New System.Windows.Forms.Label()
        Me.LBZ4 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.CBSpeed = New System.Windows.Forms.ComboBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.LBVMon = New System.Windows.Forms.Label()
        Me.LBIMon = New System.Windows.Forms.Label()
        Me.TSBTabelle = New System.Windows.Forms.ToolStrip()
        Me.TSBStart = New System.Windows.Forms.ToolStripButton()
        Me.TSBStop = New System.Windows.Forms.ToolStripButton()
        Me.TSBStatus = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBschreiben = New System.Windows.Forms.ToolStripButton()
        Me.TSLfilename = New System.Windows.Forms.ToolStripLabel()
        Me.TSBTrigger = New System.Windows.Forms.ToolStripButton()
        Me.TBMSetup = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.CB2Deva = New System.Windows.Forms.ComboBox()
        Me.CB2Devb = New System.Windows.Forms.ComboBox()
        Me.TB2Delay = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.CB2Alc = New System.Windows.Forms.CheckBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.CB2Rsou = New System.Windows.Forms.ComboBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TB2AVG = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.CBComp = New System.Windows.Forms.ComboBox()
        Me.CBCompMode = New System.Windows.Forms.ComboBox()
        Me.CB2Einheit = New System.Windows.Forms.ComboBox()
        Me.LBMeas = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MTrigger = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CB2disp = New System.Windows.Forms.ComboBox()
        Me.TPSweep.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TSBMZycl.SuspendLayout()
        Me.StatusStrip2.SuspendLayout()
        Me.ToolStrip4.SuspendLayout()
        Me.TPMT.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.miniToolStrip.SuspendLayout()
        Me.ToolStrip5.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TBMEAS.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TSBTabelle.SuspendLayout()
        Me.TBMSetup.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.DGalle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGMT1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSBEnde, Me.ToolStripSeparator3, Me.TSBLaden, Me.TSBSpeichern, Me.TSBLesen, Me.ToolStripSeparator4, Me.TSBSettings, Me.ToolStripButton3, Me.TSCPorts, Me.ToolStripSeparator5, Me.ToolStripLabel2, Me.TSCScanner, Me.ToolStripSeparator6, Me.ToolStripLabel1, Me.TSCPrint, Me.ToolStripSeparator7, Me.TSBDeutsch, Me.TSBEnglisch})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.TabIndex = 0
        '
        'TSBEnde
        '
        Me.TSBEnde.Text = "Ende"
        Me.TSBEnde.Name = "TSBEnde"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'TSBLaden
        '
        Me.TSBLaden.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSBLgerät, Me.TSBLdatei})
        Me.TSBLaden.Text = "Laden"
        Me.TSBLaden.Name = "TSBLaden"
        '
        'TSBLgerät
        '
        Me.TSBLgerät.Text = "vom Gerät"
        Me.TSBLgerät.Name = "TSBLgerät"
        '
        'TSBLdatei
        '
        Me.TSBLdatei.Text = "aus Datei"
        Me.TSBLdatei.Name = "TSBLdatei"
        '
        'TSBSpeichern
        '
        Me.TSBSpeichern.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSBSGerät, Me.TSBSDatei})
        Me.TSBSpeichern.Text = "Speichern"
        Me.TSBSpeichern.Name = "TSBSpeichern"
        '
        'TSBSGerät
        '
        Me.TSBSGerät.Text = "im Gerät"
        Me.TSBSGerät.Name = "TSBSGerät"
        '
        'TSBSDatei
        '
        Me.TSBSDatei.Text = "in Datei"
        Me.TSBSDatei.Name = "TSBSDatei"
        '
        'TSBLesen
        '
        Me.TSBLesen.Text = "Lesen"
        Me.TSBLesen.Name = "TSBLesen"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        '
        'TSBSettings
        '
        Me.TSBSettings.Text = "Einstellungen"
        Me.TSBSettings.Name = "TSBSettings"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Text = "Log löschen"
        Me.ToolStripButton3.Name = "ToolStripButton3"
        '
        'TSCPorts
        '
        Me.TSCPorts.ToolTipText = "Schnittstelle"
        Me.TSCPorts.Name = "TSCPorts"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Text = "Scanner"
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        '
        'TSCScanner
        '
        Me.TSCScanner.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TSCScanner.ToolTipText = "Scanner-Schnittstelle"
        Me.TSCScanner.Name = "TSCScanner"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Text = "Drucken"
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        '
        'TSCPrint
        '
        Me.TSCPrint.Items.AddRange(New Object() {"only pass", "only fail", "pass and fail", "none"})
        Me.TSCPrint.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TSCPrint.Name = "TSCPrint"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        '
        'TSBDeutsch
        '
        Me.TSBDeutsch.Text = "Deutsch"
        Me.TSBDeutsch.Name = "TSBDeutsch"
        '
        'TSBEnglisch
        '
        Me.TSBEnglisch.Text = "English"
        Me.TSBEnglisch.Name = "TSBEnglisch"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSSl1, Me.TSSL2, Me.Tssl3, Me.TSSL4, Me.TSSL5, Me.Tssl6})
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.TabIndex = 1
        '
        'TSSl1
        '
        Me.TSSl1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.TSSl1.Text = "-"
        Me.TSSl1.Name = "TSSl1"
        '
        'TSSL2
        '
        Me.TSSL2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.TSSL2.Text = "-"
        Me.TSSL2.Name = "TSSL2"
        '
        'Tssl3
        '
        Me.Tssl3.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.Tssl3.Text = "-"
        Me.Tssl3.Name = "Tssl3"
        '
        'TSSL4
        '
        Me.TSSL4.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.TSSL4.Text = "-"
        Me.TSSL4.Name = "TSSL4"
        '
        'TSSL5
        '
        Me.TSSL5.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.TSSL5.Text = "-"
        Me.TSSL5.Spring = True
        Me.TSSL5.Name = "TSSL5"
        '
        'Tssl6
        '
        Me.Tssl6.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.Tssl6.Text = "-"
        Me.Tssl6.Name = "Tssl6"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TBMEAS)
        Me.TabControl1.Controls.Add(Me.TPMT)
        Me.TabControl1.Controls.Add(Me.TBMSetup)
        Me.TabControl1.Controls.Add(Me.TPSweep)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.TabIndex = 2
        '
        'TBMEAS
        '
        Me.TBMEAS.Controls.Add(Me.TableLayoutPanel5)
        Me.TBMEAS.Controls.Add(Me.Label6)
        Me.TBMEAS.Controls.Add(Me.CBFunk)
        Me.TBMEAS.Controls.Add(Me.Label37)
        Me.TBMEAS.Controls.Add(Me.CBfreq)
        Me.TBMEAS.Controls.Add(Me.Label38)
        Me.TBMEAS.Controls.Add(Me.CBLevel)
        Me.TBMEAS.Controls.Add(Me.CBLevelEH)
        Me.TBMEAS.Controls.Add(Me.Label39)
        Me.TBMEAS.Controls.Add(Me.CBRange)
        Me.TBMEAS.Controls.Add(Me.LBBias)
        Me.TBMEAS.Controls.Add(Me.CBBias)
        Me.TBMEAS.Controls.Add(Me.Label41)
        Me.TBMEAS.Controls.Add(Me.CBSpeed)
        Me.TBMEAS.Controls.Add(Me.Label14)
        Me.TBMEAS.Controls.Add(Me.CBDisp)
        Me.TBMEAS.Controls.Add(Me.Label61)
        Me.TBMEAS.Controls.Add(Me.CBComp)
        Me.TBMEAS.Controls.Add(Me.Label55)
        Me.TBMEAS.Controls.Add(Me.CBCompMode)
        Me.TBMEAS.Controls.Add(Me.Label1)
        Me.TBMEAS.Controls.Add(Me.CBVM)
        Me.TBMEAS.Controls.Add(Me.Label2)
        Me.TBMEAS.Controls.Add(Me.CBIM)
        Me.TBMEAS.Controls.Add(Me.Label3)
        Me.TBMEAS.Controls.Add(Me.CBCorrOpen)
        Me.TBMEAS.Controls.Add(Me.Label11)
        Me.TBMEAS.Controls.Add(Me.CBCorrShort)
        Me.TBMEAS.Controls.Add(Me.Label5)
        Me.TBMEAS.Controls.Add(Me.TBGerät)
        Me.TBMEAS.Controls.Add(Me.Label4)
        Me.TBMEAS.Controls.Add(Me.TBPart)
        Me.TBMEAS.Controls.Add(Me.Label25)
        Me.TBMEAS.Controls.Add(Me.CBBatch)
        Me.TBMEAS.Controls.Add(Me.Label32)
        Me.TBMEAS.Controls.Add(Me.CBOperator)
        Me.TBMEAS.Controls.Add(Me.Label51)
        Me.TBMEAS.Controls.Add(Me.CBFixture)
        Me.TBMEAS.Controls.Add(Me.Label7)
        Me.TBMEAS.Controls.Add(Me.TBSerno)
        Me.TBMEAS.Controls.Add(Me.TCH1)
        Me.TBMEAS.Controls.Add(Me.DG1)
        Me.TBMEAS.Controls.Add(Me.TSBTabelle)
        Me.TBMEAS.Controls.Add(Me.MenuStrip1)
        Me.TBMEAS.Text = "LCR Messung"
        Me.TBMEAS.Padding = New System.Windows.Forms.Padding(3)
        Me.TBMEAS.Name = "TBMEAS"
        Me.TBMEAS.TabIndex = 0
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.Controls.Add(Me.Label45, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label46, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label47, 2, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.LBMeas, 3, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.LBM1, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.LBPrim, 1, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.LBE1, 2, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.LBlow, 3, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.LBM2, 0, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.LBSec, 1, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.LBE2, 2, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.LBPass, 3, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.LBM3, 0, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.LBZ3, 1, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.LBE3, 2, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.LBhigh, 3, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.LBM4, 0, 4)
        Me.TableLayoutPanel5.Controls.Add(Me.LBZ4, 1, 4)
        Me.TableLayoutPanel5.Controls.Add(Me.LBe4, 2, 4)
        Me.TableLayoutPanel5.Controls.Add(Me.LBBin, 3, 4)
        Me.TableLayoutPanel5.Controls.Add(Me.Label75, 0, 5)
        Me.TableLayoutPanel5.Controls.Add(Me.LBVMon, 1, 5)
        Me.TableLayoutPanel5.Controls.Add(Me.Label76, 2, 5)
        Me.TableLayoutPanel5.Controls.Add(Me.LBIMon, 3, 5)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(6, 56)
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(590, 190)
        Me.TableLayoutPanel5.ColumnCount = 4
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 18.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 46.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 22.0!))
        Me.TableLayoutPanel5.RowCount = 6
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.7!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.7!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.7!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.7!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.7!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.7!))
        Me.TableLayoutPanel5.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.TabIndex = 0
        '
        'Label45
        '
        Me.Label45.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label45.Text = "Funktion"
        Me.Label45.Name = "Label45"
        Me.Label45.TabIndex = 0
        '
        'Label46
        '
        Me.Label46.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label46.Text = "Messwert"
        Me.Label46.Name = "Label46"
        Me.Label46.TabIndex = 1
        '
        'Label47
        '
        Me.Label47.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label47.Text = "Einheit"
        Me.Label47.Name = "Label47"
        Me.Label47.TabIndex = 2
        '
        'LBMeas
        '
        Me.LBMeas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBMeas.Text = "Nominal ←"
        Me.LBMeas.Name = "LBMeas"
        Me.LBMeas.TabIndex = 3
        '
        'LBM1
        '
        Me.LBM1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBM1.Text = "Primär"
        Me.LBM1.Name = "LBM1"
        Me.LBM1.TabIndex = 4
        '
        'LBPrim
        '
        Me.LBPrim.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBPrim.Text = "--.---"
        Me.LBPrim.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold)
        Me.LBPrim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LBPrim.Name = "LBPrim"
        Me.LBPrim.TabIndex = 5
        '
        'LBE1
        '
        Me.LBE1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBE1.Text = ""
        Me.LBE1.Name = "LBE1"
        Me.LBE1.TabIndex = 6
        '
        'LBlow
        '
        Me.LBlow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBlow.Text = "LOW"
        Me.LBlow.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LBlow.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBlow.Name = "LBlow"
        Me.LBlow.TabIndex = 7
        '
        'LBM2
        '
        Me.LBM2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBM2.Text = "Sekundär"
        Me.LBM2.Name = "LBM2"
        Me.LBM2.TabIndex = 8
        '
        'LBSec
        '
        Me.LBSec.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBSec.Text = "--.---"
        Me.LBSec.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold)
        Me.LBSec.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LBSec.Name = "LBSec"
        Me.LBSec.TabIndex = 9
        '
        'LBE2
        '
        Me.LBE2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBE2.Text = ""
        Me.LBE2.Name = "LBE2"
        Me.LBE2.TabIndex = 10
        '
        'LBPass
        '
        Me.LBPass.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBPass.Text = "PASS"
        Me.LBPass.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LBPass.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBPass.Name = "LBPass"
        Me.LBPass.TabIndex = 11
        '
        'LBM3
        '
        Me.LBM3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBM3.Text = "Z3"
        Me.LBM3.Name = "LBM3"
        Me.LBM3.TabIndex = 12
        '
        'LBZ3
        '
        Me.LBZ3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBZ3.Text = "--.---"
        Me.LBZ3.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold)
        Me.LBZ3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LBZ3.Name = "LBZ3"
        Me.LBZ3.TabIndex = 13
        '
        'LBE3
        '
        Me.LBE3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBE3.Text = ""
        Me.LBE3.Name = "LBE3"
        Me.LBE3.TabIndex = 14
        '
        'LBhigh
        '
        Me.LBhigh.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBhigh.Text = "HIGH"
        Me.LBhigh.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LBhigh.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBhigh.Name = "LBhigh"
        Me.LBhigh.TabIndex = 15
        '
        'LBM4
        '
        Me.LBM4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBM4.Text = "Z4"
        Me.LBM4.Name = "LBM4"
        Me.LBM4.TabIndex = 16
        '
        'LBZ4
        '
        Me.LBZ4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBZ4.Text = "--.---"
        Me.LBZ4.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold)
        Me.LBZ4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LBZ4.Name = "LBZ4"
        Me.LBZ4.TabIndex = 17
        '
        'LBe4
        '
        Me.LBe4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBe4.Text = ""
        Me.LBe4.Name = "LBe4"
        Me.LBe4.TabIndex = 18
        '
        'LBBin
        '
        Me.LBBin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBBin.Text = "BIN"
        Me.LBBin.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LBBin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBBin.Name = "LBBin"
        Me.LBBin.TabIndex = 19
        '
        'Label75
        '
        Me.Label75.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label75.Text = "Vm"
        Me.Label75.Name = "Label75"
        Me.Label75.TabIndex = 20
        '
        'LBVMon
        '
        Me.LBVMon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBVMon.Text = "-"
        Me.LBVMon.Name = "LBVMon"
        Me.LBVMon.TabIndex = 21
        '
        'Label76
        '
        Me.Label76.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label76.Text = "Im"
        Me.Label76.Name = "Label76"
        Me.Label76.TabIndex = 22
        '
        'LBIMon
        '
        Me.LBIMon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBIMon.Text = "-"
        Me.LBIMon.Name = "LBIMon"
        Me.LBIMon.TabIndex = 23
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 258)
        Me.Label6.Text = "Funktion"
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 1
        '
        'CBFunk
        '
        Me.CBFunk.Location = New System.Drawing.Point(106, 254)
        Me.CBFunk.Size = New System.Drawing.Size(130, 22)
        Me.CBFunk.Name = "CBFunk"
        Me.CBFunk.TabIndex = 2
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(6, 286)
        Me.Label37.Text = "Frequenz"
        Me.Label37.Name = "Label37"
        Me.Label37.TabIndex = 3
        '
        'CBfreq
        '
        Me.CBfreq.Location = New System.Drawing.Point(106, 282)
        Me.CBfreq.Size = New System.Drawing.Size(130, 22)
        Me.CBfreq.Name = "CBfreq"
        Me.CBfreq.TabIndex = 4
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(6, 314)
        Me.Label38.Text = "Level"
        Me.Label38.Name = "Label38"
        Me.Label38.TabIndex = 5
        '
        'CBLevel
        '
        Me.CBLevel.Location = New System.Drawing.Point(106, 310)
        Me.CBLevel.Size = New System.Drawing.Size(130, 22)
        Me.CBLevel.Name = "CBLevel"
        Me.CBLevel.TabIndex = 6
        '
        'CBLevelEH
        '
        Me.CBLevelEH.Location = New System.Drawing.Point(242, 310)
        Me.CBLevelEH.Size = New System.Drawing.Size(60, 22)
        Me.CBLevelEH.Items.AddRange(New Object() {"V", "mV"})
        Me.CBLevelEH.Text = "V"
        Me.CBLevelEH.Name = "CBLevelEH"
        Me.CBLevelEH.TabIndex = 7
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(6, 342)
        Me.Label39.Text = "Bereich"
        Me.Label39.Name = "Label39"
        Me.Label39.TabIndex = 8
        '
        'CBRange
        '
        Me.CBRange.Location = New System.Drawing.Point(106, 338)
        Me.CBRange.Size = New System.Drawing.Size(130, 22)
        Me.CBRange.Items.AddRange(New Object() {"AUTO", "10", "100", "1000", "10000", "100000"})
        Me.CBRange.Name = "CBRange"
        Me.CBRange.TabIndex = 9
        '
        'LBBias
        '
        Me.LBBias.AutoSize = True
        Me.LBBias.Location = New System.Drawing.Point(6, 370)
        Me.LBBias.Text = "Bias"
        Me.LBBias.Name = "LBBias"
        Me.LBBias.TabIndex = 10
        '
        'CBBias
        '
        Me.CBBias.Location = New System.Drawing.Point(106, 366)
        Me.CBBias.Size = New System.Drawing.Size(130, 22)
        Me.CBBias.Items.AddRange(New Object() {"OFF", "ON"})
        Me.CBBias.Name = "CBBias"
        Me.CBBias.TabIndex = 11
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(6, 398)
        Me.Label41.Text = "Speed"
        Me.Label41.Name = "Label41"
        Me.Label41.TabIndex = 12
        '
        'CBSpeed
        '
        Me.CBSpeed.Location = New System.Drawing.Point(106, 394)
        Me.CBSpeed.Size = New System.Drawing.Size(130, 22)
        Me.CBSpeed.Items.AddRange(New Object() {"FAST", "MED", "SLOW"})
        Me.CBSpeed.Name = "CBSpeed"
        Me.CBSpeed.TabIndex = 13
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 426)
        Me.Label14.Text = "Anzeige"
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 14
        '
        'CBDisp
        '
        Me.CBDisp.Location = New System.Drawing.Point(106, 422)
        Me.CBDisp.Size = New System.Drawing.Size(130, 22)
        Me.CBDisp.Name = "CBDisp"
        Me.CBDisp.TabIndex = 15
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(6, 454)
        Me.Label61.Text = "Komparator"
        Me.Label61.Name = "Label61"
        Me.Label61.TabIndex = 16
        '
        'CBComp
        '
        Me.CBComp.Location = New System.Drawing.Point(106, 450)
        Me.CBComp.Size = New System.Drawing.Size(130, 22)
        Me.CBComp.Items.AddRange(New Object() {"OFF", "ON"})
        Me.CBComp.Name = "CBComp"
        Me.CBComp.TabIndex = 17
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(6, 482)
        Me.Label55.Text = "Komp.-Modus"
        Me.Label55.Name = "Label55"
        Me.Label55.TabIndex = 18
        '
        'CBCompMode
        '
        Me.CBCompMode.Location = New System.Drawing.Point(106, 478)
        Me.CBCompMode.Size = New System.Drawing.Size(130, 22)
        Me.CBCompMode.Items.AddRange(New Object() {"ABS", "PCT", "DEV", "DEVP"})
        Me.CBCompMode.Name = "CBCompMode"
        Me.CBCompMode.TabIndex = 19
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(306, 258)
        Me.Label1.Text = "V-Monitor"
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 20
        '
        'CBVM
        '
        Me.CBVM.Location = New System.Drawing.Point(406, 254)
        Me.CBVM.Size = New System.Drawing.Size(130, 22)
        Me.CBVM.Items.AddRange(New Object() {"OFF", "ON"})
        Me.CBVM.Name = "CBVM"
        Me.CBVM.TabIndex = 21
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(306, 286)
        Me.Label2.Text = "I-Monitor"
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 22
        '
        'CBIM
        '
        Me.CBIM.Location = New System.Drawing.Point(406, 282)
        Me.CBIM.Size = New System.Drawing.Size(130, 22)
        Me.CBIM.Items.AddRange(New Object() {"OFF", "ON"})
        Me.CBIM.Name = "CBIM"
        Me.CBIM.TabIndex = 23
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(306, 314)
        Me.Label3.Text = "Korr. Open"
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 24
        '
        'CBCorrOpen
        '
        Me.CBCorrOpen.Location = New System.Drawing.Point(406, 310)
        Me.CBCorrOpen.Size = New System.Drawing.Size(130, 22)
        Me.CBCorrOpen.Items.AddRange(New Object() {"OFF", "ON"})
        Me.CBCorrOpen.Name = "CBCorrOpen"
        Me.CBCorrOpen.TabIndex = 25
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(306, 342)
        Me.Label11.Text = "Korr. Short"
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 26
        '
        'CBCorrShort
        '
        Me.CBCorrShort.Location = New System.Drawing.Point(406, 338)
        Me.CBCorrShort.Size = New System.Drawing.Size(130, 22)
        Me.CBCorrShort.Items.AddRange(New Object() {"OFF", "ON"})
        Me.CBCorrShort.Name = "CBCorrShort"
        Me.CBCorrShort.TabIndex = 27
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(306, 370)
        Me.Label5.Text = "Gerät"
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 28
        '
        'TBGerät
        '
        Me.TBGerät.Location = New System.Drawing.Point(406, 366)
        Me.TBGerät.Size = New System.Drawing.Size(130, 22)
        Me.TBGerät.ReadOnly = True
        Me.TBGerät.Name = "TBGerät"
        Me.TBGerät.TabIndex = 29
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(306, 398)
        Me.Label4.Text = "Teil"
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 30
        '
        'TBPart
        '
        Me.TBPart.Location = New System.Drawing.Point(406, 394)
        Me.TBPart.Size = New System.Drawing.Size(130, 22)
        Me.TBPart.Name = "TBPart"
        Me.TBPart.TabIndex = 31
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(306, 426)
        Me.Label25.Text = "Auftrag"
        Me.Label25.Name = "Label25"
        Me.Label25.TabIndex = 32
        '
        'CBBatch
        '
        Me.CBBatch.Location = New System.Drawing.Point(406, 422)
        Me.CBBatch.Size = New System.Drawing.Size(130, 22)
        Me.CBBatch.Name = "CBBatch"
        Me.CBBatch.TabIndex = 33
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(306, 454)
        Me.Label32.Text = "Prüfer"
        Me.Label32.Name = "Label32"
        Me.Label32.TabIndex = 34
        '
        'CBOperator
        '
        Me.CBOperator.Location = New System.Drawing.Point(406, 450)
        Me.CBOperator.Size = New System.Drawing.Size(130, 22)
        Me.CBOperator.Name = "CBOperator"
        Me.CBOperator.TabIndex = 35
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(306, 482)
        Me.Label51.Text = "Fixture"
        Me.Label51.Name = "Label51"
        Me.Label51.TabIndex = 36
        '
        'CBFixture
        '
        Me.CBFixture.Location = New System.Drawing.Point(406, 478)
        Me.CBFixture.Size = New System.Drawing.Size(130, 22)
        Me.CBFixture.Name = "CBFixture"
        Me.CBFixture.TabIndex = 37
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(306, 510)
        Me.Label7.Text = "Seriennr."
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 38
        '
        'TBSerno
        '
        Me.TBSerno.Location = New System.Drawing.Point(406, 506)
        Me.TBSerno.Size = New System.Drawing.Size(130, 22)
        Me.TBSerno.Name = "TBSerno"
        Me.TBSerno.TabIndex = 39
        '
        'TCH1
        '
        Me.TCH1.Location = New System.Drawing.Point(604, 56)
        Me.TCH1.Size = New System.Drawing.Size(480, 236)
        Me.TCH1.Header.Lines = New String() {"LCR"}
        Me.TCH1.Series.Add(Me.LPrim)
        Me.TCH1.Series.Add(Me.LSec)
        Me.TCH1.Series.Add(Me.LW3)
        Me.TCH1.Series.Add(Me.LW4)
        Me.TCH1.Name = "TCH1"
        Me.TCH1.TabIndex = 40
        '
        'LPrim
        '
        '
        'LSec
        '
        Me.LSec.VertAxis = Steema.TeeChart.Styles.VerticalAxis.Right
        '
        'LW3
        '
        '
        'LW4
        '
        '
        'DG1
        '
        Me.DG1.Location = New System.Drawing.Point(604, 298)
        Me.DG1.Size = New System.Drawing.Size(480, 366)
        Me.DG1.AllowUserToAddRows = False
        Me.DG1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.CSN, Me.CTime, Me.CR1, Me.CR2, Me.CR3, Me.CR4, Me.CPF})
        Me.DG1.Name = "DG1"
        Me.DG1.TabIndex = 41
        '
        'Column1
        '
        Me.Column1.HeaderText = "Nr"
        Me.Column1.Name = "Column1"
        '
        'CSN
        '
        Me.CSN.HeaderText = "Seriennr."
        Me.CSN.Name = "CSN"
        '
        'CTime
        '
        Me.CTime.HeaderText = "Zeit"
        Me.CTime.Name = "CTime"
        '
        'CR1
        '
        Me.CR1.HeaderText = "Primär"
        Me.CR1.Name = "CR1"
        '
        'CR2
        '
        Me.CR2.HeaderText = "Sekundär"
        Me.CR2.Name = "CR2"
        '
        'CR3
        '
        Me.CR3.HeaderText = "Z3"
        Me.CR3.Name = "CR3"
        '
        'CR4
        '
        Me.CR4.HeaderText = "Z4"
        Me.CR4.Name = "CR4"
        '
        'CPF
        '
        Me.CPF.HeaderText = "Pass/Fail"
        Me.CPF.Name = "CPF"
        '
        'TSBTabelle
        '
        Me.TSBTabelle.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSBStart, Me.TSBStop, Me.TSBStatus, Me.ToolStripSeparator1, Me.TSBTrigger, Me.TSBZtrigger, Me.ToolStripLabel4, Me.tstbtcyclus, Me.TSBschreiben, Me.TSLfilename})
        Me.TSBTabelle.Name = "TSBTabelle"
        Me.TSBTabelle.TabIndex = 42
        '
        'TSBStart
        '
        Me.TSBStart.Text = "Start"
        Me.TSBStart.Image = Global.VeltaRex.My.Resources.Resources.start
        Me.TSBStart.Name = "TSBStart"
        '
        'TSBStop
        '
        Me.TSBStop.Text = "Stop"
        Me.TSBStop.Enabled = False
        Me.TSBStop.Image = Global.VeltaRex.My.Resources.Resources.stop1
        Me.TSBStop.Name = "TSBStop"
        '
        'TSBStatus
        '
        Me.TSBStatus.Image = Global.VeltaRex.My.Resources.Resources.rot
        Me.TSBStatus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBStatus.Name = "TSBStatus"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'TSBTrigger
        '
        Me.TSBTrigger.Text = "Trigger"
        Me.TSBTrigger.Name = "TSBTrigger"
        '
        'TSBZtrigger
        '
        Me.TSBZtrigger.Text = "Zyklisch"
        Me.TSBZtrigger.BackColor = System.Drawing.Color.LightGray
        Me.TSBZtrigger.Name = "TSBZtrigger"
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Text = "Zyklus ms"
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        '
        'tstbtcyclus
        '
        Me.tstbtcyclus.Text = "1000"
        Me.tstbtcyclus.Name = "tstbtcyclus"
        '
        'TSBschreiben
        '
        Me.TSBschreiben.Text = "Datei"
        Me.TSBschreiben.BackColor = System.Drawing.Color.Salmon
        Me.TSBschreiben.Name = "TSBschreiben"
        '
        'TSLfilename
        '
        Me.TSLfilename.Text = ""
        Me.TSLfilename.Name = "TSLfilename"
        '
        'MTrigger
        '
        Me.MTrigger.Text = "Trigger"
        Me.MTrigger.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.MTrigger.Name = "MTrigger"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MTrigger})
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.TabIndex = 43
        '
        'TPMT
        '
        Me.TPMT.Controls.Add(Me.TableLayoutPanel1)
        Me.TPMT.Controls.Add(Me.Label96)
        Me.TPMT.Controls.Add(Me.CBMTFREQ)
        Me.TPMT.Controls.Add(Me.Label79)
        Me.TPMT.Controls.Add(Me.CBMTLevel)
        Me.TPMT.Controls.Add(Me.Label109)
        Me.TPMT.Controls.Add(Me.CBMTSpeed)
        Me.TPMT.Controls.Add(Me.Label98)
        Me.TPMT.Controls.Add(Me.CBMTAver)
        Me.TPMT.Controls.Add(Me.Label88)
        Me.TPMT.Controls.Add(Me.CBMTDisp)
        Me.TPMT.Controls.Add(Me.Label93)
        Me.TPMT.Controls.Add(Me.ComboBox3)
        Me.TPMT.Controls.Add(Me.Label94)
        Me.TPMT.Controls.Add(Me.ComboBox4)
        Me.TPMT.Controls.Add(Me.Label110)
        Me.TPMT.Controls.Add(Me.TextBox4)
        Me.TPMT.Controls.Add(Me.CheckBox1)
        Me.TPMT.Controls.Add(Me.Label83)
        Me.TPMT.Controls.Add(Me.TBMTPart)
        Me.TPMT.Controls.Add(Me.Label80)
        Me.TPMT.Controls.Add(Me.CBMTBatch)
        Me.TPMT.Controls.Add(Me.Label81)
        Me.TPMT.Controls.Add(Me.CBMTOPer)
        Me.TPMT.Controls.Add(Me.Label82)
        Me.TPMT.Controls.Add(Me.CBMTFixture)
        Me.TPMT.Controls.Add(Me.Label97)
        Me.TPMT.Controls.Add(Me.TBMTSern)
        Me.TPMT.Controls.Add(Me.Label111)
        Me.TPMT.Controls.Add(Me.TextBox5)
        Me.TPMT.Controls.Add(Me.CheckBox4)
        Me.TPMT.Controls.Add(Me.Label113)
        Me.TPMT.Controls.Add(Me.TextBox7)
        Me.TPMT.Controls.Add(Me.CheckBox3)
        Me.TPMT.Controls.Add(Me.TCHMT1)
        Me.TPMT.Controls.Add(Me.DGMT1)
        Me.TPMT.Controls.Add(Me.ToolStrip5)
        Me.TPMT.Controls.Add(Me.ToolStrip3)
        Me.TPMT.Text = "Microtest"
        Me.TPMT.Padding = New System.Windows.Forms.Padding(3)
        Me.TPMT.Name = "TPMT"
        Me.TPMT.TabIndex = 1
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Controls.Add(Me.Label40, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label44, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label48, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label59, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label67, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label103, 6, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label85, 7, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.MTCBFunc1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.MTLBPRIM, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.MTLBE1, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.CBMode1, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TBStd1, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TBLo1, 5, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TBHi1, 6, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.CBComp1, 7, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.MTCBFunc2, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.MTLBSEC, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.MTLBE2, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.CBMode2, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TBSTD2, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TBLo2, 5, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TBHi2, 6, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.CBComp2, 7, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.MTCBFunc3, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.MTLBZ3, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.MTLBE3, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.CBMode3, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TBStd3, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TBLo3, 5, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TBHi3, 6, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.CBComp3, 7, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.MTCBFunc4, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.MTLBZ4, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.MTLBE4, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.CBMode4, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TBSTD4, 4, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TBLo4, 5, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TBHi4, 6, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.CBComp4, 7, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.MTLBLow, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.MTLBPass, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.MTLBHigh, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.MTLBBin, 3, 5)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(6, 56)
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(600, 190)
        Me.TableLayoutPanel1.ColumnCount = 8
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.0!))
        Me.TableLayoutPanel1.RowCount = 6
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.7!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.7!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.7!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.7!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.7!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.7!))
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Label40
        '
        Me.Label40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label40.Text = "Funktion"
        Me.Label40.Name = "Label40"
        Me.Label40.TabIndex = 0
        '
        'Label44
        '
        Me.Label44.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label44.Text = "Messwert"
        Me.Label44.Name = "Label44"
        Me.Label44.TabIndex = 1
        '
        'Label48
        '
        Me.Label48.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label48.Text = "Modus"
        Me.Label48.Name = "Label48"
        Me.Label48.TabIndex = 2
        '
        'Label59
        '
        Me.Label59.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label59.Text = "Nominal"
        Me.Label59.Name = "Label59"
        Me.Label59.TabIndex = 3
        '
        'Label67
        '
        Me.Label67.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label67.Text = "Low"
        Me.Label67.Name = "Label67"
        Me.Label67.TabIndex = 4
        '
        'Label103
        '
        Me.Label103.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label103.Text = "High"
        Me.Label103.Name = "Label103"
        Me.Label103.TabIndex = 5
        '
        'Label85
        '
        Me.Label85.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label85.Text = "Komparator"
        Me.Label85.Name = "Label85"
        Me.Label85.TabIndex = 6
        '
        'MTCBFunc1
        '
        Me.MTCBFunc1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MTCBFunc1.Name = "MTCBFunc1"
        Me.MTCBFunc1.TabIndex = 7
        '
        'MTLBPRIM
        '
        Me.MTLBPRIM.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MTLBPRIM.Text = "--.---"
        Me.MTLBPRIM.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.MTLBPRIM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MTLBPRIM.Name = "MTLBPRIM"
        Me.MTLBPRIM.TabIndex = 8
        '
        'MTLBE1
        '
        Me.MTLBE1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MTLBE1.Text = ""
        Me.MTLBE1.Name = "MTLBE1"
        Me.MTLBE1.TabIndex = 9
        '
        'CBMode1
        '
        Me.CBMode1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CBMode1.Items.AddRange(New Object() {"Abs", "Δ%", "ΔAbs"})
        Me.CBMode1.Name = "CBMode1"
        Me.CBMode1.TabIndex = 10
        '
        'TBStd1
        '
        Me.TBStd1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBStd1.Name = "TBStd1"
        Me.TBStd1.TabIndex = 11
        '
        'TBLo1
        '
        Me.TBLo1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBLo1.Name = "TBLo1"
        Me.TBLo1.TabIndex = 12
        '
        'TBHi1
        '
        Me.TBHi1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBHi1.Name = "TBHi1"
        Me.TBHi1.TabIndex = 13
        '
        'CBComp1
        '
        Me.CBComp1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CBComp1.Items.AddRange(New Object() {"OFF", "ON"})
        Me.CBComp1.Name = "CBComp1"
        Me.CBComp1.TabIndex = 14
        '
        'MTCBFunc2
        '
        Me.MTCBFunc2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MTCBFunc2.Name = "MTCBFunc2"
        Me.MTCBFunc2.TabIndex = 15
        '
        'MTLBSEC
        '
        Me.MTLBSEC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MTLBSEC.Text = "--.---"
        Me.MTLBSEC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.MTLBSEC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MTLBSEC.Name = "MTLBSEC"
        Me.MTLBSEC.TabIndex = 16
        '
        'MTLBE2
        '
        Me.MTLBE2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MTLBE2.Text = ""
        Me.MTLBE2.Name = "MTLBE2"
        Me.MTLBE2.TabIndex = 17
        '
        'CBMode2
        '
        Me.CBMode2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CBMode2.Items.AddRange(New Object() {"Abs", "Δ%", "ΔAbs"})
        Me.CBMode2.Name = "CBMode2"
        Me.CBMode2.TabIndex = 18
        '
        'TBSTD2
        '
        Me.TBSTD2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBSTD2.Name = "TBSTD2"
        Me.TBSTD2.TabIndex = 19
        '
        'TBLo2
        '
        Me.TBLo2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBLo2.Name = "TBLo2"
        Me.TBLo2.TabIndex = 20
        '
        'TBHi2
        '
        Me.TBHi2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBHi2.Name = "TBHi2"
        Me.TBHi2.TabIndex = 21
        '
        'CBComp2
        '
        Me.CBComp2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CBComp2.Items.AddRange(New Object() {"OFF", "ON"})
        Me.CBComp2.Name = "CBComp2"
        Me.CBComp2.TabIndex = 22
        '
        'MTCBFunc3
        '
        Me.MTCBFunc3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MTCBFunc3.Name = "MTCBFunc3"
        Me.MTCBFunc3.TabIndex = 23
        '
        'MTLBZ3
        '
        Me.MTLBZ3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MTLBZ3.Text = "--.---"
        Me.MTLBZ3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.MTLBZ3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MTLBZ3.Name = "MTLBZ3"
        Me.MTLBZ3.TabIndex = 24
        '
        'MTLBE3
        '
        Me.MTLBE3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MTLBE3.Text = ""
        Me.MTLBE3.Name = "MTLBE3"
        Me.MTLBE3.TabIndex = 25
        '
        'CBMode3
        '
        Me.CBMode3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CBMode3.Items.AddRange(New Object() {"Abs", "Δ%", "ΔAbs"})
        Me.CBMode3.Name = "CBMode3"
        Me.CBMode3.TabIndex = 26
        '
        'TBStd3
        '
        Me.TBStd3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBStd3.Name = "TBStd3"
        Me.TBStd3.TabIndex = 27
        '
        'TBLo3
        '
        Me.TBLo3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBLo3.Name = "TBLo3"
        Me.TBLo3.TabIndex = 28
        '
        'TBHi3
        '
        Me.TBHi3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBHi3.Name = "TBHi3"
        Me.TBHi3.TabIndex = 29
        '
        'CBComp3
        '
        Me.CBComp3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CBComp3.Items.AddRange(New Object() {"OFF", "ON"})
        Me.CBComp3.Name = "CBComp3"
        Me.CBComp3.TabIndex = 30
        '
        'MTCBFunc4
        '
        Me.MTCBFunc4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MTCBFunc4.Name = "MTCBFunc4"
        Me.MTCBFunc4.TabIndex = 31
        '
        'MTLBZ4
        '
        Me.MTLBZ4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MTLBZ4.Text = "--.---"
        Me.MTLBZ4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.MTLBZ4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MTLBZ4.Name = "MTLBZ4"
        Me.MTLBZ4.TabIndex = 32
        '
        'MTLBE4
        '
        Me.MTLBE4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MTLBE4.Text = ""
        Me.MTLBE4.Name = "MTLBE4"
        Me.MTLBE4.TabIndex = 33
        '
        'CBMode4
        '
        Me.CBMode4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CBMode4.Items.AddRange(New Object() {"Abs", "Δ%", "ΔAbs"})
        Me.CBMode4.Name = "CBMode4"
        Me.CBMode4.TabIndex = 34
        '
        'TBSTD4
        '
        Me.TBSTD4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBSTD4.Name = "TBSTD4"
        Me.TBSTD4.TabIndex = 35
        '
        'TBLo4
        '
        Me.TBLo4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBLo4.Name = "TBLo4"
        Me.TBLo4.TabIndex = 36
        '
        'TBHi4
        '
        Me.TBHi4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBHi4.Name = "TBHi4"
        Me.TBHi4.TabIndex = 37
        '
        'CBComp4
        '
        Me.CBComp4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CBComp4.Items.AddRange(New Object() {"OFF", "ON"})
        Me.CBComp4.Name = "CBComp4"
        Me.CBComp4.TabIndex = 38
        '
        'MTLBLow
        '
        Me.MTLBLow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MTLBLow.Text = "LOW"
        Me.MTLBLow.Name = "MTLBLow"
        Me.MTLBLow.TabIndex = 39
        '
        'MTLBPass
        '
        Me.MTLBPass.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MTLBPass.Text = "PASS"
        Me.MTLBPass.Name = "MTLBPass"
        Me.MTLBPass.TabIndex = 40
        '
        'MTLBHigh
        '
        Me.MTLBHigh.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MTLBHigh.Text = "HIGH"
        Me.MTLBHigh.Name = "MTLBHigh"
        Me.MTLBHigh.TabIndex = 41
        '
        'MTLBBin
        '
        Me.MTLBBin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MTLBBin.Text = "BIN"
        Me.MTLBBin.Name = "MTLBBin"
        Me.MTLBBin.TabIndex = 42
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(6, 258)
        Me.Label96.Text = "Frequenz"
        Me.Label96.Name = "Label96"
        Me.Label96.TabIndex = 1
        '
        'CBMTFREQ
        '
        Me.CBMTFREQ.Location = New System.Drawing.Point(106, 254)
        Me.CBMTFREQ.Size = New System.Drawing.Size(130, 22)
        Me.CBMTFREQ.Name = "CBMTFREQ"
        Me.CBMTFREQ.TabIndex = 2
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(6, 286)
        Me.Label79.Text = "Level"
        Me.Label79.Name = "Label79"
        Me.Label79.TabIndex = 3
        '
        'CBMTLevel
        '
        Me.CBMTLevel.Location = New System.Drawing.Point(106, 282)
        Me.CBMTLevel.Size = New System.Drawing.Size(130, 22)
        Me.CBMTLevel.Name = "CBMTLevel"
        Me.CBMTLevel.TabIndex = 4
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(6, 314)
        Me.Label109.Text = "Speed"
        Me.Label109.Name = "Label109"
        Me.Label109.TabIndex = 5
        '
        'CBMTSpeed
        '
        Me.CBMTSpeed.Location = New System.Drawing.Point(106, 310)
        Me.CBMTSpeed.Size = New System.Drawing.Size(130, 22)
        Me.CBMTSpeed.Items.AddRange(New Object() {"FAST", "MED", "SLOW"})
        Me.CBMTSpeed.Name = "CBMTSpeed"
        Me.CBMTSpeed.TabIndex = 6
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(6, 342)
        Me.Label98.Text = "Mittelung"
        Me.Label98.Name = "Label98"
        Me.Label98.TabIndex = 7
        '
        'CBMTAver
        '
        Me.CBMTAver.Location = New System.Drawing.Point(106, 338)
        Me.CBMTAver.Size = New System.Drawing.Size(130, 22)
        Me.CBMTAver.Name = "CBMTAver"
        Me.CBMTAver.TabIndex = 8
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(6, 370)
        Me.Label88.Text = "Anzeige"
        Me.Label88.Name = "Label88"
        Me.Label88.TabIndex = 9
        '
        'CBMTDisp
        '
        Me.CBMTDisp.Location = New System.Drawing.Point(106, 366)
        Me.CBMTDisp.Size = New System.Drawing.Size(130, 22)
        Me.CBMTDisp.Name = "CBMTDisp"
        Me.CBMTDisp.TabIndex = 10
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(6, 398)
        Me.Label93.Text = "Modus"
        Me.Label93.Name = "Label93"
        Me.Label93.TabIndex = 11
        '
        'ComboBox3
        '
        Me.ComboBox3.Location = New System.Drawing.Point(106, 394)
        Me.ComboBox3.Size = New System.Drawing.Size(130, 22)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.TabIndex = 12
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(6, 426)
        Me.Label94.Text = "Trigger"
        Me.Label94.Name = "Label94"
        Me.Label94.TabIndex = 13
        '
        'ComboBox4
        '
        Me.ComboBox4.Location = New System.Drawing.Point(106, 422)
        Me.ComboBox4.Size = New System.Drawing.Size(130, 22)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.TabIndex = 14
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(6, 454)
        Me.Label110.Text = "Verzögerung"
        Me.Label110.Name = "Label110"
        Me.Label110.TabIndex = 15
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(106, 450)
        Me.TextBox4.Size = New System.Drawing.Size(130, 22)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.TabIndex = 16
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(242, 452)
        Me.CheckBox1.Text = "Auto"
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.TabIndex = 17
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(306, 258)
        Me.Label83.Text = "Teil"
        Me.Label83.Name = "Label83"
        Me.Label83.TabIndex = 18
        '
        'TBMTPart
        '
        Me.TBMTPart.Location = New System.Drawing.Point(406, 254)
        Me.TBMTPart.Size = New System.Drawing.Size(130, 22)
        Me.TBMTPart.Name = "TBMTPart"
        Me.TBMTPart.TabIndex = 19
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(306, 286)
        Me.Label80.Text = "Auftrag"
        Me.Label80.Name = "Label80"
        Me.Label80.TabIndex = 20
        '
        'CBMTBatch
        '
        Me.CBMTBatch.Location = New System.Drawing.Point(406, 282)
        Me.CBMTBatch.Size = New System.Drawing.Size(130, 22)
        Me.CBMTBatch.Name = "CBMTBatch"
        Me.CBMTBatch.TabIndex = 21
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(306, 314)
        Me.Label81.Text = "Prüfer"
        Me.Label81.Name = "Label81"
        Me.Label81.TabIndex = 22
        '
        'CBMTOPer
        '
        Me.CBMTOPer.Location = New System.Drawing.Point(406, 310)
        Me.CBMTOPer.Size = New System.Drawing.Size(130, 22)
        Me.CBMTOPer.Name = "CBMTOPer"
        Me.CBMTOPer.TabIndex = 23
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(306, 342)
        Me.Label82.Text = "Fixture"
        Me.Label82.Name = "Label82"
        Me.Label82.TabIndex = 24
        '
        'CBMTFixture
        '
        Me.CBMTFixture.Location = New System.Drawing.Point(406, 338)
        Me.CBMTFixture.Size = New System.Drawing.Size(130, 22)
        Me.CBMTFixture.Name = "CBMTFixture"
        Me.CBMTFixture.TabIndex = 25
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(306, 370)
        Me.Label97.Text = "Seriennr."
        Me.Label97.Name = "Label97"
        Me.Label97.TabIndex = 26
        '
        'TBMTSern
        '
        Me.TBMTSern.Location = New System.Drawing.Point(406, 366)
        Me.TBMTSern.Size = New System.Drawing.Size(130, 22)
        Me.TBMTSern.Name = "TBMTSern"
        Me.TBMTSern.TabIndex = 27
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(306, 398)
        Me.Label111.Text = "Kommentar"
        Me.Label111.Name = "Label111"
        Me.Label111.TabIndex = 28
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(406, 394)
        Me.TextBox5.Size = New System.Drawing.Size(130, 22)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.TabIndex = 29
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(542, 396)
        Me.CheckBox4.Text = "Ein"
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.TabIndex = 30
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(306, 426)
        Me.Label113.Text = "Kommentar 2"
        Me.Label113.Name = "Label113"
        Me.Label113.TabIndex = 31
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(406, 422)
        Me.TextBox7.Size = New System.Drawing.Size(130, 22)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.TabIndex = 32
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(542, 424)
        Me.CheckBox3.Text = "Ein"
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.TabIndex = 33
        '
        'TCHMT1
        '
        Me.TCHMT1.Location = New System.Drawing.Point(612, 56)
        Me.TCHMT1.Size = New System.Drawing.Size(472, 236)
        Me.TCHMT1.Header.Lines = New String() {"Microtest"}
        Me.TCHMT1.Series.Add(Me.LPrimMT)
        Me.TCHMT1.Series.Add(Me.LSecMT)
        Me.TCHMT1.Series.Add(Me.LW3MT)
        Me.TCHMT1.Series.Add(Me.LW4MT)
        Me.TCHMT1.Name = "TCHMT1"
        Me.TCHMT1.TabIndex = 34
        '
        'LPrimMT
        '
        '
        'LSecMT
        '
        Me.LSecMT.VertAxis = Steema.TeeChart.Styles.VerticalAxis.Right
        '
        'LW3MT
        '
        '
        'LW4MT
        '
        '
        'DGMT1
        '
        Me.DGMT1.Location = New System.Drawing.Point(612, 298)
        Me.DGMT1.Size = New System.Drawing.Size(472, 366)
        Me.DGMT1.AllowUserToAddRows = False
        Me.DGMT1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGMT1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8})
        Me.DGMT1.Name = "DGMT1"
        Me.DGMT1.TabIndex = 35
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Nr"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Seriennr."
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Zeit"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Wert 1"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Wert 2"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Wert 3"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Wert 4"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Pass/Fail"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'ToolStrip5
        '
        Me.ToolStrip5.Name = "ToolStrip5"
        Me.ToolStrip5.TabIndex = 36
        '
        'ToolStrip3
        '
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSBMTStart, Me.TSBMTStop, Me.TSBMTStatus, Me.ToolStripSeparator10, Me.TSBMTTrigger, Me.TSBMTZtrigger, Me.ToolStripLabel5, Me.tstbMTtcyclus, Me.ToolStripLabel3, Me.ToolStripButton5})
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.TabIndex = 37
        '
        'TSBMTStart
        '
        Me.TSBMTStart.Text = "Start"
        Me.TSBMTStart.Image = Global.VeltaRex.My.Resources.Resources.start
        Me.TSBMTStart.Name = "TSBMTStart"
        '
        'TSBMTStop
        '
        Me.TSBMTStop.Text = "Stop"
        Me.TSBMTStop.Enabled = False
        Me.TSBMTStop.Image = Global.VeltaRex.My.Resources.Resources.stop1
        Me.TSBMTStop.Name = "TSBMTStop"
        '
        'TSBMTStatus
        '
        Me.TSBMTStatus.Image = Global.VeltaRex.My.Resources.Resources.rot
        Me.TSBMTStatus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBMTStatus.Name = "TSBMTStatus"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        '
        'TSBMTTrigger
        '
        Me.TSBMTTrigger.Text = "Trigger"
        Me.TSBMTTrigger.Name = "TSBMTTrigger"
        '
        'TSBMTZtrigger
        '
        Me.TSBMTZtrigger.Text = "Zyklisch"
        Me.TSBMTZtrigger.BackColor = System.Drawing.Color.LightGray
        Me.TSBMTZtrigger.Name = "TSBMTZtrigger"
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Text = "Zyklus ms"
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        '
        'tstbMTtcyclus
        '
        Me.tstbMTtcyclus.Text = "1000"
        Me.tstbMTtcyclus.Name = "tstbMTtcyclus"
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Text = ""
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.Text = ""
        Me.ToolStripButton5.Visible = False
        Me.ToolStripButton5.Name = "ToolStripButton5"
        '
        'TBMSetup
        '
        Me.TBMSetup.Controls.Add(Me.Label42)
        Me.TBMSetup.Controls.Add(Me.CB2funk)
        Me.TBMSetup.Controls.Add(Me.Label43)
        Me.TBMSetup.Controls.Add(Me.CB2freq)
        Me.TBMSetup.Controls.Add(Me.Label9)
        Me.TBMSetup.Controls.Add(Me.CB2Level)
        Me.TBMSetup.Controls.Add(Me.CB2LevelEH)
        Me.TBMSetup.Controls.Add(Me.Label60)
        Me.TBMSetup.Controls.Add(Me.CB2Range)
        Me.TBMSetup.Controls.Add(Me.LB2Bias)
        Me.TBMSetup.Controls.Add(Me.CB2Bias)
        Me.TBMSetup.Controls.Add(Me.Label62)
        Me.TBMSetup.Controls.Add(Me.CB2Speed)
        Me.TBMSetup.Controls.Add(Me.Label30)
        Me.TBMSetup.Controls.Add(Me.TB2AVG)
        Me.TBMSetup.Controls.Add(Me.Label63)
        Me.TBMSetup.Controls.Add(Me.CB2Vm)
        Me.TBMSetup.Controls.Add(Me.Label58)
        Me.TBMSetup.Controls.Add(Me.CB2IM)
        Me.TBMSetup.Controls.Add(Me.Label53)
        Me.TBMSetup.Controls.Add(Me.CB2Rsou)
        Me.TBMSetup.Controls.Add(Me.Label28)
        Me.TBMSetup.Controls.Add(Me.CB2Alc)
        Me.TBMSetup.Controls.Add(Me.CB2ISO)
        Me.TBMSetup.Controls.Add(Me.Label52)
        Me.TBMSetup.Controls.Add(Me.CB2Trig)
        Me.TBMSetup.Controls.Add(Me.Label54)
        Me.TBMSetup.Controls.Add(Me.TB2Delay)
        Me.TBMSetup.Controls.Add(Me.Label8)
        Me.TBMSetup.Controls.Add(Me.CB2disp)
        Me.TBMSetup.Controls.Add(Me.Label12)
        Me.TBMSetup.Controls.Add(Me.CB2CorrOpen)
        Me.TBMSetup.Controls.Add(Me.Label13)
        Me.TBMSetup.Controls.Add(Me.CB2CorrShort)
        Me.TBMSetup.Controls.Add(Me.Label56)
        Me.TBMSetup.Controls.Add(Me.CB2Deva)
        Me.TBMSetup.Controls.Add(Me.LBDev1)
        Me.TBMSetup.Controls.Add(Me.TB2REFA)
        Me.TBMSetup.Controls.Add(Me.Label29)
        Me.TBMSetup.Controls.Add(Me.TB2Dev1)
        Me.TBMSetup.Controls.Add(Me.Label57)
        Me.TBMSetup.Controls.Add(Me.CB2Devb)
        Me.TBMSetup.Controls.Add(Me.LBDev2)
        Me.TBMSetup.Controls.Add(Me.TB2REFB)
        Me.TBMSetup.Controls.Add(Me.Label31)
        Me.TBMSetup.Controls.Add(Me.TB2Dev2)
        Me.TBMSetup.Controls.Add(Me.Label16)
        Me.TBMSetup.Controls.Add(Me.CB2Mode)
        Me.TBMSetup.Controls.Add(Me.Label33)
        Me.TBMSetup.Controls.Add(Me.CB2Comp)
        Me.TBMSetup.Controls.Add(Me.Label35)
        Me.TBMSetup.Controls.Add(Me.CB2Aux)
        Me.TBMSetup.Controls.Add(Me.Label15)
        Me.TBMSetup.Controls.Add(Me.CB2Swap)
        Me.TBMSetup.Controls.Add(Me.Label27)
        Me.TBMSetup.Controls.Add(Me.TB2Nom)
        Me.TBMSetup.Controls.Add(Me.CB2Einheit)
        Me.TBMSetup.Controls.Add(Me.Label64)
        Me.TBMSetup.Controls.Add(Me.TBFile)
        Me.TBMSetup.Controls.Add(Me.TableLayoutPanel6)
        Me.TBMSetup.Controls.Add(Me.ToolStrip4)
        Me.TBMSetup.Text = "LCR Setup"
        Me.TBMSetup.Padding = New System.Windows.Forms.Padding(3)
        Me.TBMSetup.Name = "TBMSetup"
        Me.TBMSetup.TabIndex = 2
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(6, 36)
        Me.Label42.Text = "Funktion"
        Me.Label42.Name = "Label42"
        Me.Label42.TabIndex = 0
        '
        'CB2funk
        '
        Me.CB2funk.Location = New System.Drawing.Point(106, 32)
        Me.CB2funk.Size = New System.Drawing.Size(130, 22)
        Me.CB2funk.Name = "CB2funk"
        Me.CB2funk.TabIndex = 1
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(6, 64)
        Me.Label43.Text = "Frequenz"
        Me.Label43.Name = "Label43"
        Me.Label43.TabIndex = 2
        '
        'CB2freq
        '
        Me.CB2freq.Location = New System.Drawing.Point(106, 60)
        Me.CB2freq.Size = New System.Drawing.Size(130, 22)
        Me.CB2freq.Name = "CB2freq"
        Me.CB2freq.TabIndex = 3
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 92)
        Me.Label9.Text = "Level"
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 4
        '
        'CB2Level
        '
        Me.CB2Level.Location = New System.Drawing.Point(106, 88)
        Me.CB2Level.Size = New System.Drawing.Size(130, 22)
        Me.CB2Level.Name = "CB2Level"
        Me.CB2Level.TabIndex = 5
        '
        'CB2LevelEH
        '
        Me.CB2LevelEH.Location = New System.Drawing.Point(242, 88)
        Me.CB2LevelEH.Size = New System.Drawing.Size(60, 22)
        Me.CB2LevelEH.Items.AddRange(New Object() {"V", "mV"})
        Me.CB2LevelEH.Text = "V"
        Me.CB2LevelEH.Name = "CB2LevelEH"
        Me.CB2LevelEH.TabIndex = 6
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(6, 120)
        Me.Label60.Text = "Bereich"
        Me.Label60.Name = "Label60"
        Me.Label60.TabIndex = 7
        '
        'CB2Range
        '
        Me.CB2Range.Location = New System.Drawing.Point(106, 116)
        Me.CB2Range.Size = New System.Drawing.Size(130, 22)
        Me.CB2Range.Items.AddRange(New Object() {"AUTO", "10", "100", "1000", "10000", "100000"})
        Me.CB2Range.Name = "CB2Range"
        Me.CB2Range.TabIndex = 8
        '
        'LB2Bias
        '
        Me.LB2Bias.AutoSize = True
        Me.LB2Bias.Location = New System.Drawing.Point(6, 148)
        Me.LB2Bias.Text = "Bias"
        Me.LB2Bias.Name = "LB2Bias"
        Me.LB2Bias.TabIndex = 9
        '
        'CB2Bias
        '
        Me.CB2Bias.Location = New System.Drawing.Point(106, 144)
        Me.CB2Bias.Size = New System.Drawing.Size(130, 22)
        Me.CB2Bias.Items.AddRange(New Object() {"OFF", "ON"})
        Me.CB2Bias.Name = "CB2Bias"
        Me.CB2Bias.TabIndex = 10
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(6, 176)
        Me.Label62.Text = "Speed"
        Me.Label62.Name = "Label62"
        Me.Label62.TabIndex = 11
        '
        'CB2Speed
        '
        Me.CB2Speed.Location = New System.Drawing.Point(106, 172)
        Me.CB2Speed.Size = New System.Drawing.Size(130, 22)
        Me.CB2Speed.Items.AddRange(New Object() {"FAST", "MED", "SLOW"})
        Me.CB2Speed.Name = "CB2Speed"
        Me.CB2Speed.TabIndex = 12
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(6, 204)
        Me.Label30.Text = "Mittelung"
        Me.Label30.Name = "Label30"
        Me.Label30.TabIndex = 13
        '
        'TB2AVG
        '
        Me.TB2AVG.Location = New System.Drawing.Point(106, 200)
        Me.TB2AVG.Size = New System.Drawing.Size(130, 22)
        Me.TB2AVG.Name = "TB2AVG"
        Me.TB2AVG.TabIndex = 14
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(6, 232)
        Me.Label63.Text = "V-Monitor"
        Me.Label63.Name = "Label63"
        Me.Label63.TabIndex = 15
        '
        'CB2Vm
        '
        Me.CB2Vm.Location = New System.Drawing.Point(106, 228)
        Me.CB2Vm.Size = New System.Drawing.Size(130, 22)
        Me.CB2Vm.Items.AddRange(New Object() {"OFF", "ON"})
        Me.CB2Vm.Name = "CB2Vm"
        Me.CB2Vm.TabIndex = 16
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(6, 260)
        Me.Label58.Text = "I-Monitor"
        Me.Label58.Name = "Label58"
        Me.Label58.TabIndex = 17
        '
        'CB2IM
        '
        Me.CB2IM.Location = New System.Drawing.Point(106, 256)
        Me.CB2IM.Size = New System.Drawing.Size(130, 22)
        Me.CB2IM.Items.AddRange(New Object() {"OFF", "ON"})
        Me.CB2IM.Name = "CB2IM"
        Me.CB2IM.TabIndex = 18
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(6, 288)
        Me.Label53.Text = "Quellwiderst."
        Me.Label53.Name = "Label53"
        Me.Label53.TabIndex = 19
        '
        'CB2Rsou
        '
        Me.CB2Rsou.Location = New System.Drawing.Point(106, 284)
        Me.CB2Rsou.Size = New System.Drawing.Size(130, 22)
        Me.CB2Rsou.Items.AddRange(New Object() {"30", "100"})
        Me.CB2Rsou.Name = "CB2Rsou"
        Me.CB2Rsou.TabIndex = 20
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(6, 316)
        Me.Label28.Text = "ALC"
        Me.Label28.Name = "Label28"
        Me.Label28.TabIndex = 21
        '
        'CB2Alc
        '
        Me.CB2Alc.AutoSize = True
        Me.CB2Alc.Location = New System.Drawing.Point(106, 314)
        Me.CB2Alc.Text = "OFF"
        Me.CB2Alc.Name = "CB2Alc"
        Me.CB2Alc.TabIndex = 22
        '
        'CB2ISO
        '
        Me.CB2ISO.AutoSize = True
        Me.CB2ISO.Location = New System.Drawing.Point(106, 342)
        Me.CB2ISO.Text = "ISO"
        Me.CB2ISO.Name = "CB2ISO"
        Me.CB2ISO.TabIndex = 23
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(306, 36)
        Me.Label52.Text = "Trigger"
        Me.Label52.Name = "Label52"
        Me.Label52.TabIndex = 24
        '
        'CB2Trig
        '
        Me.CB2Trig.Location = New System.Drawing.Point(406, 32)
        Me.CB2Trig.Size = New System.Drawing.Size(130, 22)
        Me.CB2Trig.Items.AddRange(New Object() {"INT", "BUS", "MAN", "EXT"})
        Me.CB2Trig.Name = "CB2Trig"
        Me.CB2Trig.TabIndex = 25
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(306, 64)
        Me.Label54.Text = "Verzög. ms"
        Me.Label54.Name = "Label54"
        Me.Label54.TabIndex = 26
        '
        'TB2Delay
        '
        Me.TB2Delay.Location = New System.Drawing.Point(406, 60)
        Me.TB2Delay.Size = New System.Drawing.Size(130, 22)
        Me.TB2Delay.Name = "TB2Delay"
        Me.TB2Delay.TabIndex = 27
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(306, 92)
        Me.Label8.Text = "Anzeige"
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 28
        '
        'CB2disp
        '
        Me.CB2disp.Location = New System.Drawing.Point(406, 88)
        Me.CB2disp.Size = New System.Drawing.Size(130, 22)
        Me.CB2disp.Name = "CB2disp"
        Me.CB2disp.TabIndex = 29
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(306, 120)
        Me.Label12.Text = "Korr. Open"
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 30
        '
        'CB2CorrOpen
        '
        Me.CB2CorrOpen.Location = New System.Drawing.Point(406, 116)
        Me.CB2CorrOpen.Size = New System.Drawing.Size(130, 22)
        Me.CB2CorrOpen.Items.AddRange(New Object() {"OFF", "ON"})
        Me.CB2CorrOpen.Name = "CB2CorrOpen"
        Me.CB2CorrOpen.TabIndex = 31
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(306, 148)
        Me.Label13.Text = "Korr. Short"
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 32
        '
        'CB2CorrShort
        '
        Me.CB2CorrShort.Location = New System.Drawing.Point(406, 144)
        Me.CB2CorrShort.Size = New System.Drawing.Size(130, 22)
        Me.CB2CorrShort.Items.AddRange(New Object() {"OFF", "ON"})
        Me.CB2CorrShort.Name = "CB2CorrShort"
        Me.CB2CorrShort.TabIndex = 33
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(306, 176)
        Me.Label56.Text = "Dev A Modus"
        Me.Label56.Name = "Label56"
        Me.Label56.TabIndex = 34
        '
        'CB2Deva
        '
        Me.CB2Deva.Location = New System.Drawing.Point(406, 172)
        Me.CB2Deva.Size = New System.Drawing.Size(130, 22)
        Me.CB2Deva.Items.AddRange(New Object() {"FIX", "OFF", "AUTO"})
        Me.CB2Deva.Name = "CB2Deva"
        Me.CB2Deva.TabIndex = 35
        '
        'LBDev1
        '
        Me.LBDev1.AutoSize = True
        Me.LBDev1.Location = New System.Drawing.Point(306, 204)
        Me.LBDev1.Text = "Dev A Ref."
        Me.LBDev1.Name = "LBDev1"
        Me.LBDev1.TabIndex = 36
        '
        'TB2REFA
        '
        Me.TB2REFA.Location = New System.Drawing.Point(406, 200)
        Me.TB2REFA.Size = New System.Drawing.Size(130, 22)
        Me.TB2REFA.Name = "TB2REFA"
        Me.TB2REFA.TabIndex = 37
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(306, 232)
        Me.Label29.Text = "Dev A"
        Me.Label29.Name = "Label29"
        Me.Label29.TabIndex = 38
        '
        'TB2Dev1
        '
        Me.TB2Dev1.Location = New System.Drawing.Point(406, 228)
        Me.TB2Dev1.Size = New System.Drawing.Size(130, 22)
        Me.TB2Dev1.Name = "TB2Dev1"
        Me.TB2Dev1.TabIndex = 39
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(306, 260)
        Me.Label57.Text = "Dev B Modus"
        Me.Label57.Name = "Label57"
        Me.Label57.TabIndex = 40
        '
        'CB2Devb
        '
        Me.CB2Devb.Location = New System.Drawing.Point(406, 256)
        Me.CB2Devb.Size = New System.Drawing.Size(130, 22)
        Me.CB2Devb.Items.AddRange(New Object() {"FIX", "OFF", "AUTO"})
        Me.CB2Devb.Name = "CB2Devb"
        Me.CB2Devb.TabIndex = 41
        '
        'LBDev2
        '
        Me.LBDev2.AutoSize = True
        Me.LBDev2.Location = New System.Drawing.Point(306, 288)
        Me.LBDev2.Text = "Dev B Ref."
        Me.LBDev2.Name = "LBDev2"
        Me.LBDev2.TabIndex = 42
        '
        'TB2REFB
        '
        Me.TB2REFB.Location = New System.Drawing.Point(406, 284)
        Me.TB2REFB.Size = New System.Drawing.Size(130, 22)
        Me.TB2REFB.Name = "TB2REFB"
        Me.TB2REFB.TabIndex = 43
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(306, 316)
        Me.Label31.Text = "Dev B"
        Me.Label31.Name = "Label31"
        Me.Label31.TabIndex = 44
        '
        'TB2Dev2
        '
        Me.TB2Dev2.Location = New System.Drawing.Point(406, 312)
        Me.TB2Dev2.Size = New System.Drawing.Size(130, 22)
        Me.TB2Dev2.Name = "TB2Dev2"
        Me.TB2Dev2.TabIndex = 45
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(606, 36)
        Me.Label16.Text = "Komp.-Modus"
        Me.Label16.Name = "Label16"
        Me.Label16.TabIndex = 46
        '
        'CB2Mode
        '
        Me.CB2Mode.Location = New System.Drawing.Point(706, 32)
        Me.CB2Mode.Size = New System.Drawing.Size(130, 22)
        Me.CB2Mode.Items.AddRange(New Object() {"ABS", "PCT", "DEV", "DEVP"})
        Me.CB2Mode.Name = "CB2Mode"
        Me.CB2Mode.TabIndex = 47
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(606, 64)
        Me.Label33.Text = "Komparator"
        Me.Label33.Name = "Label33"
        Me.Label33.TabIndex = 48
        '
        'CB2Comp
        '
        Me.CB2Comp.Location = New System.Drawing.Point(706, 60)
        Me.CB2Comp.Size = New System.Drawing.Size(130, 22)
        Me.CB2Comp.Items.AddRange(New Object() {"OFF", "ON"})
        Me.CB2Comp.Name = "CB2Comp"
        Me.CB2Comp.TabIndex = 49
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(606, 92)
        Me.Label35.Text = "AUX-Bin"
        Me.Label35.Name = "Label35"
        Me.Label35.TabIndex = 50
        '
        'CB2Aux
        '
        Me.CB2Aux.Location = New System.Drawing.Point(706, 88)
        Me.CB2Aux.Size = New System.Drawing.Size(130, 22)
        Me.CB2Aux.Items.AddRange(New Object() {"OFF", "ON"})
        Me.CB2Aux.Name = "CB2Aux"
        Me.CB2Aux.TabIndex = 51
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(606, 120)
        Me.Label15.Text = "Swap"
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 52
        '
        'CB2Swap
        '
        Me.CB2Swap.Location = New System.Drawing.Point(706, 116)
        Me.CB2Swap.Size = New System.Drawing.Size(130, 22)
        Me.CB2Swap.Items.AddRange(New Object() {"OFF", "ON"})
        Me.CB2Swap.Name = "CB2Swap"
        Me.CB2Swap.TabIndex = 53
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(606, 148)
        Me.Label27.Text = "Nominal"
        Me.Label27.Name = "Label27"
        Me.Label27.TabIndex = 54
        '
        'TB2Nom
        '
        Me.TB2Nom.Location = New System.Drawing.Point(706, 144)
        Me.TB2Nom.Size = New System.Drawing.Size(130, 22)
        Me.TB2Nom.Name = "TB2Nom"
        Me.TB2Nom.TabIndex = 55
        '
        'CB2Einheit
        '
        Me.CB2Einheit.Location = New System.Drawing.Point(842, 144)
        Me.CB2Einheit.Size = New System.Drawing.Size(60, 22)
        Me.CB2Einheit.Items.AddRange(New Object() {"p", "n", "µ", "m", "", "k", "M"})
        Me.CB2Einheit.Name = "CB2Einheit"
        Me.CB2Einheit.TabIndex = 56
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(606, 176)
        Me.Label64.Text = "Datei"
        Me.Label64.Name = "Label64"
        Me.Label64.TabIndex = 57
        '
        'TBFile
        '
        Me.TBFile.Location = New System.Drawing.Point(706, 172)
        Me.TBFile.Size = New System.Drawing.Size(130, 22)
        Me.TBFile.Name = "TBFile"
        Me.TBFile.TabIndex = 58
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.Controls.Add(Me.Label34, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.Label36, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.Label10, 2, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.Label22, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.TBBIN1Low, 1, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.TBBIN1hi, 2, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.Label23, 0, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.TBBIN2Low, 1, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.TBBIN2hi, 2, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.Label24, 0, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.TBBIN3Low, 1, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.TBBIN3hi, 2, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.Label65, 0, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.TBBin4Low, 1, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.TBBIn4hi, 2, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.Label69, 0, 5)
        Me.TableLayoutPanel6.Controls.Add(Me.TBBin5Low, 1, 5)
        Me.TableLayoutPanel6.Controls.Add(Me.TBBIn5hi, 2, 5)
        Me.TableLayoutPanel6.Controls.Add(Me.Label70, 0, 6)
        Me.TableLayoutPanel6.Controls.Add(Me.TBBin6Low, 1, 6)
        Me.TableLayoutPanel6.Controls.Add(Me.TBBIn6hi, 2, 6)
        Me.TableLayoutPanel6.Controls.Add(Me.Label71, 0, 7)
        Me.TableLayoutPanel6.Controls.Add(Me.TBBin7Low, 1, 7)
        Me.TableLayoutPanel6.Controls.Add(Me.TBBIn7hi, 2, 7)
        Me.TableLayoutPanel6.Controls.Add(Me.Label72, 0, 8)
        Me.TableLayoutPanel6.Controls.Add(Me.TBBin8Low, 1, 8)
        Me.TableLayoutPanel6.Controls.Add(Me.TBBIn8hi, 2, 8)
        Me.TableLayoutPanel6.Controls.Add(Me.Label73, 0, 9)
        Me.TableLayoutPanel6.Controls.Add(Me.TBBin9Low, 1, 9)
        Me.TableLayoutPanel6.Controls.Add(Me.TBBIn9hi, 2, 9)
        Me.TableLayoutPanel6.Controls.Add(Me.Label26, 0, 10)
        Me.TableLayoutPanel6.Controls.Add(Me.TBSecLow, 1, 10)
        Me.TableLayoutPanel6.Controls.Add(Me.TBSecHi, 2, 10)
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(606, 210)
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(420, 330)
        Me.TableLayoutPanel6.ColumnCount = 3
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.TableLayoutPanel6.RowCount = 11
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.1!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.1!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.1!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.1!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.1!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.1!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.1!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.1!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.1!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.1!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.1!))
        Me.TableLayoutPanel6.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.TabIndex = 59
        '
        'Label34
        '
        Me.Label34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label34.Text = "Bin"
        Me.Label34.Name = "Label34"
        Me.Label34.TabIndex = 0
        '
        'Label36
        '
        Me.Label36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label36.Text = "Low"
        Me.Label36.Name = "Label36"
        Me.Label36.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Text = "High"
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 2
        '
        'Label22
        '
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label22.Text = "BIN 1"
        Me.Label22.Name = "Label22"
        Me.Label22.TabIndex = 3
        '
        'TBBIN1Low
        '
        Me.TBBIN1Low.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBBIN1Low.Name = "TBBIN1Low"
        Me.TBBIN1Low.TabIndex = 4
        '
        'TBBIN1hi
        '
        Me.TBBIN1hi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBBIN1hi.Name = "TBBIN1hi"
        Me.TBBIN1hi.TabIndex = 5
        '
        'Label23
        '
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label23.Text = "BIN 2"
        Me.Label23.Name = "Label23"
        Me.Label23.TabIndex = 6
        '
        'TBBIN2Low
        '
        Me.TBBIN2Low.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBBIN2Low.Name = "TBBIN2Low"
        Me.TBBIN2Low.TabIndex = 7
        '
        'TBBIN2hi
        '
        Me.TBBIN2hi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBBIN2hi.Name = "TBBIN2hi"
        Me.TBBIN2hi.TabIndex = 8
        '
        'Label24
        '
        Me.Label24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label24.Text = "BIN 3"
        Me.Label24.Name = "Label24"
        Me.Label24.TabIndex = 9
        '
        'TBBIN3Low
        '
        Me.TBBIN3Low.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBBIN3Low.Name = "TBBIN3Low"
        Me.TBBIN3Low.TabIndex = 10
        '
        'TBBIN3hi
        '
        Me.TBBIN3hi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBBIN3hi.Name = "TBBIN3hi"
        Me.TBBIN3hi.TabIndex = 11
        '
        'Label65
        '
        Me.Label65.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label65.Text = "BIN 4"
        Me.Label65.Name = "Label65"
        Me.Label65.TabIndex = 12
        '
        'TBBin4Low
        '
        Me.TBBin4Low.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBBin4Low.Name = "TBBin4Low"
        Me.TBBin4Low.TabIndex = 13
        '
        'TBBIn4hi
        '
        Me.TBBIn4hi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBBIn4hi.Name = "TBBIn4hi"
        Me.TBBIn4hi.TabIndex = 14
        '
        'Label69
        '
        Me.Label69.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label69.Text = "BIN 5"
        Me.Label69.Name = "Label69"
        Me.Label69.TabIndex = 15
        '
        'TBBin5Low
        '
        Me.TBBin5Low.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBBin5Low.Name = "TBBin5Low"
        Me.TBBin5Low.TabIndex = 16
        '
        'TBBIn5hi
        '
        Me.TBBIn5hi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBBIn5hi.Name = "TBBIn5hi"
        Me.TBBIn5hi.TabIndex = 17
        '
        'Label70
        '
        Me.Label70.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label70.Text = "BIN 6"
        Me.Label70.Name = "Label70"
        Me.Label70.TabIndex = 18
        '
        'TBBin6Low
        '
        Me.TBBin6Low.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBBin6Low.Name = "TBBin6Low"
        Me.TBBin6Low.TabIndex = 19
        '
        'TBBIn6hi
        '
        Me.TBBIn6hi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBBIn6hi.Name = "TBBIn6hi"
        Me.TBBIn6hi.TabIndex = 20
        '
        'Label71
        '
        Me.Label71.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label71.Text = "BIN 7"
        Me.Label71.Name = "Label71"
        Me.Label71.TabIndex = 21
        '
        'TBBin7Low
        '
        Me.TBBin7Low.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBBin7Low.Name = "TBBin7Low"
        Me.TBBin7Low.TabIndex = 22
        '
        'TBBIn7hi
        '
        Me.TBBIn7hi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBBIn7hi.Name = "TBBIn7hi"
        Me.TBBIn7hi.TabIndex = 23
        '
        'Label72
        '
        Me.Label72.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label72.Text = "BIN 8"
        Me.Label72.Name = "Label72"
        Me.Label72.TabIndex = 24
        '
        'TBBin8Low
        '
        Me.TBBin8Low.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBBin8Low.Name = "TBBin8Low"
        Me.TBBin8Low.TabIndex = 25
        '
        'TBBIn8hi
        '
        Me.TBBIn8hi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBBIn8hi.Name = "TBBIn8hi"
        Me.TBBIn8hi.TabIndex = 26
        '
        'Label73
        '
        Me.Label73.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label73.Text = "BIN 9"
        Me.Label73.Name = "Label73"
        Me.Label73.TabIndex = 27
        '
        'TBBin9Low
        '
        Me.TBBin9Low.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBBin9Low.Name = "TBBin9Low"
        Me.TBBin9Low.TabIndex = 28
        '
        'TBBIn9hi
        '
        Me.TBBIn9hi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBBIn9hi.Name = "TBBIn9hi"
        Me.TBBIn9hi.TabIndex = 29
        '
        'Label26
        '
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label26.Text = "Sekundär"
        Me.Label26.Name = "Label26"
        Me.Label26.TabIndex = 30
        '
        'TBSecLow
        '
        Me.TBSecLow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBSecLow.Name = "TBSecLow"
        Me.TBSecLow.TabIndex = 31
        '
        'TBSecHi
        '
        Me.TBSecHi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBSecHi.Name = "TBSecHi"
        Me.TBSecHi.TabIndex = 32
        '
        'ToolStrip4
        '
        Me.ToolStrip4.Name = "ToolStrip4"
        Me.ToolStrip4.TabIndex = 60
        '
        'TPSweep
        '
        Me.TPSweep.Controls.Add(Me.TableLayoutPanel2)
        Me.TPSweep.Controls.Add(Me.Label21)
        Me.TPSweep.Controls.Add(Me.CB3Level)
        Me.TPSweep.Controls.Add(Me.CB3LevelEH)
        Me.TPSweep.Controls.Add(Me.Label20)
        Me.TPSweep.Controls.Add(Me.CB3LevelEnd)
        Me.TPSweep.Controls.Add(Me.Label49)
        Me.TPSweep.Controls.Add(Me.TB3Schritt)
        Me.TPSweep.Controls.Add(Me.Label68)
        Me.TPSweep.Controls.Add(Me.CB3Funk1)
        Me.TPSweep.Controls.Add(Me.Label74)
        Me.TPSweep.Controls.Add(Me.CB3Funk2)
        Me.TPSweep.Controls.Add(Me.Label77)
        Me.TPSweep.Controls.Add(Me.CB3Funk3)
        Me.TPSweep.Controls.Add(Me.Label78)
        Me.TPSweep.Controls.Add(Me.CB3Funk4)
        Me.TPSweep.Controls.Add(Me.Label50)
        Me.TPSweep.Controls.Add(Me.CBLStart)
        Me.TPSweep.Controls.Add(Me.TBLStart)
        Me.TPSweep.Controls.Add(Me.CBLend)
        Me.TPSweep.Controls.Add(Me.TBLend)
        Me.TPSweep.Controls.Add(Me.Label66)
        Me.TPSweep.Controls.Add(Me.CBRstart)
        Me.TPSweep.Controls.Add(Me.TBRstart)
        Me.TPSweep.Controls.Add(Me.CBREnd)
        Me.TPSweep.Controls.Add(Me.TBRend)
        Me.TPSweep.Controls.Add(Me.TCH2)
        Me.TPSweep.Controls.Add(Me.DG3)
        Me.TPSweep.Controls.Add(Me.ToolStrip2)
        Me.TPSweep.Text = "Sweep"
        Me.TPSweep.Padding = New System.Windows.Forms.Padding(3)
        Me.TPSweep.Name = "TPSweep"
        Me.TPSweep.TabIndex = 3
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Controls.Add(Me.RBFSweep, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.RBSSweep, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label17, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.CBSAnfang, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label18, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.CBsEnde, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label19, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TBSSchritt, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.CBFEH, 2, 3)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(6, 32)
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(420, 120)
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.TableLayoutPanel2.RowCount = 4
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'RBFSweep
        '
        Me.RBFSweep.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RBFSweep.Text = "Frequenz"
        Me.RBFSweep.Checked = True
        Me.RBFSweep.Name = "RBFSweep"
        Me.RBFSweep.TabIndex = 0
        '
        'RBSSweep
        '
        Me.RBSSweep.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RBSSweep.Text = "Level"
        Me.RBSSweep.Name = "RBSSweep"
        Me.RBSSweep.TabIndex = 1
        '
        'Label17
        '
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label17.Text = "Start"
        Me.Label17.Name = "Label17"
        Me.Label17.TabIndex = 2
        '
        'CBSAnfang
        '
        Me.CBSAnfang.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CBSAnfang.Name = "CBSAnfang"
        Me.CBSAnfang.TabIndex = 3
        '
        'Label18
        '
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label18.Text = "Ende"
        Me.Label18.Name = "Label18"
        Me.Label18.TabIndex = 4
        '
        'CBsEnde
        '
        Me.CBsEnde.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CBsEnde.Name = "CBsEnde"
        Me.CBsEnde.TabIndex = 5
        '
        'Label19
        '
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label19.Text = "Schritte"
        Me.Label19.Name = "Label19"
        Me.Label19.TabIndex = 6
        '
        'TBSSchritt
        '
        Me.TBSSchritt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBSSchritt.Name = "TBSSchritt"
        Me.TBSSchritt.TabIndex = 7
        '
        'CBFEH
        '
        Me.CBFEH.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CBFEH.Items.AddRange(New Object() {"%", "Hz", "kHz"})
        Me.CBFEH.Name = "CBFEH"
        Me.CBFEH.TabIndex = 8
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(6, 164)
        Me.Label21.Text = "Level"
        Me.Label21.Name = "Label21"
        Me.Label21.TabIndex = 1
        '
        'CB3Level
        '
        Me.CB3Level.Location = New System.Drawing.Point(106, 160)
        Me.CB3Level.Size = New System.Drawing.Size(130, 22)
        Me.CB3Level.Name = "CB3Level"
        Me.CB3Level.TabIndex = 2
        '
        'CB3LevelEH
        '
        Me.CB3LevelEH.Location = New System.Drawing.Point(242, 160)
        Me.CB3LevelEH.Size = New System.Drawing.Size(60, 22)
        Me.CB3LevelEH.Items.AddRange(New Object() {"V", "mV"})
        Me.CB3LevelEH.Text = "V"
        Me.CB3LevelEH.Name = "CB3LevelEH"
        Me.CB3LevelEH.TabIndex = 3
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(6, 192)
        Me.Label20.Text = "Level Ende"
        Me.Label20.Name = "Label20"
        Me.Label20.TabIndex = 4
        '
        'CB3LevelEnd
        '
        Me.CB3LevelEnd.Location = New System.Drawing.Point(106, 188)
        Me.CB3LevelEnd.Size = New System.Drawing.Size(130, 22)
        Me.CB3LevelEnd.Name = "CB3LevelEnd"
        Me.CB3LevelEnd.TabIndex = 5
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(6, 220)
        Me.Label49.Text = "Level-Schritte"
        Me.Label49.Name = "Label49"
        Me.Label49.TabIndex = 6
        '
        'TB3Schritt
        '
        Me.TB3Schritt.Location = New System.Drawing.Point(106, 216)
        Me.TB3Schritt.Size = New System.Drawing.Size(130, 22)
        Me.TB3Schritt.Name = "TB3Schritt"
        Me.TB3Schritt.TabIndex = 7
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(6, 248)
        Me.Label68.Text = "Funktion 1"
        Me.Label68.Name = "Label68"
        Me.Label68.TabIndex = 8
        '
        'CB3Funk1
        '
        Me.CB3Funk1.Location = New System.Drawing.Point(106, 244)
        Me.CB3Funk1.Size = New System.Drawing.Size(130, 22)
        Me.CB3Funk1.Name = "CB3Funk1"
        Me.CB3Funk1.TabIndex = 9
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(6, 276)
        Me.Label74.Text = "Funktion 2"
        Me.Label74.Name = "Label74"
        Me.Label74.TabIndex = 10
        '
        'CB3Funk2
        '
        Me.CB3Funk2.Location = New System.Drawing.Point(106, 272)
        Me.CB3Funk2.Size = New System.Drawing.Size(130, 22)
        Me.CB3Funk2.Name = "CB3Funk2"
        Me.CB3Funk2.TabIndex = 11
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(6, 304)
        Me.Label77.Text = "Funktion 3"
        Me.Label77.Name = "Label77"
        Me.Label77.TabIndex = 12
        '
        'CB3Funk3
        '
        Me.CB3Funk3.Location = New System.Drawing.Point(106, 300)
        Me.CB3Funk3.Size = New System.Drawing.Size(130, 22)
        Me.CB3Funk3.Name = "CB3Funk3"
        Me.CB3Funk3.TabIndex = 13
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(6, 332)
        Me.Label78.Text = "Funktion 4"
        Me.Label78.Name = "Label78"
        Me.Label78.TabIndex = 14
        '
        'CB3Funk4
        '
        Me.CB3Funk4.Location = New System.Drawing.Point(106, 328)
        Me.CB3Funk4.Size = New System.Drawing.Size(130, 22)
        Me.CB3Funk4.Name = "CB3Funk4"
        Me.CB3Funk4.TabIndex = 15
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(6, 370)
        Me.Label50.Text = "Achse links"
        Me.Label50.Name = "Label50"
        Me.Label50.TabIndex = 16
        '
        'CBLStart
        '
        Me.CBLStart.AutoSize = True
        Me.CBLStart.Location = New System.Drawing.Point(106, 396)
        Me.CBLStart.Text = "Min"
        Me.CBLStart.Name = "CBLStart"
        Me.CBLStart.TabIndex = 17
        '
        'TBLStart
        '
        Me.TBLStart.Location = New System.Drawing.Point(242, 394)
        Me.TBLStart.Size = New System.Drawing.Size(80, 22)
        Me.TBLStart.Name = "TBLStart"
        Me.TBLStart.TabIndex = 18
        '
        'CBLend
        '
        Me.CBLend.AutoSize = True
        Me.CBLend.Location = New System.Drawing.Point(106, 424)
        Me.CBLend.Text = "Max"
        Me.CBLend.Name = "CBLend"
        Me.CBLend.TabIndex = 19
        '
        'TBLend
        '
        Me.TBLend.Location = New System.Drawing.Point(242, 422)
        Me.TBLend.Size = New System.Drawing.Size(80, 22)
        Me.TBLend.Name = "TBLend"
        Me.TBLend.TabIndex = 20
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(6, 454)
        Me.Label66.Text = "Achse rechts"
        Me.Label66.Name = "Label66"
        Me.Label66.TabIndex = 21
        '
        'CBRstart
        '
        Me.CBRstart.AutoSize = True
        Me.CBRstart.Location = New System.Drawing.Point(106, 480)
        Me.CBRstart.Text = "Min"
        Me.CBRstart.Name = "CBRstart"
        Me.CBRstart.TabIndex = 22
        '
        'TBRstart
        '
        Me.TBRstart.Location = New System.Drawing.Point(242, 478)
        Me.TBRstart.Size = New System.Drawing.Size(80, 22)
        Me.TBRstart.Name = "TBRstart"
        Me.TBRstart.TabIndex = 23
        '
        'CBREnd
        '
        Me.CBREnd.AutoSize = True
        Me.CBREnd.Location = New System.Drawing.Point(106, 508)
        Me.CBREnd.Text = "Max"
        Me.CBREnd.Name = "CBREnd"
        Me.CBREnd.TabIndex = 24
        '
        'TBRend
        '
        Me.TBRend.Location = New System.Drawing.Point(242, 506)
        Me.TBRend.Size = New System.Drawing.Size(80, 22)
        Me.TBRend.Name = "TBRend"
        Me.TBRend.TabIndex = 25
        '
        'TCH2
        '
        Me.TCH2.Location = New System.Drawing.Point(436, 32)
        Me.TCH2.Size = New System.Drawing.Size(648, 360)
        Me.TCH2.Header.Lines = New String() {"Sweep"}
        Me.TCH2.Series.Add(Me.LSprim)
        Me.TCH2.Series.Add(Me.LSSec)
        Me.TCH2.Name = "TCH2"
        Me.TCH2.TabIndex = 26
        '
        'LSprim
        '
        '
        'LSSec
        '
        Me.LSSec.VertAxis = Steema.TeeChart.Styles.VerticalAxis.Right
        '
        'DG3
        '
        Me.DG3.Location = New System.Drawing.Point(436, 398)
        Me.DG3.Size = New System.Drawing.Size(648, 266)
        Me.DG3.AllowUserToAddRows = False
        Me.DG3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column15, Me.Column16, Me.Column17})
        Me.DG3.Name = "DG3"
        Me.DG3.TabIndex = 27
        '
        'Column15
        '
        Me.Column15.HeaderText = "Frequenz"
        Me.Column15.Name = "Column15"
        '
        'Column16
        '
        Me.Column16.HeaderText = "Funktion 1"
        Me.Column16.Name = "Column16"
        '
        'Column17
        '
        Me.Column17.HeaderText = "Funktion 2"
        Me.Column17.Name = "Column17"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSB3Start, Me.TSB3Stop, Me.ToolStripSeparator2, Me.TSBLinLog})
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.TabIndex = 28
        '
        'TSB3Start
        '
        Me.TSB3Start.Text = "Start"
        Me.TSB3Start.Image = Global.VeltaRex.My.Resources.Resources.start
        Me.TSB3Start.Name = "TSB3Start"
        '
        'TSB3Stop
        '
        Me.TSB3Stop.Text = "Stop"
        Me.TSB3Stop.Enabled = False
        Me.TSB3Stop.Image = Global.VeltaRex.My.Resources.Resources.stop1
        Me.TSB3Stop.Name = "TSB3Stop"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'TSBLinLog
        '
        Me.TSBLinLog.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMLin, Me.TSMLog})
        Me.TSBLinLog.Text = "Linear"
        Me.TSBLinLog.Name = "TSBLinLog"
        '
        'TSMLin
        '
        Me.TSMLin.Text = "Linear"
        Me.TSMLin.Name = "TSMLin"
        '
        'TSMLog
        '
        Me.TSMLog.Text = "Logarithmisch"
        Me.TSMLog.Name = "TSMLog"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.DGalle)
        Me.TabPage1.Controls.Add(Me.StatusStrip2)
        Me.TabPage1.Controls.Add(Me.TSBMZycl)
        Me.TabPage1.Text = "Mehrfachmessung"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.TabIndex = 4
        '
        'DGalle
        '
        Me.DGalle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGalle.AllowUserToAddRows = False
        Me.DGalle.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGalle.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column26, Me.Column12, Me.CPin1, Me.CPin2, Me.Column28, Me.Column21, Me.Column22, Me.Column13, Me.CMin, Me.CMax, Me.CResult, Me.Column27, Me.CPass})
        Me.DGalle.Name = "DGalle"
        Me.DGalle.TabIndex = 0
        '
        'Column26
        '
        Me.Column26.HeaderText = "Nr"
        Me.Column26.Name = "Column26"
        '
        'Column12
        '
        Me.Column12.HeaderText = "Funktion"
        Me.Column12.Name = "Column12"
        '
        'CPin1
        '
        Me.CPin1.HeaderText = "Pin 1"
        Me.CPin1.Name = "CPin1"
        '
        'CPin2
        '
        Me.CPin2.HeaderText = "Pin 2"
        Me.CPin2.Name = "CPin2"
        '
        'Column28
        '
        Me.Column28.HeaderText = "Frequenz"
        Me.Column28.Name = "Column28"
        '
        'Column21
        '
        Me.Column21.HeaderText = "Level"
        Me.Column21.Name = "Column21"
        '
        'Column22
        '
        Me.Column22.HeaderText = "Nominal"
        Me.Column22.Name = "Column22"
        '
        'Column13
        '
        Me.Column13.HeaderText = "Einheit"
        Me.Column13.Name = "Column13"
        '
        'CMin
        '
        Me.CMin.HeaderText = "Min"
        Me.CMin.Name = "CMin"
        '
        'CMax
        '
        Me.CMax.HeaderText = "Max"
        Me.CMax.Name = "CMax"
        '
        'CResult
        '
        Me.CResult.HeaderText = "Ergebnis"
        Me.CResult.Name = "CResult"
        '
        'Column27
        '
        Me.Column27.HeaderText = "Einheit"
        Me.Column27.Name = "Column27"
        '
        'CPass
        '
        Me.CPass.HeaderText = "Pass/Fail"
        Me.CPass.Name = "CPass"
        '
        'StatusStrip2
        '
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSLZeit})
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.TabIndex = 1
        '
        'TSLZeit
        '
        Me.TSLZeit.Text = ""
        Me.TSLZeit.Name = "TSLZeit"
        '
        'TSBMZycl
        '
        Me.TSBMZycl.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSB4Start, Me.TSB4Stop, Me.TSB4Status, Me.ToolStripSeparator8, Me.TSB4Trigger, Me.TSBMultizycl, Me.ToolStripLabel6, Me.TSTTime, Me.ToolStripSeparator9, Me.TSBAppend, Me.TSBInsert, Me.TSBdelete, Me.TSBSaveList, Me.TSBLoadList})
        Me.TSBMZycl.Name = "TSBMZycl"
        Me.TSBMZycl.TabIndex = 2
        '
        'TSB4Start
        '
        Me.TSB4Start.Text = "Start"
        Me.TSB4Start.Image = Global.VeltaRex.My.Resources.Resources.start
        Me.TSB4Start.Name = "TSB4Start"
        '
        'TSB4Stop
        '
        Me.TSB4Stop.Text = "Stop"
        Me.TSB4Stop.Enabled = False
        Me.TSB4Stop.Image = Global.VeltaRex.My.Resources.Resources.stop1
        Me.TSB4Stop.Name = "TSB4Stop"
        '
        'TSB4Status
        '
        Me.TSB4Status.Image = Global.VeltaRex.My.Resources.Resources.rot
        Me.TSB4Status.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSB4Status.Name = "TSB4Status"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        '
        'TSB4Trigger
        '
        Me.TSB4Trigger.Text = "Trigger"
        Me.TSB4Trigger.Name = "TSB4Trigger"
        '
        'TSBMultizycl
        '
        Me.TSBMultizycl.Text = "Zyklisch"
        Me.TSBMultizycl.BackColor = System.Drawing.Color.LightGray
        Me.TSBMultizycl.Name = "TSBMultizycl"
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Text = "Zyklus ms"
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        '
        'TSTTime
        '
        Me.TSTTime.Text = "1000"
        Me.TSTTime.Name = "TSTTime"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        '
        'TSBAppend
        '
        Me.TSBAppend.Text = "Anfügen"
        Me.TSBAppend.Name = "TSBAppend"
        '
        'TSBInsert
        '
        Me.TSBInsert.Text = "Einfügen"
        Me.TSBInsert.Name = "TSBInsert"
        '
        'TSBdelete
        '
        Me.TSBdelete.Text = "Löschen"
        Me.TSBdelete.Name = "TSBdelete"
        '
        'TSBSaveList
        '
        Me.TSBSaveList.Text = "Liste speichern"
        Me.TSBSaveList.Name = "TSBSaveList"
        '
        'TSBLoadList
        '
        Me.TSBLoadList.Text = "Liste laden"
        Me.TSBLoadList.Name = "TSBLoadList"
        '
        'miniToolStrip
        '
        Me.miniToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripButton4, Me.ToolStripButton6})
        Me.miniToolStrip.Name = "miniToolStrip"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Name = "ToolStripButton1"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Name = "ToolStripButton2"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.Name = "ToolStripButton4"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.Name = "ToolStripButton6"
        '
        'ToolTip1
        '
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'PrintDocument1
        '
        '
        'TimerMulti
        '
        Me.TimerMulti.Interval = 1000
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'SaveFileDialog1
        '
        '
        'FrLMSerie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1090, 740)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "FrLMSerie"
        Me.Text = "VeltaRex LCR"
        CType(Me.DGalle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGMT1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TBMSetup.ResumeLayout(False)
        Me.TBMSetup.PerformLayout()
        Me.TSBTabelle.ResumeLayout(False)
        Me.TSBTabelle.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TBMEAS.ResumeLayout(False)
        Me.TBMEAS.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip5.ResumeLayout(False)
        Me.ToolStrip5.PerformLayout()
        Me.miniToolStrip.ResumeLayout(False)
        Me.miniToolStrip.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.TPMT.ResumeLayout(False)
        Me.TPMT.PerformLayout()
        Me.ToolStrip4.ResumeLayout(False)
        Me.ToolStrip4.PerformLayout()
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.TSBMZycl.ResumeLayout(False)
        Me.TSBMZycl.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TPSweep.ResumeLayout(False)
        Me.TPSweep.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
