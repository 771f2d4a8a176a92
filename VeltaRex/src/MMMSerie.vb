''' <summary>
''' Holds shared meter settings, command and measurement state, and writes semicolon-separated
''' result files. Func queries the meter's impedance function and splits the reply into two
''' mnemonics kept in MTrafo.A.FM1 and FM2. SchreibenVorbereiten derives a daily file name, writes a
''' file header once and appends a column-header block; for source "S" it calls Func first so FM1
''' and FM2 are current. DatSchreiben appends one result row per call to MTrafo.A.FileName, which
''' SchreibenVorbereiten sets. EinheitToFaktor turns a value with a unit prefix into a plain number
''' capped at MMT.Maxrange.
''' </summary>
Module MMMSerie
#Region "Daten"
    Public Structure Befehle
        Dim Erster As String
        Dim Zweiter As String
        Dim WertHolen As Boolean
        Dim Wert As String
    End Structure

    Public Structure MMserie
        Dim Average As Integer
        Dim LimitLow As Single
        Dim LimitHigh As Single
        Dim Limitstate As Boolean
        Dim Station As Integer
        Dim PulseWidth As Integer
        Dim Range As Single
        Dim Low As Single
        Dim High As Single
        Dim Nom As Single
    End Structure

    Public Structure MMserieT
        Dim Limitres As String
        Dim Low As String
        Dim LowWert As Single
        Dim LowPerc As Single
        Dim High As String
        Dim HighWert As Single
        Dim HighPerc As Single
        Dim Nom As String
        Dim NomWert As Single
        Dim perc As String
        Dim Speed As String
        Dim TAverage As String
        Dim RangeDwell As String
        Dim TrigSource As String
        Dim TrigDelay As String
        Dim TrigEdge As String
        Dim Handler As String
        Dim PulseWidth As String
        Dim Station As String
        Dim LineFreq As String
        Dim RangeAuto As String
        Dim Range As String
        Dim Stats As String
        Dim Comp As String
        Dim Mode As String
        Dim Kurz As String
        Dim AdjShort As String
        Dim Maxrange As Single
        Dim freigeschaltet As Integer
        Dim R As Single
        Dim T As Single
    End Structure
    Public Structure Messwert
        Dim MW As Double
        Dim Minw As Double
        Dim Maxw As Double
        Dim Mittw As Double
        Dim Anzahl As Double
    End Structure
    Public Ssend As Befehle
    Public MM As MMserie
    Public MMT As MMserieT
    ''' <summary>
    ''' Declared with upper bound 3, so the array has four elements, indices 0 to 3.
    ''' </summary>
    Public MW(3) As Messwert
#End Region
    Public Function Func() As String
        Dim temp As String = MCTLMMM.Abfragen("FUNC:IMP?")
        ' The reply length decides the split: two characters "XY" give FM1 "X" and FM2 "Y"; four
        ' characters "ABCD" give "AB" and "CD"; any other length keeps the whole reply in FM1 and
        ' leaves FM2 empty.
        Select Case temp.Length
            Case 2
                MTrafo.A.FM1 = temp.Substring(0, 1)
                MTrafo.A.FM2 = temp.Substring(1, 1)

            Case 3
                ' "DCR" is kept whole instead of being split 2+1. ToUpper makes the comparison
                ' case-insensitive.
                If temp.ToUpper = "DCR" Then
                    MTrafo.A.FM1 = temp
                    MTrafo.A.FM2 = ""
                Else
                    MTrafo.A.FM1 = temp.Substring(0, 2)
                    MTrafo.A.FM2 = temp.Substring(2, 1)
                End If
            Case 4
                MTrafo.A.FM1 = temp.Substring(0, 2)
                MTrafo.A.FM2 = temp.Substring(2, 2)
            Case Else
                MTrafo.A.FM1 = temp
                MTrafo.A.FM2 = ""
        End Select
        Return temp

    End Function
    Public Function EinheitToFaktor(ByVal t As String) As String
        Dim Wert, Fakt As Single
        t = t.Trim
        ' Each prefix branch assumes the prefix is the last character and strips it. "m" is tested
        ' before "M" because Contains is case-sensitive. For example, "4.7k" gives 4.7 × 1000 =
        ' 4700, and with MMT.Maxrange at 2000 the function returns "2000".
        If t.Contains("m") Then
            Wert = CSng(t.Substring(0, t.Length - 1))
            Fakt = 0.001
        ElseIf t.Contains("k") Then
            Wert = CSng(t.Substring(0, t.Length - 1))
            Fakt = 1000
        ElseIf t.Contains("M") Then
            Wert = CSng(t.Substring(0, t.Length - 1))
            Fakt = 1000000.0
        ElseIf t.Contains("G") Then
            Wert = CSng(t.Substring(0, t.Length - 1))
            Fakt = 1000000000.0
        ElseIf t.Contains("µ") Then
            Wert = CSng(t.Substring(0, t.Length - 1))
            Fakt = 0.000001
        Else

            Wert = CSng(t)
            Fakt = 1.0
        End If
        Wert = Wert * Fakt
        Wert = System.Math.Min(Wert, MMT.Maxrange)
        ' The result always uses a decimal point, whatever the culture, so "0,5" becomes "0.5".
        Return Wert.ToString().Replace(",", ".")
    End Function
