Partial Class FrLMSerie
    Inherits System.Windows.Forms.Form

    Friend WithEvents CB2LevelEH As System.Windows.Forms.ComboBox
End Class
