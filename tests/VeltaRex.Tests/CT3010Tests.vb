' Drives the CT3010 window FRCT3010 through its own controls while a separate process answers as
' the instrument. Fenster starts that process, links a serial port to it and opens the window. The
' tests then click buttons and read grids, labels, shared module state (A, Takt, Limit, MCTLMMM)
' and the files the window writes. Befehle collects every command the instrument receives;
' Gesendet polls it. Warten pumps window messages until the window shows a result. Each test gets
' a new class instance, so Dispose closes the window, kills every started process and restores the
' working directory.
Imports System.Data
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports OleDbStandIn

''' <summary>
''' The CT3010 window FRCT3010, driven through its controls against the instrument stand-in playing
''' a CT3010 on a serial port COM3 that socat links to it (the window reads only the serial port).
''' </summary>
Public Class CT3010Tests
    Implements IDisposable

    ''' <summary>
    ''' Script for the instrument: each line pairs a query or key with its answer. The numbers trace
    ''' to the asserted verdicts: step 1 Lx 1.02E-3 lies within 0.9E-3..1.1E-3 (PASS), step 2 Lx
    ''' 2.5E-3 lies above 2.2E-3 (FAIL), and DCR 0.51 and 0.79 lie within 0.45..0.55 and 0.72..0.88
    ''' (both PASS).
    ''' </summary>
    Const Eingabe As String = "Version=Ver 1.2.0" & vbLf & "UCID:Prod SnUm?=CT0815" & vbLf &
        "FUNC:IMP?=LS" & vbLf & "TRIG:SOUR?=INT" & vbLf & "FETC:SMON:VAC?=6.36700E-1" & vbLf &
        "TRAN:LX:STAT?=1" & vbLf & "TRAN:LX:FREQ?=1.00000E+3" & vbLf & "TRAN:LX:LEVEL?=1.00000E+0" & vbLf &
        "TRAN:LX:LIM?=5" & vbLf & "TRAN:DCR:STAT?=0" & vbLf &
        "Programm.1.TrId=T100" & vbLf & "Programm.1.PriSet=1" & vbLf & "Programm.1.SecSet=1" & vbLf &
        "Programm.1.Pin=1;2;3;4" & vbLf & "Programm.1.Lx.On=1" & vbLf & "Programm.1.Lx.ImtMode=1" & vbLf &
        "Programm.1.Lx.Std=1.0E-3;2.0E-3" & vbLf & "Programm.1.Lx.Dev=10;10" & vbLf &
        "Programm.1.Lx.Lo=0.9E-3;1.8E-3" & vbLf & "Programm.1.Lx.Hi=1.1E-3;2.2E-3" & vbLf &
        "Programm.1.DCR.On=1" & vbLf & "Programm.1.DCR.ImtMode=1" & vbLf & "Programm.1.DCR.Std=0.5;0.8" & vbLf &
        "Programm.1.DCR.Lo=0.45;0.72" & vbLf & "Programm.1.DCR.Hi=0.55;0.88" & vbLf & "Programm.2.TrId=T200" & vbLf &
        "Ergebnis.Seiten=1" & vbLf & "Ergebnis.Lx=1.02E-3;2.5E-3" & vbLf & "Ergebnis.DCR=0.51;0.79" & vbLf &
        "Ergebnis.PF.Pol=++" & vbLf & "Ergebnis.PF.Lx=1;0" & vbLf & "Ergebnis.PF.DCR=1;1" & vbLf

    ''' <summary>
    ''' Per-instance folder from NeueIni; it holds the serial link, the result files and the
    ''' database file of a test.
    ''' </summary>
    Private ReadOnly Ordner As String = NeueIni()
    Private ReadOnly Arbeitsordner As String = Environment.CurrentDirectory
    ''' <summary>
    ''' Every process a test starts, so Dispose can kill it even if an assertion fails midway.
    ''' </summary>
    Private ReadOnly Prozesse As New List(Of Process)
    ''' <summary>
    ''' Commands the instrument has received; it is filled from another thread, so every read locks
    ''' it.
    ''' </summary>
    Private ReadOnly Befehle As New List(Of String)
    ''' <summary>Where the window keeps its operator, fixture and batch lists.</summary>
    Private ReadOnly Listen As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "TALSAVEX")
    ''' <summary>
    ''' The window under test; it stays Nothing in tests that never open one, and Dispose checks for
    ''' that.
    ''' </summary>
    Private f As FRCT3010

    ''' <summary>
    ''' Starts the stand-in playing a CT3010 on Text, links COM3 in a new working folder to it and
    ''' points [CT] there; then opens the window, whose Load connects.
    ''' </summary>
    Private Function Fenster(Optional Text As String = Eingabe) As FRCT3010
        ' Messgerät returns the TCP port on which the instrument process answers Text.
        Dim Port As Integer = Messgerät("CT3010", Text, Ordner, Befehle, Prozesse)
        ' socat creates the COM3 link relative to the working directory, and the File.Exists check
        ' below uses the same relative name, so both must run in Ordner.
        Environment.CurrentDirectory = Ordner
        Starten("socat", $"pty,link=COM3,raw,echo=0 tcp:127.0.0.1:{Port}", New List(Of String), Prozesse)
        ' The link appears only after socat has started; opening the window earlier would find no
        ' port.
        Assert.True(SpinWait.SpinUntil(Function() IO.File.Exists("COM3"), 5000))
        ' The port name goes into the INI and must be read back before the window is built,
        ' because its Load connects with whatever MCTLMMM holds then.
        WriteStringIni("CT", "COM", "COM3", A.IniDatei)
        MCTLMMM.IniLesen()
        f = New FRCT3010
        f.Show()
        Return f
    End Function

    Private Function Warten(Bedingung As Func(Of Boolean)) As Boolean
        ' The window runs on this thread, so without DoEvents its timers and serial events would
        ' never fire while the condition is polled.
        Return SpinWait.SpinUntil(Function()
                                      Application.DoEvents()
                                      Return Bedingung()
                                  End Function, 10000)
    End Function

    ''' <summary>Whether the stand-in gets Befehl (n times) within two seconds.</summary>
    Private Function Gesendet(Befehl As String, Optional n As Integer = 1) As Boolean
        Return SpinWait.SpinUntil(Function()
                                      SyncLock Befehle
                                          ' Requires exactly n matches: a command sent more often
                                          ' than expected fails just as one never sent does.
                                          Return Befehle.Where(Function(b) b = Befehl).Count = n
                                      End SyncLock
                                  End Function, 2000)
    End Function

    ''' <summary>Loads program 1 and starts a series.</summary>
    Private Sub Laden_und_Starten()
        ' Index 0 is program 1 ("1   T100"); a serial number is set before Start so that results
        ' have one.
        f.TSCBLoad.SelectedIndex = 0
        f.TSBLadPr.PerformClick()
        f.TBSerial.Text = "S1"
        f.TSBStart.PerformClick()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing the window first lets it end its port connection before the processes behind it
        ' are killed.
        If f IsNot Nothing AndAlso Not f.IsDisposed Then f.Close()
        For Each pr In Prozesse
            If Not pr.HasExited Then pr.Kill()
            pr.WaitForExit()
        Next
        ' Fenster moved the working directory into Ordner, and later tests expect the original
        ' one.
        Environment.CurrentDirectory = Arbeitsordner
    End Sub

    <Fact>
    Sub Start_erkennt_den_Tester_und_fuellt_die_Listen()
        ' Entries in the list files are separated by vbCr, so "Max" & vbCr & "Eva" yields two
        ' operators.
        IO.Directory.CreateDirectory(Listen)
        IO.File.WriteAllText(IO.Path.Combine(Listen, "Operator.txt"), "Max" & vbCr & "Eva")
        IO.File.WriteAllText(IO.Path.Combine(Listen, "Fixture.txt"), "F1")
        IO.File.WriteAllText(IO.Path.Combine(Listen, "batch.txt"), "B1" & vbCr & "B2")
        ' The window selects the remembered operator from its setting, which the assertion on
        ' CBOper.Text checks.
        Global.VeltaRex.My.Settings.LastPrüfer = "Eva"
        Fenster()

        ' The status bar shows the identification in the four comma-separated parts shown here,
        ' taken from the Version and serial-number answers.
        Assert.Equal("TALSAVEX,CT3010,Ver 1.2.0,CT0815", f.TSSL1.Text)
        Assert.Equal("CT3010", A.Gerät)
        Assert.Equal("CT0815", A.SerNr)
        Assert.StartsWith("Talsavex CT1010 Results ", f.Text)
        ' Programs are listed as their number, three spaces and the TrId, so Programm.2 with T200
        ' gives "2   T200".
        Assert.Equal({"1   T100", "2   T200"}, f.TSCBLoad.Items.Cast(Of String).ToArray())
        Assert.Equal({"Max", "Eva"}, f.CBOper.Items.Cast(Of String).ToArray())
        Assert.Equal("Eva", f.CBOper.Text)
        Assert.Equal({"F1"}, f.CBFixture.Items.Cast(Of String).ToArray())
        Assert.Equal({"B1", "B2"}, f.CBBatch.Items.Cast(Of String).ToArray())
    End Sub

    ''' <summary>Without a connection the program list stays empty, with nothing left from the operator list.</summary>
    <Fact>
    Sub Start_ohne_Verbindung_listet_keine_Programme()
        IO.Directory.CreateDirectory(Listen)
        IO.File.WriteAllText(IO.Path.Combine(Listen, "Operator.txt"), "Max" & vbCr & "Eva")
        IO.File.WriteAllText(IO.Path.Combine(Listen, "Fixture.txt"), "F1")
        IO.File.WriteAllText(IO.Path.Combine(Listen, "batch.txt"), "B1")
        ' A device path that is not linked to anything, so connecting fails.
        WriteStringIni("CT", "COM", "/dev/ttyUSBct0", A.IniDatei)
        MCTLMMM.IniLesen()
        f = New FRCT3010
        ' The only message is the failed connection; the program list stays empty, and no operator
        ' name ends up in it.
        Assert.Equal({"No Connected"}, Beantworten(Sub() f.Show()))
        Assert.Empty(f.TSCBLoad.Items)
    End Sub

    ''' <summary>Over the network the window identifies the tester, lists and loads its programs.</summary>
    <Fact>
    Sub Start_und_Programm_laden_ueber_LAN()
        ' No serial link here: ÜberLAN points the CT setup at the instrument's TCP port instead of
        ' COM3.
        Dim Port As Integer = Messgerät("CT3010", Eingabe, Ordner, Befehle, Prozesse)
        ÜberLAN("CT", Port)
        f = New FRCT3010
        Assert.Empty(Beantworten(Sub() f.Show()))
        Assert.Equal("TALSAVEX,CT3010,Ver 1.2.0,CT0815", f.TSSL1.Text)
        Assert.Equal({"1   T100", "2   T200"}, f.TSCBLoad.Items.Cast(Of String).ToArray())
        f.TSCBLoad.SelectedIndex = 0
        f.TSBLadPr.PerformClick()
        Assert.Equal({"T100", "OK"}, {f.TBTransid.Text, f.TSLStatus.Text})
        Assert.Equal(4, f.DGLim.RowCount)
        ' Closes the TCP client through which this network connection ran.
        MCTLMMM.CP(3).TCPClient.Close()
    End Sub

    <Fact>
    Sub Programm_laden_zeigt_Tests_Pins_und_Grenzen()
        Fenster()
        f.TSCBLoad.SelectedIndex = 0
        f.TSBLadPr.PerformClick()

        Assert.Equal("T100", f.TBTransid.Text)
        Assert.Equal("1", f.TBPrim.Text)
        Assert.Equal(4, f.DGLim.RowCount)
        ' The first nine cells of a DGLim row as strings; an empty cell yields Nothing.
        Dim Zeile = Function(r As Integer) f.DGLim.Rows(r).Cells.Cast(Of DataGridViewCell).Take(9).Select(Function(c) CStr(c.Value)).ToArray()
        ' Row 0 is the first Lx step: pins 1 and 2 from "Pin=1;2;3;4", standard 1.0E-3, limits
        ' 0.9E-3 and 1.1E-3, and deviation 10 from "Lx.Dev".
        Assert.Equal({"1|1", "1 - 2", "Lx", Nothing, "0.001", "0.0009", "0.0011", "Abs", "10"}, Zeile(0))
        ' Row 3 is the second DCR step (0.8, 0.72, 0.88 on pins 3 - 4); the script has no DCR.Dev
        ' line, so the deviation shows 0.
        Assert.Equal({"1|2", "3 - 4", "DCR", Nothing, "0.8", "0.72", "0.88", "Abs", "0"}, Zeile(3))
        Assert.Equal("OK", f.TSLStatus.Text)
    End Sub

    <Fact>
    Sub Serie_wertet_jeden_Ergebnisrahmen_aus_und_schreibt_die_Ergebnisdatei()
        Fenster()
        Laden_und_Starten()
        ' Start switches the instrument's result printing on; Stop at the end switches it off
        ' again.
        Assert.True(Gesendet("RS232:PRINT ON"))
        f.TSBTrigger.PerformClick()
        ' LBAnz counts evaluated parts, so "1" means the result frame has been fully processed.
        Assert.True(Warten(Function() f.LBAnz.Text = "1"))

        ' Columns 1, 6 and 9 of DG1 hold Lx, DCR and polarity; "+" is the first character of
        ' "Ergebnis.PF.Pol=++".
        Assert.Equal({"1 - 2", "0.00102", "0.51", "+"}, {CStr(f.DG1(0, 0).Value), CStr(f.DG1(1, 0).Value), CStr(f.DG1(6, 0).Value), CStr(f.DG1(9, 0).Value)})
        Assert.Equal("0.0025", CStr(f.DG1(1, 1).Value))
        ' The failing value 2.5E-3 is drawn in DarkRed.
        Assert.Equal(Drawing.Color.DarkRed, f.DG1(1, 1).Style.ForeColor)
        Assert.Equal(2, f.DG1.RowCount)
        ' One failing step fails the whole part: one part and one fail give 1/1, which is 100.00
        ' %.
        Assert.Equal({"1", "0", "1", "100.00 %"}, {f.LBAnzFail.Text, f.LBAnzPass.Text, f.LBAnz.Text, f.LBAnzFailP.Text})
        ' The verdicts follow the trace at Eingabe: only step 2, Lx 2.5E-3, exceeds its upper
        ' limit.
        Assert.Equal({"PASS", "FAIL", "PASS", "PASS"}, Enumerable.Range(1, 4).Select(Function(i) Takt(i).SPass).ToArray())
        ' PassFail is -1 for a passing step and 0 for a failing one.
        Assert.Equal(-1, Takt(1).PassFail)
        Assert.Equal(0, Takt(2).PassFail)
        Assert.Equal("DIFF", Takt(1).Checktyp)
        Assert.Equal("0.00102", f.DGLim(3, 0).Value.ToString)

        ' The result file is named K03 plus today's date in yyyyMMdd form with the extension .Ktr.
        Dim Zeilen = IO.File.ReadAllLines(IO.Path.Combine(Ordner, "K03" & Now.ToString("yyyyMMdd") & ".Ktr"))
        Assert.Contains(Zeilen, Function(z) z.StartsWith("Result#;Serial#;Time;Pass/Fail;;001 Lx;;;;002 Lx;;;;003 DCR;;;;004 DCR"))
        ' Blank lines are skipped so that the last real row is read: field 1 holds the serial
        ' number, field 3 the overall verdict, and fields 11 and 12 the value and verdict of the
        ' failing second step.
        Dim Felder = Zeilen.Last(Function(z) z <> "").Split(";"c)
        Assert.Equal({"1", "S1", "FAIL"}, {Felder(0), Felder(1), Felder(3)})
        Assert.Equal(0.0025, CDbl(Felder(11)), 6)
        Assert.Equal("FAIL", Felder(12))

        f.TSBStop.PerformClick()
        Assert.True(Gesendet("RS232:PRINT OFF"))
        Assert.False(f.Timer2.Enabled)
    End Sub

    <Fact>
    Sub Serie_schreibt_Tests_Lauf_und_Ergebnisse_in_die_Datenbank()
        Fenster()
        ' Setup 1 is pointed at a fresh Access file in Ordner, so the run writes there.
        ConStr(1) = "PROVIDER=Microsoft.ace.oledb.12.0;Data Source=" & IO.Path.Combine(Ordner, "ct.mdb")
        DatenBank.DateiAnlegen(ConStr(1))
        g.AktKonf = 1 : A.DBAktiv = True
        f.CBFixture.Text = "FX-B2" : f.CBBatch.Text = "LOS-0815"
        ' A.DBAktiv is shared module state, so it is reset even when the wait fails; otherwise
        ' later tests would also write to a database.
        Try
            Laden_und_Starten()
            f.TSBTrigger.PerformClick()
            Assert.True(Warten(Function() f.LBAnz.Text = "1"))
        Finally
            A.DBAktiv = False
        End Try
        ' The window's shared connection is closed before the adapters below open the same file.
        DatenBank.con.Close()

        Dim ds As New DataSet
        Call New OleDbDataAdapter("SELECT testID, testMnemonic, CheckType FROM TBLVoltechTestID ORDER BY testID", ConStr(1)).Fill(ds, "Test")
        Call New OleDbDataAdapter("SELECT ATUnitID, TransformerSerialNo, OverallResult, PartID, FixtureID, BatchID FROM TBLVoltechRunID", ConStr(1)).Fill(ds, "Lauf")
        Call New OleDbDataAdapter("SELECT TestID, Result, PassFail FROM TBLVoltechResults ORDER BY TestNo", ConStr(1)).Fill(ds, "Erg")
        ' The test ID is the device, the serial number, "-" and the step number; the check type
        ' comes from the program's ImtMode, as Takt(1).Checktyp showed.
        Assert.Equal({"CT3010CT0815-1", "Lx", "DIFF"}, ds.Tables("Test").Rows(0).ItemArray)
        ' The run row holds the unit ID (device plus serial), the part serial "S1", the overall
        ' verdict, the TrId as PartID, and the fixture and batch typed before Start.
        Assert.Equal({"CT3010CT0815", "S1", "FAIL", "T100", "FX-B2", "LOS-0815"}, ds.Tables("Lauf").Rows.Cast(Of DataRow).Single().ItemArray)
        Assert.Equal({"PASS", "FAIL", "PASS", "PASS"}, ds.Tables("Erg").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(2))).ToArray())
        Assert.Equal(0.0025, CDbl(ds.Tables("Erg").Rows(1)(1)), 6)
    End Sub

    <Fact>
    Sub Vier_Seiten_fuellen_DG1_DG2_DG3A_und_DG4()
        ' The Lx standard and the result of pin 1 on side s are s and s + 0.5.
        Dim Seiten = Function(w As Func(Of Integer, String)) String.Join(";", Enumerable.Range(0, 31).Select(Function(i) If(i Mod 10 = 0, w(i \ 10 + 1), "0")))
        ' Seiten builds 31 values in which indices 0, 10, 20 and 30 get w(1)..w(4) and all others
        ' "0"; for example i = 20 gives 20 \ 10 + 1 = 3. With PriSet=4 and four sides, side s
        ' shows the value s + 0.5.
        Fenster(Eingabe.Replace("PriSet=1", "PriSet=4").Replace("Seiten=1", "Seiten=4").
                Replace("Lx.Std=1.0E-3;2.0E-3", "Lx.Std=" & Seiten(Function(s) s)).Replace("Ergebnis.Lx=1.02E-3;2.5E-3", "Ergebnis.Lx=" & Seiten(Function(s) s + 0.5)))
        Laden_und_Starten()
        f.TSBTrigger.PerformClick()
        Assert.True(Warten(Function() f.LBAnz.Text = "1"))

        ' DG1, DG2, DG3A and DG4 show sides 1 to 4 in column 1 of their first row.
        Assert.Equal({"1.5", "2.5", "3.5", "4.5"}, {f.DG1, f.DG2, f.DG3A, f.DG4}.Select(Function(g) CStr(g(1, 0).Value)).ToArray())
        ' With four sides the window shows DG3A in place of DG3.
        Assert.True(f.DG3A.Visible And Not f.DG3.Visible)
    End Sub

    <Fact>
    Sub Trigger_zaehlt_die_Seriennummer_hoch_und_der_Scanner_loest_mit_Enter_aus()
        Fenster()
        ' AutoIncr raises the serial number after each trigger; AutoStart lets Enter in TBSerial
        ' trigger, as the second increment shows.
        A.AutoIncr = True : A.AutoStart = True
        f.TBSerial.Text = "41"
        f.TSBTrigger.PerformClick()
        Assert.Equal("42", f.TBSerial.Text)
        Taste(f.TBSerial, Keys.Enter)
        Assert.Equal("43", f.TBSerial.Text)
        ' Two triggers, the button and Enter, so "*TRG" must arrive exactly twice.
        Assert.True(Gesendet("*TRG", 2))
    End Sub

    <Fact>
    Sub Ergebnis_behaelt_die_Seriennummer_mit_der_es_ausgeloest_wurde()
        Fenster()
        Laden_und_Starten()
        ' These flags are set after Start, so they only act on this trigger.
        A.AutoIncr = True : A.AutoSave = True
        f.TBSerial.Text = "1000"
        f.TSBTrigger.PerformClick()
        Assert.True(Warten(Function() f.LBAnz.Text = "1"))
        ' The field already shows 1001 while the result is saved, yet the file must carry 1000,
        ' the number current at the trigger.
        Assert.Equal("1001", f.TBSerial.Text)
        Dim Felder = IO.File.ReadAllLines(IO.Path.Combine(Ordner, "K03" & Now.ToString("yyyyMMdd") & ".Ktr")).Last(Function(z) z <> "").Split(";"c)
        Assert.Equal("1000", Felder(1))
    End Sub

    <Fact>
    Sub Jeder_Schritt_bekommt_sein_Urteil_und_behaelt_seine_Pins()
        ' Only the second DCR verdict changes to fail, so steps 2 and 4 fail while each step keeps
        ' its own pin pair.
        Fenster(Eingabe.Replace("Ergebnis.PF.DCR=1;1", "Ergebnis.PF.DCR=1;0"))
        Laden_und_Starten()
        f.TSBTrigger.PerformClick()
        Assert.True(Warten(Function() f.LBAnz.Text = "1"))
        Assert.Equal({"1 - 2", "3 - 4", "1 - 2", "3 - 4"}, Enumerable.Range(1, 4).Select(Function(i) Takt(i).PIN))
        Assert.Equal({"PASS", "FAIL", "PASS", "FAIL"}, Enumerable.Range(1, 4).Select(Function(i) Takt(i).SPass))
    End Sub

    ''' <summary>
    ''' "Ende" of the database window ends its ShowDialog; a hidden window still in its modal loop
    ''' is closed by the timer so that the test ends.
    ''' </summary>
    <Fact>
    Sub Datenbank_Ende_gibt_das_Fenster_wieder_frei()
        Fenster()
        ' Set when an FRVerbindung window is still open but hidden, i.e. left in its modal loop
        ' after Ende.
        Dim Hängt As Boolean
        Dim Uhr As New Windows.Forms.Timer With {.Interval = 200}
        AddHandler Uhr.Tick,
            Sub()
                For Each d In Application.OpenForms.OfType(Of FRVerbindung).ToList()
                    ' Closing the hidden window ends ShowDialog; otherwise PerformClick below
                    ' would never return and the test would hang.
                    If d.Visible Then d.TSende.PerformClick() Else Hängt = True : d.Close()
                Next
            End Sub
        Uhr.Start()
        Beantworten(Sub() f.TSMDatabase.PerformClick())
        Uhr.Stop()
        Assert.False(Hängt)
        ' The main window must be usable again once the dialog has ended.
        Assert.True(f.Enabled)
    End Sub

    <Fact>
    Sub Einstellungen_und_Trafodaten_werden_gelesen()
        Fenster()
        ' Reading the settings also sends "TRIG:SOUR BUS", which the Gesendet check below expects.
        f.TSBLesen.PerformClick()
        Dim Zeile = Function(r As Integer) f.DGE.Rows(r).Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)).ToArray()
        Assert.Equal({"FUNC", ":IMP", "LS", "-"}, Zeile(0))
        ' Rows come from splitting each query into group and command; row 18 is the trigger
        ' source.
        Assert.Equal({"TRIG", ":SOUR", "INT", "-"}, Zeile(18))
        Assert.Equal({"FETC:SMON", ":VAC", "6.36700E-1", "-"}, Zeile(20))
        Assert.True(Gesendet("TRIG:SOUR BUS"))

        f.TSBTranslesen.PerformClick()
        ' Lx values are kept as the raw answer strings of the TRAN:LX queries.
        Assert.Equal({"1", "1.00000E+3", "1.00000E+0", "5"}, {Limit.Lx.Stat, Limit.Lx.Freq, Limit.Lx.Level, Limit.Lx.Lim})
        Assert.Equal("0", Limit.DCR.Stat)
        ' DCR is switched off (STAT 0), so its frequency is never read and only the Lx row reaches
        ' DataGridView5.
        Assert.Null(Limit.DCR.Freq)
        Assert.Equal({"Lx", "1", "1.00000E+3", "1.00000E+0", "5"}, f.DataGridView5.Rows.Cast(Of DataGridViewRow).Single().Cells.Cast(Of DataGridViewCell).Take(5).Select(Function(c) CStr(c.Value)))
    End Sub

    <Fact>
    Sub Protokoll_druckt_die_Maske_des_Teils()
        Fenster()
        Laden_und_Starten()
        f.TSBTrigger.PerformClick()
        Assert.True(Warten(Function() f.LBAnz.Text = "1"))
        ' Climbs five levels from the test assembly to the program's MK3 folder.
        A.MK3Path = IO.Path.GetFullPath(IO.Path.Combine(IO.Path.GetDirectoryName(GetType(CT3010Tests).Assembly.Location), "..", "..", "..", "..", "..", "VeltaRex", "MK3"))
        Dim PDF As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        IO.Directory.CreateDirectory(PDF)
        ' Files that existed before are excluded, so only the PDF this click creates is read.
        Dim Vorher = IO.Directory.GetFiles(PDF)

        f.TSBProtokoll.PerformClick()

        Dim Neu As String = Nothing
        Assert.True(SpinWait.SpinUntil(Function()
                                           Neu = IO.Directory.GetFiles(PDF, "*.pdf").Except(Vorher).FirstOrDefault()
                                           Return Neu IsNot Nothing AndAlso New IO.FileInfo(Neu).Length > 0
                                       End Function, 30000))
        ' A non-empty file may still be growing; the pause gives the writer time to finish before
        ' it is read.
        Thread.Sleep(500)
        ' pdftotext with "-" as the output name writes the text to standard output, read here in
        ' full before the wait.
        Dim Leser As Process = Process.Start(New ProcessStartInfo("pdftotext", $"-raw ""{Neu}"" -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim Text As String = Leser.StandardOutput.ReadToEnd()
        Leser.WaitForExit()
        Assert.Contains("Pruefprotokoll T100", Text)
        Assert.Contains("Seriennummer: S1", Text)
        ' The "." before H matches any single character in the unit of the lower limit 0.9E-3,
        ' shown as 900.000; the second row fails with 2.500 mH above 2.200 mH.
        Assert.Matches("Lx\s*900\.000 .H\s+1\.100 mH\s+1\.020 mH\s+PASS", Text)
        Assert.Matches("Lx\s*1\.800 mH\s+2\.200 mH\s+2\.500 mH\s+FAIL", Text)
    End Sub

    <Fact>
    Sub Menues_oeffnen_Einstellungen_und_Datenbank_und_Ende_schliesst()
        Fenster()
        Dim Geöffnet As New List(Of String)
        Dim Uhr As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler Uhr.Tick,
            Sub()
                ' Every modal form is closed as it appears and its type name recorded, so each
                ' menu's dialog returns.
                For Each d In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList()
                    Geöffnet.Add(d.GetType().Name)
                    d.Close()
                Next
            End Sub
        Uhr.Start()
        Try
            f.SettingsToolStripMenuItem.PerformClick()
            f.TSMDatabase.PerformClick()
        Finally
            Uhr.Stop()
        End Try
        ' Distinct removes repeats from several ticks, and the FR filter ignores other modal forms
        ' such as message boxes.
        Assert.Equal({"FREinstell", "FRVerbindung"}, Geöffnet.Distinct().Where(Function(n) n.StartsWith("FR")).ToArray())
        f.TSMEnde.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Sub Listen_nehmen_Eintraege_mit_Enter_auf_und_merken_die_Auswahl()
        ' The list folder is shared by all tests, so it is removed to start without any list
        ' files.
        If IO.Directory.Exists(Listen) Then IO.Directory.Delete(Listen, True)
        MCTLMMM.IniLesen()
        f = New FRCT3010
        ' No COM port is set in this INI, so the connection fails.
        Assert.Equal({"No Connected"}, Beantworten(Sub() f.Show()))
        f.Close()
        ' WriteAllText creates no folders, so this works only because the first window recreated
        ' the list folder.
        IO.File.WriteAllText(IO.Path.Combine(Listen, "Operator.txt"), "Max")
        f = New FRCT3010
        Beantworten(Sub() f.Show())
        Assert.Equal({"Max"}, f.CBOper.Items.Cast(Of String).ToArray())

        f.CBOper.Text = "Ute"
        Taste(f.CBOper, Keys.Enter)
        ' Enter in the combo puts the new entry first in the file, before the existing ones.
        Assert.Equal("Ute" & vbCr & "Max", IO.File.ReadAllText(IO.Path.Combine(Listen, "Operator.txt")))
        f.CBBatch.Text = "B9"
        Taste(f.CBBatch, Keys.Enter)
        Assert.Equal("B9", IO.File.ReadAllText(IO.Path.Combine(Listen, "batch.txt")))
        ' The assertion expects item 0 to be Max, and choosing it is stored as LastPrüfer at once.
        f.CBOper.SelectedIndex = 0
        Assert.Equal("Max", Global.VeltaRex.My.Settings.LastPrüfer)

        f.LBAnz.Text = "5" : f.LBAnzFailP.Text = "40.00 %"
        ' Button1 resets the part counter and the fail percentage.
        f.Button1.PerformClick()
        Assert.Equal({"0", "0%"}, {f.LBAnz.Text, f.LBAnzFailP.Text})
    End Sub
End Class
