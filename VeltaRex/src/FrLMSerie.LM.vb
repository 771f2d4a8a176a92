Imports System.Globalization
Imports System.IO.Ports

Partial Public Class FrLMSerie
    Inherits System.Windows.Forms.Form

#Region "Einstellungen LM"
    ''' <summary>
    ''' Reads the comparator's nominal value, the limits of bins 1 to MaxBin and the secondary
    ''' limits into LMT, for ToTB2 and the bin of each measurement.
    ''' </summary>
    Private Sub CompLesen()
        LMT.Nom = SelRepl(Abfragen(SerialPort2, "COMP:NOM?"))
        Dim Bins() As MLMSerie.Comperator = {LMT.B1, LMT.B2, LMT.B3, LMT.B4, LMT.B5, LMT.B6, LMT.B7, LMT.B8, LMT.B9}
        For i = 1 To Math.Min(LMT.MaxBin, 9)
            Bins(i - 1) = BinLesen("COMP:BIN" & i & "?", Bins(i - 1))
        Next
        LMT.B1 = Bins(0) : LMT.B2 = Bins(1) : LMT.B3 = Bins(2) : LMT.B4 = Bins(3) : LMT.B5 = Bins(4)
        LMT.B6 = Bins(5) : LMT.B7 = Bins(6) : LMT.B8 = Bins(7) : LMT.B9 = Bins(8)
        LMT.Sec = BinLesen("COMP:SLIM?", LMT.Sec)
    End Sub

    ''' <summary>
    ''' A bin answers "low,high"; any other answer leaves the bin as it was.
    ''' </summary>
    Private Function BinLesen(Befehl As String, Bin As MLMSerie.Comperator) As MLMSerie.Comperator
        Dim Teile() As String = Abfragen(SerialPort2, Befehl).Split(","c)
        If Teile.Length < 2 Then Return Bin
        Bin.Low = SelRepl(Teile(0)) : Bin.High = SelRepl(Teile(1))
        Bin.LowWert = MT.StringToSingle(Bin.Low) : Bin.HighWert = MT.StringToSingle(Bin.High)
        Return Bin
    End Function

    ''' <summary>
    ''' The units of the chosen function are set even while the form fills its controls, as
    ''' EineMessung reads them from A.EH1 and A.EH2.
    ''' </summary>
    Private Sub CBFunk_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBFunk.SelectedIndexChanged
        If CBFunk.SelectedIndex >= 0 Then
            A.EH1 = Einheiten(1, CBFunk.SelectedIndex) : A.EH2 = Einheiten(2, CBFunk.SelectedIndex)
        End If
        If Not Gestartet Then Exit Sub
        Schreiben("FUNC:IMP " & CBFunk.Text)
        LMT.Funk = CBFunk.Text
    End Sub

    Private Sub CBfreq_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBfreq.SelectedIndexChanged
        If Gestartet Then FrequenzSenden(CBfreq.Text)
    End Sub

    Private Sub CBfreq_KeyDown(sender As Object, e As KeyEventArgs) Handles CBfreq.KeyDown
        If Gestartet And e.KeyCode = Keys.Enter Then FrequenzSenden(CBfreq.Text)
    End Sub

    ''' <summary>
    ''' The frequency in Hz, with a prefix in the text ("1000", "1.000 k" and "1 kHz" send FREQ 1000).
    ''' </summary>
    Private Sub FrequenzSenden(Text As String)
        Dim eh As String = ""
        Dim Wert As Single = MstrToSingle(Text, eh) * EH_to_Faktor(eh & "Hz")
        LMT.Freq = Wert.ToString(CultureInfo.InvariantCulture)
        Schreiben("FREQ " & LMT.Freq)
    End Sub

    ''' <summary>
    ''' The unit of the sweep step, kept where Load restores it from.
    ''' </summary>
    Private Sub CBFEH_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBFEH.SelectedIndexChanged
        If Not Gestartet Then Exit Sub
        My.Settings.swstepeh = CBFEH.Text
        My.Settings.Save()
    End Sub

    Private Sub CBFEH_KeyDown(sender As Object, e As KeyEventArgs) Handles CBFEH.KeyDown
        If e.KeyCode = Keys.Enter Then CBFEH_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub CBLevel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBLevel.SelectedIndexChanged, CBLevelEH.SelectedIndexChanged
        If Gestartet Then LevelSenden(CBLevel.Text, CBLevelEH.Text)
    End Sub

    Private Sub CBLevel_KeyDown(sender As Object, e As KeyEventArgs) Handles CBLevel.KeyDown
        If Gestartet And e.KeyCode = Keys.Enter Then LevelSenden(CBLevel.Text, CBLevelEH.Text)
    End Sub

    ''' <summary>
    ''' The level in CBLevel in the unit of CBLevelEH ("500" and "mV" send VOLT 0.5).
    ''' </summary>
    Private Sub LevelSenden(Text As String, Einheit As String)
        Dim eh As String = ""
        LMT.LevelVal = MstrToSingle(Text, eh) * EH_to_Faktor(eh & Einheit)
        LMT.Level = LMT.LevelVal.ToString("f2")
        Schreiben("VOLT " & LMT.LevelVal.ToString(CultureInfo.InvariantCulture))
    End Sub

    Private Sub CBRange_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBRange.SelectedIndexChanged
        If Gestartet Then BereichSenden(CBRange.Text)
    End Sub

    Private Sub BereichSenden(Text As String)
        LMT.RangeAuto = Text = "AUTO"
        If LMT.RangeAuto Then
            Schreiben("FUNC:IMP:RANG:AUTO 1")
        Else
            Schreiben("FUNC:IMP:RANG:AUTO 0")
            Schreiben("FUNC:IMP:RANG " & Text)
            LMT.Range = Text
        End If
    End Sub

    Private Sub CBBias_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBBias.SelectedIndexChanged
        If Not Gestartet Then Exit Sub
        Schreiben("BIAS:STAT " & CBBias.Text)
        LMT.Bias = CBBias.Text
    End Sub

    ''' <summary>
    ''' Speed and averaging share one command, as APER? answers both ("MED,4").
    ''' </summary>
    Private Sub CBSpeed_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBSpeed.SelectedIndexChanged
        If Not Gestartet Then Exit Sub
        Schreiben("APER " & CBSpeed.Text & "," & LMT.Aver)
        LMT.Speed = CBSpeed.Text
    End Sub

    Private Sub CBDisp_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBDisp.SelectedIndexChanged
        If Not Gestartet Then Exit Sub
        Schreiben("DISP:PAGE " & CBDisp.Text)
        LMT.DISP = CBDisp.Text
    End Sub

    Private Sub CBCompMode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBCompMode.SelectedIndexChanged
        If Not Gestartet Then Exit Sub
        Schreiben("COMP:MODE " & CBCompMode.Text)
        LMT.Mode = CBCompMode.Text
    End Sub

    Private Sub CBComp_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBComp.SelectedIndexChanged
        If Not Gestartet Then Exit Sub
        Schreiben("COMP:STATE " & CBComp.Text)
        LMT.Comp = CBComp.Text
    End Sub

    Private Sub CBVM_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBVM.SelectedIndexChanged
        If Not Gestartet Then Exit Sub
        Schreiben("FETC:SMON:VAC " & CBVM.Text)
        LMT.Vm = CBVM.Text
    End Sub

    Private Sub CBIM_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBIM.SelectedIndexChanged
        If Not Gestartet Then Exit Sub
        Schreiben("FETC:SMON:IAC " & CBIM.Text)
        LMT.Im = CBIM.Text
    End Sub
#End Region

#Region "Messung LM"
    Private Sub TSBStart_Click(sender As Object, e As EventArgs) Handles TSBStart.Click
        My.Settings.Teil = TBPart.Text : My.Settings.LastAuftrag = CBBatch.Text
        My.Settings.LastFixture = CBFixture.Text : My.Settings.LastPrüfer = CBOperator.Text
        My.Settings.Save()
        MCTLMMM.Batch = ListeSpeichern(CBBatch, "Auftrag")
        MCTLMMM.Fixture = ListeSpeichern(CBFixture, "Fixture")
        MCTLMMM.Prüfer = ListeSpeichern(CBOperator, "Benutzer")

        ZZ = 0
        For i = 0 To 3 : TCH1.Series(i).Clear() : Next
        DG1.Rows.Clear()
        TSBStatus.Image = My.Resources.grün
        TSBStart.Enabled = False : TSBStop.Enabled = True
        g.UnitID = g.AtUnitID : g.ATFirmware = A.VersNr
        g.PartID = TBPart.Text : g.BatchID = CBBatch.Text : g.Benutzer = CBOperator.Text : g.FixtureID = CBFixture.Text
        ' Primary and secondary value of the function, checked against bin 1 and the secondary limits
        Takt(1).Mnemonic = CBFunk.Text : Takt(1).Eh = A.EH1 : Takt(1).Checktyp = "DIFF"
        Takt(2).Mnemonic = CBFunk.Text : Takt(2).Eh = A.EH2 : Takt(2).Checktyp = "DIFF"
        Grenzen(LMT.B1, LMT.Mode, Takt(1).MinLimit, Takt(1).MaxLimit)
        Takt(2).MinLimit = LMT.Sec.LowWert : Takt(2).MaxLimit = LMT.Sec.HighWert
        A.Aktiv = True
        If g.Registriert = -1 Then
            If A.DBAktiv Then DBauf()
        Else
            Exit Sub
        End If
        If TSBZtrigger.BackColor = Color.LightGreen Then
            If IsNumeric(tstbtcyclus.Text) Then Timer1.Interval = CInt(tstbtcyclus.Text) : Timer1.Start()
        End If
        g.Datum = Date.Now : g.Zeit = Date.Now
        g.UnitID = UnitIDKurz(g.UnitID)
        If A.DBAktiv Then
            g.AtUnitID = MCTLMMM.DB.UnitSchreiben(DatenBank.con, g)
            Takt(1).TestID = MCTLMMM.DB.TestSchreiben(DatenBank.con, Takt(1), 1, g)
            Takt(2).TestID = MCTLMMM.DB.TestSchreiben(DatenBank.con, Takt(2), 2, g)
        End If
    End Sub

    ''' <summary>
    ''' The recent list of a combo box for the INI key: the current text first, then the other
    ''' entries from last to first ("B;C;A;" for the items A, B, C with B chosen).
    ''' </summary>
    Private Function ListeSpeichern(cb As ComboBox, Schlüssel As String) As String
        Dim Liste As String = ""
        If cb.Text > "" Then Liste = cb.Text & ";"
        For n As Integer = cb.Items.Count - 1 To 0 Step -1
            If cb.Items(n) > "" And cb.Items(n) <> cb.Text Then Liste &= cb.Items(n) & ";"
        Next
        inidatei.WriteStringIni("Allgemein", Schlüssel, Liste, A.IniDatei)
        Return Liste
    End Function

    Private Sub TSBStop_Click(sender As Object, e As EventArgs) Handles TSBStop.Click
        Timer1.Enabled = False
        TSBStatus.Image = My.Resources.rot
        TSBStart.Enabled = True : TSBStop.Enabled = False
        A.Aktiv = False
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        TSBTrigger_Click(sender, e)
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' One measurement: values and units in the labels, the bin the comparator finds for the
    ''' primary value and pass/fail; during a series also a row in DG1, points in TCH1 and a line
    ''' in the results file.
    ''' </summary>
    Private Sub TSBTrigger_Click(sender As Object, e As EventArgs) Handles TSBTrigger.Click, MTrigger.Click
        Dim Zähler As Integer = A.MZähler
        EineMessung()
        ' MZähler counts only answered measurements
        If A.MZähler = Zähler Then
            LBPrim.Text = "--.---" : LBSec.Text = "--.---" : LBBin.Text = "-"
            Exit Sub
        End If
        Dim Bin As Integer = 0
        If LMT.Comp = "OFF" Or LMT.Comp = "0" Then
            Takt(1).SPass = "" : Takt(2).SPass = ""
            LBBin.Text = "-"
        Else
            Dim Bins() As MLMSerie.Comperator = {LMT.B1, LMT.B2, LMT.B3, LMT.B4, LMT.B5, LMT.B6, LMT.B7, LMT.B8, LMT.B9}
            For i = Math.Min(LMT.MaxBin, 9) To 1 Step -1
                If Urteil(Takt(1).Result, Bins(i - 1), LMT.Mode) = "PASS" Then Bin = i
            Next
            Takt(1).SPass = If(Bin > 0, "PASS", Urteil(Takt(1).Result, LMT.B1, LMT.Mode))
            ' Secondary limits count when set
            Takt(2).SPass = If(LMT.Sec.HighWert > LMT.Sec.LowWert, Urteil(Takt(2).Result, LMT.Sec, "ABS"), "PASS")
            If Takt(2).SPass <> "PASS" Then Bin = 0
            LBBin.Text = If(Bin > 0, "BIN " & Bin, "FAIL")
        End If
        LBlow.ForeColor = If(Takt(1).SPass = "LO", Color.Red, Color.Black)
        LBhigh.ForeColor = If(Takt(1).SPass = "HI", Color.Red, Color.Black)
        LBPass.ForeColor = If(Bin > 0, Color.Lime, Color.Black)
        LBPrim.BackColor = If(Bin > 0 Or Takt(1).SPass = "", Color.Black, Color.Tomato)
        LBPrim.ForeColor = If(Bin > 0 Or Takt(1).SPass = "", Color.Lime, Color.Black)
        R.Pass = If(Bin > 0, "PASS", Takt(1).SPass)
        If Not A.Aktiv Then Exit Sub

        ZZ += 1
        DG1.Rows.Add(ZZ, TBSerno.Text, Date.Now.ToLongTimeString(), Takt(1).Result, Takt(2).Result,
                     If(LBZ3.Visible, Takt(3).Result, ""), If(LBZ4.Visible, Takt(4).Result, ""), R.Pass)
        LPrim.Add(ZZ, Takt(1).Result)
        LSec.Add(ZZ, Takt(2).Result)
        If LBZ3.Visible Then LW3.Add(ZZ, Takt(3).Result) : LW4.Add(ZZ, Takt(4).Result)
        R.SerialNr = TBSerno.Text : R.Time = Date.Now
        If g.Registriert = -1 Then
            If A.DBAktiv Then DatenBank.ErgebSchreiben(True)
        End If
        If A.Schreiben Then DatSchreiben(ZZ, 2, 1)
        Drucken()
    End Sub

    ''' <summary>
    ''' "LO", "HI" or "PASS" for a value against a bin. Limits in mode PCT / Δ% are percent of
    ''' the nominal value, in DEV / ΔAbs deviations from it; LM bins take LMT.Nom, Microtest bins
    ''' their own StdWert.
    ''' </summary>
    Private Function Urteil(Wert As Double, Bin As MLMSerie.Comperator, Mode As String) As String
        Dim lo, hi As Double
        Grenzen(Bin, Mode, lo, hi)
        If Wert < lo Then Return "LO"
        If Wert > hi Then Return "HI"
        Return "PASS"
    End Function

    Private Sub Grenzen(Bin As MLMSerie.Comperator, Mode As String, ByRef lo As Double, ByRef hi As Double)
        Dim Nom As Double = If(Bin.Std > "", Bin.StdWert, MT.StringToSingle(LMT.Nom))
        lo = Bin.LowWert : hi = Bin.HighWert
        Select Case Mode
            Case "PCT", "Δ%" : lo = Nom * (1 + lo / 100) : hi = Nom * (1 + hi / 100)
            Case "DEV", "ΔAbs" : lo = Nom + lo : hi = Nom + hi
        End Select
    End Sub

    ''' <summary>
    ''' Switches writing to a results file on (choosing the file, which gets a header) and off.
    ''' </summary>
    Private Sub TSBschreiben_Click(sender As Object, e As EventArgs) Handles TSBschreiben.Click
        If TSBschreiben.BackColor = Color.LightGreen Then
            TSBschreiben.BackColor = Color.Salmon
            A.Schreiben = False
            Exit Sub
        End If
        SaveFileDialog1.Filter = "*.CSV|*.CSV"
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        A.FileName = SaveFileDialog1.FileName
        TSLfilename.Text = A.FileName
        Dim Kopf As String = "Talsavex LM Results File" & vbNewLine
        Kopf &= "Gerät: " & A.Gerät & " " & A.VersNr & vbNewLine & "Datum: " & Now.Date.ToShortDateString & vbNewLine
        Kopf &= "Result#;Serial#;Time;Pass/Fail;;001 " & CBFunk.Text & ";;;;002 " & CBFunk.Text & vbNewLine
        Kopf &= ";;;;;Minimum;Maximum;Reading;;Minimum;Maximum;Reading;;" & vbNewLine
        My.Computer.FileSystem.WriteAllText(A.FileName, Kopf, True)
        A.Schreiben = True
        TSBschreiben.BackColor = Color.LightGreen
    End Sub

    Private Sub TBSerno_KeyDown(sender As Object, e As KeyEventArgs) Handles TBSerno.KeyDown
        If MTrafo.A.AutoStart Then
            If e.KeyCode = Keys.Enter Then
                TSBTrigger_Click(sender, e)
                ' Selected, so the next scanned serial replaces this one
                TBSerno.Focus()
                TBSerno.SelectAll()
            End If
        End If
    End Sub

    Private Sub TCH1_DoubleClick(sender As Object, e As EventArgs) Handles TCH1.DoubleClick
        TCH1.ShowEditor()
    End Sub
