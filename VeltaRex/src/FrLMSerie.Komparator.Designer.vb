Partial Class FrLMSerie
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label9 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents ToolStrip4 As ToolStrip
    Friend WithEvents CB2Level As ComboBox
    Friend WithEvents CB2Mode As ComboBox
    Friend WithEvents CB2Comp As ComboBox
    Friend WithEvents Label29 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents TB2Dev1 As TextBox
    Friend WithEvents TB2Dev2 As TextBox
End Class
