Partial Class FrLMSerie
    Inherits System.Windows.Forms.Form

End Class
