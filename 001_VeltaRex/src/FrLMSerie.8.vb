<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrLMSerie
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

End Class
