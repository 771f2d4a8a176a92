' Stand-in for the Windows data-link dialog MSDASC.DataLinks (COM). PromptEdit shows the
' connection string of the connection in a small dialog to edit; OK keeps the edit and gives True.
Imports System.Drawing
Imports System.Windows.Forms

Namespace MSDASC
    Public Class DataLinks
        Public Function PromptEdit(Verbindung As ADODB.Connection) As Boolean
            Using f As New Form With {.Text = "Datenverknüpfung", .ClientSize = New Size(520, 80), .FormBorderStyle = FormBorderStyle.FixedDialog,
                                      .StartPosition = FormStartPosition.CenterParent, .MinimizeBox = False, .MaximizeBox = False}
                Dim TBVerbindung As New TextBox With {.Name = "TBVerbindung", .Text = Verbindung.ConnectionString, .Location = New Point(10, 12), .Width = 500}
                Dim OK As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(340, 44)}
                Dim Abbrechen As New Button With {.Text = "Abbrechen", .DialogResult = DialogResult.Cancel, .Location = New Point(425, 44)}
                f.Controls.AddRange({TBVerbindung, OK, Abbrechen})
                f.AcceptButton = OK
                f.CancelButton = Abbrechen
                If f.ShowDialog() <> DialogResult.OK Then Return False
                Verbindung.ConnectionString = TBVerbindung.Text
                Return True
            End Using
        End Function
    End Class
End Namespace
