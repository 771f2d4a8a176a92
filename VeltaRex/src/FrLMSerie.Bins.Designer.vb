Partial Class FrLMSerie
    Inherits System.Windows.Forms.Form


    Friend WithEvents TBSecLow As System.Windows.Forms.TextBox
    Friend WithEvents TB2Nom As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TBBIN2hi As System.Windows.Forms.TextBox
    Friend WithEvents TBBIN1hi As System.Windows.Forms.TextBox
    Friend WithEvents TBBIN3hi As System.Windows.Forms.TextBox
    Friend WithEvents TBSecHi As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents LBBin As System.Windows.Forms.Label
    Friend WithEvents TB2REFA As System.Windows.Forms.TextBox
    Friend WithEvents TB2REFB As System.Windows.Forms.TextBox
    Friend WithEvents LBDev1 As System.Windows.Forms.Label
    Friend WithEvents LBDev2 As System.Windows.Forms.Label
    Friend WithEvents TB3Schritt As System.Windows.Forms.TextBox
    Friend WithEvents CB3LevelEnd As System.Windows.Forms.ComboBox
    Friend WithEvents RBFSweep As System.Windows.Forms.RadioButton
    Friend WithEvents RBSSweep As System.Windows.Forms.RadioButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSBLinLog As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents TSMLog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMLin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents TBBin4Low As System.Windows.Forms.TextBox
    Friend WithEvents TBBIn4hi As System.Windows.Forms.TextBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents TBBin5Low As System.Windows.Forms.TextBox
    Friend WithEvents TBBin6Low As System.Windows.Forms.TextBox
    Friend WithEvents TBBin7Low As System.Windows.Forms.TextBox
    Friend WithEvents TBBin8Low As System.Windows.Forms.TextBox
    Friend WithEvents TBBin9Low As System.Windows.Forms.TextBox
    Friend WithEvents TBBIn5hi As System.Windows.Forms.TextBox
    Friend WithEvents TBBIn6hi As System.Windows.Forms.TextBox
    Friend WithEvents TBBIn7hi As System.Windows.Forms.TextBox
    Friend WithEvents TBBIn8hi As System.Windows.Forms.TextBox
    Friend WithEvents TBBIn9hi As System.Windows.Forms.TextBox
    Friend WithEvents CBLevelEH As System.Windows.Forms.ComboBox
    Friend WithEvents CB3LevelEH As System.Windows.Forms.ComboBox
    Friend WithEvents TSB4Status As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TSCPrint As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSBSettings As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
End Class
