''' <summary>
''' The command log: every command sent to a meter and every reply, one line each.
''' </summary>
Public Class FrList
End Class
