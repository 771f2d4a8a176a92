Partial Public Class FrLMSerie
    Inherits System.Windows.Forms.Form

#Region "Microtest"
    'Änderung Werte
    Private Sub CBComp1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBComp1.SelectedIndexChanged, CBComp2.SelectedIndexChanged, CBComp3.SelectedIndexChanged, CBComp4.SelectedIndexChanged
        If Not Gestartet Then Exit Sub
        ' The channel number is the seventh character of the sender's name, so
        ' "CBComp3".Substring(6, 1) gives "3". Renaming these boxes breaks the dispatch.
        Select Case CInt(sender.name.substring(6, 1))
            ' SetComp gets the mode, standard, low, high and comparator texts of one channel. Its
            ' result replaces that channel's comparator in LMT.
            Case 1 : LMT.B1 = SetComp(1, LMT.B1, CBMode1.Text, TBStd1.Text, TBLo1.Text, TBHi1.Text, CBComp1.Text)
            Case 2 : LMT.B2 = SetComp(2, LMT.B2, CBMode2.Text, TBSTD2.Text, TBLo2.Text, TBHi2.Text, CBComp2.Text)

            Case 3 : LMT.B3 = SetComp(3, LMT.B3, CBMode3.Text, TBStd3.Text, TBLo3.Text, TBHi3.Text, CBComp3.Text)
            Case 4 : LMT.B4 = SetComp(4, LMT.B4, CBMode4.Text, TBSTD4.Text, TBLo4.Text, TBHi4.Text, CBComp4.Text)

        End Select
    End Sub
    Private Sub CBMTSpeed_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBMTSpeed.SelectedIndexChanged
        ' The measuring-time command goes to the meter before the text is stored, and it is sent
        ' whether or not Gestartet is set.
        MCTLMMM.Schreiben(":MEAS:TIME " & CBMTSpeed.Text)
        LMT.Speed = CBMTSpeed.Text
    End Sub
    Private Sub CBMTLevel_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBMTLevel.SelectedIndexChanged
        LMT.LevelVal = SetLevel(CBMTLevel.Text)
    End Sub

    Private Sub CBMTFREQ_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBMTFREQ.SelectedIndexChanged
        LMT.FreqVal = SetFrequenz(CBMTFREQ.Text)
    End Sub
    Private Sub CBMTDisp_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBMTDisp.SelectedIndexChanged
        LMT.DISP = SetDisp(CBMTDisp.Text)
    End Sub
    Private Sub MTCBFunc1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MTCBFunc4.SelectedIndexChanged, MTCBFunc3.SelectedIndexChanged, MTCBFunc2.SelectedIndexChanged, MTCBFunc1.SelectedIndexChanged
        If Gestartet Then
            Dim s As String
            ' One command carries all four functions in box order, whichever box changed, for
            ' example ":MEAS:PARA A,B,C,D". The meter therefore always gets the full set.
            s = ":MEAS:PARA "
            s = s & MTCBFunc1.Text & ","
            s = s & MTCBFunc2.Text & ","
            s = s & MTCBFunc3.Text & ","
            s = s & MTCBFunc4.Text
            MCTLMMM.Schreiben(s)
        End If

        ' Units are refreshed even when not started, so the unit labels follow the selected
        ' functions. The start handler later copies these labels into Takt.
        LMT.B1.EH = MT.GetEinheit(MTCBFunc1.Text)
        MTLBE1.Text = LMT.B1.EH
        LMT.B2.EH = MT.GetEinheit(MTCBFunc2.Text)
        MTLBE2.Text = LMT.B2.EH
        LMT.B3.EH = MT.GetEinheit(MTCBFunc3.Text)
        MTLBE3.Text = LMT.B3.EH
        LMT.B4.EH = MT.GetEinheit(MTCBFunc4.Text)
        MTLBE4.Text = LMT.B4.EH

    End Sub
    Private Sub CBMTFREQ_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CBMTFREQ.KeyDown
        ' Enter hands the typed text to SetFrequenz, so a value that is not in the list can be
        ' applied without a selection change.
        If e.KeyCode = Keys.Enter Then SetFrequenz(sender.text)
    End Sub
    Private Sub CBMTLevel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CBMTLevel.KeyDown
        ' Enter hands the typed level text to SetLevel, just as the frequency box does.
        If e.KeyCode = Keys.Enter Then SetLevel(sender.text)
    End Sub



    Private Sub CBMode1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBMode1.SelectedIndexChanged, CBMode4.SelectedIndexChanged, CBMode3.SelectedIndexChanged, CBMode2.SelectedIndexChanged
        If Gestartet Then
            Dim bin As MLMSerie.Comperator
            Dim myCB As ComboBox
            ' The dispatch matches the full control name exactly, so "CBMode1" through "CBMode4"
            ' must keep these names.
            Select Case sender.name
                Case "CBMode1"
                    ' bin holds the channel's comparator as it is before conversion. BINUMrech
                    ' gets the new mode text plus the old mode still stored in LMT.B1.Mode.
                    bin = LMT.B1
                    myCB = CBMode1
                    LMT.B1 = BINUMrech(1, bin, myCB.Text, LMT.B1.Mode)
                    ' The boxes show the formatted Low and High strings that BINUMrech built, not
                    ' the raw numbers.
                    TBHi1.Text = LMT.B1.High : TBLo1.Text = LMT.B1.Low
                    ' SetComp gets the converted numeric limits and the stored comparator text
                    ' together with the new mode.
                    SetComp(1, bin, myCB.Text, LMT.B1.StdWert, LMT.B1.LowWert, LMT.B1.HighWert, LMT.B1.Comp)
                    ' The mode is stored only after the conversion. Storing it first would make
                    ' BINUMrech see equal old and new modes, and the limits would not be
                    ' recalculated.
                    LMT.B1.Mode = myCB.Text
                Case "CBMode2"
                    bin = LMT.B2
                    myCB = CBMode2
                    LMT.B2 = BINUMrech(2, bin, myCB.Text, LMT.B2.Mode)
                    TBHi2.Text = LMT.B2.High : TBLo2.Text = LMT.B2.Low
                    SetComp(2, bin, myCB.Text, LMT.B2.StdWert, LMT.B2.LowWert, LMT.B2.HighWert, LMT.B2.Comp)
                    LMT.B2.Mode = myCB.Text
                Case "CBMode3"
                    bin = LMT.B3
                    myCB = CBMode3
                    LMT.B3 = BINUMrech(3, bin, myCB.Text, LMT.B3.Mode)
                    TBHi3.Text = LMT.B3.High : TBLo3.Text = LMT.B3.Low
                    SetComp(3, bin, myCB.Text, LMT.B3.StdWert, LMT.B3.LowWert, LMT.B3.HighWert, LMT.B3.Comp)
                    LMT.B3.Mode = myCB.Text
                Case "CBMode4"
                    bin = LMT.B4
                    myCB = CBMode4
                    LMT.B4 = BINUMrech(4, bin, myCB.Text, LMT.B4.Mode)
                    TBHi4.Text = LMT.B4.High : TBLo4.Text = LMT.B4.Low
                    SetComp(4, bin, myCB.Text, LMT.B4.StdWert, LMT.B4.LowWert, LMT.B4.HighWert, LMT.B4.Comp)
                    LMT.B4.Mode = myCB.Text


            End Select
        End If
    End Sub


    ''' <summary>
    ''' Converts LowWert and HighWert from mode AMode into target mode t, always relative to
    ''' StdWert, then rebuilds the Low and High display strings through MT.Wandlex. When AMode
    ''' equals t, no arithmetic runs but the strings are still rebuilt. A target text that matches
    ''' no case returns Bin unchanged. The percent conversions need a non-zero StdWert.
    ''' </summary>
    Private Function BINUMrech(ByVal nr As Integer, ByVal Bin As MLMSerie.Comperator, ByVal t As String, ByVal AMode As String) As MLMSerie.Comperator
        ' ABS, Δ%, ΔAbs Mode
        Dim Einh As String = "", dig As Single = 0
        Select Case t
            Case "Δ%" 'ΔProzent
                Select Case AMode 'Absoluter Wert des Limits
                    Case "Δ%" 'von , nach rechnen
                    Case "ABS", "Abs"
                        ' Absolute to percent: with StdWert 100 and LowWert 95, (95 - 100) / 100 *
                        ' 100 gives -5. A HighWert of 110 becomes 10.
                        Bin.LowWert = ((Bin.LowWert - Bin.StdWert) / Bin.StdWert) * 100
                        Bin.HighWert = ((Bin.HighWert - Bin.StdWert) / Bin.StdWert) * 100
                    Case "ΔAbs", "ΔABS" ' Umrechnung von ΔAbs nach ΔProzent
                        ' Delta-absolute to percent: with StdWert 100, a delta of -5 becomes -5 /
                        ' 100 * 100 = -5 percent.
                        Bin.LowWert = (Bin.LowWert / Bin.StdWert) * 100
                        Bin.HighWert = (Bin.HighWert / Bin.StdWert) * 100
                End Select
                ' Percent limits are formatted with "%" as their unit, while the other modes use
                ' the channel unit Bin.EH. Einh and dig are fresh locals for each call.
                Bin.Low = MT.Wandlex(Bin.LowWert.ToString(), "%", Einh, dig, False)
                Bin.High = MT.Wandlex(Bin.HighWert.ToString(), "%", Einh, dig, False)

            Case "ABS", "Abs" ' Absolut
                Select Case AMode 'Absoluter Wert des Limits
                    Case "Δ%" ' von ProzentWert auf Absolutewert
                        ' Percent to absolute: with StdWert 100 and -5 percent, 100 + (100 * -5) /
                        ' 100 gives 95.
                        Bin.LowWert = Bin.StdWert + ((Bin.StdWert * Bin.LowWert) / 100)
                        Bin.HighWert = Bin.StdWert + ((Bin.StdWert * Bin.HighWert) / 100)
                    Case "ΔAbs", "ΔABS" 'Δ Abs
                        ' Delta-absolute to absolute adds the delta to the standard, so 100 + (-5)
                        ' gives 95.
                        Bin.LowWert = Bin.StdWert + Bin.LowWert
                        Bin.HighWert = Bin.StdWert + Bin.HighWert
                End Select
                Bin.Low = MT.Wandlex(Bin.LowWert.ToString(), Bin.EH, Einh, dig, False)
                Bin.High = MT.Wandlex(Bin.HighWert.ToString(), Bin.EH, Einh, dig, False)

            Case "ΔAbs" ' Δ Absolut
                Select Case AMode 'Absoluter Wert des Limits
                    Case "Abs", "ABS" 'Von
                        ' Absolute to delta-absolute subtracts the standard, so 95 - 100 gives -5.
                        Bin.LowWert = Bin.LowWert - Bin.StdWert
                        Bin.HighWert = Bin.HighWert - Bin.StdWert
                    Case "Δ%"
                        ' Percent to delta-absolute: with StdWert 100, -5 percent gives (100 * -5)
                        ' / 100 = -5.
                        Bin.LowWert = (Bin.StdWert * Bin.LowWert) / 100
                        Bin.HighWert = (Bin.StdWert * Bin.HighWert) / 100
                End Select
                Bin.Low = MT.Wandlex(Bin.LowWert.ToString(), Bin.EH, Einh, dig, False)
                Bin.High = MT.Wandlex(Bin.HighWert.ToString(), Bin.EH, Einh, dig, False)
        End Select

        Return Bin
    End Function
