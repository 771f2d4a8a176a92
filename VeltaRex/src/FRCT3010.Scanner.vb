' With auto-start on, pressing Enter in the serial box runs the trigger handler with the key
' event's arguments.
Partial Public Class FRCT3010
    Inherits System.Windows.Forms.Form

    Private Sub TBSerial_KeyDown(sender As Object, e As KeyEventArgs) Handles TBSerial.KeyDown
        If MTrafo.A.AutoStart Then
            If e.KeyCode = Keys.Enter Then
                TSBTrigger_Click(sender, e)
                ' Refocusing and selecting all lets the next typed serial overwrite the previous
                ' text.
                TBSerial.Focus
                TBSerial.SelectAll
            End If
        End If
    End Sub
End Class
