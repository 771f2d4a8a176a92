Imports System.Globalization

''' <summary>
''' Settings of the LM meter (LMT) and the comparator bins, with the helpers that turn the texts a
''' user enters into numbers.
''' </summary>
Module MLMSerie
    ''' <summary>
    ''' One comparator bin: limits and nominal value as entered and as numbers, mode and state.
    ''' </summary>
    Public Structure Comperator
        Dim Low, High, Std, EH, Mode, Comp As String
        Dim LowWert, HighWert, StdWert As Single
    End Structure

    ''' <summary>
    ''' The settings of the meter on CP(1) as Lesen, LesenMICROTEST and CompLesen read them.
    ''' </summary>
    Public Structure LMEinstellungen
        Dim Gerät, MaxBin, Aver As Integer
        Dim MinFreq, Maxfreq, MinLevel, MaxLevel, FreqVal, LevelVal, DevARefVal, DevBRefval As Single
        Dim RangeAuto, Freigeschaltet As Boolean
        Dim B1, B2, B3, B4, B5, B6, B7, B8, B9, Sec As Comperator
        Dim Range, DISP, TrigSource, TrigDelay, TrigEdge, Freq, Level, Ores, CorrDCR, CorrO, CorrS As String
        Dim Speed, Funk, Funk1, Funk2, Funk3, Funk4, DevAMode, DevBMode, DevARef, DevBRef As String
        Dim Mode, Comp, AUXBin, Swap, Bias, Vm, Im, Nom, Fuss As String
    End Structure

    Public LMT As LMEinstellungen
    ''' <summary>
    ''' One step of the multi-step list, as FrMulti edits it and Messen, MessenMT and MessenX
    ''' measure it.
    ''' </summary>
    Public Mu As MLM1010x1.Multi

    Private ReadOnly Vorsilben As String = "pnµumkMG"
    Private ReadOnly Faktoren() As Single = {1.0E-12, 1.0E-9, 0.000001, 0.000001, 0.001, 1000.0, 1000000.0, 1.0E+9}

    ''' <summary>
    ''' Reads a value with an optional metric prefix and unit, "10 mH" or "10mH" giving 0.01 and
    ''' eh = "H". The number may have a dot or a comma; text without a number gives 0.
    ''' </summary>
    Public Function MstrToSingle(s As String, Optional ByRef eh As String = "") As Single
        Dim Zahl As String = "", Wert As Single
        s = s.Trim().Replace(",", ".")
        Dim i As Integer = 0
        While i < s.Length AndAlso "0123456789.+-eE".Contains(s(i))
            i += 1
        End While
        Zahl = s.Substring(0, i)
        eh = s.Substring(i).Trim()
        Single.TryParse(Zahl, NumberStyles.Float, CultureInfo.InvariantCulture, Wert)
        Dim p As Integer = If(eh.Length > 1 Or eh = "m", Vorsilben.IndexOf(eh(0)), -1)
        If p >= 0 Then
            Wert *= Faktoren(p)
            eh = eh.Substring(1)
        End If
        Return Wert
    End Function

    ''' <summary>
    ''' The factor of a unit's prefix: "kHz" 1000, "mV" 0.001, "nF" 1E-9, a bare "k" 1000; a unit
    ''' without prefix ("Hz", "V", "Ω", "%") gives 1.
    ''' </summary>
    Public Function EH_to_Faktor(eh As String) As Single
        eh = If(eh, "").Trim()
        Dim p As Integer = If(eh = "", -1, Vorsilben.IndexOf(eh(0)))
        Return If(p < 0, 1, Faktoren(p))
    End Function

    ''' <summary>
    ''' Measures the step in Mu on an LM meter: switches the scanner pins, sets function, frequency
    ''' and level, triggers and fetches. Returns the primary value with its unit ("12.500 nF"), eh
    ''' its unit, eh2 the secondary value and result the primary value; "--" when no number came.
    ''' </summary>
    Public Function Messen(ByRef eh As String, ByRef eh2 As String, ByRef result As Single) As String
        If Val(Mu.Pin1) > 0 And Val(Mu.Pin1) <= 20 And Val(Mu.Pin2) > 0 And Val(Mu.Pin2) <= 20 And Mu.Pin1 <> Mu.Pin2 Then
            SPScanner.Write("syst:box:pin " & Mu.Pin1 & "," & Mu.Pin2 & vbLf)
        End If
        Schreiben("FUNC:IMP " & Mu.Func)
        If Mu.Func <> "DCR" Then
            Schreiben("FREQ " & (Mu.Freq * EH_to_Faktor(Mu.Freqeh)).ToString(CultureInfo.InvariantCulture))
            Schreiben("VOLT " & (Mu.Level * EH_to_Faktor(Mu.LevelEh)).ToString(CultureInfo.InvariantCulture))
        End If
        Schreiben("TRIG:SOUR BUS")
        Schreiben("*TRG")
        Return Auswerten(Abfragen(SerialPort2, "FETC?"), eh, eh2, result)
    End Function

    ''' <summary>
    ''' The same on a Microtest meter: the step's function, frequency and level, then :TRIG?.
    ''' </summary>
    Public Function MessenMT(ByRef eh As String, ByRef eh2 As String, ByRef result As Single) As String
        Schreiben(":MEAS:PARA " & Mu.Func)
        SetFrequenz(Mu.Freq & " " & Mu.Freqeh)
        SetLevel(Mu.Level & " " & Mu.LevelEh)
        Return Auswerten(Abfragen(SerialPort2, ":TRIG?"), eh, eh2, result)
    End Function

    Private Function Auswerten(Antwort As String, ByRef eh As String, ByRef eh2 As String, ByRef result As Single) As String
        Dim f As Double, Teile() As String = Antwort.Split(","c)
        If Not Double.TryParse(Teile(0), NumberStyles.Float, CultureInfo.InvariantCulture, f) Then Return "--"
        result = CSng(f)
        If Teile.Length > 1 Then eh2 = SelRepl(Teile(1))
        Return MT.Wandlex(result, Mu.EH, eh, f)
    End Function
End Module