#End Region
#Region "Messung"
    Private Sub TSBMTStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBMTStart.Click
        LBPrim.Enabled = True
        ' The current batch, fixture, operator and part are saved to the user settings before
        ' anything else happens at start.
        My.Settings.Auftrag = CBMTBatch.Text : My.Settings.Fixture = CBMTFixture.Text
        My.Settings.Prüfer = CBMTOPer.Text : My.Settings.Teil = TBMTPart.Text
        My.Settings.Save()

        Dim opts As String = CBMTBatch.Text, stp As String = ""
        ' Builds a semicolon list with the current text first, then the other non-empty items in
        ' reverse item order, leaving out the current text. Items A, B, C with text B give
        ' "B;C;A;".
        If opts > "" Then stp = opts & ";" 'Vorauswahl an die erste Stelle
        For n As Int32 = CBMTBatch.Items.Count - 1 To 0 Step -1
            If CBMTBatch.Items(n) > "" Then
                If opts <> CBMTBatch.Items(n) Then stp += CBMTBatch.Items(n) & ";"
            End If
        Next
        ' The batch list goes to key "Auftrag" in section "Allgemein" of the ini file and is also
        ' handed to MCTLMMM.Batch.
        inidatei.WriteStringIni("Allgemein", "Auftrag", stp, A.IniDatei)
        MCTLMMM.Batch = stp
        ' The fixture list is built the same way, goes to key "Fixture", and is handed to
        ' MCTLMMM.Fixture.
        stp = "" : opts = CBMTFixture.Text
        If opts > "" Then stp = opts & ";" 'Vorauswahl an die erste Stelle
        For n As Int32 = CBMTFixture.Items.Count - 1 To 0 Step -1
            If CBMTFixture.Items(n) > "" Then
                If opts <> CBMTFixture.Items(n) Then stp += CBMTFixture.Items(n) & ";"
            End If
        Next
        inidatei.WriteStringIni("Allgemein", "Fixture", stp, A.IniDatei)
        MCTLMMM.Fixture = stp
        ' The operator list is built the same way, goes to key "Benutzer", and is handed to
        ' MCTLMMM.Prüfer.
        stp = "" : opts = CBMTOPer.Text
        If opts > "" Then stp = opts & ";" 'Vorauswahl an die erste Stelle
        For n As Int32 = CBMTOPer.Items.Count - 1 To 0 Step -1
            If CBMTOPer.Items(n) > "" Then
                If opts <> CBMTOPer.Items(n) Then stp += CBMTOPer.Items(n) & ";"
            End If
        Next
        inidatei.WriteStringIni("Allgemein", "Benutzer", stp, A.IniDatei)
        MCTLMMM.Prüfer = stp

        ' Series 0 to 3 are cleared, so the chart must contain at least four series.
        TCHMT1.Series(0).Clear() : TCHMT1.Series(1).Clear()
        TCHMT1.Series(2).Clear() : TCHMT1.Series(3).Clear()

        DGMT1.Rows.Clear()
        TSBMTStatus.Image = My.Resources.grün
        ' Start stays disabled until Stop is pressed, which prevents a second start over a running
        ' one.
        TSBMTStart.Enabled = False : TSBMTStop.Enabled = True
        g.UnitID = g.AtUnitID : g.ATFirmware = A.VersNr
        ' Part, batch, operator and fixture are copied as plain strings into g for the database
        ' writes below.
        g.PartID = TBMTPart.Text : g.BatchID = CBMTBatch.Text : g.Benutzer = CBMTOPer.Text : g.FixtureID = CBMTFixture.Text

        ' Takt slots 1 to 4 match channels 1 to 4, and each takes the function text as its
        ' mnemonic.
        Takt(1).Mnemonic = MTCBFunc1.Text
        Takt(2).Mnemonic = MTCBFunc2.Text
        Takt(3).Mnemonic = MTCBFunc3.Text
        Takt(4).Mnemonic = MTCBFunc4.Text

        Takt(1).Eh = MTLBE1.Text
        Takt(2).Eh = MTLBE2.Text
        Takt(3).Eh = MTLBE3.Text
        Takt(4).Eh = MTLBE4.Text

        'Grenzwerte bestimmen 
        Takt(1).Checktyp = "DIFF"
        ' All four channels are checked as "DIFF".
        Takt(2).Checktyp = "DIFF"
        Takt(3).Checktyp = "DIFF"
        Takt(4).Checktyp = "DIFF"

        ' The limits are the numeric HighWert and LowWert in whatever mode the channel is in.
        ' After a switch to Δ%, for example, Takt gets -5 and 10 rather than 95 and 110.
        Takt(1).MaxLimit = LMT.B1.HighWert
        Takt(1).MinLimit = LMT.B1.LowWert
        Takt(2).MaxLimit = LMT.B2.HighWert
        Takt(2).MinLimit = LMT.B2.LowWert
        Takt(3).MaxLimit = LMT.B3.HighWert
        Takt(3).MinLimit = LMT.B3.LowWert
        Takt(4).MaxLimit = LMT.B4.HighWert
        Takt(4).MinLimit = LMT.B4.LowWert

        ' A.Aktiv is already true before the registration check, so the early exit below leaves
        ' the form marked active with its buttons switched.
        A.Aktiv = True
        ' The rest runs only when g.Registriert equals -1. Otherwise the method ends here, without
        ' database, timer or write preparation.
        If g.Registriert = -1 Then
            If A.DBAktiv Then DBauf()
            TSSL4.BackColor = Color.LightGreen
        Else
            Exit Sub
        End If
        ' Cyclic triggering starts only when TSBMTZtrigger is green and the cycle text is numeric.
        ' The text is used as the timer interval in milliseconds.
        If TSBMTZtrigger.BackColor = Color.LightGreen Then
            If IsNumeric(tstbMTtcyclus.Text) Then Timer2.Interval = CType(tstbMTtcyclus.Text, Integer) : Timer2.Start()
        End If
        ' Date and time are both taken from the same moment, so a unit's date and time fields
        ' agree.
        g.Datum = System.DateTime.Now : g.Zeit = System.DateTime.Now
        g.UnitID = UnitIDKurz(g.UnitID)
        If A.DBAktiv Then
            ' The unit row is written first, and its returned id replaces g.AtUnitID before the
            ' test rows are written with that g.
            g.AtUnitID = MCTLMMM.DB.UnitSchreiben(DatenBank.con, g)
            Takt(1).TestID = MCTLMMM.DB.TestSchreiben(DatenBank.con, Takt(1), 1, g)
            Takt(2).TestID = MCTLMMM.DB.TestSchreiben(DatenBank.con, Takt(2), 2, g)
            'Temperature nur einmal Schreiben
            If g.Anzahl > 2 Then
                Takt(3).TestID = MCTLMMM.DB.TestSchreiben(DatenBank.con, Takt(3), 3, g)
                Takt(4).TestID = MCTLMMM.DB.TestSchreiben(DatenBank.con, Takt(4), 4, g)
            End If
        End If
        ' The flag is set right before the check, so the write preparation always runs once this
        ' point is reached. It uses mode "M", count 4 and the name of SerialPort2.
        A.Schreiben = True
        If A.Schreiben Then
            SchreibenVorbereiten("M", 4, MCTLMMM.SerialPort2.PortName)
        End If
    End Sub
    Private Sub TSBMTStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBMTStop.Click
        ' Stop switches the status image and the buttons, ends the cyclic trigger and clears A.Aktiv.
        Timer2.Enabled = False
        TSBMTStatus.Image = My.Resources.rot
        TSBMTStart.Enabled = True : TSBMTStop.Enabled = False
        A.Aktiv = False
    End Sub
    Private Sub CBBatch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBBatch.SelectedIndexChanged

    End Sub

    Private Sub CB2Alc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB2Alc.CheckedChanged
        ' After the command is sent, the meter is queried again and the caption is set from its
        ' answer rather than from the check state.
        If CB2Alc.Checked Then MCTLMMM.Schreiben("AMPL:ALC 1") Else MCTLMMM.Schreiben("AMPL:ALC 0")
        Dim ant As String = MCTLMMM.Abfragen(MCTLMMM.SerialPort2, "AMPL:ALC?")
        If ant = "1" Then CB2Alc.Text = "ON" Else CB2Alc.Text = "OFF"
    End Sub

    Private Sub TB2Nom_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB2Nom.TextChanged

    End Sub
    Private Sub TBBIN1Low_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBBIN1Low.TextChanged

    End Sub

    Private Sub TSBLaden_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSBLaden.ButtonClick

    End Sub

    Private Sub TSBStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBStatus.Click

    End Sub
    Private Sub TSBZtrigger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBZtrigger.Click
        ' The button's back color is its on/off state. Green means on, gray means off.
        If TSBZtrigger.BackColor = Color.LightGreen Then
            TSBZtrigger.BackColor = Color.LightGray
        Else
            TSBZtrigger.BackColor = Color.LightGreen
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking a standard box copies that channel's current reading with its unit, but only
    ''' when the reading is numeric. Channel 1 uses MTLBPRIM, channel 2 MTLBSEC, channel 3 MTLBZ3
    ''' and channel 4 MTLBZ4.
    ''' </summary>
    Private Sub TBStd1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBStd1.DoubleClick, TBSTD2.DoubleClick, TBSTD4.DoubleClick, TBStd3.DoubleClick
        Select Case sender.name
            Case "TBStd1" : If IsNumeric(MTLBPRIM.Text) Then TBStd1.Text = MTLBPRIM.Text & MTLBE1.Text
            Case "TBSTD2" : If IsNumeric(MTLBSEC.Text) Then TBSTD2.Text = MTLBSEC.Text & MTLBE2.Text
            Case "TBStd3" : If IsNumeric(MTLBZ3.Text) Then TBStd3.Text = MTLBZ3.Text & MTLBE3.Text
            Case "TBSTD4" : If IsNumeric(MTLBZ4.Text) Then TBSTD4.Text = MTLBZ4.Text & MTLBE4.Text
        End Select
    End Sub

    Private Sub TCHMT1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TCHMT1.Click, TCH1.Click, TCH2.Click

    End Sub

    Private Sub FrLMSerie_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

    End Sub

    Private Sub TSBMTZtrigger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBMTZtrigger.Click
        ' Green here is what the start handler checks before it starts Timer2.
        If TSBMTZtrigger.BackColor = Color.LightGreen Then
            TSBMTZtrigger.BackColor = Color.LightGray
        Else
            TSBMTZtrigger.BackColor = Color.LightGreen
        End If
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' The timer is paused while the trigger handler runs, so ticks do not pile up during a
        ' slow measurement. If the handler throws, the timer stays disabled.
        Timer2.Enabled = False
        TSBMTTrigger_Click(sender, e)
        Timer2.Enabled = True
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged

    End Sub
    Private Sub TCHMT1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TCHMT1.DoubleClick

        ' Double-clicking the chart opens the TeeChart editor at run time.
        TCHMT1.ShowEditor()
    End Sub

    Private Sub TSCPrint_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSCPrint.SelectedIndexChanged
        ' The list order must match these indices. Index -1, meaning no selection, leaves
        ' A.Autodruck unchanged.
        Select Case TSCPrint.SelectedIndex
            Case 0 : A.Autodruck = "only pass"
            Case 1 : A.Autodruck = "only fail"
            Case 2 : A.Autodruck = "pass and fail"
            Case 3 : A.Autodruck = "none"
        End Select
    End Sub


    Private Sub TimerMulti_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerMulti.Tick
        ' Every tick calls the trigger handler directly, with no pause around the call.
        TSB4Trigger_Click(sender, e)
    End Sub

    Private Sub TSBMultizycl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSBMultizycl.Click
        ' Toggled the same way as the other trigger buttons, with its back color as the state.
        If TSBMultizycl.BackColor = Color.LightGreen Then
            TSBMultizycl.BackColor = Color.LightGray
        Else
            TSBMultizycl.BackColor = Color.LightGreen
        End If
    End Sub


    Private Sub LBMeas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LBMeas.Click
        'Diffwertbildung starten

        TSBTrigger_Click(sender, e)
        ' After the trigger, the primary reading becomes the nominal value both in the text box
        ' and in LMT.Nom, and the primary unit label is copied into the unit box.
        TB2Nom.Text = LBPrim.Text : LMT.Nom = TB2Nom.Text : CB2Einheit.Text = LBE1.Text

    End Sub
    Private Sub TBFile_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBFile.TextChanged

    End Sub

    Private Sub TableLayoutPanel6_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles TableLayoutPanel6.Paint, TableLayoutPanel5.Paint

    End Sub


#End Region
End Class
