''' <summary>
''' Reads or writes measurement settings by exchanging command strings through MCTLMMM. When a
''' setter gets an empty argument, it passes a query ending in "?" to MCTLMMM.Abfragen and returns
''' the answer; numeric answers are first converted by SelRepl. Otherwise it normalizes the value,
''' sends it with MCTLMMM.Schreiben, and returns what was sent. SetComp first sends the bin number
''' and then reads or writes the nominal value, lower and upper limits, mode and state, storing each
''' in the Comperator it was given and returning that Comperator.
''' </summary>
Module MMicrotest
    Public Function SetFrequenz(TF As String) As Single
        ' für Init Parameter
        If TF = "" Then
            TF = MCTLMMM.Abfragen(":MEAS:FREQ?")
            Return MCTLMMM.SelRepl(TF)
        End If
        ' The value and unit must be separated by one space. For example, "2 kHz" splits into "2"
        ' and "kHz", and the value becomes 2000.
        Dim rowTF() As String = TF.Split(" "c)
        Dim wTF As Single
        If rowTF.Length > 1 Then
            If rowTF(1).ToLower = "khz" Then
                wTF = CSng(rowTF(0)) * 1000
                TF = wTF.ToString
            Else
                ' Any unit other than kHz, or no unit, keeps the number unscaled.
                wTF = rowTF(0)
                TF = wTF.ToString
            End If
        Else
            wTF = rowTF(0)
            TF = wTF.ToString
        End If
        ' A culture with a decimal comma would format 0,5 kHz as "500", but 1.5 Hz as "1,5".
        ' Replacing the comma makes sure the command always carries a dot.
        TF = wTF.ToString.Replace(",", ".")
        MCTLMMM.Schreiben(":MEAS:FREQ " & TF)
        Return wTF
    End Function
    Public Function SetLevel(TL As String) As Single
        ' für Init Parameter
        If TL = "" Then
            TL = MCTLMMM.Abfragen(":MEAS:VOLT?")
            Return MCTLMMM.SelRepl(TL)
        End If
        Dim rowTL() As String = TL.Split(" "c)
        Dim wTL As Single

        If rowTL.Length > 1 Then
            If rowTL(1).ToLower = "mv" Then
                ' For example, "500 mV" becomes 0.5, and the command sends "0.5".
                wTL = CSng(rowTL(0)) / 1000
                TL = wTL.ToString
            Else
                wTL = rowTL(0)
                TL = wTL.ToString
            End If
        Else
            wTL = rowTL(0)
            TL = wTL.ToString
        End If
        TL = wTL.ToString.Replace(",", ".")
        MCTLMMM.Schreiben(":MEAS:VOLT " & TL)
        Return wTL
    End Function

    Public Function SetDisp(TD As String) As String
        ' für Init Parameter
        If TD = "" Then
            TD = MCTLMMM.Abfragen(":DISP:PAGE?")
            Return TD
        End If
        ' The page name is sent exactly as given, with no conversion.
        MCTLMMM.Schreiben(":DISP:PAGE " & TD)
        Return TD
    End Function
    Public Function SetSpeed(TS As String) As String
        ' für Init Parameter
        If TS = "" Then
            Dim Msp As String = MCTLMMM.Abfragen(":MEAS:TIME?")
            Return Msp
        End If
        ' The speed text is sent exactly as given.
        MCTLMMM.Schreiben(":MEAS:TIME " & TS)
        Return TS
    End Function
    Public Function SetComp(Bin As Integer, CP As MLMSerie.Comperator, Mode As String, Std As String, _
                            min As String, max As String, OnOff As String) As MLMSerie.Comperator
        Dim MDSt As String = ""
        Dim wwl As Single = 0.0
        SetComp = CP
        ' A bin outside 1 to 5 returns CP unchanged and sends nothing.
        If Bin < 1 Or Bin > 5 Then Exit Function
        ' The bin number is sent before any other comparator command.
        MCTLMMM.Schreiben(":MEAS:COMP:PARA " & Bin)
        If Std = "" Then
            SetComp.Std = MCTLMMM.Abfragen(":MEAS:COMP:NOM?")
            SetComp.StdWert = MCTLMMM.SelRepl(SetComp.Std)
            SetComp.Low = MCTLMMM.Abfragen(":MEAS:COMP:LOW?")
            SetComp.LowWert = MCTLMMM.SelRepl(SetComp.Low)
            SetComp.High = MCTLMMM.Abfragen(":MEAS:COMP:UPP?")
            SetComp.HighWert = MCTLMMM.SelRepl(SetComp.High)
            MDSt = MCTLMMM.Abfragen(":MEAS:COMP:MODE?")
            ' The codes DEV and PERC are turned into display labels. Any other answer is stored as
            ' received.
            If MDSt = "DEV" Then
                MDSt = "ΔAbs"
            ElseIf MDSt = "PERC" Then
                MDSt = "Δ%"
            End If
            SetComp.Mode = MDSt
            SetComp.Comp = MCTLMMM.Abfragen(":MEAS:COMP:STAT?")
        Else
            '       Norm1      Low1      High1       Mode1        Std1       On1
            SetComp.Std = Std
            wwl = MLMSerie.MstrToSingle(Std)
            SetComp.StdWert = wwl
            MCTLMMM.Schreiben(":MEAS:COMP:NOM " & wwl.ToString.Replace(",", "."))
            SetComp.Low = min
            wwl = MLMSerie.MstrToSingle(min)
            SetComp.Low = MLMSerie.MstrToSingle(min)
            SetComp.LowWert = wwl
            MCTLMMM.Schreiben(":MEAS:COMP:LOW " & wwl.ToString.Replace(",", "."))
            SetComp.High = max
            wwl = MLMSerie.MstrToSingle(max)
            SetComp.High = MLMSerie.MstrToSingle(max)
            SetComp.HighWert = wwl
            MCTLMMM.Schreiben(":MEAS:COMP:UPP " & wwl.ToString.Replace(",", "."))
            Select Case Mode
                Case "Δ%"
                    MCTLMMM.Schreiben(":MEAS:COMP:MODE PERC")
                Case "Abs"
                    MCTLMMM.Schreiben(":MEAS:COMP:MODE ABS")
                Case "ΔAbs"
                    MCTLMMM.Schreiben(":MEAS:COMP:MODE DEV")
            End Select
            SetComp.Mode = Mode
            ' OnOff is sent and stored exactly as given.
            MCTLMMM.Schreiben(":MEAS:COMP:STAT " & OnOff)
            SetComp.Comp = OnOff
        End If
    End Function
End Module
