' Drives the milliohm-meter window FrMMSerie through its buttons, boxes and menus, and checks what
' the instrument received and what the window, log, files and settings show. Each test builds its
' window with Fenster. Fenster has Messgerät start an instrument process on a loopback port,
' routes MM to that port, and shows the form inside Beantworten, which collects the messages
' raised along the way. Every command the instrument receives lands in Befehle, which Anzahl
' counts under a lock. Dispose closes the window, clears the run flags and ends every started
' process, so each test starts from the same state.
Imports System.Drawing
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

''' <summary>
''' The milliohm-meter window FrMMSerie, driven through its controls against the instrument
''' stand-in (stubs/Instrument) playing an MM2030 over TCP.
''' </summary>
Public Class MMSerieTests
    Implements IDisposable

    ''' <summary>
    ''' Each line pairs a query with the reply the instrument gives, separated by LF. Tests build
    ''' variants with Replace on one whole line, so that text must match exactly. The limits are
    ''' 0.95 and 1.05 around a nominal 1.00 with ±5 %, so the measured 1.02 falls inside them and is
    ''' reported as PASS.
    ''' </summary>
    Const Eingabe As String = "Version=Ver 2.1" & vbLf & "UCID:Prod SnUm?=AB12345CDEFGH" & vbLf &
        "CALC:LIM:STAT?=1" & vbLf & "TRIG:SOUR?=EXT" & vbLf & ":CALC:AVER?=4" & vbLf & ":TRIG:DEL?=0" & vbLf &
        ":HAND:EDGE?=FALL" & vbLf & ":HAND:MODE?=CLEAR" & vbLf & ":HAND:PULS?=10" & vbLf & ":HAND:STAT?=1" & vbLf &
        ":SENS:RES:RANG:AUTO?=0" & vbLf & ":SENS:RES:RANG?=2.00000E+0" & vbLf & ":SAMP:RATE?=FAST" & vbLf &
        ":CALC:STAT:STAT?=OFF" & vbLf & ":CORR:LOAD?=OFF" & vbLf & ":CORR:SHORT?=OFF" & vbLf &
        ":CALC:LIM:UPP?=1.05000E+0" & vbLf & ":CALC:LIM:NOM?=1.00000E+0" & vbLf & ":CALC:LIM:LOW?=9.50000E-1" & vbLf &
        "CALC:LIM:MODE?=%" & vbLf & ":CALC:LIM:PERC?=5,-5" & vbLf &
        ":MEAS:RES?=1.02000E+0" & vbLf & ":MEAS:TEMP?=2.31000E+1" & vbLf & ":CALC:LIM:RES?=PASS" & vbLf &
        ":CALC:STAT:NUMB?=12,3" & vbLf & ":CALC:STAT:MEAN?=1.0021E+0" & vbLf & ":CALC:STAT:MAX?=1.0100E+0,7" & vbLf &
        ":CALC:STAT:MIN?=9.9000E-1,2" & vbLf & ":CALC:STAT:LIM?=10,1,1,0" & vbLf & ":CALC:STAT:DEV?=5.0E-3,4.0E-3" & vbLf

    ''' <summary>
    ''' Used as the directory for result files and passed to Messgerät; xUnit creates a new instance
    ''' for each test, so each test gets its own.
    ''' </summary>
    Private ReadOnly Ordner As String = NeueIni()
    ''' <summary>
    ''' Filled from outside the test thread with every command the instrument got; any reader must
    ''' lock on it, as Anzahl does.
    ''' </summary>
    Private ReadOnly Befehle As New List(Of String)
    ''' <summary>
    ''' Every process Messgerät starts is added here so that Dispose can end it and wait for it.
    ''' </summary>
    Private ReadOnly Prozesse As New List(Of Process)
    ''' <summary>
    ''' Kept in a field so Dispose can close the window even when an assertion fails part-way
    ''' through a test.
    ''' </summary>
    Private f As FrMMSerie

    ''' <summary>
    ''' Starts the stand-in on a free loopback port, points [MM] at it and opens the window.
    ''' </summary>
    Private Function Fenster(Optional Text As String = Eingabe) As FrMMSerie
        Dim Port As Integer = Messgerät("MM2030", Text, Ordner, Befehle, Prozesse)
        ÜberLAN("MM", Port)
        ' The window is created only after ÜberLAN, so its load connects to the port just opened.
        f = New FrMMSerie
        ' An empty result means the start raised no message box at all.
        Assert.Empty(Beantworten(Sub() f.Show()))
        Return f
    End Function

    ''' <summary>How often the stand-in got Befehl, once the commands sent so far have arrived.</summary>
    Private Function Anzahl(Befehl As String) As Integer
        ' Counts whole-string matches only, so spacing and case must be exactly what the window
        ' sends.
        Dim Zählen = Function()
                         SyncLock Befehle
                             Return Befehle.Where(Function(b) b = Befehl).Count()
                         End SyncLock
                     End Function
        ' Waits up to 3 s for the first match. A command that is never sent therefore returns 0
        ' after the full wait.
        SpinWait.SpinUntil(Function() Zählen() > 0, 3000)
        ' Gives a second, duplicate send time to arrive, so asserting a count of 1 also catches a
        ' command sent twice.
        Thread.Sleep(200)
        Return Zählen()
    End Function

    ''' <summary>Types Text into t and presses Enter.</summary>
    Private Sub Eingeben(t As Control, Text As String)
        t.Text = Text
        ' The window acts on Enter rather than on each text change, so setting Text alone sends
        ' nothing.
        Taste(t, Keys.Return)
    End Sub

    ''' <summary>Runs Aktion; FrSave, once open, gets slot Nr, Name and OK (Nr 0: Abbrechen).</summary>
    Private Sub MitFrSave(Aktion As Action, Nr As Integer, Name As String)
        ' A Forms timer ticks through the UI message loop, so it only fires while Aktion pumps
        ' messages, as it does while FrSave runs modally.
        Dim Uhr As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler Uhr.Tick,
            Sub()
                Dim d As FrSave = Application.OpenForms.OfType(Of FrSave)().FirstOrDefault()
                ' The dialog may not be open or shown yet; the tick simply returns and polls again
                ' 100 ms later.
                If d Is Nothing OrElse Not d.Visible Then Return
                ' Stopped before the click, so a later tick cannot act on the same dialog a second
                ' time.
                Uhr.Stop()
                If Nr = 0 Then
                    d.BTAbbruch.PerformClick()
                Else
                    d.NUDNr.Value = Nr
                    d.TBName.Text = Name
                    d.BTOK.PerformClick()
                End If
            End Sub
        Uhr.Start()
        Aktion()
        ' Stops the timer in the case where FrSave never opened.
        Uhr.Stop()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The window is closed first, while the instrument processes are still running.
        If f IsNot Nothing AndAlso Not f.IsDisposed Then f.Close()
        A.Aktiv = False
        A.Schreiben = False
        For Each p As Process In Prozesse
            If Not p.HasExited Then p.Kill()
            ' Waits after Kill so the process has really ended before the next test starts its
            ' own.
            p.WaitForExit()
        Next
    End Sub

    <Fact>
    Sub Start_erkennt_das_Geraet_und_liest_seine_Einstellungen()
        Dim f = Fenster()
        ' Built from the model, the Version reply and the serial number from the unit-ID reply.
        Assert.Equal("TALSAVEX,MM2030,Ver 2.1,AB12345CDEFGH", f.TBTester.Text)
        ' The range list is AUTO followed by the resource list split on semicolons.
        Assert.Equal(("AUTO;" & Global.VeltaRex.My.Resources.MM2030Range).Split(";"c), f.CBRange.Items.Cast(Of String).ToArray())
        ' RANG? 2.00000E+0 shows as "2", and CALC:LIM:STAT?=1 shows as CBComp "ON".
        Assert.Equal({"2", "EXT", "CLEAR", "FALL", "4", "ON"}, {f.CBRange.Text, f.CBTrig.Text, f.CBHandler.Text, f.CBTrigEdge.Text, f.TBAver.Text, f.CBComp.Text})
        ' From PERC 5,-5: the upper limit 1.05 shows as "1.050 .R" and the lower limit 0.95 with a
        ' milli prefix as "950.000 m.R".
        Assert.Equal({"%", "5 %", "-5 %", "1.050 .R", "950.000 m.R"}, {f.CB2Mode.Text, f.TBMaxAbw.Text, f.TBMinAbw.Text, f.TBMaxWert.Text, f.TBMinWert.Text})
        Assert.Equal(2, g.Anzahl)
        ' The log window records both the identity query and the reply that became TBTester.
        Dim Log = Global.VeltaRex.My.Forms.FrList.ListBox1.Items.Cast(Of String)()
        Assert.Contains("*IDN?", Log)
        Assert.Contains(f.TBTester.Text, Log)
    End Sub

    ''' <summary>A serial number shorter than the unit ID's twelve characters gives what it has.</summary>
    <Fact>
    Sub Start_mit_kurzer_Seriennummer()
        Dim f = Fenster(Eingabe.Replace("AB12345CDEFGH", "AB12"))
        Assert.Equal("TALSAVEX,MM2030,Ver 2.1,AB12", f.TBTester.Text)
        Assert.Equal("AB", g.UnitID)
    End Sub

    <Fact>
    Sub Ohne_Messgeraet_meldet_der_Start_kein_Geraet()
        ' Port 0 lets the system choose a free port. The listener is stopped again at once, so
        ' nothing answers there and Connect is refused.
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        ÜberLAN("MM", CType(l.LocalEndpoint, IPEndPoint).Port)
        l.Stop()
        ' The writer and A.Gerät are cleared so the start cannot reuse a connection left by an
        ' earlier test.
        MCTLMMM.CP(2).Writer = Nothing ' as at the program's start: no connection yet
        A.Gerät = Nothing
        f = New FrMMSerie
        Dim Meldungen = Beantworten(Sub() f.Show())
        ' "Connection refused" from Connect and from Load, the failed *IDN? query, and no more queries.
        Assert.Equal(4, Meldungen.Count)
        Assert.Equal("Kein Gerät gefunden", Meldungen.Last())
    End Sub

    <Fact>
    Sub Bereich_aus_der_Liste_kommt_beim_Lesen_zurueck()
        Dim f = Fenster()
        f.CBRange.SelectedItem = "2k"
        f.TSBLesen.PerformClick()
        ' Eingabe answers the range query with 2, so getting "2k" shows the chosen value is what
        ' came back on reading.
        Assert.Equal("2k", f.CBRange.Text)
    End Sub

    <Fact>
    Sub Auftragsliste_kommt_ganz_aus_der_INI()
        ' Written before the window opens, because the list is filled while the window loads.
        WriteStringIni("Allgemein", "Auftrag", "AUF-31;AUF-32", A.IniDatei)
        IO.Directory.CreateDirectory(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "TALSAVEX"))
        Dim f = Fenster()
        ' Exactly the two INI entries and nothing else.
        Assert.Equal({"AUF-31", "AUF-32"}, f.CBbatch.Items.Cast(Of String).ToArray())
    End Sub

    <Fact>
    Sub Einstellung_geht_einmal_ans_Geraet_und_kommt_beim_Lesen_zurueck()
        Dim f = Fenster()
        f.CBSpeed.SelectedItem = "MED"
        f.CB4Stats.SelectedItem = "ON"
        f.CB2Short.SelectedItem = "ON"
        f.CBLoad.SelectedItem = "ON"
        ' Each change goes out once. The limit-state command is not sent, so its count is 0 after
        ' the full 3 s wait.
        Assert.Equal({1, 1, 0, 1, 1}, {Anzahl(":SAMP:RATE  MED"), Anzahl(":CALC:STAT:STAT ON"), Anzahl(":CALC:LIM:STAT ON"), Anzahl(":CORR:SHORT ON"), Anzahl(":CORR:LOAD ON")})
        ' Cleared so that only reading back can fill these boxes again.
        f.CBSpeed.Text = "" : f.CB2Short.Text = "" : f.CBLoad.Text = ""
        f.TSBLesen.PerformClick()
        ' CB4Speed follows the sample rate too, so both show MED.
        Assert.Equal({"MED", "MED", "ON", "ON", "ON"}, {f.CBSpeed.Text, f.CB4Speed.Text, f.CB4Stats.Text, f.CB2Short.Text, f.CBLoad.Text})
        f.CBRange.SelectedItem = "20"
        Assert.Equal(1, Anzahl(":SENS:RES:RANG 20"))
        ' A typed average goes out once its last key is up.
        f.TBAver.Text = "16"
        ' OnKeyUp is protected, so reflection raises KeyUp on the box without a real key press.
        GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.TBAver, {New KeyEventArgs(Keys.D6)})
        Assert.Equal(1, Anzahl(":CALC:AVER 16"))
    End Sub

    <Fact>
    Sub Grenzen_gehen_mit_Enter_ans_Geraet_und_werden_zurueckgelesen()
        Dim f = Fenster()
        Eingeben(f.TB4MaxAbw, "10")
        ' Only the upper deviation changes; the lower -5 is sent again alongside it.
        Assert.Equal(1, Anzahl(":CALC:LIM:PERC 10,-5"))
        ' Nominal 1.00 plus 10 % gives an upper limit of 1.100.
        Assert.Equal("1.100 .R", f.TBMaxWert.Text)
        f.CBMode.SelectedItem = "ABS"
        Assert.Equal(1, Anzahl("CALC:LIM:MODE ABS"))
        Assert.Equal("ABS", f.CB2Mode.Text)
        ' In ABS mode the absolute limit fields can be edited.
        Assert.True(f.TB4MinWert.Enabled)
        Eingeben(f.TBMinWert, "0.9")
        Assert.Equal(1, Anzahl(":CALC:LIM:LOW 0.9"))
        ' A lower limit of 0.9 against nominal 1.0 gives a deviation of 0.9 - 1.0 = -0.1, shown in
        ' both deviation boxes.
        Assert.Equal({"900.000 m.R", "-0.1", "-0.1"}, {f.TB4MinWert.Text, f.TBMinAbw.Text, f.TB4MinAbw.Text})
    End Sub

    <Fact>
    Sub Einzelmessung_zeigt_Widerstand_Temperatur_und_PASS_gegen_die_Grenzen()
        Takt(1).MaxLimit = 0 : Takt(1).MinLimit = 0 ' no series started yet
        Dim f = Fenster()
        f.TSB2Trigger.PerformClick()
        ' MEAS:RES 1.02 shows with three decimals in ohms, TEMP as 23.1, and PASS comes from the
        ' limit-result reply.
        Assert.Equal({"1.020 Ω", "23.1", "PASS"}, {f.LBPrim.Text, f.LBTemp.Text, Takt(1).SPass})
        Assert.Equal(Color.Lime, f.LBPass.ForeColor)
        ' With no series running, a single measurement adds no table row.
        Assert.Equal(0, f.DG1.RowCount)
    End Sub

    <Fact>
    Sub Serie_traegt_jede_Messung_in_Tabelle_Diagramm_und_Ergebnisdatei_ein()
        Dim f = Fenster()
        f.TB2SN.Text = "SN7"
        f.TSB2Start.PerformClick()
        Assert.True(A.Aktiv)
        Assert.False(f.TSB2Start.Enabled)
        ' What the licence gate guards in TSB2Start: writing on, the result file prepared.
        Dim Datei As String = IO.Path.Combine(Ordner, "K97" & Now.ToString("yyyyMMdd") & ".Ktr")
        IO.File.Delete(Datei)
        A.Schreiben = True
        MMMSerie.SchreibenVorbereiten("MM", 2, "COM97")
        f.TSB2Trigger.PerformClick()
        f.TSB2Trigger.PerformClick()
        Assert.Equal(2, f.DG1.RowCount)
        ' Row 1 is the second measurement, so its number column holds "2".
        Assert.Equal({"2", "SN7", "1.02", "23.1", "PASS"}, {CStr(f.DG1(0, 1).Value), f.DG1(1, 1).Value, f.DG1(3, 1).Value, f.DG1(4, 1).Value, f.DG1(5, 1).Value})
        Assert.Equal(1.02, f.TCH2.Series(0).YValues.Maximum, 3)
        ' Only lines carrying this serial number between separators are counted.
        Dim Zeilen = IO.File.ReadAllLines(Datei).Where(Function(z) z.Contains(";SN7;")).ToArray()
        Assert.Equal(2, Zeilen.Length)
        Dim Felder() As String = Zeilen(1).Split(";"c)
        ' Fields 5 to 7 hold the lower limit, the upper limit and the value, compared after
        ' rounding to four places.
        Assert.Equal({0.95, 1.05, 1.02}, {Val(Felder(5)), Val(Felder(6)), Val(Felder(7))}.Select(Function(w) Math.Round(w, 4)))
        Assert.Equal("PASS", Felder(8))
        f.TSB2Stop.PerformClick()
        f.TSB2Trigger.PerformClick()
        ' After Stop, a trigger adds no further row.
        Assert.Equal(2, f.DG1.RowCount)
        Assert.True(f.TSB2Start.Enabled)
    End Sub

    <Fact>
    Sub Ergebnisse_in_eine_CSV_Datei_mit_Kopf()
        Dim f = Fenster()
        Dim Datei As String = IO.Path.Combine(Ordner, "erg.csv")
        Assert.Empty(Beantworten(Sub() f.TSBSchreiben.PerformClick(), Datei))
        f.TSB2Start.PerformClick()
        f.TSB2Trigger.PerformClick()
        Dim Zeilen = IO.File.ReadAllLines(Datei)
        ' The first three lines are the header: firm, instrument with version, and today's date.
        Assert.Equal({"Talsavex Elektronik GmbH", "MM2030 Ver 2.1", "Datum: " & CStr(Today)}, Zeilen.Take(3).ToArray())
        ' The fourth line is the first measurement, with the value in field 7.
        Assert.Equal("1.02", Zeilen(3).Split(";"c)(7))
        ' A second click switches writing off and turns the button Salmon.
        f.TSBSchreiben.PerformClick()
        Assert.Equal(Color.Salmon, f.TSBSchreiben.BackColor)
        f.TSB2Trigger.PerformClick()
        ' Still the header plus one line: the trigger after switching off wrote nothing.
        Assert.Equal(4, IO.File.ReadAllLines(Datei).Length)
    End Sub

    <Fact>
    Sub Statistik_lesen_zeigt_die_Werte_des_Geraets()
        Dim f = Fenster()
        f.TSB2lesen.PerformClick()
        ' Each comma-separated field of the statistics replies goes to its own box, in reply
        ' order, e.g. NUMB 12,3 into TBCalNum1 and TBCalNum2.
        Assert.Equal({"12", "3", "1.0021E+0", "1.0100E+0", "7", "9.9000E-1", "2", "10", "1", "1", "0", "5.0E-3", "4.0E-3"},
                     {f.TBCalNum1.Text, f.TBCalNum2.Text, f.TBCalMean.Text, f.TBCalMax1.Text, f.TBCalMax2.Text, f.TBCAlMin1.Text, f.TBCalMin2.Text,
                      f.TBCalLim1.Text, f.TBCalLim2.Text, f.TBCalLim3.Text, f.TBCalLim4.Text, f.TBCalDev1.Text, f.TBCaldev2.Text})
    End Sub

    ''' <summary>The limits are rounded to significant digits; zero stays zero.</summary>
    <Fact>
    Sub Runden_auf_Stellen()
        ' 1234.5 to three significant digits gives 1230; the results are Single values.
        Assert.Equal({1230.0F, 0F}, {MTrafo.DRound(1234.5, 3), MTrafo.DRound(0, 5)})
    End Sub

    ''' <summary>A statistics reply with fewer fields leaves the missing ones empty; the settings still go out.</summary>
    <Fact>
    Sub Statistik_mit_kurzer_Antwort()
        ' The max reply loses its second field, so only one value arrives.
        Dim f = Fenster(Eingabe.Replace(":CALC:STAT:MAX?=1.0100E+0,7", ":CALC:STAT:MAX?=1.0100E+0"))
        f.TSB2lesen.PerformClick()
        Assert.Equal({"1.0100E+0", ""}, {f.TBCalMax1.Text, f.TBCalMax2.Text})
        f.CBRange.SelectedItem = "20"
        ' The window still sends settings after handling the short reply.
        Assert.Equal(1, Anzahl(":SENS:RES:RANG 20"))
    End Sub

    <Fact>
    Sub Setup_im_Geraet_speichern_und_laden()
        Dim f = Fenster()
        MitFrSave(Sub() f.TSBSGerät.PerformClick(), 3, "Serie A")
        ' Slot and name are sent as ":SYST:SAVE 3 , Serie A".
        Assert.Equal(1, Anzahl(":SYST:SAVE 3 , Serie A"))
        ' Counts the limit-state queries made so far, so the load below can be shown to cause
        ' exactly one more.
        Dim Gelesen As Integer = Anzahl("CALC:LIM:STAT?")
        MitFrSave(Sub() f.TSBLgerät.PerformClick(), 2, "")
        Assert.Equal(1, Anzahl(":SYST:LOAD 2"))
        ' One more query means loading a setup makes the window read its settings again.
        Assert.Equal(Gelesen + 1, Anzahl("CALC:LIM:STAT?"))
    End Sub

    <Fact>
    Sub Abbrechen_in_FrSave_speichert_nichts()
        Dim f = Fenster()
        MitFrSave(Sub() f.TSBSGerät.PerformClick(), 3, "Serie A")
        MitFrSave(Sub() f.TSBSGerät.PerformClick(), 0, "")
        ' Still one save: the cancelled dialog sent nothing.
        Assert.Equal(1, Anzahl(":SYST:SAVE 3 , Serie A"))
    End Sub

    <Fact>
    Sub Enter_im_Auftrag_merkt_ihn_ohne_Meldung()
        Dim f = Fenster()
        Assert.Empty(Beantworten(Sub() Eingeben(f.CBbatch, "B42")))
        ' Enter stores the batch in the user settings.
        Assert.Equal("B42", Global.VeltaRex.My.Settings.Auftrag)
    End Sub

    ''' <summary>
    ''' After a start with DBAktiv, whose own database window closes itself once the tables are
    ''' found, the window from the menu stays open until its Ende.
    ''' </summary>
    <Fact>
    Sub Datenbankmenue_oeffnet_FRVerbindung_und_Ende_schliesst()
        Dim Verbindung As String = "PROVIDER=Microsoft.ace.oledb.12.0;Data Source=" & IO.Path.Combine(Ordner, "da.mdb")
        DatenBank.DateiAnlegen(Verbindung)
        Dim Test As String = A.IniDatei
        ' The INI that the program's own start reads, which differs from the test INI in
        ' A.IniDatei.
        Dim Start As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "Talsavex", "VeltaRex.ini")
        ' The INI stand-in opens the path as spelled; under MONO_IOMAP a managed CreateDirectory may
        ' take the lists' TALSAVEX instead.
        Process.Start("mkdir", "-p " & IO.Path.GetDirectoryName(Start)).WaitForExit()
        WriteStringIni("Allgemein", "DBAktiv", "True", Start)
        WriteStringIni("allg", "constr1", Verbindung, Start)
        Dim Offen As New List(Of String)
        ' Every 200 ms records the names of open forms and closes all of them except FRVerbindung,
        ' so that Main's message loop can end.
        Dim Schließen As New Windows.Forms.Timer With {.Interval = 200}
        AddHandler Schließen.Tick,
            Sub()
                For Each w As Form In Application.OpenForms.Cast(Of Form).ToList()
                    Offen.Add(w.Name)
                    If TypeOf w IsNot FRVerbindung Then w.Close()
                Next
            End Sub
        Schließen.Start()
        Try
            MCTLMMM.Main({})
        Finally
            Schließen.Stop()
            ' Restored even if Main throws, so later starts do not open the database window.
            WriteStringIni("Allgemein", "DBAktiv", "False", Start)
            ' Main may change A.IniDatei; it is set back to the test INI.
            A.IniDatei = Test
        End Try
        Assert.Contains("FRVerbindung", Offen)

        WriteStringIni("allg", "constr1", Verbindung, A.IniDatei)
        Dim f = Fenster()
        Dim Gesehen As Boolean
        ' The menu click blocks while FRVerbindung is open, so this timer finds the visible window
        ' after 2.5 s and presses its Ende.
        Dim Uhr As New Windows.Forms.Timer With {.Interval = 2500}
        AddHandler Uhr.Tick,
            Sub()
                Uhr.Stop()
                For Each v In Application.OpenForms.OfType(Of FRVerbindung)().Where(Function(w) w.Visible).ToList()
                    Gesehen = True
                    v.TSende.PerformClick()
                Next
            End Sub
        Uhr.Start()
        Beantworten(Sub() f.DatenbankverbindungToolStripMenuItem.PerformClick())
        Uhr.Stop()
        Assert.True(Gesehen)
        ' After the database window closes, the status bar shows the database file.
        Assert.Equal(MCTLMMM.DBDatei, f.TSSL2.Text)
        f.TSBEnde.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

    ''' <summary>
    ''' Runs in a domain of its own, where Application.Restart finds no program to start again and
    ''' throws once the language is saved.
    ''' </summary>
    Public Shared Sub Englisch()
        Dim Einstellungen = Global.VeltaRex.My.Settings
        Dim Vorher As String = Einstellungen.Sprache
        Dim f As New FrMMSerie
        ' Application.Restart throws here; Record.Exception keeps that exception instead of
        ' failing the run.
        Dim Fehler As Exception = Record.Exception(Sub() f.TSBEnglisch.PerformClick())
        ' Reload reads what the click saved, not the value held in memory.
        Einstellungen.Reload()
        ' The result is placed in the domain's data, where the test reads it from the other
        ' domain.
        AppDomain.CurrentDomain.SetData("Ergebnis", {Fehler.GetType().Name, Einstellungen.Sprache})
        ' Restores and saves the previous language so later tests run with it unchanged.
        Einstellungen.Sprache = Vorher
        Einstellungen.Save()
    End Sub

    <Fact>
    Sub Englisch_wird_gespeichert_und_das_Programm_neu_gestartet()
        Dim Kultur = Thread.CurrentThread.CurrentUICulture
        ' The new domain's base is the test assembly's directory, so it loads the same program
        ' assemblies.
        Dim d As AppDomain = AppDomain.CreateDomain("Sprache", Nothing, New AppDomainSetup With {.ApplicationBase = IO.Path.GetDirectoryName(GetType(MMSerieTests).Assembly.Location)})
        Try
            d.DoCallBack(AddressOf Englisch)
            Assert.Equal({"NotSupportedException", "en-GB"}, CType(d.GetData("Ergebnis"), String()))
        Finally
            AppDomain.Unload(d)
            ' The click may change the UI culture, so the culture from before the test is
            ' restored.
            Thread.CurrentThread.CurrentUICulture = Kultur
        End Try
    End Sub
End Class
