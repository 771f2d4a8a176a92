' Drives the FrLMSerie window through its controls against an Instrument process that is given one
' of the Eingabe texts as its input file, and checks both what the window shows and the commands
' the process prints, which Messgerät collects in Befehle. Each test gets its own temporary INI,
' and Fenster points [LM] at the process's port through ÜberLAN before it shows a fresh window.
' Dispose closes the window, clears the global A flags and ends every process started. Modal
' windows are answered by Beantworten or by local timers, and Befehle is filled from an
' output-reading thread, so every read of it takes a SyncLock.
Imports System.IO.Ports
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

''' <summary>
''' The LCR-meter window FrLMSerie, driven through its controls against the instrument stand-in
''' playing an LM meter (and a Microtest meter) over TCP.
''' </summary>
Public Class LMSerieTests
    Implements IDisposable

    ''' <summary>Bin 1 and bin 2 of the comparator; the three measurements fall in bin 1, bin 2 and none.</summary>
    Const Eingabe As String = "Version=Ver 1.2.0" & vbLf & "UCID:Prod SnUm?=AB12345CDEFGH" & vbLf &
        "TRIG:SOUR?=INT" & vbLf & "DISP:PAGE?=MEAS DISP" & vbLf & "FUNC:IMP?=LSRS" & vbLf & "FUNC:IMP:RANG?=100" & vbLf &
        "FREQ?=1.00000E+3" & vbLf & "VOLT?=1.00000E+0" & vbLf & "APER?=MED,1" & vbLf & "TRIG:DEL?=0" & vbLf &
        "CORR:OPEN:STAT?=0" & vbLf & "CORR:SHORT:STAT?=0" & vbLf & "FUNC:DEV1:REF?=0" & vbLf & "FUNC:DEV2:REF?=0" & vbLf &
        "COMP:MODE?=ABS" & vbLf & "COMP:STAT?=ON" & vbLf & "BIAS:STAT?=OFF" & vbLf & "COMP:NOM?=1.00000E-3" & vbLf &
        "COMP:BIN1?=9.90000E-4,1.01000E-3" & vbLf & "COMP:BIN2?=9.50000E-4,1.05000E-3" & vbLf & "COMP:SLIM?=0,1.00000E+1" & vbLf &
        "FETC?=1.00213E-3,2.50210E+0" & vbLf & "FETC?=1.03000E-3,2.40000E+0" & vbLf & "FETC?=1.30000E-3,2.40000E+0" & vbLf

    ''' <summary>
    ''' This text holds no FETC? answer, so a trigger in the Microtest start test receives no
    ''' reading.
    ''' </summary>
    Const EingabeMT As String = "Version=V2.1" & vbLf & "UCID:Prod SnUm?=MT4711" & vbLf &
        ":MEAS:AVER?=1" & vbLf & ":MEAS:TIME?=MED" & vbLf & ":MEAS:FREQ?=1.00000E+3" & vbLf & ":MEAS:VOLT?=1.00000E+0" & vbLf &
        ":MEAS:TRIG:DEL?=0" & vbLf & ":MEAS:PARA?=LS,Q" & vbLf & ":MEAS:COMP:NOM?=1.00000E-3" & vbLf &
        ":MEAS:COMP:LOW?=-5" & vbLf & ":MEAS:COMP:UPP?=5" & vbLf & ":MEAS:COMP:MODE?=PERC" & vbLf & ":MEAS:COMP:STAT?=ON" & vbLf

    Private ReadOnly Ordner As String = NeueIni()
    Private ReadOnly Prozesse As New List(Of Process)
    ''' <summary>
    ''' Befehle lives as long as the test instance, so a test that calls Fenster twice keeps the
    ''' commands of both processes; Messgerät only waits for its count to grow.
    ''' </summary>
    Private ReadOnly Befehle As New List(Of String)
    ''' <summary>
    ''' Fenster reassigns f, and Dispose closes whichever window is current.
    ''' </summary>
    Private f As FrLMSerie

    ''' <summary>
    ''' Starts the stand-in playing Modell on Text, points [LM] at it over TCP and opens the window,
    ''' whose Load connects, identifies the meter and reads its settings.
    ''' </summary>
    Private Function Fenster(Modell As String, Optional Text As String = Eingabe) As List(Of String)
        ' Messgerät returns the port only after the process has printed its first line, so the
        ' window's Load does not start before the process is up.
        Dim Port As Integer = Messgerät(Modell, Text, Ordner, Befehle, Prozesse)
        ÜberLAN("LM", Port)
        ' The device and the LMEinstellungen are reset so that Load has to identify the meter and
        ' read its settings afresh instead of keeping those of an earlier window.
        A.Gerät = Nothing
        MLMSerie.LMT = New MLMSerie.LMEinstellungen
        f = New FrLMSerie
        ' Show runs inside Beantworten, so a message box raised during Load is closed and its text
        ' returned; callers assert an empty list for a start without messages.
        Return Beantworten(Sub() f.Show())
    End Function

    ''' <summary>Whether the stand-in gets Befehl (n times) within two seconds.</summary>
    Private Function Gesendet(Befehl As String, Optional n As Integer = 1) As Boolean
        ' The count must equal n, not merely reach it; for example Gesendet("COMP:SLIM?", Gelesen
        ' + 1) fails if the query arrives two more times rather than one.
        Return SpinWait.SpinUntil(Function()
                                      SyncLock Befehle
                                          Return Befehle.Where(Function(b) b = Befehl).Count = n
                                      End SyncLock
                                  End Function, 2000)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If f IsNot Nothing AndAlso Not f.IsDisposed Then f.Close()
        ' These flags are global and some tests set them (AutoStart in the single-measurement
        ' test), so they are cleared for the next test.
        A.Aktiv = False : A.Schreiben = False : A.AutoStart = False
        For Each pr As Process In Prozesse
            ' Processes that have already exited are not killed; WaitForExit then makes sure none
            ' of them still runs when the next test starts.
            If Not pr.HasExited Then pr.Kill()
            pr.WaitForExit()
        Next
    End Sub

    <Fact>
    Sub Start_erkennt_das_Messgeraet_und_liest_seine_Einstellungen()
        Assert.Empty(Fenster("LM1020A"))

        Assert.Equal("LM1020A", f.TBGerät.Text)
        Assert.Equal("TALSAVEX,LM1020A,Ver 1.2.0,AB12345CDEFGH", f.TSSL2.Text)
        ' The expected list sizes are 16 functions, 13 frequencies and 8 levels for the LM1020A.
        Assert.Equal({16, 13, 8}, {f.CBFunk.Items.Count, f.CBfreq.Items.Count, f.CBLevel.Items.Count})
        Assert.Equal({"LSRS", "MED", "100", "ON"}, {f.CBFunk.Text, f.CBSpeed.Text, f.CBRange.Text, f.CBComp.Text})
        ' The LSRS function answered by FUNC:IMP? gives the units H for the primary value and Ohm
        ' for the secondary.
        Assert.Equal({"H", "Ohm"}, {A.EH1, A.EH2})
        ' 0.00105 is the upper limit in the COMP:BIN2? answer "9.50000E-4,1.05000E-3", compared as
        ' a Single.
        Assert.Equal(0.00105F, MLMSerie.LMT.B2.HighWert)
        ' The measuring page; the pages behind the licence gate stay off
        Assert.Equal({True, False, False, False}, {0, 1, 3, 4}.Select(Function(i) f.TabControl1.TabPages(i).Enabled))
        ' The start is expected to set the trigger source to internal.
        Assert.True(Gesendet("TRIG:SOUR INT"))
    End Sub

    <Fact>
    Sub Start_mit_einem_Microtest_zeigt_dessen_Seite()
        Assert.Empty(Fenster("MICROTEST6366", EingabeMT))

        ' A Microtest answer is expected to switch the window to the TPMT page and disable the
        ' TBMEAS page.
        Assert.Same(f.TPMT, f.TabControl1.SelectedTab)
        Assert.False(f.TBMEAS.Enabled)
        Assert.Equal(10, f.MTCBFunc1.Items.Count)
        Assert.Equal({"LS", "Q", "H"}, {f.MTCBFunc1.Text, f.MTCBFunc2.Text, f.MTLBE1.Text})
        ' The comparator mode PERC from the input text is expected to be shown as "Δ%".
        Assert.Equal({"Δ%", "ON"}, {f.CBMode1.Text, f.CBComp1.Text})
        Assert.Equal(1, MLMSerie.LMT.Aver)
        ' No reading for the two channels switched on: the trigger shows none
        f.TSBMTTrigger.PerformClick()
        Assert.Equal("--.---", f.MTLBPRIM.Text)
    End Sub

    <Fact>
    Sub Start_mit_unbekanntem_Modell_meldet_es()
        ' An unknown model is expected to give exactly one message, the gerätnicht text, while
        ' TBGerät still shows the model name.
        Assert.Equal({GetLingu("gerätnicht")}, Fenster("LM4711"))
        Assert.Equal("LM4711", f.TBGerät.Text)
    End Sub

    <Fact>
    Sub Start_ueber_die_serielle_Schnittstelle_mit_gerader_Paritaet()
        Dim Port As Integer = Messgerät("LM1020A", Eingabe, Ordner, Befehle, Prozesse)
        Dim Link As String = "/dev/ttyUSBlm8"
        ' socat links a pseudo-terminal at /dev/ttyUSBlm8 to the process's TCP port, so the window
        ' talks to the same process over a serial port.
        Starten("socat", $"pty,link={Link},raw,echo=0 tcp:127.0.0.1:{Port}", New List(Of String), Prozesse)
        Assert.True(SpinWait.SpinUntil(Function() IO.File.Exists(Link), 5000))
        Try
            WriteStringIni("LM", "COM", Link, A.IniDatei)
            ' Even parity from the INI is expected to reach SerialPort2 after IniLesen and Load.
            WriteStringIni("LM", "Parity", "Even", A.IniDatei)
            MCTLMMM.IniLesen()
            A.Gerät = Nothing
            MLMSerie.LMT = New MLMSerie.LMEinstellungen
            f = New FrLMSerie
            Assert.Empty(Beantworten(Sub() f.Show()))
            Assert.Equal(Parity.Even, MCTLMMM.SerialPort2.Parity)
            Assert.Equal("LM1020A", f.TBGerät.Text)
            f.Close()
        Finally
            ' The link is deleted even when an assert fails, so a later run does not find a stale
            ' file.
            IO.File.Delete(Link)
        End Try
    End Sub

    <Fact>
    Sub Einstellungen_gehen_an_das_Messgeraet_und_kommen_beim_Lesen_zurueck()
        Fenster("LM1020A")
        f.CBFunk.SelectedItem = "CPD"
        ' Typed frequency and level values are taken over on Enter, through Taste; selected list
        ' items go out as soon as they are selected.
        f.CBfreq.Text = "10 k"
        Taste(f.CBfreq, Keys.Enter)
        f.CBLevelEH.SelectedItem = "mV"
        f.CBLevel.Text = "500"
        Taste(f.CBLevel, Keys.Enter)
        f.CBRange.SelectedItem = "AUTO"
        f.CBBias.SelectedItem = "ON"
        f.CBSpeed.SelectedItem = "SLOW"
        f.CBDisp.SelectedItem = "BNUM"
        f.CBCompMode.SelectedItem = "PCT"
        f.CBComp.SelectedItem = "OFF"
        f.CBVM.SelectedItem = "ON"
        f.CBIM.SelectedItem = "ON"
        f.CBCorrShort.SelectedItem = "ON"

        ' "10 k" is expected to go out as FREQ 10000, and "500" with mV as VOLT 0.5.
        For Each b In {"FUNC:IMP CPD", "FREQ 10000", "VOLT 0.5", "FUNC:IMP:RANG:AUTO 1", "BIAS:STAT ON", "APER SLOW,1",
                       "DISP:PAGE BNUM", "COMP:MODE PCT", "COMP:STATE OFF", "FETC:SMON:VAC ON", "FETC:SMON:IAC ON", "CORR:SHORT:STAT 1"}
            Assert.True(Gesendet(b), b)
        Next
        ' Switching the function to CPD is expected to change the units to F and an empty
        ' secondary unit.
        Assert.Equal({"F", ""}, {A.EH1, A.EH2})
        f.TSBLesen.PerformClick()
        Assert.Equal({"CPD", "SLOW", "AUTO", "ON", "PCT", "OFF"}, {f.CBFunk.Text, f.CBSpeed.Text, f.CBRange.Text, f.CBBias.Text, f.CBCompMode.Text, f.CBComp.Text})
        ' After TSBLesen the settings shown must match what was sent; the level is expected as
        ' "0.50", with two decimals, in volts.
        Assert.Equal({"10000", "0.50"}, {MLMSerie.LMT.Freq, MLMSerie.LMT.Level})
    End Sub

    <Fact>
    Sub Lesen_sendet_keine_Einstellung_zurueck()
        Fenster("LM1020A")
        ' Befehle is cleared first so that only the commands TSBLesen sends are checked.
        SyncLock Befehle
            Befehle.Clear()
        End SyncLock
        f.TSBLesen.PerformClick()

        ' Waiting for COMP:SLIM? gives TSBLesen time to send its queries; after that every command
        ' seen must be a query ending in "?".
        Assert.True(Gesendet("COMP:SLIM?"))
        SyncLock Befehle
            Assert.All(Befehle, Sub(b) Assert.EndsWith("?", b.Trim()))
        End SyncLock
    End Sub

    <Fact>
    Sub Einzelmessung_zeigt_Werte_Einheiten_und_Bin()
        Fenster("LM1020A")
        ' The first FETC? answer, 1.00213E-3, lies within bin 1 (9.9E-4 to 1.01E-3) and is
        ' expected to show as "1.002 " mH.
        f.TSBTrigger.PerformClick()
        Assert.Equal({"1.002 ", "mH", "2.502 ", "Ohm", "BIN 1"}, {f.LBPrim.Text, f.LBE1.Text, f.LBSec.Text, f.LBE2.Text, f.LBBin.Text})

        f.MTrigger.PerformClick()
        ' The second answer, 1.03E-3, is above bin 1 but within bin 2 (9.5E-4 to 1.05E-3).
        Assert.Equal("BIN 2", f.LBBin.Text)

        ' With AutoStart set, Enter in the serial-number box is expected to measure; the third
        ' answer, 1.3E-3, lies above every bin, so the result is FAIL, HI is recorded in Takt(1)
        ' and LBhigh turns red.
        A.AutoStart = True
        Taste(f.TBSerno, Keys.Enter)
        Assert.Equal({"1.300 ", "FAIL", "HI"}, {f.LBPrim.Text, f.LBBin.Text, Takt(1).SPass})
        Assert.Equal(Drawing.Color.Red, f.LBhigh.ForeColor)
    End Sub

    ''' <summary>F5, as the key press reaches the window (PreProcessMessage), measures through MTrigger.</summary>
    <Fact>
    Sub F5_misst()
        Fenster("LM1020A")
        ' &H100 is WM_KEYDOWN, sent with F5 as its wParam to the serial-number box.
        Dim Nachricht As Message = Message.Create(f.TBSerno.Handle, &H100, New IntPtr(Keys.F5), IntPtr.Zero)
        Assert.True(f.TBSerno.PreProcessMessage(Nachricht))
        Assert.Equal("1.002 ", f.LBPrim.Text)
    End Sub

    ''' <summary>
    ''' A device code that EineMessung doesn't know gives a message and no measurement, rather than
    ''' splitting an answer that never came.
    ''' </summary>
    <Fact>
    Sub Einzelmessung_mit_unbekanntem_Geraet_meldet_es()
        Fenster("LM1020A")
        ' The device code is changed after Load, so only the measurement itself meets the unknown
        ' code.
        MLMSerie.LMT.Gerät = 4711

        Assert.Equal({"Gerät:  4711 nicht bekannt"}, Beantworten(Sub() f.TSBTrigger.PerformClick()))
        Assert.Equal("--.---", f.LBPrim.Text)
    End Sub

    <Fact>
    Sub Serie_fuellt_Tabelle_Grafik_und_Ergebnisdatei()
        Fenster("LM1020A")
        Dim Datei As String = IO.Path.Combine(Ordner, "Ergebnis.CSV")
        ' The save dialog gets Ergebnis.CSV, so the series is written to a file in the test
        ' folder.
        Beantworten(Sub() f.TSBschreiben.PerformClick(), Datei)
        f.TBSerno.Text = "S1"
        f.TSBZtrigger.PerformClick()
        f.TSBStart.PerformClick()
        ' The cyclic trigger sits behind the licence gate; its timer is started here directly
        Assert.False(f.Timer1.Enabled)
        ' A single trigger first, then the timer at 50 ms, which is expected to add rows until at
        ' least three exist; Application.DoEvents lets the timer's ticks run while the test waits.
        f.TSBTrigger.PerformClick()
        f.Timer1.Interval = 50
        f.Timer1.Start()
        Assert.True(SpinWait.SpinUntil(Function()
                                           Application.DoEvents()
                                           Return f.DG1.Rows.Count >= 3
                                       End Function, 10000))
        f.TSBStop.PerformClick()

        Assert.False(f.Timer1.Enabled)
        ' The indices are the 1-based numbers of columns 1, 2, 4 and 8; the first row is expected
        ' to show 1, S1, the value in henry and PASS.
        Assert.Equal({"1", "S1", "0.00100213", "PASS"}, {1, 2, 4, 8}.Select(Function(i) CStr(f.DG1.Rows(0).Cells(i - 1).Value)))
        ' The third row holds 1.3E-3, above every bin, and is expected to show HI.
        Assert.Equal("HI", f.DG1.Rows(2).Cells("CPF").Value)
        Assert.Equal(0.0013, f.LPrim.YValues.Maximum, 6)
        ' Only the lines for measurements 1 and 2 of series S1 are expected in the file, the first
        ' of them with PASS followed by an empty field.
        Dim Zeilen = IO.File.ReadAllLines(Datei).Where(Function(z) z.StartsWith("1;S1;") Or z.StartsWith("2;S1;"))
        Assert.Equal(2, Zeilen.Count)
        Assert.Contains(";PASS;;", Zeilen.First())
    End Sub

    <Fact>
    Sub Schnittstellen_Einstellungen_und_Ende()
        Fenster("LM1020A")
        Dim Link As String = "/dev/ttyUSBlm9"
        ' The socat link goes to the port the window is using over TCP; it only has to exist so
        ' that the port list offers it.
        Starten("socat", $"pty,link={Link},raw,echo=0 tcp:127.0.0.1:{MCTLMMM.CP(1).Port}", New List(Of String), Prozesse)
        Assert.True(SpinWait.SpinUntil(Function() IO.File.Exists(Link), 5000))
        Try
            f.TSCPorts.PerformClick()
            Assert.Contains(Link, f.TSCPorts.Items.Cast(Of String))
            ' Clicking TSCScanner and then choosing the link is expected to open the scanner port
            ' on that name.
            f.TSCScanner.PerformClick()
            f.TSCScanner.SelectedItem = Link
            Assert.True(MCTLMMM.SPScanner.IsOpen)
            Assert.Equal(Link, MCTLMMM.SPScanner.PortName)

            Dim Geoeffnet As Boolean = False
            ' The timer records that FREinstell was opened and closes it, so TSBSettings returns.
            Dim Uhr As New Windows.Forms.Timer With {.Interval = 100}
            AddHandler Uhr.Tick, Sub()
                                     For Each Dialog In Application.OpenForms.OfType(Of FREinstell).ToList()
                                         Geoeffnet = True
                                         Dialog.Close()
                                     Next
                                 End Sub
            Uhr.Start()
            f.TSBSettings.PerformClick()
            Uhr.Stop()
            Assert.True(Geoeffnet)

            ' The TCP client is kept before Ende so that its state can still be checked once the
            ' window is disposed.
            Dim Verbindung = MCTLMMM.CP(1).TCPClient
            f.TSBEnde.PerformClick()
            Assert.True(f.IsDisposed)
            Assert.False(Verbindung.Connected)
            ' Ending the window is expected to drop the TCP connection and close the scanner port.
            Assert.False(MCTLMMM.SPScanner.IsOpen)
        Finally
            IO.File.Delete(Link)
        End Try
    End Sub

    <Fact>
    Sub Setup_geht_an_das_Messgeraet_und_kommt_beim_Lesen_zurueck()
        Fenster("LM1020A")
        f.TabControl1.SelectedTab = f.TBMSetup
        f.CB2funk.SelectedItem = "CPD"
        f.CB2Trig.SelectedItem = "EXT"
        f.CB2Deva.SelectedItem = "FIX"
        f.CB2Mode.SelectedItem = "DEV"
        f.CB2Aux.SelectedItem = "ON"
        f.CB2CorrOpen.SelectedItem = "ON"
        ' Rsou, delay, averaging and reference value are taken over on Enter, like frequency and
        ' level on the main page.
        f.CB2Rsou.Text = "50"
        Taste(f.CB2Rsou, Keys.Enter)
        f.TB2Delay.Text = "20"
        Taste(f.TB2Delay, Keys.Enter)
        f.TB2AVG.Text = "4"
        Taste(f.TB2AVG, Keys.Enter)
        f.TB2REFA.Text = "2 m"
        Taste(f.TB2REFA, Keys.Enter)

        ' The delay "20" is expected to go out as 0.02, "2 m" as 0.002, and averaging 4 as APER
        ' MED,4, which keeps the MED speed from the input text.
        For Each b In {"FUNC:IMP CPD", "TRIG:SOUR EXT", "FUNC:DEV1:MODE FIX", "COMP:MODE DEV", "COMP:ABIN ON", "CORR:OPEN:STAT 1",
                       "ORES 50", "TRIG:DEL 0.02", "APER MED,4", "FUNC:DEV1:REF 0.002"}
            Assert.True(Gesendet(b), b)
        Next
        ' Changes on the setup page are expected to be mirrored in the main page's function and
        ' comparator-mode boxes.
        Assert.Equal({"CPD", "DEV"}, {f.CBFunk.Text, f.CBCompMode.Text})
        f.TSBLesen.PerformClick()
        Assert.Equal({"CPD", "EXT", "FIX", "DEV", "ON", "1", "50", "20", "4", "0.002"},
                     {f.CB2funk.Text, f.CB2Trig.Text, f.CB2Deva.Text, f.CB2Mode.Text, f.CB2Aux.Text, f.CB2CorrOpen.Text,
                      f.CB2Rsou.Text, f.TB2Delay.Text, f.TB2AVG.Text, f.TB2REFA.Text})
    End Sub

    <Fact>
    Sub Nominalwert_und_Bins_gehen_an_das_Messgeraet_und_in_die_naechste_Messung()
        Fenster("LM1020A")
        f.TabControl1.SelectedTab = f.TBMSetup
        ' Only the lower limit of bin 1 changes; the upper limit 1.01E-3 from the input text is
        ' expected to go out with it as COMP:BIN1 0.001005,0.00101.
        f.TBBIN1Low.Text = "1.005 m"
        Taste(f.TBBIN1Low, Keys.Enter)
        f.TBBIN3Low.Text = "1.1 m"
        f.TBBIN3hi.Text = "1.2 m"
        Taste(f.TBBIN3Low, Keys.Enter)
        f.TB2Nom.Text = "1"
        f.CB2Einheit.Text = "m"
        Taste(f.TB2Nom, Keys.Enter)
        ' Only the upper secondary limit is typed, and it is expected to go out with the lower
        ' limit 0 from the input text.
        f.TBSecHi.Text = "5"
        Taste(f.TBSecHi, Keys.Enter)

        For Each b In {"COMP:BIN1 0.001005,0.00101", "COMP:BIN3 0.0011,0.0012", "COMP:NOM 0.001", "COMP:SLIM 0,5"}
            Assert.True(Gesendet(b), b)
        Next
        ' Each bin keeps its own limits
        SyncLock Befehle
            Assert.DoesNotContain(Befehle, Function(b) b.StartsWith("COMP:BIN2 "))
        End SyncLock
        f.TSBLesen.PerformClick()
        ' After reading back, bin 2 is expected to keep its upper limit of 1.050 m from the input
        ' text.
        Assert.Equal({"1.005 m", "1.050 m", "1.100 m"}, {f.TBBIN1Low.Text, f.TBBIN2hi.Text, f.TBBIN3Low.Text})
        ' 1.00213 mH is below bin 1 now, in bin 2; 2.5 Ohm is within the secondary limits
        f.TSBTrigger.PerformClick()
        Assert.Equal("BIN 2", f.LBBin.Text)
    End Sub

    <Fact>
    Sub Setup_im_Geraet_speichern_und_laden()
        Fenster("LM1020A")
        Dim Uhr As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler Uhr.Tick, Sub()
                                 ' The timer fills the FrSave dialog with memory 3 and the name
                                 ' Spulen and confirms it; it acts only once the dialog is
                                 ' visible.
                                 Dim d As FrSave = Application.OpenForms.OfType(Of FrSave)().FirstOrDefault()
                                 If d Is Nothing OrElse Not d.Visible Then Return
                                 d.NUDNr.Value = 3
                                 d.TBName.Text = "Spulen"
                                 d.BTOK.PerformClick()
                             End Sub
        Uhr.Start()
        f.TSBSGerät.PerformClick()
        Dim Gelesen As Integer
        SyncLock Befehle
            ' The COMP:SLIM? queries are counted before loading, so the next check can demand
            ' exactly one more, showing that loading reads the settings again.
            Gelesen = Befehle.Where(Function(b) b = "COMP:SLIM?").Count
        End SyncLock
        f.TSBLgerät.PerformClick()
        Uhr.Stop()
        Assert.True(Gesendet("SYST:SAVE 3,Spulen"))
        Assert.True(Gesendet("SYST:LOAD 3"))
        Assert.True(Gesendet("COMP:SLIM?", Gelesen + 1))
    End Sub

    <Fact>
    Sub Setup_in_Datei_und_zurueck()
        Fenster("LM1020A")
        Dim Datei As String = IO.Path.Combine(Ordner, "Setup.LMx")
        f.TBPart.Text = "T100"
        Beantworten(Sub() f.TSBSDatei.PerformClick(), Datei)
        ' The setup file is an INI file; the lower limit of bin 1, 9.9E-4, is expected to be
        ' stored as 0.00099.
        Assert.Equal("LSRS", GetStringIni("Funk", "F", "", 50, Datei))
        Assert.Equal("0.00099", GetStringIni("B1", "Low", "", 50, Datei))

        ' The settings are replaced by an almost empty set, so the values that follow can only
        ' come from the file.
        MLMSerie.LMT = New MLMSerie.LMEinstellungen With {.Gerät = 1020, .MaxBin = 4}
        f.TBPart.Text = ""
        Beantworten(Sub() f.TSBLdatei.PerformClick(), Datei)
        Assert.Equal({"T100", "LSRS", "1", "0"}, {f.TBPart.Text, f.CBFunk.Text, f.TB2AVG.Text, f.CBCorrOpen.Text})
        ' 9.9E-4 is expected to show as "990.000 µ", and 1.01E-3 as "1.010 m".
        Assert.Equal({"990.000 µ", "1.010 m"}, {f.TBBIN1Low.Text, f.TBBIN1hi.Text})
        Assert.Equal(0.00105F, MLMSerie.LMT.B2.HighWert)
        ' The handlers send again after loading
        f.CBBias.SelectedItem = "ON"
        Assert.True(Gesendet("BIAS:STAT ON"))
        ' A file without an averaging count loads with 0
        WriteStringIni("Speed", "Aver", "", Datei)
        f.TBPart.Text = ""
        Beantworten(Sub() f.TSBLdatei.PerformClick(), Datei)
        Assert.Equal({"T100", "LSRS", "0"}, {f.TBPart.Text, f.CBFunk.Text, f.TB2AVG.Text})
    End Sub

    <Fact>
    Sub Laden_zeigt_den_Level_aus_der_Datei()
        Fenster("LM1020A")
        Dim Datei As String = IO.Path.Combine(Ordner, "Setup.LMx")
        ' The file is saved while the level is still 1 V from the input text, then the level is
        ' changed to 500 mV.
        Beantworten(Sub() f.TSBSDatei.PerformClick(), Datei)
        f.CBLevelEH.SelectedItem = "mV"
        f.CBLevel.Text = "500"
        Taste(f.CBLevel, Keys.Enter)

        Beantworten(Sub() f.TSBLdatei.PerformClick(), Datei)
        ' Loading is expected to show "1" and V again, and Enter then sends VOLT 1 rather than
        ' 0.5.
        Assert.Equal({"1", "V"}, {f.CBLevel.Text, f.CBLevelEH.Text})
        Taste(f.CBLevel, Keys.Enter)
        Assert.True(Gesendet("VOLT 1"))
    End Sub

    ''' <summary>
    ''' The sweep page sits behind the licence gate; it is switched on here directly. The LM1030
    ''' takes any start, end and level (for the LM1010 and LM1020 only listed ones).
    ''' </summary>
    Private Sub Sweepseite()
        f.TPSweep.Enabled = True
        f.TabControl1.SelectedTab = f.TPSweep
    End Sub

    <Fact>
    Sub Frequenzsweep_linear_und_logarithmisch()
        Fenster("LM1030A")
        Sweepseite()
        f.CB3Funk1.SelectedItem = "LSRS"
        ' The level is typed with a decimal comma and is expected to go out as VOLT 0.5.
        f.CB3Level.Text = "0,5"
        f.CBSAnfang.Text = "1000"
        f.CBsEnde.Text = "4000"
        f.TBSSchritt.Text = "1000"
        f.CBFEH.SelectedItem = "Hz"
        f.TSB3Start.PerformClick()

        Assert.True(Gesendet("VOLT 0.5"))
        ' Start 1000, end 4000 and a step of 1000 Hz are expected to give four rows: 1000, 2000,
        ' 3000 and 4000.
        Assert.Equal({1000.0, 2000.0, 3000.0, 4000.0}, f.DG3.Rows.Cast(Of DataGridViewRow).Select(Function(r) CDbl(r.Cells("Column15").Value)))
        Assert.True(Gesendet("FREQ 3000"))
        ' The first row is expected to hold the first FETC? answer, 1.00213E-3, and the chart's
        ' highest primary value is expected to be 1.3E-3.
        Assert.Equal(0.00100213, CDbl(f.DG3.Rows(0).Cells("Column16").Value), 8)
        Assert.Equal(0.0013, f.LSprim.YValues.Maximum, 8)
        Assert.Equal(4000, f.LSSec.XValues.Maximum)

        f.TSMLog.PerformClick()
        f.TBSSchritt.Text = "100"
        f.CBFEH.SelectedItem = "%"
        ' In logarithmic mode a 100 % step doubles the frequency, so from 1000 to 4000 the rows
        ' are expected to be 1000, 2000 and 4000.
        f.TSB3Start.PerformClick()
        Assert.Equal("Logarithmisch", f.TSBLinLog.Text)
        Assert.Equal({1000.0, 2000.0, 4000.0}, f.DG3.Rows.Cast(Of DataGridViewRow).Select(Function(r) CDbl(r.Cells(0).Value)))
    End Sub

    <Fact>
    Sub Levelsweep_und_Stop()
        Fenster("LM1030A")
        Sweepseite()
        f.RBSSweep.Checked = True
        f.CB3Level.Text = "100"
        f.CB3LevelEnd.Text = "500"
        f.CB3LevelEH.SelectedItem = "mV"
        f.TB3Schritt.Text = "100"
        f.TSB3Start.PerformClick()
        ' 100 to 500 mV in steps of 100 mV gives five levels, each expected to go out in volts.
        For Each b In {"VOLT 0.1", "VOLT 0.2", "VOLT 0.3", "VOLT 0.4", "VOLT 0.5"}
            Assert.True(Gesendet(b), b)
        Next
        Assert.Equal(5, f.DG3.Rows.Count)
        Assert.Equal("Level", f.Column15.HeaderText)

        ' Stop during the sweep ends it after the step under way
        Dim Uhr As New Windows.Forms.Timer With {.Interval = 10}
        ' The 10 ms timer presses Stop as soon as the first row is there; since the step under way
        ' may still finish, one or two rows are accepted.
        AddHandler Uhr.Tick, Sub() If f.DG3.Rows.Count > 0 Then f.TSB3Stop.PerformClick()
        Uhr.Start()
        f.TSB3Start.PerformClick()
        Uhr.Stop()
        Assert.InRange(f.DG3.Rows.Count, 1, 2)
        Assert.True(f.TSB3Start.Enabled)
    End Sub

    <Fact>
    Sub Sweepeinstellungen_kommen_beim_naechsten_Start_wieder()
        Fenster("LM1030A")
        Sweepseite()
        f.CBSAnfang.Text = "200"
        f.CBsEnde.Text = "800"
        f.TBSSchritt.Text = "20"
        f.CBFEH.SelectedItem = "%"
        f.CB3Level.Text = "0,3"
        f.TSB3Start.PerformClick()
        f.Close()

        ' A fresh window with a new process is expected to show the sweep values entered before
        ' closing.
        Fenster("LM1030A")
        Assert.Equal({"200", "800", "20", "%", "0,3"}, {f.CBSAnfang.Text, f.CBsEnde.Text, f.TBSSchritt.Text, f.CBFEH.Text, f.CB3Level.Text})
    End Sub

    ''' <summary>Runs Aktion; FrMulti, once open, gets its step from Schritt, or Abbrechen without one.</summary>
    Private Sub MitFrMulti(Aktion As Action, Optional Schritt As Action(Of FrMulti) = Nothing)
        ' The timer has to run before Aktion, which opens FrMulti; it stops itself at the first
        ' visible dialog, so each step is applied only once.
        Dim Uhr As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler Uhr.Tick, Sub()
                                 Dim d As FrMulti = Application.OpenForms.OfType(Of FrMulti)().FirstOrDefault()
                                 If d Is Nothing OrElse Not d.Visible Then Return
                                 Uhr.Stop()
                                 ' Without a step ToolStripButton1 is pressed; with one, Schritt
                                 ' fills the dialog and ToolStripButton2 is pressed.
                                 If Schritt Is Nothing Then d.ToolStripButton1.PerformClick() : Return
                                 Schritt(d)
                                 d.ToolStripButton2.PerformClick()
                             End Sub
        Uhr.Start()
        Aktion()
    End Sub

    Private Function LSRS(Max As String) As Action(Of FrMulti)
        ' One LSRS step at 1 kHz and 1 V with a nominal 1 mH, a lower limit of -5 % and the upper
        ' limit Max in percent.
        Return Sub(d)
                   d.CBfunk.SelectedItem = "LSRS" : d.TBFreq.Text = "1" : d.CBFreqEH.Text = "kHz"
                   d.TBLevel.Text = "1" : d.CBLevelEH.Text = "V"
                   d.TBStd.Text = "1" : d.CBStdeh.Text = "mH" : d.TBMin.Text = "-5" : d.CBMinEh.Text = "%"
                   d.TBMax.Text = Max : d.CBMaxeh.Text = "%"
               End Sub
    End Function

    ''' <summary>An empty or non-numeric limit in a list step counts as 0, as the nominal value does.</summary>
    <Fact>
    Sub Listenschritt_mit_leerer_Grenze()
        ' FrMulti is used here without being shown; the limits are preset to 1 so that the 0 the
        ' test expects can only come from the dialog.
        Using d As New FrMulti
            LSRS("")(d)
            d.TBMin.Text = "x"
            MLMSerie.Mu.Max = 1 : MLMSerie.Mu.Min = 1
            d.ToolStripButton2.PerformClick()
            Assert.Equal({0F, 0F}, {MLMSerie.Mu.Max, MLMSerie.Mu.Min})
        End Using
    End Sub

    ''' <summary>The list page sits behind the licence gate; it is switched on here directly.</summary>
    Private Sub Listenseite()
        f.TabPage1.Enabled = True
        f.TabControl1.SelectedTab = f.TabPage1
    End Sub

    Private Function Zeilen() As String()
        ' Each row becomes its first ten cells joined with "|", so whole rows can be compared as
        ' strings.
        Return f.DGalle.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join("|", Enumerable.Range(0, 10).Select(Function(i) CStr(r.Cells(i).Value)))).ToArray()
    End Function

    <Fact>
    Sub Liste_bauen_bearbeiten_speichern_und_laden()
        Fenster("LM1020A")
        Listenseite()
        MitFrMulti(Sub() f.TSBAppend.PerformClick(), LSRS("5"))
        MitFrMulti(Sub() f.TSBAppend.PerformClick(), Sub(d)
                                                         d.CBfunk.SelectedItem = "CPD" : d.TBStd.Text = "10" : d.CBStdeh.Text = "nF"
                                                         d.TBMin.Text = "9" : d.CBMinEh.Text = "nF" : d.TBMax.Text = "11" : d.CBMaxeh.Text = "nF"
                                                     End Sub)
        ' The third append is cancelled, so the list is expected to keep only the two steps added.
        MitFrMulti(Sub() f.TSBAppend.PerformClick())
        f.DGalle.CurrentCell = f.DGalle.Rows(1).Cells(1)
        MitFrMulti(Sub() f.TSBInsert.PerformClick(), Sub(d) d.TBPin1.Text = "3")
        ' With row 2 selected, the inserted step is expected at that place with CPD and pin 3, and
        ' the steps are renumbered 1 to 3; only the part before "|1 kHz" is compared.
        Assert.Equal({"1|LSRS||", "2|CPD|3|", "3|CPD||"}, Zeilen().Select(Function(z) z.Substring(0, z.IndexOf("|1 kHz"))))

        f.DGalle.CurrentCell = f.DGalle.Rows(0).Cells(1)
        ' Double-clicking a row opens FrMulti to edit that step; OnDoubleClick is protected and is
        ' reached through reflection.
        MitFrMulti(Sub() f.DGalle.GetType().GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.DGalle, {EventArgs.Empty}),
                   Sub(d) d.TBMax.Text = "8")
        f.DGalle.CurrentCell = f.DGalle.Rows(1).Cells(1)
        ' The inserted step is deleted, and the remaining steps are expected to be numbered 1 and
        ' 2 again.
        f.TSBdelete.PerformClick()
        Dim Vorher = Zeilen()
        Assert.Equal({"1|LSRS|||1 kHz|1 V|1 mH|H|-5 %|8 %", "2|CPD|||1 kHz|1 V|10 nF|F|9 nF|11 nF"}, Vorher)

        Dim Datei As String = IO.Path.Combine(Ordner, "Liste.LMl")
        ' The list is saved, cleared and loaded again, and must come back row for row.
        Beantworten(Sub() f.TSBSaveList.PerformClick(), Datei)
        f.DGalle.Rows.Clear()
        Beantworten(Sub() f.TSBLoadList.PerformClick(), Datei)
        Assert.Equal(Vorher, Zeilen())
    End Sub

    <Fact>
    Sub Liste_einmal_und_zyklisch_messen()
        Fenster("LM1020A")
        Listenseite()
        MitFrMulti(Sub() f.TSBAppend.PerformClick(), LSRS("5"))
        MitFrMulti(Sub() f.TSBAppend.PerformClick(), LSRS("2"))
        f.TSB4Start.PerformClick()

        For Each b In {"FUNC:IMP LSRS", "FREQ 1000", "VOLT 1", "*TRG"}
            ' Each of the two steps is expected to send function, frequency, level and trigger
            ' once, so every command occurs exactly twice.
            Assert.True(Gesendet(b, 2), b)
        Next
        ' 1.00213 mH lies within -5..+5 % of 1 mH, so step 1 is expected to PASS; 1.03 mH is +3 %,
        ' above the 2 % of step 2, so step 2 is expected to FAIL.
        Assert.Equal({"1.002", "mH", "PASS", "1.030", "FAIL"}, {f.DGalle.Rows(0).Cells("CResult").Value, f.DGalle.Rows(0).Cells("Column27").Value,
                     f.DGalle.Rows(0).Cells("CPass").Value, f.DGalle.Rows(1).Cells("CResult").Value, f.DGalle.Rows(1).Cells("CPass").Value})
        Assert.True(f.TSB4Start.Enabled)

        f.TSBMultizycl.PerformClick()
        f.TSTTime.Text = "300"
        f.TSB4Start.PerformClick()
        Assert.True(f.TimerMulti.Enabled)
        ' The cyclic run with 300 ms is expected to go on until at least six FETC? queries exist
        ' in all, counted from the start of the test; DoEvents lets TimerMulti tick.
        Assert.True(SpinWait.SpinUntil(Function()
                                           Application.DoEvents()
                                           SyncLock Befehle
                                               Return Befehle.Where(Function(b) b = "FETC?").Count >= 6
                                           End SyncLock
                                       End Function, 10000))
        f.TSB4Stop.PerformClick()
        Assert.False(f.TimerMulti.Enabled)
    End Sub

    ''' <summary>
    ''' Bin 1 (LS) 1 mH ±5 %, bin 2 (Q) 25 ±10 %, asked in turn; the second measurement's LS is too high.
    ''' </summary>
    Const EingabeMTSerie As String = "Version=V2.1" & vbLf & "UCID:Prod SnUm?=MT4711" & vbLf &
        ":MEAS:AVER?=1" & vbLf & ":MEAS:FREQ?=1.00000E+3" & vbLf & ":MEAS:VOLT?=1.00000E+0" & vbLf & ":MEAS:TRIG:DEL?=0" & vbLf &
        ":MEAS:PARA?=LS,Q,OFF,OFF" & vbLf & ":MEAS:COMP:NOM?=1.00000E-3" & vbLf & ":MEAS:COMP:NOM?=25" & vbLf &
        ":MEAS:COMP:LOW?=-5" & vbLf & ":MEAS:COMP:LOW?=-10" & vbLf & ":MEAS:COMP:UPP?=5" & vbLf & ":MEAS:COMP:UPP?=10" & vbLf &
        ":MEAS:COMP:MODE?=PERC" & vbLf & ":MEAS:COMP:STAT?=ON" & vbLf &
        ":FETC?=1.02000E-3,2.60000E+1" & vbLf & ":FETC?=1.20000E-3,2.60000E+1" & vbLf

    <Fact>
    Sub Microtest_Serie_mit_Pass_Fail_und_zyklischem_Trigger()
        Fenster("MICROTEST6366", EingabeMTSerie)
        ' PARA "LS,Q,OFF,OFF" is expected to fill the first three function boxes with LS, Q and
        ' OFF.
        Assert.Equal({"LS", "Q", "OFF"}, {f.MTCBFunc1.Text, f.MTCBFunc2.Text, f.MTCBFunc3.Text})
        f.TBMTSern.Text = "M1"
        f.TSBMTZtrigger.PerformClick()
        f.TSBMTStart.PerformClick()
        f.TSBMTTrigger.PerformClick()
        ' The first reading, 1.02 mH and 26, is +2 % against 1 mH and +4 % against 25, within ±5 %
        ' and ±10 %.
        Assert.Equal({"1.020 ", "26.000 "}, {f.MTLBPRIM.Text, f.MTLBSEC.Text})
        ' The cyclic trigger sits behind the licence gate; its timer is started here directly
        Assert.False(f.Timer2.Enabled)
        f.Timer2.Interval = 300
        f.Timer2.Start()
        Assert.True(SpinWait.SpinUntil(Function()
                                           Application.DoEvents()
                                           Return f.DGMT1.Rows.Count >= 2
                                       End Function, 10000))
        f.TSBMTStop.PerformClick()

        Assert.False(f.Timer2.Enabled)
        Assert.Equal({"1", "M1", "0.00102", "26", "PASS"}, {1, 2, 4, 5, 8}.Select(Function(i) CStr(f.DGMT1.Rows(0).Cells(i - 1).Value)))
        ' The second reading, 1.2 mH, is +20 % against 1 mH and is expected to FAIL.
        Assert.Equal("FAIL", f.DGMT1.Rows(1).Cells(7).Value)
        Assert.Equal(0.0012, f.LPrimMT.YValues.Maximum, 6)
    End Sub

    <Fact>
    Sub Serienmessung_druckt_das_Protokoll()
        Fenster("LM1020A")
        ' MK3Path is set to the VeltaRex/MK3 folder five levels above the test assembly's folder.
        A.MK3Path = IO.Path.GetFullPath(IO.Path.Combine(IO.Path.GetDirectoryName(GetType(LMSerieTests).Assembly.Location), "..", "..", "..", "..", "..", "VeltaRex", "MK3"))
        Dim PDF As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        IO.Directory.CreateDirectory(PDF)
        ' The PDF files already present are kept, so that only a file created by this test counts.
        Dim Vorher = IO.Directory.GetFiles(PDF)
        f.TSCPrint.SelectedItem = "only fail"
        f.TBPart.Text = "T100"
        f.TBSerno.Text = "S7"
        f.TSBStart.PerformClick()
        f.TSBTrigger.PerformClick()
        ' With "only fail" and a passing first measurement, no new PDF is expected even after a
        ' second.
        Thread.Sleep(1000)
        Assert.Empty(IO.Directory.GetFiles(PDF, "*.pdf").Except(Vorher))
        f.TSCPrint.SelectedItem = "pass and fail"
        f.TSBTrigger.PerformClick()

        Dim Neu As String = Nothing
        ' A new PDF is waited for until it has a size above zero, for at most 30 seconds; the
        ' extra half second gives the writer time to finish.
        Assert.True(SpinWait.SpinUntil(Function()
                                           Neu = IO.Directory.GetFiles(PDF, "*.pdf").Except(Vorher).FirstOrDefault()
                                           Return Neu IsNot Nothing AndAlso New IO.FileInfo(Neu).Length > 0
                                       End Function, 30000))
        Thread.Sleep(500)
        ' pdftotext -raw writes the text to standard output ("-"), which is read to the end before
        ' waiting for the process to exit.
        Dim Leser As Process = Process.Start(New ProcessStartInfo("pdftotext", $"-raw ""{Neu}"" -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim Text As String = Leser.StandardOutput.ReadToEnd()
        Leser.WaitForExit()
        Assert.Contains("Pruefprotokoll T100", Text)
        Assert.Contains("Seriennummer: S7", Text)
        ' The pattern expects bin 1's limits, 990 with any character before H and 1.010 mH, then
        ' the measured 1.030 mH and PASS.
        Assert.Matches("LSRS\s*990\.000 .H\s+1\.010 mH\s+1\.030 mH\s+PASS", Text)
    End Sub

    ''' <summary>
    ''' Without a meter answering on CP(1) the start says so and opens the settings, rather than
    ''' splitting a device string it never got.
    ''' </summary>
    <Fact>
    Sub Start_ohne_Messgeraet_oeffnet_die_Einstellungen()
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        ' The port is taken from a listener that is stopped again at once, so it is free and
        ' nothing answers on it.
        Dim Port As Integer = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        ÜberLAN("LM", Port)
        A.Gerät = Nothing
        Dim Geoeffnet As Boolean = False
        Dim Uhr As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler Uhr.Tick, Sub()
                                 For Each Dialog In Application.OpenForms.OfType(Of FREinstell).ToList()
                                     Geoeffnet = True
                                     Dialog.Close()
                                 Next
                             End Sub
        Uhr.Start()
        f = New FrLMSerie
        Dim Meldungen = Beantworten(Sub() f.Show())
        Uhr.Stop()

        ' The start is expected to report "kein Gerät gefunden" and to open the settings window,
        ' which the timer closes.
        Assert.Contains("kein Gerät gefunden", Meldungen)
        Assert.True(Geoeffnet)
    End Sub
End Class