#End Region

#Region "Microtest und Liste"
    ''' <summary>
    ''' One Microtest measurement through MTMessen: the channels switched on, judged against
    ''' LMT.B1 to B4, in DGMT1 and TCHMT1 while the series runs.
    ''' </summary>
    Private Sub TSBMTTrigger_Click(sender As Object, e As EventArgs) Handles TSBMTTrigger.Click
        Dim Antwort As String = MTMessen()
        If Antwort = "" Or Antwort = "Timeout" Then MTLBPRIM.Text = "--.---" : Exit Sub
        Dim Kanäle() As ComboBox = {MTCBFunc1, MTCBFunc2, MTCBFunc3, MTCBFunc4}
        Dim Bins() As MLMSerie.Comperator = {LMT.B1, LMT.B2, LMT.B3, LMT.B4}
        Dim Werte(3) As Object
        Dim y As Integer = 0
        R.Pass = "PASS"
        ' MTMessen fills Takt in the order of the channels switched on
        For k = 0 To 3
            If Kanäle(k).SelectedIndex > 0 Then
                y += 1
                Werte(k) = Takt(y).Result
                Takt(y).SPass = If(Bins(k).Comp = "ON", Urteil(Takt(y).Result, Bins(k), Bins(k).Mode), "PASS")
                If Takt(y).SPass <> "PASS" Then R.Pass = "FAIL"
            End If
        Next
        MTLBPass.ForeColor = If(R.Pass = "PASS", Color.Lime, Color.Black)
        MTLBBin.Text = R.Pass
        If Not A.Aktiv Then Exit Sub

        Dim n As Integer = DGMT1.Rows.Count + 1
        DGMT1.Rows.Add(n, TBMTSern.Text, Date.Now.ToLongTimeString(), Werte(0), Werte(1), Werte(2), Werte(3), R.Pass)
        Dim Linien() As Steema.TeeChart.Styles.Line = {LPrimMT, LSecMT, LW3MT, LW4MT}
        For k = 0 To 3
            If Werte(k) IsNot Nothing Then Linien(k).Add(n, Werte(k))
        Next
        R.SerialNr = TBMTSern.Text : R.Time = Date.Now
        If g.Registriert = -1 Then
            If A.DBAktiv Then DatenBank.ErgebSchreiben(True)
            If A.Schreiben Then DatSchreiben(n, y, 1)
        End If
        Drucken()
    End Sub

