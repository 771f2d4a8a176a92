' Manages a form's microtest run: it converts limit bands between absolute, delta and percent
' display modes, and it starts and stops the run. Start saves the operator's entries to settings
' and to INI history lists, loads the Takt channels with mnemonics, units and limits, then sets
' MTrafo.A.Aktiv. If the unit is registered, Start also opens the database, stores the unit and
' test records, and prepares writing on SerialPort2. Stop only clears the active flag and resets
' the buttons. Double-clicking a standard box copies the current reading into it.
Imports Steema.TeeChart
Imports MTrafodll
Imports TalsavexDBDll

Partial Public Class FrLMSerie
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rewrites Bin's LowWert and HighWert from mode AMode into mode t, both relative to StdWert,
    ''' then rebuilds the Low and High text through MT.Wandlex. Example: StdWert 200 and LowWert 190
    ''' going from "Abs" to "Δ%" gives (190-200)/200*100 = -5. When t equals AMode, no inner case
    ''' matches, so only the text is rebuilt. An unknown t leaves Bin untouched.
    ''' </summary>
    Private Function BINUMrech(ByVal nr As Integer, ByVal Bin As Comperator, ByVal t As String, ByVal AMode As String) As Comperator
        Dim s As String
        Dim a As Single

        Select Case t
            Case "Δ%"
                Select Case AMode

                    Case "Abs", "ABS"
                        ' "/" is floating-point division in VB, so a zero StdWert gives Infinity
                        ' or NaN here rather than an exception.
                        Bin.LowWert = (Bin.LowWert - Bin.StdWert) / (Bin.StdWert * 1.0F) * 100.0F
                        Bin.HighWert = (Bin.HighWert - Bin.StdWert) / (Bin.StdWert * 1.0F) * 100.0F

                    Case "ΔAbs", "ΔABS"
                        Bin.LowWert = (Bin.LowWert / (Bin.StdWert * 1.0F)) * 100.0F
                        Bin.HighWert = (Bin.HighWert / (Bin.StdWert * 1.0F)) * 100.0F
                End Select

                Bin.Low = MT.Wandlex(Bin.LowWert.ToString, "%", s, a, False)
                Bin.High = MT.Wandlex(Bin.HighWert.ToString, "%", s, a, False)

            Case "Abs", "ABS"
                Select Case AMode
                    Case "Δ%"
                        ' Percent back to absolute: with StdWert 200, a LowWert of -5 gives 200 +
                        ' 200*(-0.05) = 190.
                        Bin.LowWert = Bin.StdWert + ((Bin.StdWert * 1.0F) * (Bin.LowWert / 100.0F))
                        Bin.HighWert = Bin.StdWert + ((Bin.StdWert * 1.0F) * (Bin.HighWert / 100.0F))

                    Case "ΔAbs", "ΔABS"
                        Bin.LowWert = Bin.StdWert + (Bin.LowWert * 1.0F)
                        Bin.HighWert = Bin.StdWert + (Bin.HighWert * 1.0F)
                End Select

                Bin.Low = MT.Wandlex(Bin.LowWert.ToString, Bin.EH, s, a, False)
                Bin.High = MT.Wandlex(Bin.HighWert.ToString, Bin.EH, s, a, False)

            Case "ΔAbs", "ΔABS"
                Select Case AMode
                    Case "Abs", "ABS"
                        ' Absolute to delta is a plain offset: 190 with StdWert 200 becomes -10,
                        ' keeping the unit EH.
                        Bin.LowWert = Bin.LowWert - (Bin.StdWert * 1.0F)
                        Bin.HighWert = Bin.HighWert - (Bin.StdWert * 1.0F)

                    Case "Δ%"
                        Bin.LowWert = (Bin.StdWert * 1.0F) * (Bin.LowWert / 100.0F)
                        Bin.HighWert = (Bin.StdWert * 1.0F) * (Bin.HighWert / 100.0F)
                End Select

                Bin.Low = MT.Wandlex(Bin.LowWert.ToString, Bin.EH, s, a, False)
                Bin.High = MT.Wandlex(Bin.HighWert.ToString, Bin.EH, s, a, False)


        End Select

        Return Bin

    End Function

    ''' <summary>
    ''' The order matters here. The channels, limits and Aktiv are set before the registration
    ''' check, so an unregistered unit still shows as running, but no database or write setup
    ''' happens.
    ''' </summary>
    Private Sub TSBMTStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBMTStart.Click

        LBPrim.Enabled = True

        My.Settings.Auftrag = CBMTBatch.Text
        My.Settings.Fixture = CBMTFixture.Text
        My.Settings.Prüfer = CBMTOPer.Text
        My.Settings.Teil = TBMTPart.Text

        My.Settings.Save()



        ' Builds a history list with the current text first, then every other non-empty item from
        ' last to first, each followed by ";". Example: text "B2" and items B1,B2,B3 give
        ' "B2;B3;B1;". The same pattern repeats below for fixture and operator.
        Dim s1 As String = CBMTBatch.Text, s As String
        s = ""
        If s1 > "" Then s = s1 & ";"
        For i As Integer = (CBMTBatch.Items.Count - 1) To 0 Step -1
            If CBMTBatch.Items(i) > "" Then
                If s1 <> CBMTBatch.Items(i) Then
                    s = s & CBMTBatch.Items(i) & ";"
                End If
            End If
        Next
        WriteStringIni("Allgemein", "Auftrag", s, MTrafo.A.IniDatei)
        MCTLMMM.Batch = s

        s = ""
        s1 = CBMTFixture.Text
        If s1 > "" Then s = s1 & ";"
        For i As Integer = (CBMTFixture.Items.Count - 1) To 0 Step -1
            If CBMTFixture.Items(i) > "" Then
                If s1 <> CBMTFixture.Items(i) Then
                    s = s & CBMTFixture.Items(i) & ";"
                End If
            End If
        Next
        WriteStringIni("Allgemein", "Fixture", s, MTrafo.A.IniDatei)
        MCTLMMM.Fixture = s


        s = ""
        s1 = CBMTOPer.Text
        If s1 > "" Then s = s1 & ";"
        For i As Integer = (CBMTOPer.Items.Count - 1) To 0 Step -1
            If CBMTOPer.Items(i) > "" Then
                If s1 <> CBMTOPer.Items(i) Then
                    s = s & CBMTOPer.Items(i) & ";"
                End If
            End If
        Next
        WriteStringIni("Allgemein", "Benutzer", s, MTrafo.A.IniDatei)
        MCTLMMM.Prüfer = s


        TCHMT1.Series(0).Clear()
        TCHMT1.Series(1).Clear()
        TCHMT1.Series(2).Clear()
        TCHMT1.Series(3).Clear()

        DGMT1.Rows.Clear()


        TSBMTStatus.Image = My.Resources.grün
        TSBMTStart.Enabled = False
        TSBMTStop.Enabled = True

        MTrafo.g.UnitID = MTrafo.g.AtUnitID
        MTrafo.g.ATFirmware = MTrafo.A.VersNr
        MTrafo.g.PartID = TBMTPart.Text.ToString
        MTrafo.g.BatchID = CBMTBatch.Text.ToString
        MTrafo.g.Benutzer = CBMTOPer.Text.ToString
        MTrafo.g.FixtureID = CBMTFixture.Text.ToString

        ' Takt is indexed 1 to 4 here, matching the four chart series and the four unit labels.
        MTrafo.Takt(1).Mnemonic = MTCBFunc1.Text
        MTrafo.Takt(2).Mnemonic = MTCBFunc2.Text
        MTrafo.Takt(3).Mnemonic = MTCBFunc3.Text
        MTrafo.Takt(4).Mnemonic = MTCBFunc4.Text

        MTrafo.Takt(1).Eh = MTLBE1.Text
        MTrafo.Takt(2).Eh = MTLBE2.Text
        MTrafo.Takt(3).Eh = MTLBE3.Text
        MTrafo.Takt(4).Eh = MTLBE4.Text

        MTrafo.Takt(1).Checktyp = "DIFF"
        MTrafo.Takt(2).Checktyp = "DIFF"
        MTrafo.Takt(3).Checktyp = "DIFF"
        MTrafo.Takt(4).Checktyp = "DIFF"

        MTrafo.Takt(1).MaxLimit = LMT.B1.HighWert
        MTrafo.Takt(1).MinLimit = LMT.B1.LowWert
        MTrafo.Takt(2).MaxLimit = LMT.B2.HighWert
        MTrafo.Takt(2).MinLimit = LMT.B2.LowWert
        MTrafo.Takt(3).MaxLimit = LMT.B3.HighWert
        MTrafo.Takt(3).MinLimit = LMT.B3.LowWert
        MTrafo.Takt(4).MaxLimit = LMT.B4.HighWert
        MTrafo.Takt(4).MinLimit = LMT.B4.LowWert

        MTrafo.A.Aktiv = True

        ' Any Registriert value other than -1 ends the handler here, after the run has already
        ' been marked active.
        If MTrafo.g.Registriert <> -1 Then Exit Sub

        If MTrafo.A.DBAktiv Then DBauf()

        TSSL4.BackColor = Color.LightGreen


        MTrafo.g.Datum = DateTime.Now
        MTrafo.g.Zeit = DateTime.Now
        ' UnitID was copied from AtUnitID above and is shortened only now, just before the unit
        ' record is written.
        MTrafo.g.UnitID = UnitIDKurz(MTrafo.g.UnitID)
        If MTrafo.A.DBAktiv Then

            ' The unit must be stored first, because the returned AtUnitID goes into g, and g is
            ' then passed to each TestSchreiben call.
            MTrafo.g.AtUnitID = DB.UnitSchreiben(con, MTrafo.g)

            MTrafo.Takt(1).TestID = DB.TestSchreiben(con, MTrafo.Takt(1), 1, MTrafo.g) 'Primärwicklung
            MTrafo.Takt(2).TestID = DB.TestSchreiben(con, MTrafo.Takt(2), 2, MTrafo.g) 'SekundärWicklung

            ' Channels 3 and 4 get test records only when Anzahl exceeds 2; otherwise their TestID
            ' stays unchanged.
            If MTrafo.g.Anzahl > 2 Then
                MTrafo.Takt(3).TestID = DB.TestSchreiben(con, MTrafo.Takt(3), 3, MTrafo.g) 'Z3 Wicklung
                MTrafo.Takt(4).TestID = DB.TestSchreiben(con, MTrafo.Takt(4), 4, MTrafo.g) 'Z4 Wicklung
            End If
        End If


        MTrafo.A.Schreiben = True

        If MTrafo.A.Schreiben Then
            s = MCTLMMM.SerialPort2.PortName
            SchreibenVorbereiten("M", 4, s)
        End If

    End Sub

    ''' <summary>
    ''' Only the flag and the buttons change; the chart, the grid and any open connection stay as
    ''' they are.
    ''' </summary>
    Private Sub TSBMTStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBMTStop.Click
        TSBMTStatus.Image = My.Resources.rot
        TSBMTStart.Enabled = True
        TSBMTStop.Enabled = False
        MTrafo.A.Aktiv = False
    End Sub

    Private Sub CBBatch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBBatch.SelectedIndexChanged

    End Sub

    Private Sub TBStd1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBStd1.DoubleClick, TBSTD2.DoubleClick, TBStd3.DoubleClick, TBSTD4.DoubleClick


        ' sender is Object, so .name is resolved at run time, and the case strings must match the
        ' control names exactly, including their capitalization.
        Select Case sender.name

            Case "TBStd1"

                ' The reading is copied with its unit label appended, and only when it is numeric,
                ' so placeholder text never reaches the standard box.
                If IsNumeric(MTLBPRIM.Text) Then TBStd1.Text = MTLBPRIM.Text & MTLBE1.Text

            Case "TBSTD2"

                If IsNumeric(MTLBSEC.Text) Then TBSTD2.Text = MTLBSEC.Text & MTLBE2.Text

            Case "TBStd3"

                If IsNumeric(MTLBZ3.Text) Then TBStd3.Text = MTLBZ3.Text & MTLBE3.Text

            Case "TBSTD4"

                If IsNumeric(MTLBZ4.Text) Then TBSTD4.Text = MTLBZ4.Text & MTLBE4.Text

        End Select

    End Sub


End Class
