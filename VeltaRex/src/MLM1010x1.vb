Imports MTrafodll.MTrafo
Imports System.Threading

Module MLM1010x1

    Public Function MessenX(ByRef Weh As String, ByRef MG2 As String, ByRef GW As Single) As String
        Dim KW2, KW4 As String
        Dim sTemp As String()
        Dim x As Single
        ' t(0) to t(5) record the time elapsed since old after each stage of the measurement.
        Dim t(10) As TimeSpan
        Dim old As Date
        old = Now

        ' The pin command is sent only when both pins are numbers from 1 to 20 and differ as
        ' strings. Otherwise the scanner keeps its previous routing. "3" and "03" count as
        ' different pins.
        If IsNumeric(Mu.Pin1) And IsNumeric(Mu.Pin2) Then
            If CDbl(Mu.Pin1) > 0 And CDbl(Mu.Pin1) <= 20 Then
                If CDbl(Mu.Pin2) > 0 And CDbl(Mu.Pin2) <= 20 Then
                    If Mu.Pin1 <> Mu.Pin2 Then
                        SPScanner.Write("syst:box:pin " + Mu.Pin1 + "," + Mu.Pin2 + vbLf)
                    End If
                End If
            End If
        End If

        t(0) = Now - old
        System.Threading.Thread.Sleep(10)
        KW4 = SetFuncX(Mu.Func)
        t(1) = Now - old

        ' For DCR, frequency and level are skipped, so the meter keeps whatever it had set before.
        If Mu.Func <> "DCR" Then  '------- Func DCR rausgenommen da Frequenz nicht geändert wird ------------

            KW2 = Mu.Freq.ToString & " " & Mu.Freqeh
            ' Dropping the last two characters turns Freq 1 with Freqeh "kHz" into "1 k", which
            ' SetFrequenzX reads as kilohertz. With "Hz", 100 becomes "100 ", which is read as
            ' plain hertz.
            KW2 = KW2.Substring(0, KW2.Length - 2)                          '   Modell ML+M zufügt !!
            KW2 = KW2.Replace(",", ".")
            System.Threading.Thread.Sleep(50)
            SetFrequenzX(KW2)
            t(2) = Now - old

            KW2 = Mu.Level & Mu.LevelEh
            ' Dropping one character turns Level 500 with LevelEh "mV" into "500m". Because there
            ' is no space, SetLevelX takes the single-token branch and sends 0.5.
            KW2 = KW2.Substring(0, KW2.Length - 1)                           '    Modell ML+M zufügt !!

            KW2 = KW2.Replace(",", ".")
            System.Threading.Thread.Sleep(50)

            KW4 = CStr(SetLevelX(KW2))
            t(3) = Now - old

        End If
        If (MTrafo.A.Gerät.Contains("LM1050")) Then
            System.Threading.Thread.Sleep(50)               '  Nur Pause - kein *OPS ! da ältere Geräte Serie ML+M diese nicht unterstützen
        Else
            ' This loop leaves when the reply is exactly "1", or when the meter does not answer.
            Do Until {"1", "Timeout"}.Contains(Abfragen(SerialPort2, "*OPC?"))
            Loop
        End If

        t(4) = Now - old

        System.Threading.Thread.Sleep(50)
        ' *TRG? returns the result line straight away, and only afterwards does the code wait for
        ' the meter to report completion.
        KW2 = Abfragen(SerialPort2, "*TRG?")
        Do Until {"1", "Timeout"}.Contains(Abfragen(SerialPort2, "*OPC?"))

        Loop
        t(5) = Now - old
        ' A reply with two or more comma-separated fields gives the primary value in field 0 and
        ' the secondary value in field 1, which goes to MG2. A single field leaves MG2 unchanged.
        sTemp = KW2.Split(",")

        If sTemp.Length >= 2 Then
            KW4 = SelRepl(sTemp(0))
            GW = KW4
            MessenX = MT.Wandlex(CSng(KW4), Mu.EH, Weh, x)
            MG2 = SelRepl(sTemp(1))
        ElseIf sTemp.Length = 1 Then
            ' KW4 still holds the return value of SetFuncX or SetLevelX here, not a value from the
            ' reply.
            If KW4 = "Timeout" Then
                MessenX = "--"
            Else
                KW4 = SelRepl(sTemp(0))
                ' When SelRepl gives "Timeout" for the reply, GW becomes -999 and -999 is still
                ' passed to MT.Wandlex.
                If KW4 = "Timeout" Then
                    GW = -999
                    KW4 = "-999"
                Else
                    GW = KW4
                End If
                MessenX = MT.Wandlex(CSng(KW4), Mu.EH, Weh, x)
            End If
        Else
            MessenX = "--"
        End If
    End Function

    ''' <summary>
    ''' Waits until the meter is ready. With an empty TF, it queries the impedance type and returns
    ''' it. Otherwise, it writes the type and leaves the return value as Nothing.
    ''' </summary>
    Public Function SetFuncX(ByVal TF As String) As String

        If (MTrafo.A.Gerät.Contains("LM1050")) Then
            System.Threading.Thread.Sleep(50)
            '              Nur Pause - kein *OPS ! da ältere Geräte Serie ML+M diese nicht unterstützen
        Else
            Do Until {"1", "Timeout"}.Contains(Abfragen(SerialPort2, "*OPC?"))
            Loop
        End If

        If TF = "" Then
            TF = Abfragen(SerialPort2, "FUNC:IMP:TYPE?")
            SetFuncX = SelRepl(TF)
        Else
            Schreiben("FUNCtion:IMPedance:TYPE " + TF)
        End If
    End Function

    Public Function SetFrequenzX(ByVal TF As String) As Single
        Dim tmp As String()

        If (MTrafo.A.Gerät.Contains("LM1050")) Then
            System.Threading.Thread.Sleep(50)
        Else
            Do Until {"1", "Timeout"}.Contains(Abfragen(SerialPort2, "*OPC?"))
            Loop
        End If

        If TF = "" Then
            TF = Abfragen(SerialPort2, "FREQ?")
            SetFrequenzX = CSng(SelRepl(TF))
        Else
            tmp = TF.Split(" ")
            ' The point is turned into a comma before CSng, so parsing relies on a culture that
            ' uses the comma as its decimal separator. For example, "1.5 k" gives 1,5 × 1000 =
            ' 1500.
            tmp(0) = tmp(0).Replace(".", ",")
            If tmp.Length > 1 Then
                If tmp(1).ToLower = "khz" Or tmp(1).ToLower = "k" Then
                    SetFrequenzX = CSng(tmp(0)) * 1000
                    TF = SetFrequenzX.ToString
                Else
                    SetFrequenzX = CSng(tmp(0))

                    TF = SetFrequenzX.ToString
                End If
            Else
                SetFrequenzX = CSng(tmp(0))
                TF = SetFrequenzX.ToString
            End If

            ' TF is always rebuilt from the parsed hertz value, and the comma is swapped back to a
            ' point before it is sent as "FREQ 1500".
            TF = SetFrequenzX.ToString.Replace(",", ".")
            Schreiben("FREQ " + TF)
        End If
    End Function

    ''' <summary>
    ''' Returns the level in volts, whether it was queried from the meter or parsed from TL. "mV"
    ''' and "m" mean millivolts.
    ''' </summary>
    Public Function SetLevelX(ByVal TL As String) As Single
        Dim tmp As String()
        If MTrafo.A.Gerät.Contains("LM1050") Then                ' 1020     -> 1050
            System.Threading.Thread.Sleep(50)
            '              Nur Pause - kein *OPS ! da ältere Geräte Serie ML+M diese nicht unterstützen
        Else
            Do Until {"1", "Timeout"}.Contains(Abfragen(SerialPort2, "*OPC?"))
            Loop
        End If

        If TL = "" Then
            TL = Abfragen(SerialPort2, "VOLT?")
            SetLevelX = CSng(SelRepl(TL))
        Else
            tmp = TL.Split(" ")                                    ' Bezug auf UMW  & V in mV 
            If tmp.Length > 1 Then
                tmp(0) = tmp(0).Replace(".", ",")
                If tmp(1).ToLower = "mv" Or tmp(1).ToLower = "m" Then
                    SetLevelX = CSng(tmp(0)) / 1000       '  Bezug auf  mV
                    TL = SetLevelX.ToString
                Else
                    SetLevelX = CSng(tmp(0))
                    TL = SetLevelX.ToString
                End If
            Else
                tmp(0) = tmp(0).Replace(".", ",")
                ' For a single token, any "m" marks millivolts: "500m" gives 500 / 1000 = 0.5 V.
                If tmp(0).Contains("m") Then
                    SetLevelX = CSng(tmp(0).Replace("m", "")) / 1000
                Else
                    SetLevelX = CSng(tmp(0))
                End If
                TL = SetLevelX.ToString
            End If
            TL = TL.Replace(",", ".")
            Schreiben("VOLT " + TL)
        End If
    End Function

    ''' <summary>
    ''' Holds one test step's settings: the pins as text, frequency and level each with a unit
    ''' string that MessenX trims, and EH as the unit passed to MT.Wandlex.
    ''' </summary>
    Public Structure Multi
        Dim Cancel As Boolean
        Dim Funktionen As String
        Dim Pin1 As String
        Dim Pin2 As String
        Dim Func As String
        Dim Freq As Single
        Dim Freqeh As String
        Dim Level As Single
        Dim LevelEh As String

        Dim Min As Single
        Dim MinEh As String
        Dim MinFak As Single
        Dim Max As Single
        Dim Maxeh As String
        Dim Maxfak As Single
        Dim Std As Single
        Dim Stdeh As String
        Dim StdFak As Single
        Dim EH As String
        Dim EH2 As String
        Dim Result As Single
    End Structure
End Module