#Region "Daten schreiben"
    Public Sub SchreibenVorbereiten(Quelle As String, AnzRow As Integer, Kom As String)
        Dim temp As String
        ' Everything from index 3 onward is kept, so "COM3" yields "3". Padding then gives "03"
        ' and a name like "K03" plus year, month and day plus ".Ktr", which means one file per
        ' port per day.
        temp = Kom.Substring(3, Kom.Length - 3)

        If temp.Length = 1 Then
            temp = "0" & temp
        End If
        MTrafo.A.Fname = "K" & temp & Now.Year & Now.Month.ToString("00") & Now.Day.ToString("00") & ".Ktr"
        ' The file sits in the same folder as MTrafo.A.IniDatei.
        MTrafo.A.FileName = IO.Path.Combine(IO.Path.GetDirectoryName(MTrafo.A.IniDatei), MTrafo.A.Fname)
        ' The header is written only when the file does not exist yet. Append set to False creates
        ' the file.
        If Not My.Computer.FileSystem.FileExists(MTrafo.A.FileName) Then
            temp = "Talsavex LM MM CT Results File" & vbNewLine
            temp &= "Programmversion: " & My.Application.Info.Version.ToString() & vbNewLine
            temp &= "Communicaion Channel:" & vbNewLine
            temp &= "Gerät: " & MTrafo.A.Gerät & " " & MTrafo.g.UnitID & vbNewLine
            temp &= "File Name: " & MTrafo.A.Fname & vbNewLine
            temp &= "Datum: " & Now.Date.ToShortDateString & vbNewLine
            My.Computer.FileSystem.WriteAllText(MTrafo.A.FileName, temp, False)
        End If

        ' Each call appends a new block, and five blank lines separate it from earlier blocks in
        ' the same daily file.
        temp = vbNewLine & vbNewLine & vbNewLine & vbNewLine & vbNewLine
        temp &= "Part#;" & MTrafo.g.PartID & vbNewLine
        temp &= "Fixpure ID;" & MTrafo.g.FixtureID & vbNewLine
        temp &= "Operator;" & MTrafo.g.Benutzer & vbNewLine
        temp &= "Batch;" & MTrafo.g.BatchID & vbNewLine
        temp &= vbNewLine
        ' Quelle selects the column layout. "S" reads the function from the meter, "MM" uses fixed
        ' R and T columns, and "M" uses one column group per Takt entry 1..AnzRow. Any other value
        ' builds the block but never writes it.
        If Quelle = "S" Then
            ' Messgerät ist SLM
            MTrafo.A.Funktion = Func()
            temp &= "Result#;Serial#;Time;Pass/Fail;;001 " & MTrafo.A.FM1 & ";;;;002 " & MTrafo.A.FM2 & vbNewLine
            temp &= ";;;;;Minimum;Maximum;Reading;;Minimum;Maximum;Reading " & vbNewLine
            My.Computer.FileSystem.WriteAllText(MTrafo.A.FileName, temp, True)
        ElseIf Quelle = "MM" Then
            temp &= "Result#;Serial#;Time;Pass/Fail;;001 R;;;;002 T" & vbNewLine
            temp &= ";;;;;Minimum;Maximum;Reading;;Minimum;Maximum;Reading " & vbNewLine
            My.Computer.FileSystem.WriteAllText(MTrafo.A.FileName, temp, True)
        ElseIf Quelle = "M" Then
            temp &= "Result#;Serial#;Time;Pass/Fail;;"
            For i = 1 To AnzRow
                ' The format "000 " renders 1 as "001 ", followed by that step's mnemonic.
                temp &= i.ToString("000 ") & MTrafo.Takt(i).Mnemonic & ";;;;"
            Next
            temp &= vbNewLine
            temp &= ";;;;;"
            For i = 1 To AnzRow
                temp &= "Minimum;Maximum;Reading;; "
            Next
            temp &= vbNewLine
            My.Computer.FileSystem.WriteAllText(MTrafo.A.FileName, temp, True)
        End If
    End Sub

    Public Sub DatSchreiben(Nr As Integer, Anzahl As Integer, Po As Integer)
        Dim temp As String = ""
        temp &= "Result#;Serial#;Time;Pass/Fail;;001 " & MTrafo.A.FM1 & ";;;002 " & MTrafo.A.FM2 & vbNewLine
        ' A row starts with the result number, serial number, time and overall pass value. Each
        ' step from 1 to Anzahl then adds four fields: min limit, max limit, result and step pass.
        temp = Nr & ";"
        temp &= MTrafo.R.SerialNr & ";"
        temp &= Now.ToLongTimeString & ";"
        temp &= MTrafo.R.Pass & ";;"
        For i = 1 To Anzahl
            temp &= MTrafo.Takt(i).MinLimit & ";"
            temp &= MTrafo.Takt(i).MaxLimit & ";"
            temp &= MTrafo.Takt(i).Result & ";"
            temp &= MTrafo.Takt(i).SPass & ";"
        Next
        temp &= vbNewLine
        My.Computer.FileSystem.WriteAllText(MTrafo.A.FileName, temp, True)
    End Sub


#End Region


End Module
