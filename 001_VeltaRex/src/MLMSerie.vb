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

    Public Structure LMEinstellungen
        Dim Fuss As String
    End Structure

    Public LMT As LMEinstellungen

    ''' <summary>
    ''' Reads a value with an optional metric prefix and unit, "10 mH" or "10mH" giving 0.01 and
    ''' eh = "H". The number may have a dot or a comma; text without a number gives 0.
    ''' </summary>
    Public Function MstrToSingle(s As String, Optional ByRef eh As String = "") As Single
        Dim Vorsilben As String = "pnµumkMG"
        Dim Faktoren() As Single = {1.0E-12, 1.0E-9, 0.000001, 0.000001, 0.001, 1000.0, 1000000.0, 1.0E+9}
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
End Module
