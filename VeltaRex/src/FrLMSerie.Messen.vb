Imports System.Threading
Imports MTrafodll.MTrafo
Imports MTrafodll
Imports TalsavexDBDll.KDB
Imports System.Drawing.Printing

Partial Public Class FrLMSerie
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Builds the mask file name from MTrafo.A.MK3Path and MTrafo.g.PartID with extension MK3 and
    ''' hands it to Lesmaske together with the event args, which does the drawing; a PartID of T1
    ''' gives T1.MK3 in that folder.
    ''' </summary>
    Private Sub PrintDoc_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Adjust the units of measurement for the graphics object to millimeters.
        e.Graphics.PageUnit = GraphicsUnit.Millimeter
        Dim Pfad As String
        Pfad = MTrafo.A.MK3Path & "\" & MTrafo.g.PartID & ".MK3"
        ' Without a mask file for the part nothing is drawn and the page stays blank.
        If My.Computer.FileSystem.FileExists(Pfad) Then
            Lesmaske(Pfad, e)
        End If
        ' The document always ends after this single page.
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Sends *TRG, waits 50 ms and reads :FETC?, then splits the comma list and walks the four
    ''' MTCBFunc slots in order, each enabled slot taking the next field; with slots 1 and 3 on,
    ''' field 0 goes to MTLBPRIM and Takt(1), field 1 to MTLBZ3 and Takt(2). Returns the raw answer
    ''' string.
    ''' </summary>
    Private Function MTMessen() As String
        Dim EW As String
        Dim W As String = ""
        Dim Teile() As String
        Dim y As Integer
        Dim timeout As Integer
        Dim d As Single
        Dim e1 As String = ""
        Dim e2 As String = ""
        d = 0
        ' Only in serial mode: the port must be open, stale bytes are drained so the next read
        ' gets the new answer, and the read timeout is raised to 2000 ms and restored at the end.
        If CP(1).Lan = False Then
            If SerialPort2.IsOpen = False Then
                ' Returns Nothing without sending a trigger.
                MsgBox("Schnittestelle ist geschlossen") : Exit Function
            End If
            ' Buffer leeren
            If SerialPort2.BytesToRead > 0 Then W = SerialPort2.ReadExisting()
            ' Timeout auf 2 Sekunden setzen, speichern
            timeout = SerialPort2.ReadTimeout
            SerialPort2.ReadTimeout = 2000
            'eS Muss ein trigger vorgeschatet werden;
        End If


        Schreiben("*TRG")
        Thread.Sleep(50)

        ' The answer must hold at least as many comma-separated fields as there are enabled slots,
        ' because each enabled slot reads Teile(y). No answer, or a timeout, is returned as it is.
        EW = Abfragen(SerialPort2, ":FETC?")
        If EW = "" Or EW = "Timeout" Then
            If CP(1).Lan = False Then SerialPort2.ReadTimeout = timeout
            Return EW
        End If

        Teile = EW.Split(",")
        y = 0   'Index in MT bezieht sich übertragen Werte
        ' Prmär
        If MTCBFunc1.SelectedIndex > 0 Then
            ' Each field is passed through SelRepl before it is stored, and Takt is filled from
            ' index 1 in the order the fields are consumed.
            Teile(y) = SelRepl(Teile(y))
            MTrafo.Takt(y + 1).Result = Teile(y)
            MTLBPRIM.Text = MT.Wandlex(Teile(y), MLMSerie.LMT.B1.EH, e1, d, True)
            MTLBE1.Text = e1
            y += 1
        Else
            MTLBPRIM.Text = ""
            MTLBE1.Text = ""
        End If
        ' m2
        If MTCBFunc2.SelectedIndex > 0 Then
            Teile(y) = SelRepl(Teile(y))
            MTrafo.Takt(y + 1).Result = Teile(y)
            MTLBSEC.Text = MT.Wandlex(Teile(y), MLMSerie.LMT.B2.EH, e2, d, True)
            MTLBE2.Text = e2
            y += 1
        Else
            MTLBSEC.Text = ""
            MTLBE2.Text = ""
        End If
        'm3
        If MTCBFunc3.SelectedIndex > 0 Then
            Teile(y) = SelRepl(Teile(y))
            MTrafo.Takt(y + 1).Result = Teile(y)
            MTLBZ3.Text = MT.Wandlex(Teile(y), MLMSerie.LMT.B3.EH, e2, d, True)
            MTLBE3.Text = e2
            y += 1
        Else
            MTLBZ3.Text = ""
            MTLBE3.Text = ""
        End If
        'm4
        If MTCBFunc4.SelectedIndex > 0 Then
            Teile(y) = SelRepl(Teile(y))
            MTrafo.Takt(y + 1).Result = Teile(y)
            MTLBZ4.Text = MT.Wandlex(Teile(y), MLMSerie.LMT.B4.EH, e2, d, True)
            MTLBE4.Text = e2
            y += 1
        Else
            MTLBZ4.Text = ""
            MTLBE4.Text = ""
        End If

        ' Timeout auf voreingestellten Wert 
        If CP(1).Lan = False Then
            SerialPort2.ReadTimeout = timeout
        End If
        ' Callers get the unformatted meter answer, not the label texts.
        MTMessen = EW
    End Function

    ''' <summary>
    ''' Triggers one measurement with the command sequence chosen by MLMSerie.LMT.Gerät, increments
    ''' MTrafo.A.MZähler, splits the answer into up to four values for the labels and Takt(1) to
    ''' Takt(4), and for an LM1020 text also reads the monitor voltage and current; in that case the
    ''' returned string is the last monitor answer rather than the measurement.
    ''' </summary>
    Private Function EineMessung() As String 'wandelt die Daten für die aktuelle Messfunktion in der Maske 
        'Liest die Messdaten in einen Messobjekt ein
        'Führt eine einzelne Messung durch
        '1. Trigger
        '2.nächste abfragen
        Dim x As Integer
        Dim EW As String
        Dim W As String = ""
        Dim Teile() As String
        Dim y As Integer
        Dim timeout As Integer 'speichert aktuellen Wert für timeout
        Dim Tk As Single
        Dim d As Single
        Dim e1 As String = ""
        Dim e2 As String = ""
        Tk = 0 : d = 0
        If CP(1).Lan = False Then
            If SerialPort2.IsOpen = False Then
                MsgBox("Schnittestelle ist geschlossen") : Exit Function
            End If


            ' Buffer leeren
            If SerialPort2.BytesToRead > 0 Then W = SerialPort2.ReadExisting()
            ' Timeout auf 2 Sekunden setzen, speichern
            timeout = SerialPort2.ReadTimeout
            SerialPort2.ReadTimeout = 2000
        End If
        ' Each family of device codes needs its own trigger and fetch sequence; all of them leave
        ' the answer in EW.
        Select Case MLMSerie.LMT.Gerät

            Case 1010, 1011, 1013, 1014, 1015
                '    *TRG
                '    Power-On Value (no measurement data) 9.91000E+37,9.91000E+37(LM1014 30)
                '    Normal Value 1.4016E-09,84.000E-03 (Lm1014 OPEN-S)
                Thread.Sleep(200)
                ' Here the trigger itself is sent as a query, so its answer is the measurement,
                ' after a 200 ms pause.
                EW = Abfragen(SerialPort2, "*TRG")
            ' Sets bus triggering, then sends TRIG twice before fetching.
            Case 1020, 1021
                ' Einstellung des Triggermodes
                Schreiben("TRIG:SOUR BUS")
                ' STellt das Triggersystem scharf
                Schreiben("TRIG")
                ' Löst den Meßvorgang aus
                Schreiben("TRIG")
                EW = Abfragen(SerialPort2, "FETC?")
            Case 1030, 3010
                If MLMSerie.LMT.DISP = "" Then
                End If
                Schreiben("TRIG")
                EW = Abfragen(SerialPort2, "FETC?")

            Case 1050, 1051
                ' Einstellung des Triggermodes
                Schreiben("TRIG:SOUR BUS")
                Schreiben("*TRG")
                ' Das TRIG Signal wird an der Rückseite des Messgerätes herausgegeben.
                ' Einstellung 8260 Hz Ausgangsfrequenz war benötigt, sonst ca. 13 sec.
                Thread.Sleep(50)
                EW = Abfragen(SerialPort2, "FETC?")


            ' A single :TRIG? query both triggers and returns the values.
            Case 6366, 6630
                EW = Abfragen(SerialPort2, ":TRIG?")
                'Microtest
            Case Else
                MsgBox("Gerät:  " & MLMSerie.LMT.Gerät & " nicht bekannt")
        End Select
        ' A timeout, or no answer at all (an unknown device code, a failed TCP query), is returned
        ' before MZähler is incremented, so the counter only counts answered measurements.
        If EW = "" Or EW = "Timeout" Then EineMessung = EW : Exit Function
        MTrafo.A.MZähler += 1
        W = MTrafo.A.MZähler & ";" & TimeOfDay.ToLongTimeString() & ";"

        'aus EW  auftrennen übertragen in Labels übertragen
        Teile = EW.Split(",")
        ' Teile(0) always goes to LBPrim and Takt(1), using the units in MTrafo.A.EH1 and Tk as
        ' fourth argument.
        y = 0 'Index für Trafo Takt
        'Anzeige der Ergebnisse in die Labels 
        ' Prmär
        x = 1
        W = SelRepl(Teile(y))
        MTrafo.Takt(x).Result = W
        LBPrim.Text = MT.Wandlex(W, MTrafo.A.EH1, e1, Tk, True)
        LBE1.Text = e1
        ' The second value is used only when the answer has at least two fields; otherwise LBSec
        ' keeps its previous text.
        If Teile.Length > x Then
            W = SelRepl(Teile(x))
            MTrafo.Takt(x + 1).Result = W
            LBSec.Text = MT.Wandlex(W, MTrafo.A.EH2, e2, d, True)
            LBE2.Text = e2
        End If
        ' m3 m4
        If Teile.Length > 3 Then
            W = SelRepl(Teile(2))
            MTrafo.Takt(3).Result = W
            LBZ3.Text = MT.Wandlex(W, MTrafo.A.EH3, e2, d, True)
            W = SelRepl(Teile(3))
            MTrafo.Takt(4).Result = W
            LBZ4.Text = MT.Wandlex(W, MTrafo.A.EH4, e2, d, True)
            ' Wert zuordnen
            x = x + 1
            W &= LBPrim.Text & ";" & LBSec.Text
            W &= LBZ3.Text & ";" & LBZ4.Text & vbNewLine          ' zugleich Zeilenumbruch

        End If
        ' MTrafo.A.Gerät is matched as text here, unlike the numeric MLMSerie.LMT.Gerät used to
        ' pick the trigger sequence.
        If MTrafo.A.Gerät.Contains("LM1010") Then
            LBVMon.Text = "-"
            LBIMon.Text = "-"
        ElseIf MTrafo.A.Gerät.Contains("LM1020") Then
            'REMOTE:CHANnel 2
            '        1. Open_S Diskriminator
            '         FETC:SMON:VAC?
            '         0.6367 0.6505
            EW = Abfragen(SerialPort2, "FETC:SMON:VAC?")
            ' On a timeout the monitor label keeps its previous text.
            If EW <> "Timeout" Then LBVMon.Text = SelRepl(EW)
            EW = Abfragen(SerialPort2, "FETC:SMON:IAC?")
            If EW <> "Timeout" Then LBIMon.Text = SelRepl(EW)

        End If


        ' Timeout auf voreingestellten Wert 
        If CP(1).Lan = False Then
            SerialPort2.ReadTimeout = timeout
        End If

        EineMessung = EW
    End Function

    ''' <summary>
    ''' Maps OFF and ON to 0 and 1 in the combo text itself, sends the value to the meter and stores
    ''' it in CorrS; ON becomes "CORR:SHORT:STAT 1", other texts are sent unchanged.
    ''' </summary>
    Private Sub CBCorrShort_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBCorrShort.SelectedIndexChanged
        If sender.text = "OFF" Then sender.text = "0"
        If sender.text = "ON" Then sender.text = "1"

        Schreiben("CORR:SHORT:STAT " & sender.text)
        MLMSerie.LMT.CorrS = sender.text
    End Sub

    ''' <summary>
    ''' Same mapping as the short correction, sent as CORR:OPEN:STAT and stored in CorrO.
    ''' </summary>
    Private Sub CBCorrOpen_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBCorrOpen.SelectedIndexChanged
        If sender.text = "OFF" Then sender.text = "0"
        If sender.text = "ON" Then sender.text = "1"
        Schreiben("CORR:OPEN:STAT " & sender.text)
        MLMSerie.LMT.CorrO = sender.text
    End Sub

    ''' <summary>
    ''' Device codes 6366 and 6630 are read by LesenMICROTEST; all others by Lesen, after which
    ''' ToTB1, ToTB2 and ToTB3 run in that order on the values Lesen stored.
    ''' </summary>
    Private Sub TSBLesen_Click(sender As Object, e As EventArgs) Handles TSBLesen.Click
        Gestartet = False

        If MLMSerie.LMT.Gerät = 6366 Or MLMSerie.LMT.Gerät = 6630 Then
            LesenMICROTEST()
        Else
            Lesen()
            ToTB1()
            ToTB2()
            ToTB3()
        End If
        Gestartet = True

    End Sub

    ''' <summary>
    ''' Queries the meter's settings one after another and stores every answer in MLMSerie.LMT:
    ''' range, display page, trigger source, frequency, level, open resistance, auto range,
    ''' aperture, delay, corrections, function, deviation settings, comparator, bias and for LM1010
    ''' the monitors, then calls CompLesen.
    ''' </summary>
    Private Sub Lesen()
        'alt 
        'Liest für die Maske die Parameter aus dem LM1014  
        'Antworten bei Fettdruckausgabe
        ' System Config
        'DISP:MODE NORM - Digit 4
        ' FETC? - relevant nur für Main Parameter
        'FETCh? -Returns the selected parameter measurements (Main, Sub, L3, L4, Monitoring V/I) according to the priority. 
        'Default Prio Main>Sub L3, L4 , Vac , Iac

        '     23 07 2019; L1014, L4, awesome; für neuen IF-Mode

        Gestartet = False
        'Vorribg Norm

        If CP(1).Lan = False Then
            ' Stale bytes are drained only in serial mode so the first query does not read an old
            ' answer.
            If SerialPort2.BytesToRead > 0 Then

                SerialPort2.ReadExisting()
            End If
        End If
        ' Reihenfolge  Rang, Funkt, Speed werden gelesen
        ' Zahenformat muss nach Anforderung gelesen werden
        ' Nur dabei Range auslesen ist sonst schlecht (Funk steht nicht in den values)
        Dim EW As String
        EW = Abfragen(SerialPort2, "FUNC:IMP:RANG? ") 'Spitzenmessung
        MLMSerie.LMT.Range = EW
        ' Anzeigenmodul- Display Selection page 
        EW = Abfragen(SerialPort2, "DISP:PAGE?")
        ' Maps the display page answer to a short code by checking the texts in this order; an
        ' answer matching none gives "--".
        If EW.Contains("MEAS DISP") Then
            MLMSerie.LMT.DISP = "MEAS"
        ElseIf EW.Contains("BNUM") Then
            MLMSerie.LMT.DISP = "BNUM"
        ElseIf EW.Contains("SYST") Then
            MLMSerie.LMT.DISP = "SYST"
        ElseIf EW.Contains("MEASURE SETUP") Then
            MLMSerie.LMT.DISP = "MSET"
        ElseIf EW.Contains("LIMIT TABLE") Then
            MLMSerie.LMT.DISP = "LSETUP"
        ElseIf EW.Contains("BIN No") Then
            MLMSerie.LMT.DISP = "BNumber"
        Else
            MLMSerie.LMT.DISP = "--"
        End If
        ' TRIG Source TRIG:SOUR BUS| INT| MAN | EXT 
        EW = Abfragen(SerialPort2, "TRIG:SOUR?")
        MLMSerie.LMT.TrigSource = EW

        ' When MTrafo.A.VersNr contains the text "1.1.0" the frequency is not queried and LMT.Freq
        ' keeps its previous value.
        If MTrafo.A.VersNr.Contains("1.1.0") = False Then
            EW = Abfragen(SerialPort2, "FREQ?")
            MLMSerie.LMT.Freq = EW
        End If
        EW = Abfragen(SerialPort2, "VOLT?")
        ' LevelVal takes the answer after SelRepl and Level its text with two decimals, so 0.5
        ' becomes 0.50 with the current culture's separator.
        EW = SelRepl(EW)
        MLMSerie.LMT.LevelVal = EW
        MLMSerie.LMT.Level = MLMSerie.LMT.LevelVal.ToString("f2")
        'CURR?
        EW = Abfragen(SerialPort2, "CURR?")

        '     1020
        'NORMal|HIGH
        'Selects the open-circuit impeda
        Select Case MLMSerie.LMT.Gerät
            Case 1014, 1015, 1020, 1021, 1050, 1051
                EW = Abfragen(SerialPort2, "ORES?")
            Case 1030, 1031
                EW = Abfragen(SerialPort2, "ORES?")
            ' For these codes the VOLT:SRES? answer is stored both in CorrDCR and in Ores.
            Case 1010, 1011
                EW = Abfragen(SerialPort2, "VOLT:SRES?")
                MLMSerie.LMT.CorrDCR = EW
            ' Other codes have no such setting; Ores keeps its value.
            Case Else
                EW = MLMSerie.LMT.Ores
        End Select

        MLMSerie.LMT.Ores = EW
        ' Range Auto?
        Select Case MLMSerie.LMT.Gerät
            ' RangeAuto becomes True only for the exact answer "1"; for other codes it keeps its
            ' previous value.
            Case 1014, 1015
                EW = Abfragen(SerialPort2, "FUNC:IMP:RANG:AUTO?")
                If EW = "1" Then
                    MLMSerie.LMT.RangeAuto = True

                Else
                    MLMSerie.LMT.RangeAuto = False
                End If
            Case 1030, 1031
        End Select
        'Speed 'Aver
        EW = Abfragen(SerialPort2, "APER? ")
        ' An answer such as MED,4 gives Speed MED and Aver 4; a single field sets only Speed and
        ' leaves Aver unchanged.
        Dim v() As String = EW.Split(",")
        If v.Length > 1 Then
            MLMSerie.LMT.Speed = v(0)
            MLMSerie.LMT.Aver = v(1)
        Else
            MLMSerie.LMT.Speed = EW
        End If
        ' TrigDelay
        EW = Abfragen(SerialPort2, "TRIG:DEL? ")
        MLMSerie.LMT.TrigDelay = SelRepl(EW)
        ' The raw state answers are kept, in the same field the correction combo handlers write.
        MLMSerie.LMT.CorrO = Abfragen(SerialPort2, "CORR:OPEN:STATe?")
        MLMSerie.LMT.CorrS = Abfragen(SerialPort2, "CORR:SHORT:STATE?")
        EW = Abfragen(SerialPort2, "FUNC:IMP?")
        ' Stored in upper case.
        MLMSerie.LMT.Funk = EW.ToUpper
        'For DEV1 to DEV2,Query Only 
        'FIXed|OFF|AUTO
        MLMSerie.LMT.DevAMode = Abfragen(SerialPort2, "FUNC:DEV1:MODE?")
        MLMSerie.LMT.DevBMode = Abfragen(SerialPort2, "FUNC:DEV2:MODE?")
        MLMSerie.LMT.DevARef = Abfragen(SerialPort2, "FUNC:DEV1:REF?")
        MLMSerie.LMT.DevBRef = Abfragen(SerialPort2, "FUNC:DEV2:REF?")
        ' The reference values are also kept after passing through SelRepl.
        MLMSerie.LMT.DevARefVal = SelRepl(MLMSerie.LMT.DevARef)
        MLMSerie.LMT.DevBRefval = SelRepl(MLMSerie.LMT.DevBRef)
        'Comparator
        Thread.Sleep(150)
        MLMSerie.LMT.Mode = Abfragen(SerialPort2, "COMP:MODE?") 'BIN ABS DEV DEVP PCT
        Thread.Sleep(150)
        MLMSerie.LMT.Comp = Abfragen(SerialPort2, "COMP:STATE?")
        Thread.Sleep(150)
        MLMSerie.LMT.AUXBin = Abfragen(SerialPort2, "COMP:ABIN?")
        MLMSerie.LMT.Swap = ""


        MLMSerie.LMT.Bias = Abfragen(SerialPort2, "BIAS:STAT?")
        ' The combo box shows the raw answer.
        CBBias.Text = MLMSerie.LMT.Bias

        ' The monitor values are read here only when MTrafo.A.Gerät contains LM1010.
        If MTrafo.A.Gerät.Contains("LM1010") Then
            ' LM1010
            EW = Abfragen(SerialPort2, "FETC:SMON:VAC? ") ' open-S oder open D
            MLMSerie.LMT.Vm = EW
            EW = Abfragen(SerialPort2, "FETC:SMON:IAC? ") ' open-S oder open D
            MLMSerie.LMT.Im = EW
        End If
        ' CompLesen runs after all settings are stored, and only then is Gestartet set back to
        ' True.
        CompLesen()
        Gestartet = True
    End Sub

End Class
