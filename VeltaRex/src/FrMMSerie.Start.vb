' Runs a measurement session with an instrument reached either over TCP through the MTrafo helpers
' or over SerialPort1, chosen by MCTLMMM.CP(2).Lan. Load connects, then Geraetabfragen reads the
' identity reply, sets MTrafo.A.Gerät and fills the range lists; Load continues only when Gerät is
' set. Every command goes through Schreiben (no reply) or Abfragen (reply), which pick the
' transport the same way and log to FrList's list box. The range, speed and delay handlers send
' nothing until gestartet is True, which Load sets last. Start copies the session fields into
' MTrafo.g and MTrafo.Takt and starts Timer1; Stop reverses the UI state and closes the database.
Imports System.Windows.Forms
Imports VeltaRex.MTrafo
Imports Steema.TeeChart.Styles

Partial Public Class FrMMSerie
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' MSprache.LadeAusgewählteSprache runs before InitializeComponent, so whatever it sets is in
    ''' place when the designer code builds the controls.
    ''' </summary>
    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        MSprache.LadeAusgewählteSprache()
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

    End Sub
    ''' <summary>
    ''' Only the UI culture follows My.Settings.Sprache; an unknown culture name makes the
    ''' CultureInfo constructor throw.
    ''' </summary>
    Public Sub LadeAusgewählteSprache()
        Dim culture As New Globalization.CultureInfo(My.Settings.Sprache)
        System.Threading.Thread.CurrentThread.CurrentUICulture = culture
    End Sub

    Private Sub FrMMSerie_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim Antwort As String = ""
        LResistor.Clear()
        Ltemp.Clear()
        TSSL2.Text = MCTLMMM.DBDatei
        MMMSerie.Ssend.Erster = " "
        MMMSerie.Ssend.Zweiter = " "
        MMMSerie.Ssend.Wert = 0
        MMMSerie.Ssend.WertHolen = False
        ' On LAN a failed Connect shows its reply, but the identity query still runs; on serial,
        ' PortOeffnen opens the port and runs the same query.
        If MCTLMMM.CP(2).Lan Then
            MTrafo.Connect(MCTLMMM.CP(2), Antwort)
            If Antwort = "OK" Then
            Else
                MsgBox(Antwort)
            End If
            Geraetabfragen()
        Else
            PortOeffnen()
        End If
        ' Gerät stays unset when the identity query times out or its reply has fewer than three
        ' comma fields, unless an earlier call had set it.
        If IsNothing(MTrafo.A.Gerät) Then
            MsgBox("Kein Gerät gefunden")
        Else
            Folder = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData)
            Dim Teile() As String
            ' A trailing backslash is added only when missing, so the folder name is appended
            ' exactly once.
            If Folder.Substring(Folder.Length - 1, 1) = "\" Then
            Else
                Folder &= "\"
            End If
            Folder &= "TALSAVEX"
            ' The combo lists are filled only when the folder already exists; on the first run the
            ' folder is created and the lists keep their designer items.
            If My.Computer.FileSystem.DirectoryExists(Folder) Then
                Try
                    ' Entries are semicolon-separated; comparing with "" drops empty parts, so
                    ' "A;;B" yields A and B.
                    Teile = MCTLMMM.Batch.Split(";"c)
                    CBbatch.Items.Clear()
                    For i As Integer = 0 To Teile.Length - 1
                        If Teile(i) > "" Then CBbatch.Items.Add(Teile(i))
                    Next
                    CBbatch.Text = My.Settings.LastAuftrag
                    Teile = MCTLMMM.Fixture.Split(";"c)
                    CBFixture.Items.Clear()
                    For j As Integer = 0 To Teile.Length - 1
                        If Teile(j) > "" Then CBFixture.Items.Add(Teile(j))
                    Next
                    CBFixture.Text = My.Settings.LastFixture
                    Teile = MCTLMMM.Prüfer.Split(";"c)
                    CBOper.Items.Clear()
                    For k As Integer = 0 To Teile.Length - 1
                        If Teile(k) > "" Then CBOper.Items.Add(Teile(k))
                    Next
                    CBOper.Text = My.Settings.LastPrüfer
                Catch ex As Exception
                End Try
            Else
                My.Computer.FileSystem.CreateDirectory(Folder)
            End If
            TSSL4.Text = CStr(DateTime.Today)
            If IsNothing(MTrafo.A.Gerät) Then
                MsgBox(MSprache.GetLingu("gerätnicht"))
            Else
            End If
            ' Both series plot their X values as date and time.
            TCH2.Series(0).XValues.DateTime = True
            TCH2.Series(1).XValues.DateTime = True
            ' FrList is the log window that Schreiben and Abfragen append to.
            My.Forms.FrList.Show()
            gestartet = True
            If MTrafo.g.Registriert = -1 Then
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns at once on "Timeout", leaving Gerät, the unit ID and the range lists untouched.
    ''' </summary>
    Private Sub Geraetabfragen()
        Dim Antwort As String = Abfragen("*IDN?")
        If Antwort = "Timeout" Then Exit Sub
        Dim SN As String = Abfragen("UCID:Prod SnUm?")
        ' The unit ID is built from characters 0–1 and 7–11 of the serial-number reply, e.g.
        ' "AB12345CDEFGH" gives "ABCDEFG". A shorter reply gives what it has of them.
        MTrafo.g.UnitID = Mid(SN, 1, 2) & Mid(SN, 8, 5)
        TSSL3.Text = SN
        ' The identity reply is comma-separated, with the model in field 1 and the version in
        ' field 2; "Maker,Model,1.0" gives Gerät "Model" and VersNr "1.0".
        Dim Teile() As String = Antwort.Split(","c)
        If Teile.Length > 2 Then
            MTrafo.A.Gerät = Teile(1)
            MTrafo.A.VersNr = Teile(2)
        End If
        If MTrafo.A.Gerät = Nothing Then Exit Sub
        MTrafo.g.FirmwareID = MTrafo.A.VersNr
        TSSl1.Text = Antwort
        Dim Bereich As String
        Dim Disp As String
        Dim Extra As String
        ' The model is matched as a substring of the whole reply. Anzahl is 2 for the two models
        ' that EineMessung also queries for temperature, and Start then sets up Takt(2).
        If Antwort.Contains("MM2010") Then
            Disp = My.Resources.MM2020Disp
            Bereich = My.Resources.MM2010Range
            Extra = ""
            lesen()
            MTrafo.g.Anzahl = 1
        ElseIf Antwort.Contains("MM2020") Then
            Disp = My.Resources.MM2020Disp
            Bereich = My.Resources.MM2020Range
            Extra = ""
            lesen()
            MTrafo.g.Anzahl = 1
        ElseIf Antwort.Contains("MM2030") Then
            Disp = My.Resources.MM2030Disp
            Bereich = My.Resources.MM2030Range
            Extra = ""
            lesen()
            MTrafo.g.Anzahl = 2
        ElseIf Antwort.Contains("MM2040") Then
            Disp = My.Resources.MM2020Disp
            Bereich = My.Resources.MM2010Range
            Extra = ""
            lesen()
            MTrafo.g.Anzahl = 2
        Else
            ' For an unknown model, Bereich is empty, so Split yields one empty entry and both
            ' range boxes get AUTO plus an empty item.
            MsgBox(MSprache.GetLingu("gerätnicht"))
            Disp = ""
            Extra = ""
            Bereich = ""
        End If
        TBTester.Text = Antwort
        ' Both boxes get AUTO first, followed by the resource's semicolon-separated ranges in
        ' order.
        Dim Bereiche() As String = Bereich.Split(";"c)
        CB4Range.Items.Clear()
        CBRange.Items.Clear()
        CB4Range.Items.Add("AUTO")
        CBRange.Items.Add("AUTO")
        For i As Integer = 0 To Bereiche.Length - 1
            CB4Range.Items.Add(Bereiche(i))
            CBRange.Items.Add(Bereiche(i))
        Next
        ' If EinheitToFaktor throws on the last range entry, Maxrange keeps 1.0E+37.
        MMMSerie.MMT.Maxrange = 1.0E+37
        MMMSerie.MMT.Maxrange = CSng(MMMSerie.EinheitToFaktor(Bereiche(Bereiche.Length - 1)))
    End Sub

    ''' <summary>
    ''' Shared by both range boxes. MIN and MAX switch off autorange and send fixed values; any
    ''' other entry is sent as its text, so list entries must be in the form the instrument accepts.
    ''' </summary>
    Private Sub CbRange_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBRange.SelectedIndexChanged, CB4Range.SelectedIndexChanged
        If Not gestartet Then Exit Sub
        Dim Befehl As String = ":SENS:RES:RANG"
        Select Case sender.text
            Case "AUTO"
                Schreiben(Befehl & ":AUTO ON")
            Case "MIN"
                Schreiben(Befehl & ":AUTO OFF")
                Schreiben(":SENS:RES:RANG 20m")
            Case "MAX"
                Schreiben(Befehl & ":AUTO OFF")
                Schreiben(":SENS:RES:RANG 2000k")
            Case Else
                Schreiben(":SENS:RES:RANG " & sender.Text)
        End Select
        MMMSerie.MMT.Range = sender.text
    End Sub

    ''' <summary>
    ''' Sends without reading a reply. On serial it opens the port if needed and ends the command
    ''' with a line feed.
    ''' </summary>
    Private Sub Schreiben(T As String)
        My.Forms.FrList.ListBox1.Items.Add(T)
        If Not MCTLMMM.CP(2).Lan Then
            If Not SerialPort1.IsOpen Then SerialPort1.Open()
            SerialPort1.Write(T & vbLf)
        Else
            MTrafo.TCPSchreiben(T, MCTLMMM.CP(2))
        End If
    End Sub

    ''' <summary>
    ''' On serial, ReadLine waits for a newline until the port's read timeout; any exception becomes
    ''' the string "Timeout", which Geraetabfragen checks for. The command and its reply are both
    ''' logged.
    ''' </summary>
    Public Function Abfragen(t As String) As String
        My.Forms.FrList.ListBox1.Items.Add(t)
        Dim Antwort As String
        If MCTLMMM.CP(2).Lan Then
            Antwort = MTrafo.TCPAbfragen(t, MCTLMMM.CP(2))
        Else
            If Not SerialPort1.IsOpen Then SerialPort1.Open()
            SerialPort1.Write(t & vbLf)
            Try
                Antwort = SerialPort1.ReadLine()
            Catch ex As Exception
                Antwort = "Timeout"
            End Try
        End If
        My.Forms.FrList.ListBox1.Items.Add(Antwort)
        Return Antwort
    End Function

    ''' <summary>
    ''' Splits the reply at a space and scales by the unit letter, so "12.5 m" gives 0.0125 and "3.3
    ''' k" gives 3300. A reply with no unit or an unknown one returns the number part as a String,
    ''' so the result may be a Double or a String.
    ''' </summary>
    Public Function Abfragen_Mit(t As String) As Object
        Dim Wert As Object
        Dim Teile() As String = Abfragen(t).Split(" "c)
        If Teile.Length > 1 Then
            Select Case Teile(1)
                Case "m"
                    ' CDbl parses with the thread's CurrentCulture, which LadeAusgewählteSprache
                    ' does not set, because it changes only the UI culture.
                    Wert = CDbl(Teile(0)) * 0.001
                Case "µ"
                    Wert = CDbl(Teile(0)) * 0.000001
                Case "k"
                    Wert = CDbl(Teile(0)) * 1000
                Case "M"
                    Wert = CDbl(Teile(0)) * 1000000
                Case Else
                    Wert = Teile(0)
            End Select
        Else
            Wert = Teile(0)
        End If
        Return Wert
    End Function

    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click
        My.Forms.FrList.ListBox1.Items.Clear()
    End Sub

    Private Sub TSBEnde_Click(sender As Object, e As EventArgs) Handles TSBEnde.Click
        SerialPort1.Close()
        Close()
    End Sub

    Private Sub CBSpeed_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBSpeed.SelectedIndexChanged, CB4Speed.SelectedIndexChanged
        If Not gestartet Then Exit Sub
        ' The speed text is also what EineMessung matches, after trimming, against FAST, MED and
        ' SLOW to pick its wait.
        Dim Befehl As String = ":SAMP:RATE  " & sender.text
        Schreiben(Befehl)
        MMMSerie.MMT.Speed = sender.text
    End Sub

    Private Sub FrMMSerie_FormClosing(sender As Object, e As EventArgs) Handles Me.FormClosing
        SerialPort1.Close()
    End Sub

    ''' <summary>
    ''' The port is closed first because PortName cannot be changed while it is open. A parity text
    ''' other than the three listed leaves the current parity. Any exception, including one from
    ''' Geraetabfragen, is only shown as a message.
    ''' </summary>
    Private Sub PortOeffnen()
        If Not MCTLMMM.CP(2).Lan Then
            Try
                SerialPort1.Close()
                SerialPort1.PortName = MCTLMMM.CP(2).Comport
                SerialPort1.BaudRate = MCTLMMM.CP(2).Boud
                SerialPort1.StopBits = MCTLMMM.CP(2).StopBit
                SerialPort1.DataBits = MCTLMMM.CP(2).DataBit
                Select Case MCTLMMM.CP(2).Parity
                    Case "Non", "None"
                        SerialPort1.Parity = IO.Ports.Parity.None
                    Case "Odd"
                        SerialPort1.Parity = IO.Ports.Parity.Odd
                    Case "Even"
                        SerialPort1.Parity = IO.Ports.Parity.Even
                End Select
                SerialPort1.Handshake = IO.Ports.Handshake.None
                SerialPort1.Open()
                Geraetabfragen()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Else
            Geraetabfragen()
        End If
    End Sub

    ''' <summary>
    ''' Each of the three lists is rebuilt with the current text first, then the other non-empty
    ''' items from last to first, without repeating the current text, and the trailing semicolon is
    ''' cut. Text "B" with items A, B, C gives "B;C;A". The list goes to the ini file and to
    ''' MCTLMMM, which Load reads next time.
    ''' </summary>
    Private Sub TSB2Start_Click(sender As Object, e As EventArgs) Handles TSB2Start.Click
        My.Settings.Auftrag = CBbatch.Text
        My.Settings.Fixture = CBFixture.Text
        My.Settings.Prüfer = CBOper.Text
        My.Settings.Teil = TBPart.Text
        My.Settings.Save()
        Dim Eintrag As String = CBbatch.Text
        Dim Liste As String = ""
        If Eintrag > "" Then Liste = Eintrag & ";"
        For i As Integer = CBbatch.Items.Count - 1 To 0 Step -1
            If CBbatch.Items(i) > "" Then
                If Eintrag <> CBbatch.Items(i) Then
                    Liste += CBbatch.Items(i) & ";"
                End If
            End If
        Next
        If Liste.Length > 0 Then Liste = Liste.Substring(0, Liste.Length - 1)
        inidatei.WriteStringIni("Allgemein", "Auftrag", Liste, MTrafo.A.IniDatei)
        MCTLMMM.Batch = Liste
        Liste = ""
        Eintrag = CBFixture.Text
        If Eintrag > "" Then Liste = Eintrag & ";"
        For j As Integer = CBFixture.Items.Count - 1 To 0 Step -1
            If CBFixture.Items(j) > "" Then
                If Eintrag <> CBFixture.Items(j) Then
                    Liste += CBFixture.Items(j) & ";"
                End If
            End If
        Next
        If Liste.Length > 0 Then Liste = Liste.Substring(0, Liste.Length - 1)
        inidatei.WriteStringIni("Allgemein", "Fixture", Liste, MTrafo.A.IniDatei)
        MCTLMMM.Fixture = Liste
        Liste = ""
        Eintrag = CBOper.Text
        If Eintrag > "" Then Liste = Eintrag & ";"
        For k As Integer = CBOper.Items.Count - 1 To 0 Step -1
            If Eintrag <> CBOper.Items(k) Then
                Liste += CBOper.Items(k) & ";"
            End If
        Next
        If Liste.Length > 0 Then Liste = Liste.Substring(0, Liste.Length - 1)
        inidatei.WriteStringIni("Allgemein", "Benutzer", Liste, MTrafo.A.IniDatei)
        MCTLMMM.Prüfer = Liste
        ZZ = 0
        ' Disables the session-identity fields while the session runs.
        TLP4aus(False)
        LBPrim.Enabled = True
        LBTemp.Enabled = True
        TCH2.Series(0).Clear()
        TSLStatus.Image = My.Resources.grün
        TSB2Start.Enabled = False
        TSB2Stop.Enabled = True
        MTrafo.g.AtUnitID = MTrafo.A.Gerät & MTrafo.g.UnitID.Replace("-", "")
        MTrafo.g.UnitTyp = MTrafo.A.Gerät
        MTrafo.g.FirmwareID = MTrafo.A.VersNr
        MTrafo.g.ATFirmware = MTrafo.A.VersNr
        MTrafo.g.PartID = TBPart.Text
        MTrafo.g.BatchID = CBbatch.Text
        MTrafo.g.Benutzer = CBOper.Text
        MTrafo.g.FixtureID = CBFixture.Text
        MTrafo.g.Datum = DateTime.Now
        MTrafo.g.Zeit = DateTime.Now
        MTrafo.Takt(1).TestID = "DCR"
        MTrafo.Takt(1).Mnemonic = "R"
        MTrafo.Takt(1).Eh = "Ohm"
        MTrafo.Takt(1).Checktyp = "DIFF"
        ' In HL mode the limits are offsets from the nominal value: Nom 100, High 5 and Low -5
        ' give 105 and 95. Otherwise High and Low are used as absolute limits.
        If CB2Mode.Text = "HL" Then
            MTrafo.Takt(1).MaxLimit = MMMSerie.MMT.NomWert + MMMSerie.MMT.HighWert
            MTrafo.Takt(1).MinLimit = MMMSerie.MMT.NomWert + MMMSerie.MMT.LowWert
        Else
            MTrafo.Takt(1).MaxLimit = MMMSerie.MMT.HighWert
            MTrafo.Takt(1).MinLimit = MMMSerie.MMT.LowWert
        End If
        If MTrafo.g.Anzahl = 2 Then
            MTrafo.Takt(2).TestID = ""
            MTrafo.Takt(2).Mnemonic = "TEMP"
            MTrafo.Takt(2).Eh = "°C"
            MTrafo.Takt(2).Checktyp = "--"
            MTrafo.Takt(2).MaxLimit = -9.9E+35
            MTrafo.Takt(2).MinLimit = 9.9E+35
        End If
        DG1.RowCount = 0
        TCH2.Series(0).Clear()
        TCH2.Series(1).Clear()
        MTrafo.A.Aktiv = True
        ' Registriert = -1 is the only case that continues. Any other value returns here, so there
        ' is no AutoStart focus, no SchreibenVorbereiten and no Timer1. The database IDs returned
        ' for the unit and the tests replace the ones set above.
        If MTrafo.g.Registriert = -1 Then
            If MTrafo.A.DBAktiv Then
                DatenBank.DBauf()
                MTrafo.g.AtUnitID = MCTLMMM.DB.UnitSchreiben(DatenBank.con, MTrafo.g)
                MTrafo.Takt(1).TestID = MCTLMMM.DB.TestSchreiben(DatenBank.con, MTrafo.Takt(1), 1, MTrafo.g)
                If MTrafo.g.Anzahl > 1 Then MTrafo.Takt(2).TestID = MCTLMMM.DB.TestSchreiben(DatenBank.con, MTrafo.Takt(2), 2, MTrafo.g)
            End If
        Else
            Exit Sub
        End If
        If MTrafo.A.AutoStart Then
            TB2SN.SelectAll()
            TB2SN.Focus()
        End If
        ' Setting A.Schreiben here makes the branch always run, even with the CSV toggle off. The
        ' serial port name is passed in LAN mode too.
        MTrafo.A.Schreiben = True
        If MTrafo.A.Schreiben Then
            Liste = SerialPort1.PortName
            MMMSerie.SchreibenVorbereiten("MM", 2, Liste)
        End If
        Timer1.Enabled = True
    End Sub

    Private Sub TLP4aus(ena As Boolean)
        CBOper.Enabled = ena
        CBFixture.Enabled = ena
        CBbatch.Enabled = ena
        TBPart.Enabled = ena
        TBTester.Enabled = ena
    End Sub

    ''' <summary>
    ''' Once started, the clock overwrites the serial number that Geraetabfragen put in TSSL3.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        TSSL3.Text = DateTime.Now.ToLongTimeString()
    End Sub

    ''' <summary>
    ''' DBZu is called whether or not Start opened the database.
    ''' </summary>
    Private Sub TSB2Stop_Click(sender As Object, e As EventArgs) Handles TSB2Stop.Click
        Timer1.Enabled = False
        TLP4aus(True)
        TSLStatus.Image = My.Resources.rot
        TSB2Stop.Enabled = False
        TSB2Start.Enabled = True
        DatenBank.DBZu()
        MTrafo.A.Aktiv = False
    End Sub

    ''' <summary>
    ''' FrSave sets recNr and Fname; a recNr of zero or less sends nothing.
    ''' </summary>
    Private Sub TSBSGerät_Click(sender As Object, e As EventArgs) Handles TSBSGerät.Click
        My.Forms.FrSave.ShowDialog()
        If MTrafo.A.recNr > 0 Then
            Dim Befehl As String = ":SYST:SAVE " & MTrafo.A.recNr.ToString() & " , " & MTrafo.A.Fname
            Schreiben(Befehl)
        End If
    End Sub

    ''' <summary>
    ''' The delay is sent only on Return and only when IsNumeric accepts the text, which it judges
    ''' by the current culture.
    ''' </summary>
    Private Sub TB4Delay_KeyDown(sender As Object, e As KeyEventArgs) Handles TB4Delay.KeyDown
        If Not gestartet Then Exit Sub
        If e.KeyCode = Keys.Return Then
            If IsNumeric(TB4Delay.Text) Then
                Schreiben("TRIG:DEL " & TB4Delay.Text)
                MMMSerie.MMT.TrigDelay = TB4Delay.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' The button colour holds the on/off state: Salmon means off. Cancelling the dialog puts
    ''' Salmon back.
    ''' </summary>
    Private Sub TSBSchreiben_Click(sender As Object, e As EventArgs) Handles TSBSchreiben.Click
        If TSBSchreiben.BackColor = Color.Salmon Then
            TSBSchreiben.BackColor = Color.LightGreen
            SaveFileDialog1.Filter = "*.CSV|*.CSV"
            If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then
                TSBSchreiben.BackColor = Color.Salmon
                Exit Sub
            End If
            MTrafo.A.Fname = SaveFileDialog1.FileName
            ' DatSchreiben appends each result row to FileName.
            MTrafo.A.FileName = MTrafo.A.Fname
            Dim Kopf As String = "Talsavex Elektronik GmbH" & vbCrLf
            Kopf = Kopf & MTrafo.A.Gerät & " " & MTrafo.A.VersNr & vbCrLf
            Kopf = Kopf & "Datum: " & DateTime.Now.Date & vbCrLf
            MTrafo.A.Schreiben = True
            ' The header is appended, so choosing an existing file adds another header after its
            ' contents.
            My.Computer.FileSystem.WriteAllText(MTrafo.A.Fname, Kopf, True)
        Else
            TSBSchreiben.BackColor = Color.Salmon
            MTrafo.A.Schreiben = False
        End If
    End Sub

    ''' <summary>
    ''' Unread serial input is discarded first, so the next ReadLine gets the reply to this query
    ''' and not stale data. The wait depends on speed; any other speed text means no wait. For the
    ''' two temperature models the result is "resistance;temperature", and the limit check reply is
    ''' returned through paFa.
    ''' </summary>
    Private Function EineMessung(ByRef paFa As String) As String
        Dim Antwort As String
        Dim Rest As String
        If Not MCTLMMM.CP(2).Lan Then
            If SerialPort1.BytesToRead > 0 Then Rest = SerialPort1.ReadExisting()
        End If
        Schreiben(":INIT:IMM")
        Select Case MMMSerie.MMT.Speed.Trim()
            Case "FAST"
                System.Threading.Thread.Sleep(400)
            Case "MED"
                System.Threading.Thread.Sleep(700)
            Case "SLOW"
                System.Threading.Thread.Sleep(1200)
        End Select
        Antwort = Abfragen(":MEAS:RES?")
        Select Case MTrafo.A.Gerät
            Case "MM2030", "MM2040"
                Antwort = Antwort & ";" & Abfragen(":MEAS:TEMP?")
        End Select
        paFa = Abfragen(":CALC:LIM:RES?")
        Return Antwort
    End Function

    ''' <summary>
    ''' Range, speed and delay handlers send nothing while this runs. The MAX, MIN and DEV replies
    ''' have two comma fields and LIM four; fields a shorter reply lacks stay empty.
    ''' </summary>
    Private Sub TSB2Lesen_Click(sender As Object, e As EventArgs) Handles TSB2lesen.Click
        gestartet = False
        Dim Antwort As String = Abfragen(":CALC:STAT:NUMB?")
        Dim Teile() As String = Antwort.Split(","c)
        TBCalNum1.Text = Teile(0)
        If Teile.Length > 1 Then TBCalNum2.Text = Teile(1)
        Antwort = Abfragen(":CALC:STAT:MEAN?")
        TBCalMean.Text = Antwort
        Antwort = Abfragen(":CALC:STAT:MAX?")
        Teile = (Antwort & ",").Split(","c)
        TBCalMax1.Text = Teile(0)
        TBCalMax2.Text = Teile(1)
        Antwort = Abfragen(":CALC:STAT:MIN?")
        Teile = (Antwort & ",").Split(","c)
        TBCAlMin1.Text = Teile(0)
        TBCalMin2.Text = Teile(1)
        Antwort = Abfragen(":CALC:STAT:LIM?")
        Teile = (Antwort & ",,,").Split(","c)
        TBCalLim1.Text = Teile(0)
        TBCalLim2.Text = Teile(1)
        TBCalLim3.Text = Teile(2)
        TBCalLim4.Text = Teile(3)
        Antwort = Abfragen(":CALC:STAT:DEV?")
        Teile = (Antwort & ",").Split(","c)
        TBCalDev1.Text = Teile(0)
        TBCaldev2.Text = Teile(1)
        gestartet = True
    End Sub

    Private Sub TSBLesen_Click(sender As Object, e As EventArgs) Handles TSBLesen.Click
        lesen()
    End Sub

End Class
