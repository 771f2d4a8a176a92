''' <summary>
''' Answers the modal windows that a handler opens, as a user would: a timer on the UI thread
''' closes each message box (keeping its text), fills each file dialog with Datei and presses its
''' Open or Save button, accepts a folder dialog's preset folder, and cancels when Datei is Nothing;
''' an input window (InputBox, a plain Form) gets the text and its OK.
''' </summary>
Module Dialoge
    Function Beantworten(Aktion As Action, Optional Datei As String = "") As List(Of String)
        Dim Meldungen As New List(Of String)
        Dim Uhr As New Timer With {.Interval = 100}
        AddHandler Uhr.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If f.GetType().Name.Contains("MessageBox") Then
                        Meldungen.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                        f.Close()
                    ElseIf f.GetType() Is GetType(Form) Then
                        f.Controls.OfType(Of TextBox).First().Text = Datei
                        CType(f.AcceptButton, Button).PerformClick()
                    ElseIf f.GetType().Namespace = "System.Windows.Forms" Then
                        Dim Alle = Steuerelemente(f)
                        Dim Knopf As String = "Cancel"
                        If Datei Is Nothing Then
                        ElseIf Alle.OfType(Of TreeView).Any() Then
                            Knopf = "OK"
                        Else
                            Alle.Last(Function(c) c.GetType() Is GetType(ComboBox)).Text = Datei
                            Knopf = If(Alle.OfType(Of Button).Any(Function(b) b.Text.Replace("&", "") = "Open"), "Open", "Save")
                        End If
                        Alle.OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = Knopf).PerformClick()
                    End If
                Next
            End Sub
        Uhr.Start()
        Try
            Aktion()
        Finally
            Uhr.Stop()
        End Try
        Return Meldungen
    End Function

    Private Function Steuerelemente(c As Control) As List(Of Control)
        Dim l As New List(Of Control)
        For Each k As Control In c.Controls
            l.Add(k)
            l.AddRange(Steuerelemente(k))
        Next
        Return l
    End Function

    ''' <summary>
    ''' A fresh INI file in a new temporary folder becomes A.IniDatei.
    ''' </summary>
    Function NeueIni(Optional Inhalt As String = "") As String
        Dim Ordner As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(Ordner)
        A.IniDatei = IO.Path.Combine(Ordner, "VeltaRex.ini")
        IO.File.WriteAllText(A.IniDatei, Inhalt)
        Return Ordner
    End Function
End Module
