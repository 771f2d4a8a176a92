Imports System.IO.Ports
Imports Steema.TeeChart.Styles
Partial Public Class FrLMSerie
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Upper bounds are given, so the array holds 5 rows by 21 columns.
    ''' </summary>
    Dim Einheiten(4, 20) As String

    ''' <summary>
    ''' The language routine runs before InitializeComponent, so any UI culture it sets is already
    ''' in effect when the designer code loads the control texts.
    ''' </summary>
    Public Sub New()
        MSprache.LadeAusgewählteSprache()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

    End Sub
    ''' <summary>
    ''' Only the UI culture changes, so number and date formatting keep the thread's current
    ''' culture. An unknown name in My.Settings.Sprache makes the CultureInfo constructor throw.
    ''' </summary>
    Public Sub LadeAusgewählteSprache()

        'es wird die gewählte Sprache in die CultureInfo geladen.
        Dim culture As New Globalization.CultureInfo(My.Settings.Sprache)
        System.Threading.Thread.CurrentThread.CurrentUICulture = culture
    End Sub

    Private Sub FrLMSerie_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        Dim Antwort As String = ""

        ' Or does not short-circuit, so both conditions are always evaluated; either one unlocks
        ' tabs 3 and 4.
        If MTrafo.g.Registriert = -1 Or MLMSerie.LMT.Freigeschaltet Then
            TabControl1.TabPages(4).Enabled = True
            TabControl1.TabPages(3).Enabled = True
        Else
            TabControl1.TabPages(4).Enabled = False
            TabControl1.TabPages(3).Enabled = False
        End If

        ' Clears the shared send record before any communication starts.
        MMMSerie.Ssend.Erster = " "
        MMMSerie.Ssend.Zweiter = " "
        MMMSerie.Ssend.Wert = 0
        MMMSerie.Ssend.WertHolen = False

        Dim Gerstr() As String

        ' A second field of CT1010 sets the device code 1030; without a device string the type
        ' stays empty.
        Gerstr = (MTrafo.A.Gerät & ",").Split(","c)
        MTrafo.g.UnitTyp = Gerstr(1)

        If MTrafo.g.UnitTyp = "CT1010" Then
            MLMSerie.LMT.Gerät = 1030
        Else

        End If

        TBPart.Text = MCTLMMM.Part

        ' Copies at most 101 entries into both the production lists and the MT lists. A Nothing
        ' entry ends the loop before it is added, but an empty string is added first and then ends
        ' the loop.
        For i = 0 To 100

            If IsNothing(MTrafo.BatchV(i)) Then Exit For
            CBBatch.Items.Add(MTrafo.BatchV(i))
            CBMTBatch.Items.Add(MTrafo.BatchV(i))
            If MTrafo.BatchV(i) = "" Then Exit For

        Next

        ' These texts are replaced further down by the saved last entries from My.Settings.
        CBBatch.Text = MCTLMMM.Batch

        For i = 0 To 100

            If IsNothing(MTrafo.OperatorV(i)) Then Exit For
            CBOperator.Items.Add(MTrafo.OperatorV(i))
            CBMTOPer.Items.Add(MTrafo.OperatorV(i))
            If MTrafo.OperatorV(i) = "" Then Exit For

        Next

        CBOperator.Text = MCTLMMM.Prüfer

        For i = 0 To 100

            If IsNothing(MTrafo.FixtureV(i)) Then Exit For
            CBFixture.Items.Add(MTrafo.FixtureV(i))
            CBMTFixture.Items.Add(MTrafo.FixtureV(i))
            If MTrafo.FixtureV(i) = "" Then Exit For

        Next

        CBFixture.Text = MCTLMMM.Fixture

        ' The texts "none" and "even", in any letter case, give Parity.None and Parity.Even; any
        ' other text selects Odd.
        If MCTLMMM.CP(1).Lan = False Then


            MCTLMMM.SerialPort2 = New SerialPort

            MCTLMMM.SerialPort2.PortName = MCTLMMM.CP(1).Comport
            MCTLMMM.SerialPort2.BaudRate = MCTLMMM.CP(1).Boud
            MCTLMMM.SerialPort2.DataBits = MCTLMMM.CP(1).DataBit
            MCTLMMM.SerialPort2.StopBits = MCTLMMM.CP(1).StopBit
            If MCTLMMM.CP(1).Parity.ToLower = "none" Then
                MCTLMMM.SerialPort2.Parity = IO.Ports.Parity.None
            Else
                MCTLMMM.SerialPort2.Parity = If(MCTLMMM.CP(1).Parity.ToLower = "even", IO.Ports.Parity.Even, IO.Ports.Parity.Odd)
            End If
            ' A read that waits longer than 1000 ms throws a TimeoutException.
            MCTLMMM.SerialPort2.ReadTimeout = 1000

            ' For a device string containing "-XXX-", loading ends here with the lists filled but
            ' the port not opened.
            If InStr(MTrafo.A.Gerät, "-XXX-") > 0 Then Exit Sub

            Try
                MCTLMMM.SerialPort2.Open()
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try

        Else

            ' Connect reports through Antwort. Any reply other than "OK" is shown, but loading
            ' still continues.
            MTrafo.Connect(MCTLMMM.CP(1), Antwort)

            If Antwort = "OK" Then

            Else

                MsgBox(Antwort)

            End If

        End If

        ' The meter on CP(1) identifies itself; without an answer A.Gerät stays as it was.
        Antwort = MCTLMMM.Abfragen(MCTLMMM.SerialPort2, "*IDN?")
        If Antwort.Contains(",") Then MTrafo.A.Gerät = Antwort

        ' Without an identification string, the settings dialog is opened through its click
        ' handler and loading stops.
        If IsNothing(MTrafo.A.Gerät) Then
            MsgBox("kein Gerät gefunden")
            TSBSettings_Click(sender, e)
            Exit Sub
        End If

        Dim res() As String

        res = MTrafo.A.Gerät.Split(","c)

        ' MICROTEST replies need four fields. Fields 1 and 2 form AtUnitID, fields 0 and 1 form
        ' the type, and field 3 is the firmware. Only tab 1 is then usable.
        If res(0).Contains("MICROTEST") Then
            MTrafo.g.AtUnitID = "MT" & res(1) & res(2)
            MTrafo.g.UnitTyp = res(0) & res(1)

            MTrafo.A.VersNr = res(3)
            MTrafo.g.FirmwareID = MTrafo.A.VersNr
            MTrafo.g.ATFirmware = MTrafo.A.VersNr
            MTrafo.g.Firma = "MICROTEST"
            TabControl1.TabPages(1).Enabled = True
            TabControl1.TabPages(0).Enabled = False
            TabControl1.SelectedTab = TabControl1.TabPages(1)
        Else
            TabControl1.TabPages(1).Enabled = False
            TabControl1.TabPages(0).Enabled = True
            TabControl1.SelectedTab = TabControl1.TabPages(0)
            ' The ID is taken from the first two characters and characters 7 to 11 of the serial
            ' reply. For example, the reply AB12345CDEFG gives ABCDEFG. Reference, deviation and
            ' bias controls are hidden for this model.
            If res(1).Contains("LM101") Then
                System.Threading.Thread.Sleep(50)
                Dim SnAntwort As String = MCTLMMM.Abfragen(MCTLMMM.SerialPort2, "UCid:Prod SnUm?")
                MTrafo.g.UnitID = SnAntwort.Substring(0, 2) & SnAntwort.Substring(7, 5)
                TB2REFA.Visible = False
                TB2REFB.Visible = False
                CB2Deva.Visible = False
                CB2Devb.Visible = False
                LBDev1.Visible = False
                LBDev2.Visible = False
                CBBias.Visible = False
                LBBias.Visible = False
            Else
                ' Field 3 is sliced the same way. If the field is missing or shorter than 12
                ' characters, the exception is caught and fields 1 and 2 are joined instead.
                Try

                    MTrafo.g.UnitID = res(3).Substring(0, 2) & res(3).Substring(7, 5)

                Catch ex As Exception

                    MTrafo.g.UnitID = res(1) & res(2)

                End Try
            End If

            ' For these models the firmware comes from field 2, not field 3 as in the MICROTEST
            ' branch.
            MTrafo.g.AtUnitID = res(1) & MTrafo.g.UnitID
            MTrafo.g.UnitTyp = res(1)

            MTrafo.A.VersNr = res(2)
            MTrafo.g.FirmwareID = MTrafo.A.VersNr
            MTrafo.g.ATFirmware = MTrafo.A.VersNr
        End If

        ' The scanner port is only created here with default settings; it is not opened.
        MCTLMMM.SPScanner = New SerialPort

        TSCPorts.Text = MCTLMMM.CP(1).Comport

        ' The saved last entries override the values taken from MCTLMMM earlier.
        TBPart.Text = My.Settings.Teil

        CBBatch.Text = My.Settings.LastAuftrag
        CBFixture.Text = My.Settings.LastFixture
        CBOperator.Text = My.Settings.LastPrüfer

        ' Repaints the filled controls before the charts are cleared and the device is queried.
        Me.Refresh()

        LPrimMT.Clear()
        LSecMT.Clear()
        LW3MT.Clear()
        LW4MT.Clear()

        LSprim.Clear()
        LSSec.Clear()

        ' Series are addressed by index, so the chart must contain at least four series.
        TCH1.Series(0).Clear()
        TCH1.Series(1).Clear()
        TCH1.Series(2).Clear()
        TCH1.Series(3).Clear()

        TSSL4.Text = MCTLMMM.DBDatei
        ' The label is green only when a database file name is set and DBAktiv is True; otherwise
        ' it is red.
        If MCTLMMM.DBDatei > "" And MTrafo.A.DBAktiv = True Then
            TSSL4.BackColor = Color.LightGreen
        Else
            TSSL4.BackColor = Color.Red
        End If

        ' The date is converted to text in the current culture's format.
        Tssl6.Text = Date.Now

        TSSL2.Text = MTrafo.A.Gerät

        ' There is no else branch, so without a device string the label keeps its designer colour.
        If MTrafo.A.Gerät > "" Then
            TSSL2.BackColor = Color.LightGreen
        End If

        ' Default measurement: 1 kHz, 1 V, limits from -10 % to +10 %.
        MLMSerie.Mu.Freq = 1
        MLMSerie.Mu.Freqeh = "kHz"
        MLMSerie.Mu.Level = 1
        MLMSerie.Mu.LevelEh = "V"
        MLMSerie.Mu.Max = 10
        MLMSerie.Mu.Maxeh = "%"
        MLMSerie.Mu.Min = -10
        MLMSerie.Mu.MinEh = "%"

        ' Already True while Geraetabfragen runs below.
        Gestartet = True

        ' The current trigger source is read first, so that it can be restored after the settings
        ' are read under BUS triggering. The restored value is also stored in LMT and shown in
        ' CB2Trig.
        If MTrafo.A.Gerät.Contains("MICROTEST") = False Then
            Antwort = MCTLMMM.Abfragen(MCTLMMM.SerialPort2, "TRIG:SOUR?")
            MCTLMMM.Schreiben("TRIG:SOUR BUS")
            Geraetabfragen()
            MCTLMMM.Schreiben("TRIG:SOUR " & Antwort)
            MLMSerie.LMT.TrigSource = Antwort
            CB2Trig.Text = Antwort
        Else
            Geraetabfragen()
        End If

        ' The sweep range, step, unit, function and voltage are restored from the saved settings
        ' after the device query.
        CBsEnde.Text = My.Settings.swFEnd
        CBSAnfang.Text = My.Settings.SWFStart
        CB3Funk1.Text = My.Settings.SWFunk
        CB3Level.Text = My.Settings.swVolt
        TBSSchritt.Text = My.Settings.SWStep
        CBFEH.Text = My.Settings.swstepeh
        Gestartet = True
    End Sub

End Class