#End Region

#Region "Allgemein"
    Private Sub TSBSettings_Click(sender As Object, e As EventArgs) Handles TSBSettings.Click
        FREinstell.ShowDialog()
    End Sub

    ''' <summary>
    ''' Offers the serial ports of this machine.
    ''' </summary>
    Private Sub TSCPorts_Click(sender As Object, e As EventArgs) Handles TSCPorts.Click, TSCScanner.Click
        Dim Liste As ToolStripComboBox = sender
        Liste.Items.Clear()
        Liste.Items.AddRange(SerialPort.GetPortNames())
    End Sub

    ''' <summary>
    ''' The scanner of the multi-step list (MessenX, Messen) is opened on the port chosen. Mono's
    ''' ToolStripComboBox raises TextChanged only when Text is set, not on a choice from the list.
    ''' </summary>
    Private Sub TSCScanner_TextChanged(sender As Object, e As EventArgs) Handles TSCScanner.TextChanged, TSCScanner.SelectedIndexChanged
        If SPScanner Is Nothing Or TSCScanner.Text = "" Then Exit Sub
        If SPScanner.IsOpen And SPScanner.PortName = TSCScanner.Text Then Exit Sub
        SPScanner.Close()
        SPScanner.PortName = TSCScanner.Text
        Try
            SPScanner.Open()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub TSSL4_DoubleClick(sender As Object, e As EventArgs) Handles TSSL4.DoubleClick
        FRVerbindung.ShowDialog()
        TSSL4.Text = MCTLMMM.DBDatei
        TSSL4.BackColor = If(MCTLMMM.DBDatei > "" And A.DBAktiv, Color.LightGreen, Color.Red)
    End Sub

    ''' <summary>
    ''' Shows the settings in LMT on the page chosen (ToTB1 to ToTB4 for the LM pages).
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        If Not Gestartet Then Exit Sub
        Gestartet = False
        Select Case TabControl1.SelectedTab.Name
            Case "TBMEAS" : ToTB1()
            Case "TBMSetup" : ToTB2()
            Case "TPSweep" : ToTB3()
            Case "TabPage1" : ToTB4()
        End Select
        Gestartet = True
    End Sub

    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click
        My.Forms.FrList.ListBox1.Items.Clear()
    End Sub

    Private Sub TSBEnglisch_Click(sender As Object, e As EventArgs) Handles TSBEnglisch.Click
        My.Settings.Sprache = "en-GB"
        My.Settings.Save()
        LadeAusgewählteSprache()
        Application.Restart()
    End Sub

    Private Sub TSBDeutsch_Click(sender As Object, e As EventArgs) Handles TSBDeutsch.Click
        My.Settings.Sprache = "de-DE"
        My.Settings.Save()
        LadeAusgewählteSprache()
        Application.Restart()
    End Sub

    Private Sub TSBEnde_Click(sender As Object, e As EventArgs) Handles TSBEnde.Click
        Close()
    End Sub

    Private Sub FrLMSerie_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Timer1.Enabled = False
        If CP(1).Lan Then
            If CP(1).TCPClient IsNot Nothing Then MTrafo.DisConnect(CP(1))
        ElseIf SerialPort2 IsNot Nothing Then
            SerialPort2.Close()
        End If
        If SPScanner IsNot Nothing Then SPScanner.Close()
    End Sub
#End Region

End Class
