''' <summary>
''' Asks for the meter's memory slot and a name for a setup: OK sets A.recNr and A.Fname; cancel or
''' closing the window sets A.recNr to 0.
''' </summary>
Public Class FrSave
    Private Sub BTOK_Click(sender As Object, e As EventArgs) Handles BTOK.Click
        MTrafo.A.recNr = CInt(NUDNr.Value)
        MTrafo.A.Fname = TBName.Text
    End Sub

    Private Sub FrSave_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If DialogResult <> DialogResult.OK Then MTrafo.A.recNr = 0
    End Sub
End Class
