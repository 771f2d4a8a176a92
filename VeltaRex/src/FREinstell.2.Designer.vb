<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FREinstell
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FREinstell))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MDatei = New System.Windows.Forms.ToolStripMenuItem()
        Me.MAbbruch = New System.Windows.Forms.ToolStripMenuItem()
        Me.MÜbernehmen = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TSAbbruch = New System.Windows.Forms.ToolStripButton()
        Me.TSübernehmen = New System.Windows.Forms.ToolStripButton()
        Me.TSBComref = New System.Windows.Forms.ToolStripButton()
        Me.TSBTest = New System.Windows.Forms.ToolStripButton()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.BTProgs = New System.Windows.Forms.Button()
        Me.BTMK3 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TBDatabase = New System.Windows.Forms.TextBox()
        Me.BTDatabase = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CBAutoPrint = New System.Windows.Forms.ComboBox()
        Me.CBDBOn = New System.Windows.Forms.CheckBox()
        Me.TBMKpath = New System.Windows.Forms.TextBox()
        Me.TBprogpath = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CBAutostart = New System.Windows.Forms.CheckBox()
        Me.CBAutosn = New System.Windows.Forms.CheckBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.CBLMCom = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CBLMBoud = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CBLMDatabit = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CBLMStopbit = New System.Windows.Forms.ComboBox()
        Me.CBLMParity = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cbLMTx = New System.Windows.Forms.ComboBox()
        Me.CBAnschluss = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TBLMTCP = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TBLMPort = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.LBUnitLM = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.CBMMCom = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.CBMMBoud = New System.Windows.Forms.ComboBox()
        Me.CBMMDatabit = New System.Windows.Forms.ComboBox()
        Me.CBMMStopbit = New System.Windows.Forms.ComboBox()
        Me.CBMMParity = New System.Windows.Forms.ComboBox()
        Me.CBMMTX = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.CBMMAnschluss = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TBMMTCP = New System.Windows.Forms.TextBox()
        Me.TBMMPort = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.LBUnitmm = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.CBCTCom = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.CBCTBoud = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.CBCTDatabit = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.CBCTStopbit = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.CBCTParity = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.CBCTTX = New System.Windows.Forms.ComboBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.CBCTAnschluss = New System.Windows.Forms.ComboBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.TBCTTCP = New System.Windows.Forms.TextBox()
        Me.TBCTPort = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.LBUnit = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MDatei})
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'MDatei
        '
        Me.MDatei.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MAbbruch, Me.MÜbernehmen})
        Me.MDatei.Name = "MDatei"
        resources.ApplyResources(Me.MDatei, "MDatei")
        '
        'MAbbruch
        '
        Me.MAbbruch.Name = "MAbbruch"
        resources.ApplyResources(Me.MAbbruch, "MAbbruch")
        '
        'MÜbernehmen
        '
        Me.MÜbernehmen.Name = "MÜbernehmen"
        resources.ApplyResources(Me.MÜbernehmen, "MÜbernehmen")
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3})
        resources.ApplyResources(Me.StatusStrip1, "StatusStrip1")
        Me.StatusStrip1.Name = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        resources.ApplyResources(Me.ToolStripStatusLabel1, "ToolStripStatusLabel1")
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        resources.ApplyResources(Me.ToolStripStatusLabel2, "ToolStripStatusLabel2")
        Me.ToolStripStatusLabel2.Spring = True
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        resources.ApplyResources(Me.ToolStripStatusLabel3, "ToolStripStatusLabel3")
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSAbbruch, Me.TSübernehmen, Me.TSBComref, Me.TSBTest})
        resources.ApplyResources(Me.ToolStrip1, "ToolStrip1")
        Me.ToolStrip1.Name = "ToolStrip1"
        '
        'TSAbbruch
        '
        Me.TSAbbruch.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.TSAbbruch, "TSAbbruch")
        Me.TSAbbruch.Name = "TSAbbruch"
        '
        'TSübernehmen
        '
        Me.TSübernehmen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.TSübernehmen, "TSübernehmen")
        Me.TSübernehmen.Name = "TSübernehmen"
        '
        'TSBComref
        '
        Me.TSBComref.Image = My.Resources.Resources.Comm
        resources.ApplyResources(Me.TSBComref, "TSBComref")
        Me.TSBComref.Name = "TSBComref"
        '
        'TSBTest
        '
        Me.TSBTest.Image = My.Resources.Resources.LCR
        resources.ApplyResources(Me.TSBTest, "TSBTest")
        Me.TSBTest.Name = "TSBTest"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TableLayoutPanel1)
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Name = "TabPage2"
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.BTProgs, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.BTMK3, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label10, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TBDatabase, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.BTDatabase, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.CBAutoPrint, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.CBDBOn, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TBMKpath, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TBprogpath, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CBAutostart, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.CBAutosn, 1, 5)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'BTProgs
        '
        resources.ApplyResources(Me.BTProgs, "BTProgs")
        Me.BTProgs.Name = "BTProgs"
        Me.BTProgs.UseVisualStyleBackColor = True
        '
        'BTMK3
        '
        resources.ApplyResources(Me.BTMK3, "BTMK3")
        Me.BTMK3.Name = "BTMK3"
        Me.BTMK3.UseVisualStyleBackColor = True
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'TBDatabase
        '
        resources.ApplyResources(Me.TBDatabase, "TBDatabase")
        Me.TBDatabase.Name = "TBDatabase"
        '
        'BTDatabase
        '
        resources.ApplyResources(Me.BTDatabase, "BTDatabase")
        Me.BTDatabase.Name = "BTDatabase"
        Me.BTDatabase.UseVisualStyleBackColor = True
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'CBAutoPrint
        '
        resources.ApplyResources(Me.CBAutoPrint, "CBAutoPrint")
        Me.CBAutoPrint.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBAutoPrint.FormattingEnabled = True
        Me.CBAutoPrint.Items.AddRange(New Object() {resources.GetString("CBAutoPrint.Items"), resources.GetString("CBAutoPrint.Items1"), resources.GetString("CBAutoPrint.Items2"), resources.GetString("CBAutoPrint.Items3")})
        Me.CBAutoPrint.Name = "CBAutoPrint"
        '
        'CBDBOn
        '
        resources.ApplyResources(Me.CBDBOn, "CBDBOn")
        Me.CBDBOn.Name = "CBDBOn"
        Me.CBDBOn.UseVisualStyleBackColor = True
        '
        'TBMKpath
        '
        resources.ApplyResources(Me.TBMKpath, "TBMKpath")
        Me.TableLayoutPanel1.SetColumnSpan(Me.TBMKpath, 2)
        Me.TBMKpath.Name = "TBMKpath"
        '
        'TBprogpath
        '
        resources.ApplyResources(Me.TBprogpath, "TBprogpath")
        Me.TableLayoutPanel1.SetColumnSpan(Me.TBprogpath, 2)
        Me.TBprogpath.Name = "TBprogpath"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label2, 2)
        Me.Label2.Name = "Label2"
        '
        'CBAutostart
        '
        resources.ApplyResources(Me.CBAutostart, "CBAutostart")
        Me.CBAutostart.Name = "CBAutostart"
        Me.CBAutostart.UseVisualStyleBackColor = True
        '
        'CBAutosn
        '
        resources.ApplyResources(Me.CBAutosn, "CBAutosn")
        Me.CBAutosn.Name = "CBAutosn"
        Me.CBAutosn.UseVisualStyleBackColor = True
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel2)
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.Controls.Add(Me.Label15, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.CBLMCom, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label8, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.CBLMBoud, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label11, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.CBLMDatabit, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label12, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.CBLMStopbit, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.CBLMParity, 1, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Label13, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Label14, 0, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.cbLMTx, 1, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.CBAnschluss, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label16, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label25, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label17, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label37, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TBLMTCP, 3, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label38, 2, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TBLMPort, 3, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label44, 0, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.LBUnitLM, 1, 8)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        '
        'CBLMCom
        '
        resources.ApplyResources(Me.CBLMCom, "CBLMCom")
        Me.CBLMCom.FormattingEnabled = True
        Me.CBLMCom.Name = "CBLMCom"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'CBLMBoud
        '
        resources.ApplyResources(Me.CBLMBoud, "CBLMBoud")
        Me.CBLMBoud.FormattingEnabled = True
        Me.CBLMBoud.Items.AddRange(New Object() {resources.GetString("CBLMBoud.Items"), resources.GetString("CBLMBoud.Items1"), resources.GetString("CBLMBoud.Items2"), resources.GetString("CBLMBoud.Items3"), resources.GetString("CBLMBoud.Items4")})
        Me.CBLMBoud.Name = "CBLMBoud"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'CBLMDatabit
        '
        resources.ApplyResources(Me.CBLMDatabit, "CBLMDatabit")
        Me.CBLMDatabit.FormattingEnabled = True
        Me.CBLMDatabit.Items.AddRange(New Object() {resources.GetString("CBLMDatabit.Items"), resources.GetString("CBLMDatabit.Items1"), resources.GetString("CBLMDatabit.Items2")})
        Me.CBLMDatabit.Name = "CBLMDatabit"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'CBLMStopbit
        '
        resources.ApplyResources(Me.CBLMStopbit, "CBLMStopbit")
        Me.CBLMStopbit.FormattingEnabled = True
        Me.CBLMStopbit.Items.AddRange(New Object() {resources.GetString("CBLMStopbit.Items"), resources.GetString("CBLMStopbit.Items1")})
        Me.CBLMStopbit.Name = "CBLMStopbit"
        '
        'CBLMParity
        '
        resources.ApplyResources(Me.CBLMParity, "CBLMParity")
        Me.CBLMParity.FormattingEnabled = True
        Me.CBLMParity.Items.AddRange(New Object() {resources.GetString("CBLMParity.Items"), resources.GetString("CBLMParity.Items1"), resources.GetString("CBLMParity.Items2")})
        Me.CBLMParity.Name = "CBLMParity"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Name = "Label14"
        '
        'cbLMTx
        '
        resources.ApplyResources(Me.cbLMTx, "cbLMTx")
        Me.cbLMTx.FormattingEnabled = True
        Me.cbLMTx.Items.AddRange(New Object() {resources.GetString("cbLMTx.Items"), resources.GetString("cbLMTx.Items1"), resources.GetString("cbLMTx.Items2")})
        Me.cbLMTx.Name = "cbLMTx"
        '
        'CBAnschluss
        '
        resources.ApplyResources(Me.CBAnschluss, "CBAnschluss")
        Me.CBAnschluss.FormattingEnabled = True
        Me.CBAnschluss.Items.AddRange(New Object() {resources.GetString("CBAnschluss.Items"), resources.GetString("CBAnschluss.Items1")})
        Me.CBAnschluss.Name = "CBAnschluss"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.BackColor = System.Drawing.Color.Gainsboro
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label16, 2)
        Me.Label16.Name = "Label16"
        '
        'Label25
        '
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.BackColor = System.Drawing.Color.Gainsboro
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label25, 2)
        Me.Label25.Name = "Label25"
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        '
        'Label37
        '
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.Name = "Label37"
        '
        'TBLMTCP
        '
        resources.ApplyResources(Me.TBLMTCP, "TBLMTCP")
        Me.TBLMTCP.Name = "TBLMTCP"
        '
        'Label38
        '
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.Name = "Label38"
        '
        'TBLMPort
        '
        resources.ApplyResources(Me.TBLMPort, "TBLMPort")
        Me.TBLMPort.Name = "TBLMPort"
        '
        'Label44
        '
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.Name = "Label44"
        '
        'LBUnitLM
        '
        resources.ApplyResources(Me.LBUnitLM, "LBUnitLM")
        Me.TableLayoutPanel2.SetColumnSpan(Me.LBUnitLM, 4)
        Me.LBUnitLM.Name = "LBUnitLM"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.TableLayoutPanel3)
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        resources.ApplyResources(Me.TableLayoutPanel3, "TableLayoutPanel3")
        Me.TableLayoutPanel3.Controls.Add(Me.CBMMCom, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label23, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label22, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label21, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.CBMMBoud, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.CBMMDatabit, 1, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.CBMMStopbit, 1, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.CBMMParity, 1, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.CBMMTX, 1, 7)
        Me.TableLayoutPanel3.Controls.Add(Me.Label18, 0, 7)
        Me.TableLayoutPanel3.Controls.Add(Me.Label19, 0, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.Label26, 0, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.Label24, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.Label27, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.CBMMAnschluss, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label20, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label34, 2, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.TBMMTCP, 3, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.TBMMPort, 3, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Label35, 2, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Label46, 0, 8)
        Me.TableLayoutPanel3.Controls.Add(Me.LBUnitmm, 1, 8)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        '
        'CBMMCom
        '
        resources.ApplyResources(Me.CBMMCom, "CBMMCom")
        Me.CBMMCom.FormattingEnabled = True
        Me.CBMMCom.Name = "CBMMCom"
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.Name = "Label23"
        '
        'Label22
        '
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.Name = "Label22"
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.BackColor = System.Drawing.Color.Gainsboro
        Me.TableLayoutPanel3.SetColumnSpan(Me.Label21, 2)
        Me.Label21.Name = "Label21"
        '
        'CBMMBoud
        '
        resources.ApplyResources(Me.CBMMBoud, "CBMMBoud")
        Me.CBMMBoud.FormattingEnabled = True
        Me.CBMMBoud.Items.AddRange(New Object() {resources.GetString("CBMMBoud.Items"), resources.GetString("CBMMBoud.Items1"), resources.GetString("CBMMBoud.Items2"), resources.GetString("CBMMBoud.Items3"), resources.GetString("CBMMBoud.Items4")})
        Me.CBMMBoud.Name = "CBMMBoud"
        '
        'CBMMDatabit
        '
        resources.ApplyResources(Me.CBMMDatabit, "CBMMDatabit")
        Me.CBMMDatabit.FormattingEnabled = True
        Me.CBMMDatabit.Items.AddRange(New Object() {resources.GetString("CBMMDatabit.Items"), resources.GetString("CBMMDatabit.Items1"), resources.GetString("CBMMDatabit.Items2")})
        Me.CBMMDatabit.Name = "CBMMDatabit"
        '
        'CBMMStopbit
        '
        resources.ApplyResources(Me.CBMMStopbit, "CBMMStopbit")
        Me.CBMMStopbit.FormattingEnabled = True
        Me.CBMMStopbit.Items.AddRange(New Object() {resources.GetString("CBMMStopbit.Items"), resources.GetString("CBMMStopbit.Items1")})
        Me.CBMMStopbit.Name = "CBMMStopbit"
        '
        'CBMMParity
        '
        resources.ApplyResources(Me.CBMMParity, "CBMMParity")
        Me.CBMMParity.FormattingEnabled = True
        Me.CBMMParity.Items.AddRange(New Object() {resources.GetString("CBMMParity.Items"), resources.GetString("CBMMParity.Items1"), resources.GetString("CBMMParity.Items2")})
        Me.CBMMParity.Name = "CBMMParity"
        '
        'CBMMTX
        '
        resources.ApplyResources(Me.CBMMTX, "CBMMTX")
        Me.CBMMTX.FormattingEnabled = True
        Me.CBMMTX.Items.AddRange(New Object() {resources.GetString("CBMMTX.Items"), resources.GetString("CBMMTX.Items1"), resources.GetString("CBMMTX.Items2")})
        Me.CBMMTX.Name = "CBMMTX"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Name = "Label19"
        '
        'Label26
        '
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.Name = "Label26"
        '
        'Label24
        '
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.Name = "Label24"
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.Name = "Label27"
        '
        'CBMMAnschluss
        '
        resources.ApplyResources(Me.CBMMAnschluss, "CBMMAnschluss")
        Me.CBMMAnschluss.FormattingEnabled = True
        Me.CBMMAnschluss.Items.AddRange(New Object() {resources.GetString("CBMMAnschluss.Items"), resources.GetString("CBMMAnschluss.Items1")})
        Me.CBMMAnschluss.Name = "CBMMAnschluss"
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.BackColor = System.Drawing.Color.Gainsboro
        Me.TableLayoutPanel3.SetColumnSpan(Me.Label20, 2)
        Me.Label20.Name = "Label20"
        '
        'Label34
        '
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.Name = "Label34"
        '
        'TBMMTCP
        '
        resources.ApplyResources(Me.TBMMTCP, "TBMMTCP")
        Me.TBMMTCP.Name = "TBMMTCP"
        '
        'TBMMPort
        '
        resources.ApplyResources(Me.TBMMPort, "TBMMPort")
        Me.TBMMPort.Name = "TBMMPort"
        '
        'Label35
        '
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.Name = "Label35"
        '
        'Label46
        '
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.Name = "Label46"
        '
        'LBUnitmm
        '
        resources.ApplyResources(Me.LBUnitmm, "LBUnitmm")
        Me.TableLayoutPanel3.SetColumnSpan(Me.LBUnitmm, 4)
        Me.LBUnitmm.Name = "LBUnitmm"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.TableLayoutPanel4)
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel4
        '
        resources.ApplyResources(Me.TableLayoutPanel4, "TableLayoutPanel4")
        Me.TableLayoutPanel4.Controls.Add(Me.Label33, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.CBCTCom, 1, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label32, 0, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.CBCTBoud, 1, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.Label31, 0, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.CBCTDatabit, 1, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.Label30, 0, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.CBCTStopbit, 1, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.Label29, 0, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.CBCTParity, 1, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.Label28, 0, 7)
        Me.TableLayoutPanel4.Controls.Add(Me.CBCTTX, 1, 7)
        Me.TableLayoutPanel4.Controls.Add(Me.Label36, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.CBCTAnschluss, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label39, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label40, 2, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label41, 2, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.TBCTTCP, 3, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.TBCTPort, 3, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.Label42, 2, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.Label43, 0, 8)
        Me.TableLayoutPanel4.Controls.Add(Me.LBUnit, 1, 8)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        '
        'Label33
        '
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.Name = "Label33"
        '
        'CBCTCom
        '
        resources.ApplyResources(Me.CBCTCom, "CBCTCom")
        Me.CBCTCom.FormattingEnabled = True
        Me.CBCTCom.Name = "CBCTCom"
        '
        'Label32
        '
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.Name = "Label32"
        '
        'CBCTBoud
        '
        resources.ApplyResources(Me.CBCTBoud, "CBCTBoud")
        Me.CBCTBoud.FormattingEnabled = True
        Me.CBCTBoud.Items.AddRange(New Object() {resources.GetString("CBCTBoud.Items"), resources.GetString("CBCTBoud.Items1"), resources.GetString("CBCTBoud.Items2"), resources.GetString("CBCTBoud.Items3"), resources.GetString("CBCTBoud.Items4")})
        Me.CBCTBoud.Name = "CBCTBoud"
        '
        'Label31
        '
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.Name = "Label31"
        '
        'CBCTDatabit
        '
        resources.ApplyResources(Me.CBCTDatabit, "CBCTDatabit")
        Me.CBCTDatabit.FormattingEnabled = True
        Me.CBCTDatabit.Items.AddRange(New Object() {resources.GetString("CBCTDatabit.Items"), resources.GetString("CBCTDatabit.Items1"), resources.GetString("CBCTDatabit.Items2")})
        Me.CBCTDatabit.Name = "CBCTDatabit"
        '
        'Label30
        '
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.Name = "Label30"
        '
        'CBCTStopbit
        '
        resources.ApplyResources(Me.CBCTStopbit, "CBCTStopbit")
        Me.CBCTStopbit.FormattingEnabled = True
        Me.CBCTStopbit.Items.AddRange(New Object() {resources.GetString("CBCTStopbit.Items"), resources.GetString("CBCTStopbit.Items1")})
        Me.CBCTStopbit.Name = "CBCTStopbit"
        '
        'Label29
        '
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.Name = "Label29"
        '
        'CBCTParity
        '
        resources.ApplyResources(Me.CBCTParity, "CBCTParity")
        Me.CBCTParity.FormattingEnabled = True
        Me.CBCTParity.Items.AddRange(New Object() {resources.GetString("CBCTParity.Items"), resources.GetString("CBCTParity.Items1"), resources.GetString("CBCTParity.Items2")})
        Me.CBCTParity.Name = "CBCTParity"
        '
        'Label28
        '
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.Name = "Label28"
        '
        'CBCTTX
        '
        resources.ApplyResources(Me.CBCTTX, "CBCTTX")
        Me.CBCTTX.FormattingEnabled = True
        Me.CBCTTX.Items.AddRange(New Object() {resources.GetString("CBCTTX.Items"), resources.GetString("CBCTTX.Items1"), resources.GetString("CBCTTX.Items2")})
        Me.CBCTTX.Name = "CBCTTX"
        '
        'Label36
        '
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.Name = "Label36"
        '
        'CBCTAnschluss
        '
        resources.ApplyResources(Me.CBCTAnschluss, "CBCTAnschluss")
        Me.CBCTAnschluss.FormattingEnabled = True
        Me.CBCTAnschluss.Items.AddRange(New Object() {resources.GetString("CBCTAnschluss.Items"), resources.GetString("CBCTAnschluss.Items1")})
        Me.CBCTAnschluss.Name = "CBCTAnschluss"
        '
        'Label39
        '
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.BackColor = System.Drawing.Color.Gainsboro
        Me.TableLayoutPanel4.SetColumnSpan(Me.Label39, 2)
        Me.Label39.Name = "Label39"
        '
        'Label40
        '
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.BackColor = System.Drawing.Color.Gainsboro
        Me.TableLayoutPanel4.SetColumnSpan(Me.Label40, 2)
        Me.Label40.Name = "Label40"
        '
        'Label41
        '
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.Name = "Label41"
        '
        'TBCTTCP
        '
        resources.ApplyResources(Me.TBCTTCP, "TBCTTCP")
        Me.TBCTTCP.Name = "TBCTTCP"
        '
        'TBCTPort
        '
        resources.ApplyResources(Me.TBCTPort, "TBCTPort")
        Me.TBCTPort.Name = "TBCTPort"
        '
        'Label42
        '
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.Name = "Label42"
        '
        'Label43
        '
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Label43.Name = "Label43"
        '
        'LBUnit
        '
        resources.ApplyResources(Me.LBUnit, "LBUnit")
        Me.LBUnit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel4.SetColumnSpan(Me.LBUnit, 5)
        Me.LBUnit.Name = "LBUnit"
        '
        'FREinstell
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "FREinstell"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
