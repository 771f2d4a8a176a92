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

    ''' <summary>
    ''' Starts Programm; each line it prints goes to Zeilen. The process joins Prozesse, which the
    ''' test class ends in Dispose.
    ''' </summary>
    Sub Starten(Programm As String, Argumente As String, Zeilen As List(Of String), Prozesse As List(Of Process))
        Dim p As New Process With {.StartInfo = New ProcessStartInfo(Programm, Argumente) With {.UseShellExecute = False, .RedirectStandardOutput = True}}
        AddHandler p.OutputDataReceived,
            Sub(s, e)
                If e.Data Is Nothing Then Return
                SyncLock Zeilen
                    Zeilen.Add(e.Data)
                End SyncLock
            End Sub
        p.Start()
        p.BeginOutputReadLine()
        Prozesse.Add(p)
    End Sub

    ''' <summary>
    ''' Starts the instrument stand-in playing Modell on a free loopback port, with Eingabe as its
    ''' input file in Ordner, and returns the port once it has printed its first line to Befehle.
    ''' </summary>
    Function Messgerät(Modell As String, Eingabe As String, Ordner As String, Befehle As List(Of String), Prozesse As List(Of Process)) As Integer
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        Dim Port As Integer = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        l.Stop()
        Dim Datei As String = IO.Path.Combine(Ordner, "Eingabe.txt")
        IO.File.WriteAllText(Datei, Eingabe)
        Dim n As Integer = Befehle.Count
        Starten("mono", $"""{IO.Path.Combine(IO.Path.GetDirectoryName(GetType(Dialoge).Assembly.Location), "Instrument.exe")}"" {Port} {Modell} ""{Datei}""", Befehle, Prozesse)
        Assert.True(Threading.SpinWait.SpinUntil(Function() Befehle.Count > n, 10000))
        Return Port
    End Function

    ''' <summary>
    ''' Points the INI section Abschnitt (LM, MM or CT) over the network at the stand-in on Port
    ''' and reads the INI, as the windows' Load finds it.
    ''' </summary>
    Sub ÜberLAN(Abschnitt As String, Port As Integer)
        WriteStringIni(Abschnitt, "Anschluss", "LAN", A.IniDatei)
        WriteStringIni(Abschnitt, "TCP", "127.0.0.1", A.IniDatei)
        WriteStringIni(Abschnitt, "Port", Port, A.IniDatei)
        MCTLMMM.IniLesen()
    End Sub

    ''' <summary>
    ''' Raises KeyDown on c as a key press k would.
    ''' </summary>
    Sub Taste(c As Control, k As Keys)
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {New KeyEventArgs(k)})
    End Sub
End Module
