''' <summary>
''' Every public function here follows one pattern: an empty argument reads the current setting back
''' from the instrument on SerialPort2, and any other argument is sent as the new setting and
''' returned.
''' </summary>
Module MMicrotest


    ''' <summary>
    ''' Holds two file paths, two device names and a software version as plain strings; no code in
    ''' this module reads or writes them.
    ''' </summary>
    Structure Zweiineins
        Dim Dfile As String
        Dim PFile As String
        Dim HVgerät As String
        Dim TTGerät As String
        Dim SVersion As String
    End Structure

    ''' <summary>
    ''' Module-level instance, so any code in the project shares this single copy.
    ''' </summary>
    Public ZinE As Zweiineins
    ''' <summary>
    ''' Accepts a number with an optional unit after one space: "10 kHz" becomes 10000 and is sent
    ''' as ":MEAS:FREQ 10000". Any other unit word is ignored and the number is taken as hertz.
    ''' </summary>
    Public Function SetFrequenz(TF As String) As Single
        Dim NW() As String
        Dim tmpF As Single
        If TF = "" Then
            TF = Abfragen(SerialPort2, ":MEAS:FREQ?")
            tmpF = SelRepl(TF)
        Else
            NW = TF.Split(" ")
            If NW.Length > 1 Then
                If NW(1).ToLower = "khz" Then
                    tmpF = CSng(NW(0)) * 1000
                    TF = tmpF.ToString
                Else
                    tmpF = NW(0)
                    TF = tmpF.ToString
                End If
            Else
                tmpF = NW(0)
                TF = tmpF.ToString
            End If
            ' ToString follows the current culture and may produce a decimal comma, so it is
            ' swapped for a dot before the value goes into the command.
            TF = tmpF.ToString.Replace(",", ".")
            Schreiben(":MEAS:FREQ " & TF)
        End If
        Return (tmpF)

    End Function

    ''' <summary>
    ''' Same scheme as SetFrequenz, but only "mV" is scaled: "500 mV" becomes 0.5 and is sent as
    ''' ":MEAS:VOLT 0.5". Any other unit is treated as volts.
    ''' </summary>
    Public Function SetLevel(TL As String) As Single
        Dim NW() As String
        Dim TmpL As Single
        If TL = "" Then
            TL = Abfragen(SerialPort2, ":MEAS:VOLT?")
            TmpL = SelRepl(TL)
        Else
            NW = TL.Split(" ")
            If NW.Length > 1 Then
                If NW(1).ToLower = "mv" Then
                    TmpL = CSng(NW(0)) / 1000
                    TL = TmpL.ToString
                Else
                    TmpL = NW(0)
                    TL = TmpL.ToString
                End If
            Else
                TmpL = NW(0)
                TL = TmpL.ToString
            End If
            TL = TmpL.ToString.Replace(",", ".")
            Schreiben(":MEAS:VOLT " & TL)
        End If
        Return (TmpL)
    End Function

    ''' <summary>
    ''' The page text is sent unchanged, with no checking of its content.
    ''' </summary>
    Public Function SetDisp(TD As String) As String
        If TD = "" Then
            Return (Abfragen(SerialPort2, ":DISP:PAGE?"))
        Else
            Schreiben(":DISP:PAGE " & TD)
        End If
        Return (TD)
    End Function

    ''' <summary>
    ''' The speed text is passed through unchanged, exactly as in SetDisp.
    ''' </summary>
    Public Function SetSpeed(TS As String) As String
        If TS = "" Then
            Return (Abfragen(SerialPort2, ":MEAS:TIME?"))
        Else
            Schreiben(":MEAS:TIME " & TS)
        End If
        Return (TS)

    End Function

    ''' <summary>
    ''' Starts from CP and returns it with its fields either read from the instrument (empty Std) or
    ''' overwritten by the given limits, mode and state.
    ''' </summary>
    Public Function SetComp(Bin As Integer, CP As Comperator, Mode As String, Std As String, min As String, max As String, OnOff As String) As Comperator
        Dim tmp As String = ""
        Dim tmpF As Single = 0
        Dim TmpS As String = ""
        SetComp = CP
        ' For a bin outside 1 to 5, nothing is sent and CP is returned untouched.
        If Bin < 1 Or Bin > 5 Then
        Else
            ' The bin is selected first so that every following NOM, LOW, UPP, MODE and STAT
            ' command applies to that bin.
            Schreiben(":MEAS:COMP:PARA " & Bin)
            If Std = "" Then

                SetComp.Std = Abfragen(SerialPort2, ":MEAS:COMP:NOM?")
                SetComp.StdWert = SelRepl(SetComp.Std)
                SetComp.Low = Abfragen(SerialPort2, ":MEAS:COMP:LOW?")
                SetComp.LowWert = SelRepl(SetComp.Low)
                SetComp.High = Abfragen(SerialPort2, ":MEAS:COMP:UPP?")
                SetComp.HighWert = SelRepl(SetComp.High)

                tmp = Abfragen(SerialPort2, ":MEAS:COMP:MODE?")
                ' Maps the instrument's mode words to the display labels used by the write branch.
                ' Any other reply, such as "ABS", is stored as it comes.
                If tmp = "DEV" Then
                    tmp = "ΔAbs"
                Else
                    If tmp = "PERC" Then
                        tmp = "Δ%"
                    End If
                End If

                SetComp.Mode = tmp
                SetComp.Comp = Abfragen(SerialPort2, ":MEAS:COMP:STAT?")
            Else
                SetComp.Std = Std
                tmpF = MstrToSingle(Std, TmpS)
                SetComp.StdWert = tmpF
                Schreiben(":MEAS:COMP:NOM " & tmpF.ToString.Replace(",", "."))
                SetComp.Low = min
                tmpF = MstrToSingle(min, TmpS)
                SetComp.Low = MstrToSingle(min, TmpS)
                SetComp.LowWert = tmpF
                Schreiben(":MEAS:COMP:LOW " & tmpF.ToString.Replace(",", "."))
                SetComp.High = max
                tmpF = MstrToSingle(max, TmpS)
                SetComp.High = MstrToSingle(max, TmpS)
                SetComp.HighWert = tmpF
                Schreiben(":MEAS:COMP:UPP " & tmpF.ToString.Replace(",", "."))
                ' A Mode string matching none of the three labels sends no mode command, yet it is
                ' still stored in Mode.
                Select Case Mode
                    Case "Δ%"
                        Schreiben(":MEAS:COMP:MODE PERC")

                    Case "Abs"
                        Schreiben(":MEAS:COMP:MODE ABS")

                    Case "ΔAbs"
                        Schreiben(":MEAS:COMP:MODE DEV")

                End Select
                SetComp.Mode = Mode
                ' OnOff is sent and stored verbatim.
                Schreiben(":MEAS:COMP:STAT " & OnOff)
                SetComp.Comp = OnOff
            End If
        End If

    End Function
End Module
