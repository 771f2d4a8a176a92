Partial Class FrLMSerie
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents LB2Bias As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents CB2Range As System.Windows.Forms.ComboBox
    Friend WithEvents CB2Bias As System.Windows.Forms.ComboBox
    Friend WithEvents CB2Speed As System.Windows.Forms.ComboBox
    Friend WithEvents CB2Vm As System.Windows.Forms.ComboBox
    Friend WithEvents CB2IM As System.Windows.Forms.ComboBox
    Friend WithEvents CB2CorrOpen As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents CB2CorrShort As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As Label
End Class
