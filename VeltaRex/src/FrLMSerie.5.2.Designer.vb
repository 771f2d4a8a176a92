Imports Steema.TeeChart
Imports Steema.TeeChart.Styles

Partial Class FrLMSerie
    Inherits System.Windows.Forms.Form

End Class
