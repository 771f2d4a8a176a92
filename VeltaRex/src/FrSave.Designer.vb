<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrSave
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NUDNr = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TBName = New System.Windows.Forms.TextBox()
        Me.BTOK = New System.Windows.Forms.Button()
        Me.BTAbbruch = New System.Windows.Forms.Button()
        CType(Me.NUDNr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.Text = "Speicherplatz"
        '
        'NUDNr
        '
        Me.NUDNr.Location = New System.Drawing.Point(120, 12)
        Me.NUDNr.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUDNr.Name = "NUDNr"
        Me.NUDNr.Size = New System.Drawing.Size(60, 20)
        Me.NUDNr.TabIndex = 0
        Me.NUDNr.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.Text = "Name"
        '
        'TBName
        '
        Me.TBName.Location = New System.Drawing.Point(120, 42)
        Me.TBName.Name = "TBName"
        Me.TBName.Size = New System.Drawing.Size(160, 20)
        Me.TBName.TabIndex = 1
        '
        'BTOK
        '
        Me.BTOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BTOK.Location = New System.Drawing.Point(120, 75)
        Me.BTOK.Name = "BTOK"
        Me.BTOK.Size = New System.Drawing.Size(75, 25)
        Me.BTOK.TabIndex = 2
        Me.BTOK.Text = "OK"
        '
        'BTAbbruch
        '
        Me.BTAbbruch.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BTAbbruch.Location = New System.Drawing.Point(205, 75)
        Me.BTAbbruch.Name = "BTAbbruch"
        Me.BTAbbruch.Size = New System.Drawing.Size(75, 25)
        Me.BTAbbruch.TabIndex = 3
        Me.BTAbbruch.Text = "Abbrechen"
        '
        'FrSave
        '
        Me.AcceptButton = Me.BTOK
        Me.CancelButton = Me.BTAbbruch
        Me.ClientSize = New System.Drawing.Size(295, 112)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.NUDNr)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TBName)
        Me.Controls.Add(Me.BTOK)
        Me.Controls.Add(Me.BTAbbruch)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FrSave"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Setup speichern"
        CType(Me.NUDNr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NUDNr As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TBName As System.Windows.Forms.TextBox
    Friend WithEvents BTOK As System.Windows.Forms.Button
    Friend WithEvents BTAbbruch As System.Windows.Forms.Button
End Class
