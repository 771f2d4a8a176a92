' Reads the meter's settings over its serial link into the controls of two tabs and into MMT,
' sends changes made in those controls back as command strings, and takes single readings. lesen
' queries each setting through Abfragen and ends with LimitLesen, which turns the limit replies
' into the Takt(1) pass window and fills and enables the limit boxes. The gestartet flag is False
' while controls are filled, so handlers that check it do not send the values straight back.
' TSB2Trigger_Click judges each reading against that window and, when A.Aktiv is set, adds it to
' the table, the chart, the database and the result file.
Option Explicit On

Imports MTrafodll
Imports TalsavexDBDll

Partial Public Class FrMMSerie
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads every setting in a fixed order and then the limits, with gestartet False until the
    ''' last step.
    ''' </summary>
    Private Sub lesen()
        gestartet = False
        SerialPort1.ReadTimeout = 500
        Dim werte As String
        Dim Teile() As String
        werte = Abfragen("CALC:LIM:STAT?")
        ' Only this first reply is checked for "Timeout"; leaving here keeps gestartet False, so
        ' the guarded handlers stay inactive until a later read succeeds.
        If werte = "Timeout" Then Exit Sub
        ' CDbl throws on a non-numeric reply; "1" shows ON and any other number OFF.
        If CDbl(werte) = 1 Then
            CBComp.Text = "ON"
        Else
            CBComp.Text = "OFF"
        End If
        ' The second tab mirrors the first; if this raises CBComp_SelectedIndexChanged, it exits
        ' because gestartet is False.
        CB2comp.Text = CBComp.Text
        MMT.Comp = CBComp.Text
        werte = Abfragen("TRIGger:SOUR?")
        CBTrig.Text = werte
        CB4Trig.Text = werte
        MMT.TrigSource = werte
        TBAver.Text = Abfragen(":CALC:AVER?")
        MMT.TAverage = TBAver.Text
        TB4Delay.Text = Abfragen(":TRIG:DEL?")
        MMT.TrigDelay = TB4Delay.Text
        ' TBTrdel is filled from MMT.TrigDelay, so it shows the same reply as TB4Delay.
        TBTrdel.Text = MMT.TrigDelay
        CBTrigEdge.Text = Abfragen(":HAND:EDGE?")
        MMT.TrigEdge = CBTrigEdge.Text
        CBHandler.Text = Abfragen(":HAND:MODE?")
        MMT.Handler = CBHandler.Text
        TBPulswidth.Text = Abfragen(":HAND:PULS?")
        MMT.PulseWidth = TBPulswidth.Text
        TBStation.Text = Abfragen(":HAND:STAT?")
        MMT.Stats = TBStation.Text
        MMT.RangeAuto = Abfragen(":SENS:RES:RANG:AUTO?")
        ' Only the reply "1" counts as auto range; anything else leads to the query for the fixed
        ' range.
        If MMT.RangeAuto = "1" Then
            CB4Range.Text = "AUTO"
            CBRange.Text = "AUTO"

        Else
            MMT.Range = Abfragen(":SENS:RES:RANG?")
            ' The range reply is in exponent form. For example "1.00000E+3" splits into 1 and "+3"
            ' and becomes "1k". An exponent not listed below leaves MMT.Range as the raw reply. A
            ' reply without "E" has no Teile(1) and throws.
            Teile = MMT.Range.Split("E")
            Dim zahl As Single = SelRepl(Teile(0))
            Dim potenz As String = Teile(1)
            Select Case potenz
                Case "-3"
                    ' "##0" rounds to a whole number, so "100.000E-3" becomes "100m".
                    MMT.Range = Format(zahl, "##0") & "m"
                Case "+0"
                    MMT.Range = Format(zahl, "##0")
                Case "+3"
                    MMT.Range = Format(zahl, "##0") & "k"
                Case "+6"
                    MMT.Range = Format(zahl, "##0") & "M"
            End Select
            CB4Range.Text = MMT.Range
            CBRange.Text = MMT.Range
        End If
        CB4Speed.Text = Abfragen(":SAMP:RATE?")
        CBSpeed.Text = CB4Speed.Text
        MMT.Speed = CBSpeed.Text
        ' MMT.Stats, set from the handler station reply above, is replaced here with the
        ' statistics state.
        MMT.Stats = Abfragen(":CALC:STAT:STAT?")
        CB4Stats.Text = MMT.Stats
        CBLoad.Text = Abfragen(":CORR:LOAD?")
        CB2Short.Text = Abfragen(":CORR:SHORT?")
        ' The limits are read last, while gestartet is still False, so filling their boxes sends
        ' nothing.
        LimitLesen()
        gestartet = True
    End Sub
    ''' <summary>
    ''' Reads the upper, nominal and lower limits, the mode and the percentages, derives HighWert
    ''' and LowWert, sets the Takt(1) window, fills both tabs and enables the boxes that the mode
    ''' uses.
    ''' </summary>
    Private Sub LimitLesen()
        Dim Ohmwert As Single
        Dim Antwort As String = ""
        Dim einheit As String = ""
        Dim Prozente() As String

        MMT.High = SelRepl(Abfragen(":CALC:LIM:UPP?"))
        MMT.Nom = SelRepl(Abfragen(":CALC:LIM:NOM?"))
        MMT.Low = SelRepl(Abfragen(":CALC:LIM:LOW?"))
        MMT.Mode = Abfragen("CALC:LIM:MODE?")
        MMT.NomWert = MMT.Nom
        Antwort = Abfragen(":CALC:LIM:PERC?")
        ' The reply is "high,low"; a reply without a comma throws at Prozente(1).
        Prozente = Antwort.Split(",")
        MMT.LowPerc = SelRepl(Prozente(1))
        MMT.HighPerc = SelRepl(Prozente(0))
        If MMT.Mode = "%" Then
            ' In % mode, nominal 100 and a high percentage of 5 give HighWert 105.
            MMT.HighWert = MMT.NomWert + (MMT.NomWert * MMT.HighPerc / 100)
        Else
            MMT.HighWert = MMT.High
        End If
        CB2Mode.Text = MMT.Mode
        If MMT.Mode = "%" Then
            ' The low percentage is added like the high one, so a reply of -5 with nominal 100
            ' gives LowWert 95.
            MMT.LowWert = MMT.NomWert + (MMT.NomWert * MMT.LowPerc / 100)
        Else
            MMT.LowWert = MMT.Low
        End If
        ' The limits a reading is judged by (TSB2Trigger), as TSB2Start sets them.
        Takt(1).MaxLimit = If(MMT.Mode = "HL", MMT.NomWert + MMT.HighWert, MMT.HighWert)
        ' In HL mode the limits are offsets from nominal, so nominal 100, high 2 and low -2 give
        ' the window 98 to 102; in the other modes HighWert and LowWert are used as they stand.
        Takt(1).MinLimit = If(MMT.Mode = "HL", MMT.NomWert + MMT.LowWert, MMT.LowWert)
        TBNom.Text = MT.Wandle(MMT.Nom, ".R", Takt(0).WEh, Takt(0).WFaktor)
        TB4Nom.Text = TBNom.Text

        ' The percentages stay in these boxes only in % mode; the HL and ABS cases below overwrite
        ' them.
        TBMaxAbw.Text = MMT.HighPerc.ToString & " %"
        TBMinAbw.Text = MMT.LowPerc.ToString & " %"
        TBMinWert.Text = MT.Wandle(MMT.LowWert, ".R", einheit, Ohmwert)
        TB4MinWert.Text = TBMinWert.Text
        TBMaxWert.Text = MT.Wandle(MMT.HighWert, ".R", einheit, Ohmwert)
        TB4MaxWert.Text = TBMaxWert.Text
        CBMode.Text = CB2Mode.Text
        MMT.Mode = CB2Mode.Text

        ' A mode other than these three leaves the enabled states and the deviation boxes as they
        ' were.
        Select Case MMT.Mode
            Case "HL"
                TBMinWert.Enabled = False
                TB4MinWert.Enabled = False
                TBMaxWert.Enabled = False
                TB4MaxWert.Enabled = False
                TBMinAbw.Enabled = True
                TBMaxAbw.Enabled = True
                TB4MaxAbw.Enabled = True
                TB4MinAbw.Enabled = True
                ' In HL the deviation boxes show the offsets, and the value boxes show nominal
                ' plus offset rounded to 5 places, so nominal 100 and HighWert 2 show 102.
                TBMinAbw.Text = MMT.LowWert
                TBMaxAbw.Text = MMT.HighWert
                TB4MinAbw.Text = MMT.LowWert
                TB4MaxAbw.Text = MMT.HighWert
                TBMaxWert.Text = DRound(CDbl(MMT.Nom) + MMT.HighWert, 5)
                TBMinWert.Text = DRound(CDbl(MMT.Nom) + MMT.LowWert, 5)
                TB4MinWert.Text = TBMinWert.Text
                TB4MaxWert.Text = TBMaxWert.Text
                LB4MaxDev.Text = "Ω"
                LB4MinDev.Text = "Ω"
                LBMinEh.Text = "Ω"
                LBMaxEh.Text = "Ω"

            ' Only the percentage boxes can be edited here; the second tab copies the percentages
            ' shown on the first.
            Case "%"
                TBMaxAbw.Enabled = True
                TBMinAbw.Enabled = True
                TBMinWert.Enabled = False
                TBMaxWert.Enabled = False
                TB4MinWert.Enabled = False
                TB4MaxWert.Enabled = False
                TB4MaxAbw.Text = TBMaxAbw.Text
                TB4MinAbw.Text = TBMinAbw.Text
                LB4MaxDev.Text = "%"
                LB4MinDev.Text = "%"
                LBMinEh.Text = "%"
                LBMaxEh.Text = "%"


            Case "ABS"
                TBMaxAbw.Enabled = False
                TBMinAbw.Enabled = False
                TBMinWert.Enabled = True
                TBMaxWert.Enabled = True
                TB4MinWert.Enabled = True
                TB4MaxWert.Enabled = True
                TB4MaxAbw.Enabled = False
                TB4MinAbw.Enabled = False
                ' In ABS the deviations are worked back from the absolute limits, so HighWert 105
                ' and nominal 100 show 5, rounded to 3 places.
                TB4MaxAbw.Text = DRound(MMT.HighWert - MMT.NomWert, 3)
                TB4MinAbw.Text = DRound(MMT.LowWert - MMT.NomWert, 3)
                TBMaxAbw.Text = TB4MaxAbw.Text
                TBMinAbw.Text = TB4MinAbw.Text
                LB4MaxDev.Text = "Ω"
                LB4MinDev.Text = "Ω"
                LBMinEh.Text = "Ω"
                LBMaxEh.Text = "Ω"

        End Select
    End Sub
    ''' <summary>
    ''' Each key release sends the whole text if it is numeric, so typing "16" sends 1 and then 16;
    ''' there is no gestartet check.
    ''' </summary>
    Private Sub TBAver_KeyUp(sender As Object, e As System.EventArgs) Handles TBAver.KeyUp
        If IsNumeric(sender.Text) Then Schreiben(":CALC:AVER " & sender.text)

    End Sub
    ''' <summary>
    ''' Handler settings are sent on every selection change, with no gestartet check.
    ''' </summary>
    Private Sub CBTrigEdge_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles CBTrigEdge.SelectedIndexChanged
        Schreiben(":HAND:EDGE " & sender.text)
    End Sub
    Private Sub CBHandler_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles CBHandler.SelectedIndexChanged
        Schreiben(":HAND:MODE " & sender.text)
    End Sub
    Private Sub TBPulswidth_KeyUp(sender As Object, e As System.EventArgs) Handles TBPulswidth.KeyUp
        If IsNumeric(sender.Text) Then Schreiben(":HAND:PULS " & sender.text)

    End Sub
    ''' <summary>
    ''' With no gestartet check, setting TBStation in lesen also sends that value back to the meter.
    ''' </summary>
    Private Sub TBStation_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBStation.TextChanged
        If IsNumeric(sender.Text) Then Schreiben(":HAND:STAT " & sender.text)
    End Sub
    ''' <summary>
    ''' Switches the meter to its measurement page, takes one reading and judges it against the
    ''' Takt(1) window that LimitLesen set. When A.Aktiv is set, it also logs the reading to the
    ''' table, chart, database and file.
    ''' </summary>
    Private Sub TSB2Trigger_Click(sender As Object, e As System.EventArgs) Handles TSB2Trigger.Click
        Dim Ohmwert As Single
        Dim zahl As Integer
        Schreiben("DISP:PAGE MEAS")
        Dim h As String = ""
        ' With commas removed, only ";" separates the primary value from an optional second value.
        Dim messwert As String = EineMessung(h).Replace(",", "")
        If messwert = "Timeout" Then
            LBPrim.Text = "--.---"
            LBTemp.Text = "--.--"
        Else
            Dim teile() As String = messwert.Split(";")
            ' g.maxtest counts the results of this reading: 1, or 2 when a second value came back.
            g.maxtest = 1
            If teile.Length > 1 Then
                LBTemp.Text = SelRepl(teile(1))
                ' The second value is stored in Takt(2) and is always marked PASS; CSng throws if
                ' it is not numeric.
                Takt(2).Result = CSng(LBTemp.Text)
                Takt(2).SPass = "PASS"
                messwert = teile(0)
                g.maxtest = 2
            End If
            messwert = SelRepl(messwert)
            ' Laufnr grows by one for each reading that did not time out.
            Laufnr += 1
            Dim einheit As String = ""
            TSSL2.Text = Date.Now
            LBPrim.Text = MT.Wandle(messwert, "Ω", einheit, Ohmwert)
            MMT.R = messwert
            Takt(1).Result = messwert
            ' A reading equal to a limit counts as PASS: with MaxLimit 102, 102 passes and 102.1
            ' is HI.
            If Takt(1).Result > Takt(1).MaxLimit Then  ' Oberer Grenzwert wird überschritten
                Takt(1).SPass = "HI"
            ElseIf Takt(1).Result < Takt(1).MinLimit Then  'Unterer Grenzwert wird unterschritten
                Takt(1).SPass = "LO"
            Else                                   ' Gutteil
                Takt(1).SPass = "PASS"
            End If
            LBEh.Text = einheit
            If A.Aktiv Then ' Messung soll in Messwerttabelle eingetragen werden
                ' The new row is the last one; zahl is its index, and column 0 gets its 1-based
                ' number.
                DG1.RowCount += 1
                zahl = DG1.RowCount - 1 'letzte Zeilennummer 
                DG1.Item(0, zahl).Value = DG1.RowCount
                DG1.Item(1, zahl).Value = TB2SN.Text
                DG1.Item(2, zahl).Value = Date.Now
                DG1.Item(3, zahl).Value = messwert
                DG1.Item(4, zahl).Value = LBTemp.Text
                DG1.Item(5, zahl).Value = Takt(1).SPass
                ZZ += 1                            ' Zeilenpointer fortschreiben
            End If

            ' "IN" is coloured like "PASS", although this method sets only HI, LO or PASS.
            Select Case Takt(1).SPass

                Case "HI"
                    LBLow.ForeColor = Color.Black
                    LBHigh.ForeColor = Color.Red
                    LBPass.ForeColor = Color.Black
                    LBPrim.BackColor = Color.Tomato
                    LBPrim.ForeColor = Color.Black
                Case "LO"
                    LBLow.ForeColor = Color.Red
                    LBHigh.ForeColor = Color.Black
                    LBPass.ForeColor = Color.Black
                    LBPrim.BackColor = Color.Tomato
                    LBPrim.ForeColor = Color.Black
                Case "IN", "PASS"
                    LBLow.ForeColor = Color.Black
                    LBHigh.ForeColor = Color.Black
                    LBPass.ForeColor = Color.Lime
                    LBPrim.BackColor = Color.Black
                    LBPrim.ForeColor = Color.Lime
            End Select
            ' R.Pass is set for every reading, whether or not A.Aktiv is set.
            R.Pass = Takt(1).SPass
            If A.Aktiv Then ' Archivierung 
                ' Both series are keyed by the OLE Automation date of this moment; temperature is
                ' added only when a second value came back.
                LResistor.Add(Date.Now.ToOADate(), MMT.R)
                If teile.Length > 1 Then
                    Ltemp.Add(Date.Now.ToOADate(), CDbl(SelRepl(teile(1))))
                End If
                ' The left axis spans 90% to 110% of series 0, so values from 95 to 105 give 85.5
                ' to 115.5.
                TCH2.Axes.Left.SetMinMax(TCH2.Series(0).YValues.Minimum * 0.9, TCH2.Series(0).YValues.Maximum * 1.1)
                Rd.dateTime = DG1.Item(2, zahl).Value
                R.Time = Rd.dateTime
                Rd.Reading = messwert
                ' These fields do not apply to this measurement and are cleared before the record
                ' is written.
                Takt(1).Load_Comp = ""
                Takt(1).OC_Comp = ""
                Takt(1).Pol = ""
                Takt(1).SPolPass = ""
                Takt(1).SC_Comp = ""
                Takt(1).TestStatus = "0000"
                R.SerialNr = DG1.Item(1, zahl).Value
                ' A new database record is written only when none exists yet and the database is
                ' active. DatSchreiben adds the row to the result file while writing is on (A.Schreiben:
                ' set by the start or by TSBSchreiben, which also name the file).
                If g.Registriert = -1 Then ' Datensatz existiert noch nicht
                    If A.DBAktiv Then DatenBank.ErgebSchreiben(True) 'Dann speichern (Neuer Datensatz "True")
                End If
                If A.Schreiben Then DatSchreiben(ZZ, 2, 1)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Sends and stores the statistics state, with no gestartet check.
    ''' </summary>
    Private Sub CB4Stats_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CB4Stats.SelectedIndexChanged
        Schreiben(":CALC:STAT:STAT " & sender.text)
        MMT.Stats = sender.Text
    End Sub

    ''' <summary>
    ''' The menu item's text is used as the display page name.
    ''' </summary>
    Private Sub MX_Click(sender As Object, e As EventArgs) Handles MMEAS.Click, MSTAT.Click, MMSET.Click, MUCORR.Click, MSYST.Click
        If Not gestartet Then Exit Sub
        Schreiben("DISP:PAGE " & sender.text)
    End Sub

    ''' <summary>
    ''' Short and load share this handler: each sends its selection with the setter of the query
    ''' lesen reads it with, and AdjShort holds whichever was chosen last.
    ''' </summary>
    Private Sub CB2Short_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CB2Short.SelectedIndexChanged, CBLoad.SelectedIndexChanged
        If Not gestartet Then Exit Sub
        Schreiben(If(sender Is CBLoad, ":CORR:LOAD ", ":CORR:SHORT ") & sender.text)
        MMT.AdjShort = sender.text
    End Sub

    ''' <summary>
    ''' Enter stores the field in the settings according to the control's name; any other key does
    ''' nothing.
    ''' </summary>
    Private Sub TBPart_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TBPart.KeyDown, CBbatch.KeyDown, CBOper.KeyDown, CBFixture.KeyDown
        If Not gestartet Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            Select Case sender.name
                Case "TBPart" : My.Settings.Teil = TBPart.Text
                Case "CBbatch" : My.Settings.Auftrag = Me.CBbatch.Text
                Case "CBFixture" : My.Settings.Fixture = Me.CBFixture.Text
                Case "CBOper" : My.Settings.Prüfer = Me.CBOper.Text
                Case Else : MsgBox(GetLingu("nichtvorhanden"))
            End Select
            ' The settings are saved on each Enter, so the value is kept across restarts.
            My.Settings.Save()
        End If

    End Sub

    Private Sub DatenbankverbindungToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DatenbankverbindungToolStripMenuItem.Click
        ' After the dialog closes, the status label shows the database file from MCTLMMM.
        FRVerbindung.ShowDialog()
        TSSL2.Text = MCTLMMM.DBDatei
    End Sub

    ''' <summary>
    ''' Both comparator combos send the same command; the guard keeps lesen from echoing the value
    ''' back.
    ''' </summary>
    Private Sub CBComp_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBComp.SelectedIndexChanged, CB2comp.SelectedIndexChanged
        If Not gestartet Then Exit Sub
        Schreiben("CALC:LIM:STAT " & sender.text)
        MMT.Comp = sender.Text

    End Sub

    Private Sub CBTrig_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBTrig.SelectedIndexChanged, CB4Trig.SelectedIndexChanged
        If Not gestartet Then Exit Sub
        Schreiben(":TRIG:SOUR " & sender.text)
        MMT.TrigSource = sender.text
    End Sub

    ''' <summary>
    ''' The limit mode on either tab is sent to the meter; the limits are then read back, which
    ''' also enables the boxes that the mode uses.
    ''' </summary>
    Private Sub CBMode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBMode.SelectedIndexChanged, CB2Mode.SelectedIndexChanged
        If Not gestartet Then Exit Sub
        Schreiben("CALC:LIM:MODE " & sender.text)
        ' The limits are read with gestartet False, so filling CBMode and CB2Mode does not send
        ' the mode again.
        gestartet = False
        LimitLesen()
        gestartet = True
    End Sub

    ''' <summary>
    ''' Enter sends a limit as typed, with the setter of the query LimitLesen reads it with, and
    ''' reads the limits back. The deviations are the percentages "high,low" in % mode and the
    ''' meter's low and high limits (offsets from nominal) in HL mode.
    ''' </summary>
    Private Sub TBNom_KeyDown(sender As Object, e As KeyEventArgs) Handles TBNom.KeyDown, TB4Nom.KeyDown, TBMinWert.KeyDown, TB4MinWert.KeyDown, TBMaxWert.KeyDown, TB4MaxWert.KeyDown, TBMinAbw.KeyDown, TB4MinAbw.KeyDown, TBMaxAbw.KeyDown, TB4MaxAbw.KeyDown
        If Not gestartet Then Exit Sub
        ' Keys other than Return and non-numeric text are ignored.
        If e.KeyCode <> Keys.Return OrElse Not IsNumeric(sender.Text) Then Exit Sub
        Select Case sender.Name
            Case "TBNom", "TB4Nom" : Schreiben(":CALC:LIM:NOM " & sender.Text)
            Case "TBMinWert", "TB4MinWert" : Schreiben(":CALC:LIM:LOW " & sender.Text)
            Case "TBMaxWert", "TB4MaxWert" : Schreiben(":CALC:LIM:UPP " & sender.Text)
            Case "TBMinAbw", "TB4MinAbw"
                ' In % mode the current high percentage is kept: HighPerc 5 and a typed -3 send
                ' ":CALC:LIM:PERC 5,-3".
                If MMT.Mode = "%" Then Schreiben(":CALC:LIM:PERC " & MMT.HighPerc & "," & sender.Text) Else Schreiben(":CALC:LIM:LOW " & sender.Text)
            Case "TBMaxAbw", "TB4MaxAbw"
                ' In % mode the current low percentage is kept as the second field.
                If MMT.Mode = "%" Then Schreiben(":CALC:LIM:PERC " & sender.Text & "," & MMT.LowPerc) Else Schreiben(":CALC:LIM:UPP " & sender.Text)
        End Select
        gestartet = False
        LimitLesen()
        gestartet = True
    End Sub

    ''' <summary>
    ''' A limit typed on one tab shows on the other one too.
    ''' </summary>
    Private Sub TBNom_TextChanged(sender As Object, e As EventArgs) Handles TBNom.TextChanged, TBMinWert.TextChanged, TBMinAbw.TextChanged, TB4MinAbw.TextChanged
        ' Only these four boxes are handled here; the max boxes, TB4Nom and TB4MinWert reach the
        ' other tab only through LimitLesen.
        Select Case sender.Name
            Case "TBNom" : TB4Nom.Text = TBNom.Text
            Case "TBMinWert" : TB4MinWert.Text = TBMinWert.Text
            Case "TBMinAbw" : TB4MinAbw.Text = TBMinAbw.Text
            Case "TB4MinAbw" : TBMinAbw.Text = TB4MinAbw.Text
        End Select
    End Sub

    Private Sub TB2SN_KeyDown(sender As Object, e As KeyEventArgs) Handles TB2SN.KeyDown
        ' In AutoStart mode, Enter in the serial number box takes a reading and selects the box
        ' for the next entry.
        If MTrafo.A.AutoStart Then
            If e.KeyCode = Keys.Enter Then
                TSB2Trigger_Click(sender, e)
                TB2SN.Focus()
                TB2SN.SelectAll()
            End If
        End If
    End Sub

    Private Sub CBFixture_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBFixture.SelectedIndexChanged
        If Not gestartet Then Exit Sub
        ' The last fixture is saved on each selection, but only after start.
        My.Settings.LastFixture = CBFixture.Text
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Loads the setup kept in the meter's memory slot chosen in FrSave and reads the settings again.
    ''' </summary>
    Private Sub TSBLgerät_Click(sender As Object, e As EventArgs) Handles TSBLgerät.Click
        My.Forms.FrSave.ShowDialog()
        ' A slot number of 0 or less does nothing; after loading, lesen refreshes every control.
        If A.recNr > 0 Then
            Schreiben(":SYST:LOAD " & A.recNr.ToString())
            lesen()
        End If
    End Sub

    Private Sub TSBEnglisch_Click(sender As Object, e As EventArgs) Handles TSBEnglisch.Click
        My.Settings.Sprache = "en-GB"
        ' The language is saved before Application.Restart, so the new process starts with it.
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

    ''' <summary>
    ''' Opening the scanner's port list fills it with the ports this computer has.
    ''' </summary>
    Private Sub TSCScanner_Click(sender As Object, e As EventArgs) Handles TSCScanner.Click
        TSCScanner.Items.Clear()
        ' The list is rebuilt on each click, so ports added since the last click appear, always
        ' after "--".
        TSCScanner.Items.Add("--")
        TSCScanner.Items.AddRange(IO.Ports.SerialPort.GetPortNames())
    End Sub

    Private Sub TCH2_DoubleClick(sender As Object, e As EventArgs) Handles TCH2.DoubleClick, DToolStripMenuItem.Click
        ' Double-clicking the chart (or its menu) opens the TeeChart editor at run time.
        TCH2.ShowEditor()
    End Sub

End Class
