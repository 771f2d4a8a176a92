Partial Class FrLMSerie
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents CB2funk As System.Windows.Forms.ComboBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents CB2freq As System.Windows.Forms.ComboBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
End Class
