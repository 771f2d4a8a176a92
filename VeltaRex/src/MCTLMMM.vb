Imports System.IO.Ports
Imports System.Globalization
Imports System.Threading

''' <summary>
''' Connections of the three meters (CP(1) LM, CP(2) MM, CP(3) CT), the query helpers, the recent
''' lists, the result writer and the program's start: Main reads the INI file, checks the licence
''' and opens the window named by the first argument.
''' </summary>
Module MCTLMMM
    Public Structure ComportEinstellungen
        Dim Lan As Boolean
        Dim Comport, Parity, TCP, Anschluss, TX As String
        Dim Boud, DataBit, StopBit, Port As Integer
        Dim TCPClient As System.Net.Sockets.TcpClient
        Dim Stream As System.Net.Sockets.NetworkStream
        Dim Writer As System.IO.StreamWriter
        Dim Reader As System.IO.StreamReader
    End Structure

    Public CP(3) As ComportEinstellungen
    Public SerialPort2 As SerialPort
    Public SPScanner As SerialPort
    ''' <summary>
    ''' The recent lists, ";"-separated with the preselection first; they stand split in
    ''' MTrafo.BatchV, FixtureV and OperatorV.
    ''' </summary>
    Public Part, Batch, Prüfer, Fixture As String
    Public DBDatei As String
    ''' <summary>
    ''' Set by the start while its FRVerbindung is shown, so only that window closes itself once the
    ''' tables are found.
    ''' </summary>
    Public vbzkauto As Boolean
    Public DB As New TalsavexDBDll.KDB

    ''' <summary>
    ''' Sends T to the meter and returns its reply line. SerialPort2 goes over TCP when CP(1) is a
    ''' LAN connection. No reply gives "Timeout": a read that times out, a port that is not open, a
    ''' TCP query that gets no answer.
    ''' </summary>
    Public Function Abfragen(port As SerialPort, T As String) As String
        If port Is SerialPort2 And CP(1).Lan Then Return MTrafo.TCPAbfragen(T, CP(1))
        If Not port.IsOpen Then Return "Timeout"
        If port.BytesToRead > 0 Then port.ReadExisting()
        port.Write(T & vbLf)
        Try
            Return port.ReadLine()
        Catch ex As TimeoutException
            Return "Timeout"
        End Try
    End Function

    ''' <summary>
    ''' A query to the LM meter (SerialPort2, or TCP when CP(1) is LAN).
    ''' </summary>
    Public Function Abfragen(T As String) As String
        Return Abfragen(SerialPort2, T)
    End Function

    Public Sub Schreiben(T As String)
        If CP(1).Lan Then
            MTrafo.TCPSchreiben(T, CP(1))
        Else
            SerialPort2.Write(T & vbLf)
        End If
    End Sub

    ''' <summary>
    ''' A numeric reply such as "1.00000E+3" comes back as a number text of the current culture,
    ''' so CSng reads it; any other reply ("Timeout", "LS") passes through unchanged.
    ''' </summary>
    Public Function SelRepl(s As String) As String
        Dim Wert As Double
        If Double.TryParse(s, NumberStyles.Float, CultureInfo.InvariantCulture, Wert) Then Return CStr(Wert)
        Return s
    End Function

    ''' <summary>
    ''' Fills A.*, CP(1..3), ConStr, g.SQL, g.AktKonf, DBDatei and the recent lists from the keys
    ''' that FREinstell, FRVerbindung and the windows write to A.IniDatei.
    ''' </summary>
    Public Sub IniLesen()
        Dim Abschnitt() As String = {"", "LM", "MM", "CT"}
        For i = 1 To 3
            CP(i).Comport = GetStringIni(Abschnitt(i), "COM", "COM1", 20, A.IniDatei)
            CP(i).Boud = Val(GetStringIni(Abschnitt(i), "Boud", "9600", 20, A.IniDatei))
            CP(i).DataBit = Val(GetStringIni(Abschnitt(i), "DataBit", "8", 20, A.IniDatei))
            CP(i).StopBit = Val(GetStringIni(Abschnitt(i), "Stopbit", "1", 20, A.IniDatei))
            CP(i).Parity = GetStringIni(Abschnitt(i), "Parity", "none", 20, A.IniDatei)
            CP(i).TX = GetStringIni(Abschnitt(i), "TX", "", 20, A.IniDatei)
            CP(i).TCP = GetStringIni(Abschnitt(i), "TCP", "", 100, A.IniDatei)
            CP(i).Port = Val(GetStringIni(Abschnitt(i), "Port", "0", 20, A.IniDatei))
            CP(i).Anschluss = GetStringIni(Abschnitt(i), "Anschluss", "RS232", 20, A.IniDatei)
            CP(i).Lan = CP(i).Anschluss.ToUpper = "LAN"
            ConStr(i) = GetStringIni("allg", "constr" & i, "", 255, A.IniDatei)
        Next
        MLMSerie.LMT.Fuss = GetStringIni("LM", "Fuß", "", 255, A.IniDatei)

        A.DBAktiv = GetStringIni("Allgemein", "DBAktiv", "False", 10, A.IniDatei) = "True"
        A.ProgPfad = GetStringIni("Allgemein", "Progpfad", "", 255, A.IniDatei)
        A.MK3Path = GetStringIni("Allgemein", "MK3pfad", "", 255, A.IniDatei)
        A.AutoStart = GetStringIni("Allgemein", "Autostart", "False", 10, A.IniDatei) = "True"
        A.Autodruck = GetStringIni("Allgemein", "Autodruck", "", 50, A.IniDatei)
        A.AutoIncr = GetStringIni("Allgemein", "Autoincr", "False", 10, A.IniDatei) = "True"
        A.AutoSave = GetStringIni("Allgemein", "Autosave", "False", 10, A.IniDatei) = "True"
        A.AutoSaveOption = GetStringIni("Allgemein", "AutosaveOptions", "", 50, A.IniDatei)
        A.FileArt = GetStringIni("Allgemein", "Fileart", "Voltech", 20, A.IniDatei)
        A.FileName = GetStringIni("Allgemein", "DBFile", "", 255, A.IniDatei)
        A.FailBeepOn = Val(GetStringIni("Allgemein", "Failbeep", "0", 10, A.IniDatei))
        A.Failbeepfile = GetStringIni("Allgemein", "FailbeepFile", "", 255, A.IniDatei)
        A.Datapath = GetStringIni("Allgemein", "Datapath", "", 255, A.IniDatei)
        A.DatFileName = GetStringIni("Allgemein", "Filename", "", 255, A.IniDatei)

        g.SQL = New Integer(3) {}
        For i = 1 To 3
            g.SQL(i) = Val(GetStringIni("allg", "sql" & i, "0", 10, A.IniDatei))
        Next
        g.AktKonf = Val(GetStringIni("allg", "Aktuell", "1", 10, A.IniDatei))
        DBDatei = GetStringIni("allg", "dbpfad", "", 255, A.IniDatei)

        Batch = ListeLesen("Auftrag", BatchV)
        Fixture = ListeLesen("Fixture", FixtureV)
        Prüfer = ListeLesen("Benutzer", OperatorV)
    End Sub

    ''' <summary>
    ''' Splits the ";"-separated list under Schlüssel into Liste and returns the whole list, as the
    ''' windows write it (the preselection first).
    ''' </summary>
    Private Function ListeLesen(Schlüssel As String, Liste() As String) As String
        Dim Einträge() As String = GetStringIni("Allgemein", Schlüssel, "", 255, A.IniDatei).Split(";"c)
        Array.Clear(Liste, 0, Liste.Length)
        Array.Copy(Einträge, Liste, Math.Min(Einträge.Length, Liste.Length))
        Return String.Join(";", Einträge)
    End Function

    ''' <summary>
    ''' g.Registriert becomes -1 only when the lock accepts the key it has stored.
    ''' </summary>
    Public Sub LizenzPrüfen()
        Dim oLock As New sevSoft.sevLock("<SEVLOCK_APP_KEY>")
        oLock.ReadUserData()
        g.Registriert = If(oLock.IsValidKey(oLock.UserData(sevSoft.sevLock.sevLockUserData.dbUserr_SN)), -1, 0)
    End Sub

    <STAThread()>
    Sub Main(Args() As String)
        Application.EnableVisualStyles()
        A.IniDatei = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "Talsavex", "VeltaRex.ini")
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(A.IniDatei))
        IniLesen()
        SprachTxt(My.Resources.Sprache)

        LizenzPrüfen()
        If g.Registriert <> -1 Then
            frmRegister.ShowDialog()
            LizenzPrüfen()
        End If
        If A.DBAktiv Then vbzkauto = True : FRVerbindung.ShowDialog() : vbzkauto = False

        Select Case If(Args.Length > 0, Args(0), "")
            Case "2in1", ""
                Application.Run(FrZweiInEins)
            Case "CT"
                Application.Run(FRCT3010)
            Case "MM"
                Application.Run(FrMMSerie)
            Case "LM"
                Application.Run(FrLMSerie)
        End Select
    End Sub
End Module
