' Handles one instrument session over a serial or network link. TSBStart turns the DGLim limit
' rows into test steps in Takt (with database records when A.DBAktiv), tells the instrument to
' print its results and starts Timer2. Timer2 waits for a full result record and hands it to
' auswerten. auswerten decodes the readings and verdicts into Messwerte, fills the side grids
' through CZuweis, which grades the matching Takt step and clears A.OverallPassFail on a fail,
' then updates the counters and saves or prints. TSBStart needs DGLim filled first, which TSBLadPr
' does from an 11264-byte program dump.
Imports System.IO.Ports
Partial Public Class FRCT3010
    Inherits System.Windows.Forms.Form

        Private Sub TSBStart_Click(sender As Object, e As EventArgs) Handles TSBStart.Click

            ' These fields of g go into the unit, test and run records written through DB.
            g.UnitID = A.SerNr
            g.UnitTyp = A.Gerät
            g.FirmwareID = A.VersNr
            g.ATFirmware = A.VersNr
            g.AtUnitID = A.Gerät + A.SerNr.Replace("-", "")
            g.PartID = TBTransid.Text
            g.BatchID = CBBatch.Text
            g.FixtureID = CBFixture.Text

            If A.DBAktiv Then
                DatenBank.DBauf()

                g.AtUnitID = DB.UnitSchreiben(con, g)
            End If

            ' With no limit rows there are no steps to build, so the start ends before any command
            ' is sent and Timer2 stays off.
            If DGLim.RowCount = 0 Then
                MsgBox(MSprache.GetLingu("bittezuerst"))
                Exit Sub
            End If


            Dim Standard As Single = 0
            Dim x As Int32
            ' Row k becomes Takt(k+1), so Takt(0) is never filled here. CZuweis falls back to it
            ' when no row matches. Columns used are 1 pin, 2 mnemonic, 3 test ID, 4 standard, 5
            ' minimum, 6 maximum and 7 check type.
            For k = 0 To DGLim.RowCount - 1

                x = k + 1
                Takt(x).Mnemonic = DGLim.Item(2, k).Value
                Takt(x).Standard = DGLim.Item(4, k).Value
                Standard = Takt(x).Standard
                Takt(x).Checktyp = DGLim.Item(7, k).Value
                ' A "%" in the check type makes both limits relative to the standard. A standard
                ' of 100 with a maximum of 5 and a minimum of -5 gives 105 and 95. The minimum is
                ' added too, so a lower limit needs a negative entry.
                If InStr(DGLim.Item(7, k).Value, "%") <> 0 Then
                    Takt(x).MaxLimit = Standard + (Standard * DGLim.Item(6, k).Value / 100)
                    Takt(x).MinLimit = Standard + (Standard * DGLim.Item(5, k).Value / 100)
                Else
                    Takt(x).MaxLimit = DGLim.Item(6, k).Value
                    Takt(x).MinLimit = DGLim.Item(5, k).Value
                End If

                Takt(x).TestID = DGLim.Item(3, k).Value
                Takt(x).Eh = MT.GetEinheit(Takt(x).Mnemonic)
                Takt(x).PIN = DGLim.Item(1, k).Value

                ' The check type read from column 7 is replaced here by one derived from the
                ' limits, and a limit of exactly 0 counts as unset. Both set gives DIFF, only the
                ' minimum gives MIN, only the maximum gives MAX, and neither gives NO.
                If Takt(x).MinLimit <> 0 Then
                    If Takt(x).MaxLimit <> 0 Then
                        Takt(x).Checktyp = "DIFF"
                    Else
                        Takt(x).Checktyp = "MIN"
                    End If
                Else
                    If Takt(x).MaxLimit <> 0 Then
                        Takt(x).Checktyp = "MAX"
                    Else
                        Takt(x).Checktyp = "NO"
                    End If
                End If

                ' The ID returned by the database replaces the test ID taken from column 3.
                If A.DBAktiv Then
                    Takt(x).TestID = DB.TestSchreiben(con, Takt(x), x, g)
                End If
            Next

        g.PartID = TBTransid.Text
        g.Batch = My.Settings.LastAuftrag
            g.Benutzer = My.Settings.LastPrüfer
        g.Fixture = CBFixture.Text
        R.SerialNr = TBSerial.Text

            ' After these commands the 100 ms wait and the discard drop any reply to them, so
            ' Timer2 only sees result records.
            Schreiben("DISP:PAGE TSD") : Schreiben("TRIG:SOUR INT")
            Schreiben("RS232:PRINT ON")
            Threading.Thread.Sleep(100)
            SerialPort1.DiscardInBuffer()
            TSBStatus.Image = My.Resources.grün
            ' Set to True just before the test, so the file is always prepared.
            A.Schreiben = True 'Schalter Schreiben per MenüCheck
            If A.Schreiben Then 'Resultate in Dat
                SchreibenVorbereiten("M", DGLim.RowCount, SerialPort1.PortName)
            End If
            ' The counters start at zero on each start, so the percentages cover only this
            ' session.
            AFail = 0 : APass = 0 : Anzahl = 0 : LBAnzFail.Text = 0 : LBAnzPass.Text = 0 : LBAnzFailP.Text = 0 : LBAnzPassP.Text = 0 : LBAnz.Text = 0
            Timer2.Enabled = True : SerialPort1.ReadTimeout = 10000
        End Sub
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' One result record is 1731 bytes, so this buffer holds one with room to spare.
        Dim cs(2000) As Byte
        ' A record is taken only once all 1731 bytes are waiting. Whatever arrives beyond it is
        ' discarded with the rest of the buffer.
        If SerialPort1.BytesToRead > 1730 Then

            SerialPort1.Read(cs, 0, 1731)
            auswerten(cs)
            SerialPort1.DiscardInBuffer()
        End If
    End Sub
    Private Sub auswerten(cf() As Byte)
        Dim Adresszeiger As Int32
        Dim Adresse As Int32, AnzahlSeiten As Int32
        ' The record begins with byte 43 ("+") at offset 0 or 1. If neither byte matches, the
        ' offset stays 0.
        If cf(0) = 43 Then Adresszeiger = 0 Else If cf(1) = 43 Then Adresszeiger = 1
        Adresse = Adresszeiger
        ' The byte after the marker gives the number of sides. A value of 4 switches the grids to
        ' the four-panel layout.
        AnzahlSeiten = cf(Adresszeiger + 1)
        Dim Grid As DataGridView
        AktTaktNr = 1
        ' Starts as a pass. Any failing verdict in CZuweis sets it to 0, except the polarity
        ' verdict.
        A.OverallPassFail = 1
        For k = 0 To 4
            For y = 0 To 9
                ' Each reading type is a block of 160 bytes (40 singles), starting 10 bytes after
                ' the marker. For side k and pin y the index is n = 10k + y. With the marker at 0,
                ' side 1 pin 2 has n = 12, and its Lx value is read at 170 + 48 = 218.
                Messwerte(k, y).Turn = BitConverter.ToSingle(cf, Adresszeiger + 10)
                Messwerte(k, y).Lxs = BitConverter.ToSingle(cf, Adresszeiger + 170)
                Messwerte(k, y).Lks = BitConverter.ToSingle(cf, Adresszeiger + 330)
                Messwerte(k, y).Cxs = BitConverter.ToSingle(cf, Adresszeiger + 490)
                Messwerte(k, y).DCRs = BitConverter.ToSingle(cf, Adresszeiger + 650)
                Messwerte(k, y).LxQs = BitConverter.ToSingle(cf, Adresszeiger + 810)
                Messwerte(k, y).Rs = BitConverter.ToSingle(cf, Adresszeiger + 970)
                Messwerte(k, y).Zxs = BitConverter.ToSingle(cf, Adresszeiger + 1130)
                'PF - Pass, Fail 
                Messwerte(k, y).PFPol = Chr(cf(Adresse + 1290))
                ' The Turn verdict of pin 0 is always taken as a pass, whatever the byte says.
                If y = 0 Then Messwerte(k, y).PFTurn = 1 Else Messwerte(k, y).PFTurn = cf(Adresse + 1330)
                Messwerte(k, y).PFLx = cf(Adresse + 1370)
                Messwerte(k, y).PFLk = cf(Adresse + 1410)
                Messwerte(k, y).PFCx = cf(Adresse + 1450)
                Messwerte(k, y).PFDCR = cf(Adresse + 1490)
                Messwerte(k, y).PFXQ = cf(Adresse + 1530)
                Messwerte(k, y).PFRs = cf(Adresse + 1570)
                Messwerte(k, y).PFZx = cf(Adresse + 1610)
                Adresszeiger = Adresszeiger + 4
                Adresse = Adresse + 1
            Next
        Next


        With TLP1

            ' Four sides give a 2×2 layout with DG3A and DG4. Otherwise DG3 is used in a three-row
            ' layout with an 80/20 column split.
            If AnzahlSeiten = 4 Then
                DG3A.Visible = True : DG4.Visible = True
                .ColumnStyles(0).Width = 50 : .ColumnStyles(1).Width = 50
                .RowStyles(2).Height = 4
                .RowStyles(0).Height = 48 : .RowStyles(1).Height = 48
            Else
                .ColumnStyles(1).Width = 20
                .ColumnStyles(0).Width = 80
                DG3A.Visible = False : DG4.Visible = False
                .RowStyles(0).Height = 33.3 : .RowStyles(1).Height = 33.3
                .RowStyles(2).Height = 33.3
            End If

        End With
        ' The steps are graded against their limits first; the tester's verdicts below then
        ' decide each step's pass or fail.
        AnzeigeResult()
        ' Each side gets its own grid and its own first index into Messwerte. With more than four
        ' sides, the extra ones fall back to DG1 and keep the previous index.
        For Seite = 1 To AnzahlSeiten
            Select Case Seite
                Case 1
                    Grid = DG1
                    Adresse = 0
                Case 2
                    Grid = DG2
                    Adresse = 1
                Case 3
                    If AnzahlSeiten = 4 Then Grid = DG3A Else Grid = DG3
                    Adresse = 2
                Case 4
                    Grid = DG4
                    Adresse = 3
                Case Else
                    Grid = DG1
            End Select
            ' Rows are cut at the first pin whose side-0 Lx reading is 0. That cut is used for
            ' every side, so all grids show the same number of rows.
            Grid.RowCount = 10
            With Grid
                For y = 0 To 9
                    If Messwerte(0, y).Lxs = 0 Then .RowCount = y : Exit For
                    .Item(0, y).Value = TrPin(0, y)
                    ' The grid columns are 1 Lx, 2 Q, 3 ACR, 4 Turn, 5 Zx, 6 DCR, 7 Cx, 8 Lk and 9
                    ' polarity. A test is shown only if it is switched on, and CZuweis also skips
                    ' it when its standard is 0.
                    If Lxs.testOn = 1 Then CZuweis(Grid, Messwerte(Adresse, y).Lxs, Messwerte(Adresse, y).PFLx, 1, y, Lxs.std(Adresse, y))

                    If Lxs.qOn = 1 Then CZuweis(Grid, Messwerte(Adresse, y).LxQs, Messwerte(Adresse, y).PFXQ, 2, y, Lxs.qstd(Adresse, y))

                    If ACRxs.testOn = 1 Then CZuweis(Grid, Messwerte(Adresse, y).Rs, Messwerte(Adresse, y).PFRs, 3, y, ACRxs.std(Adresse, y))
                    If Turns.testOn = 1 Then CZuweis(Grid, Messwerte(Adresse, y).Turn, Messwerte(Adresse, y).PFTurn, 4, y, Turns.std(Adresse, y))
                    If Zxs.testOn = 1 Then CZuweis(Grid, Messwerte(Adresse, y).Zxs, Messwerte(Adresse, y).PFZx, 5, y, Zxs.std(Adresse, y))
                    If DCRxs.testOn = 1 Then CZuweis(Grid, Messwerte(Adresse, y).DCRs, Messwerte(Adresse, y).PFDCR, 6, y, DCRxs.std(Adresse, y))
                    If Cxs.testOn = 1 Then CZuweis(Grid, Messwerte(Adresse, y).Cxs, Messwerte(Adresse, y).PFCx, 7, y, Cxs.std(Adresse, y))
                    If Lks.testOn = 1 Then CZuweis(Grid, Messwerte(Adresse, y).Lks, Messwerte(Adresse, y).PFLk, 8, y, Lks.std(Adresse, y))
                    ' Polarity uses a standard of 1, so it is always shown and graded. The overall
                    ' result is saved and restored around the call, so a red polarity cell does
                    ' not fail the part.
                    Dim apf As Int32 = A.OverallPassFail
                    CZuweis(Grid, Messwerte(Adresse, y).PFPol, 1, 9, y, 1)
                    A.OverallPassFail = apf
                Next
            End With
        Next

        Anzahl += 1 : LBAnz.Text = Anzahl
        Dim Prozent As Double
        If A.OverallPassFail = 0 Then
            AFail += 1 : LBAnzFail.Text = AFail : R.Pass = "FAIL"
        Else
            APass += 1 : LBAnzPass.Text = APass : R.Pass = "PASS"
        End If

        ' Anzahl is at least 1 here. For example, 3 fails in 8 parts shows "37.50 %".
        Prozent = (AFail / Anzahl) * 100
        LBAnzFailP.Text = Prozent.ToString("f2") & " %"
        Prozent = (APass / Anzahl) * 100
        LBAnzPassP.Text = Prozent.ToString("f2") & " %"

        ' With AutoSave on, one run record is written, then one result for each of the first
        ' g.maxtest steps, all tied to R.RunID.
        If A.AutoSave Then
            If Not A.AutoIncr Then R.SerialNr = TBSerial.Text
            g.FixtureID = CBFixture.Text
            g.maxtest = DGLim.Rows.Count
            R.Time = Date.Now
            If A.DBAktiv Then
                R.RunID = DB.RunSchreiben(con, g, R)

                For TestNR As Integer = 1 To g.maxtest

                    Takt(TestNR).OC_Comp = ""
                    Takt(TestNR).SC_Comp = ""
                    Takt(TestNR).Load_Comp = ""
                    DB.ResultSchreiben(con, Takt(TestNR), TestNR, g, R, False)
                Next
            End If
        End If
        ' The result file is written whether AutoSave is on or not.
        DatSchreiben(Anzahl, DGLim.RowCount, DGLim.RowCount)

        ' The setting is compared in lower case. "none", or any value not listed, prints nothing.
        Select Case LCase(A.Autodruck)
            Case "none"
            Case "only pass" : If R.Pass = "PASS" Then Drucken()
            Case "only fail" : If R.Pass = "FAIL" Then Drucken()
            Case "pass and fail"
                Drucken()
        End Select
    End Sub
    ''' <summary>
    ''' Shows Wert in column S, row Z, and grades it by verdict X. A Standard of 0 means the test
    ''' has no setting, so the cell and the steps stay untouched.
    ''' </summary>
    Private Sub CZuweis(d As DataGridView, Wert As String, X As String, S As Integer, Z As Integer, Standard As Single)
        If Standard = 0 Then Exit Sub
        d.Item(S, Z).Value = Wert
        ' The verdict goes to the step of this side, pin and test in DGLim (Takt(0) when the test
        ' has no step: Q, Cx, polarity).
        Dim Funk() As String = {"", "Lx", "", "ACR", "Turn", "Zx", "DCR", "", "Lk", ""}
        ' DG3 counts as side index 2. The other grids count by their place in the list, and a grid
        ' not in the list gives -1, which is looked up as side 0.
        Dim Seite As Integer = If(d Is DG3, 2, Array.IndexOf({DG1, DG2, DG3A, DG4}, d))
        AktTaktNr = 0
        For Zeile = 0 To DGLim.RowCount - 1
            ' Column 0 of DGLim holds "side|pin". For example, DG2 row 2 looks for "2|3" together
            ' with the function name for column S. If several rows match, the last one wins; if
            ' none match, Takt(0) is used.
            If DGLim.Item(0, Zeile).Value = (Seite + 1) & "|" & (Z + 1) And DGLim.Item(2, Zeile).Value = Funk(S) Then AktTaktNr = Zeile + 1
        Next
        ' Numeric verdict bytes arrive as text, so byte 1 reads as "1". Only the polarity
        ' character can be "+".
        If X = "1" Or X = "+" Then
            d.Item(S, Z).Style.ForeColor = Drawing.Color.DarkGreen
            Takt(AktTaktNr).PassFail = -1 : Takt(AktTaktNr).SPass = "PASS"

        Else
            d.Item(S, Z).Style.ForeColor = Drawing.Color.DarkRed
            A.OverallPassFail = 0 : Takt(AktTaktNr).PassFail = 0 : Takt(AktTaktNr).SPass = "FAIL"
        End If
    End Sub

        ''' <summary>
        ''' Stops printing and polling, but the port stays open for later commands.
        ''' </summary>
        Private Sub TSBStop_Click(sender As Object, e As EventArgs) Handles TSBStop.Click 'Stop
            Schreiben("RS232:PRINT OFF")
            TSBStatus.Image = My.Resources.rot
            Timer2.Enabled = False
        End Sub


        ''' <summary>
        ''' Each function's status is queried. Frequency, level and limit are read only when the
        ''' status is "1", and the answers are stored in the matching Limit member.
        ''' </summary>
        Private Sub TSBTranslesen_Click(sender As Object, e As EventArgs) Handles TSBTranslesen.Click

            Dim x As String = Abfragen("TRAN:MODE?")
            With Limit.Turn
                x = "TURN"
                .Stat = Abfragen("TRAN:" & x & ":STAT?")
                If .Stat = "1" Then
                    .Freq = Abfragen("TRAN:" & x & ":FREQ?")
                    .Level = Abfragen("TRAN:" & x & ":LEVEL?")
                    .Lim = Abfragen("TRAN:" & x & ":Lim?")
                    .LimSec = Abfragen("TRAN:" & x & ":Lim?")
                End If
            End With
            With Limit.Lx
                x = "Lx"
                .Stat = Abfragen("TRAN:" & x & ":STAT?")
                If .Stat = "1" Then
                    .Freq = Abfragen("TRAN:" & x & ":FREQ?")
                    .Level = Abfragen("TRAN:" & x & ":LEVEL?")
                    .Lim = Abfragen("TRAN:" & x & ":Lim?")
                End If
            End With
            With Limit.Lk
                x = "Lk"
                .Stat = Abfragen("TRAN:" & x & ":STAT?")
                If .Stat = "1" Then
                    .Freq = Abfragen("TRAN:" & x & ":FREQ?")
                    .Level = Abfragen("TRAN:" & x & ":LEVEL?")
                    .Lim = Abfragen("TRAN:" & x & ":Lim?")
                End If
            End With

            With Limit.Zx
                x = "ZX"
                .Stat = Abfragen("TRAN:" & x & ":STAT?")
                If .Stat = "1" Then
                    .Freq = Abfragen("TRAN:" & x & ":FREQ?")
                    .Level = Abfragen("TRAN:" & x & ":LEVEL?")
                    .Lim = Abfragen("TRAN:" & x & ":Lim?")
                End If
            End With
            With Limit.Cx
                x = "CX"
                .Stat = Abfragen("TRAN:" & x & ":STAT?")
                If .Stat = "1" Then
                    .Freq = Abfragen("TRAN:" & x & ":FREQ?")
                    .Level = Abfragen("TRAN:" & x & ":LEVEL?")
                    .Lim = Abfragen("TRAN:" & x & ":Lim?")
                End If
            End With
            With Limit.ACR
                x = "ACR"
                .Stat = Abfragen("TRAN:" & x & ":STAT?")
                If .Stat = "1" Then
                    .Freq = Abfragen("TRAN:" & x & ":FREQ?")
                    .Level = Abfragen("TRAN:" & x & ":LEVEL?")
                    .Lim = Abfragen("TRAN:" & x & ":Lim?")
                End If
            End With
            With Limit.DCR
                x = "DCR"
                .Stat = Abfragen("TRAN:" & x & ":STAT?")
                If .Stat = "1" Then
                    .Freq = Abfragen("TRAN:" & x & ":FREQ?")
                    .Level = Abfragen("TRAN:" & x & ":LEVEL?")
                    .Lim = Abfragen("TRAN:" & x & ":Lim?")
                End If
            End With
            ' What was read is shown in DataGridView5, a row per function that is switched on.
            Dim Namen() As String = {"Turn", "Lx", "Lk", "Zx", "Cx", "ACR", "DCR"}
            Dim Werte() As Grenze = {Limit.Turn, Limit.Lx, Limit.Lk, Limit.Zx, Limit.Cx, Limit.ACR, Limit.DCR}
            ' Clearing first keeps repeated reads from stacking rows. The two unused columns stay
            ' empty.
            DataGridView5.Rows.Clear()
            For i = 0 To 6
                If Werte(i).Stat = "1" Then DataGridView5.Rows.Add(Namen(i), Werte(i).Stat, Werte(i).Freq, Werte(i).Level, Werte(i).Lim, Nothing, Nothing, Werte(i).LimSec)
            Next

        End Sub

        ''' <summary>
        ''' Sets up the port from CP(3). It is closed first because the port name cannot be changed
        ''' while open. A parity text not listed keeps the previous parity.
        ''' </summary>
        Private Sub portoeffnen()
            Try
                SerialPort1.Close()
                SerialPort1.PortName = CP(3).Comport
                SerialPort1.BaudRate = CP(3).Boud
                SerialPort1.StopBits = CP(3).StopBit
                SerialPort1.DataBits = CP(3).DataBit
                ' The buffer is sized to hold the whole 11264-byte program dump that TSBLadPr
                ' reads.
                SerialPort1.ReadBufferSize = 11500
                Select Case CP(3).Parity
                    Case "Non", "None" : SerialPort1.Parity = IO.Ports.Parity.None
                    Case "Odd" : SerialPort1.Parity = IO.Ports.Parity.Odd
                    Case "Even" : SerialPort1.Parity = IO.Ports.Parity.Even
                End Select
                SerialPort1.Handshake = Handshake.None
                ' If opening fails, the message is shown and Geraetabfragen is not reached.
                SerialPort1.Open()
                Geraetabfragen()

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End Sub
        Private Sub TSBLadPr_Click(sender As Object, e As EventArgs) Handles TSBLadPr.Click
            Dim bt(12000) As Byte

            Cursor.Current = Cursors.WaitCursor

        If TSCBLoad.Text = "" Then MsgBox(MSprache.GetLingu("bitteeinefilenummer")) : Exit Sub
        Dim xx As Int32 = CInt(TSCBLoad.Text.Substring(0, 2))
            TSLStatus.Text = MSprache.GetLingu("datenlesen") : Refresh()

            If CP(3).Lan = False Then SerialPort1.DiscardInBuffer()
            ' The first space-separated word of the selection is the file number, so "07 Name"
            ' loads file 7.
            Dim Datnr() = TSCBLoad.Text.Split(New Char() {" "c})
            Dim Dateinummer As Int32 = Datnr(0)
            ' The instrument gets two seconds to start sending the dump before reading begins.
            Schreiben("MMEM:load:TRS " & Dateinummer)
            Threading.Thread.Sleep(2000)
            If CP(3).Lan Then
                ' ReadBytes waits for every packet until the whole dump is in.
                Call New IO.BinaryReader(CP(3).Stream).ReadBytes(11264).CopyTo(bt, 0)
            Else
                ' This waits until the whole 11264-byte dump is in the buffer. The progress value
                ' reaches 1000 when it is complete; after ten seconds without it the load stops.
                Dim Beginn As Date = Now
                While SerialPort1.BytesToRead <= 11263
                    ' The bar shows the share received out of 1000. For example, 5632 waiting
                    ' bytes show about 500.
                    TSPLesen.Value = CInt((SerialPort1.BytesToRead / 11263) * 1000)
                    ' A timeout leaves the sub before DGLim is cleared, so the old limits stay in
                    ' place.
                    If (Now - Beginn).TotalSeconds > 10 Then TSLStatus.Text = "Timeout" : TSPLesen.Value = 0 : Exit Sub
                End While
                SerialPort1.Read(bt, 0, 11264)
            End If

            TSLStatus.Text = MSprache.GetLingu("daten") & " " & MSprache.GetLingu("auswerten") : Refresh()
            ' DGLim is emptied before Auswerten2 reads the dump, so rows from an earlier load do
            ' not remain.
            DGLim.RowCount = 0
            Auswerten2(bt)
            TSLStatus.Text = MSprache.GetLingu("daten") & " " & MSprache.GetLingu("anzeigen") : Refresh()
        AnzeigeKopf()

        Try
            ' Any error from this discard is ignored, so the load still ends with "OK".
            SerialPort1.DiscardInBuffer()
        Catch ex As Exception

        End Try
        TSLStatus.Text = "OK"
            TSPLesen.Value = 0
        g.PartID = TBTransid.Text
        Cursor.Current = Cursors.Default
    End Sub

    End Class
