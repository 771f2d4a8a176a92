''' <summary>
''' Data of the CT3010 transformer tester: the settings read into DGE (e), the loaded test program
''' (CT, TrPin and the test tables), the last result frame (Messwerte) and the transformer limits (Limit).
''' </summary>
Module MCT3010
    Public Structure Einstellungen
        Dim Funk, Range, RangeAuto, SMonVAC, SMonIAC, DeV1, Dev2, DeV1Ref, Dev2Ref As String
        Dim LVolt, LCur, LBiasVolt, LBiasCurr, LMode, LBand1, LBand2, LBand3 As String
        Dim APER, TSour, TDel, FetcVAC, FetcIAC As String
    End Structure

    ''' <summary>
    ''' Head of a test program: transformer ID, file version, number of primaries and secondaries.
    ''' </summary>
    Public Structure Programmkopf
        Dim TrId, FileVers As String
        Dim PriSet, Secset As Integer
    End Structure

    ''' <summary>
    ''' One measured winding of a result frame: the values and their verdicts (1 = pass).
    ''' </summary>
    Public Structure Messung
        Dim Turn, Lxs, Lks, Cxs, DCRs, LxQs, Rs, Zxs As Single
        Dim PFPol As String
        Dim PFTurn, PFLx, PFLk, PFCx, PFDCR, PFXQ, PFRs, PFZx As Byte
    End Structure

    ''' <summary>
    ''' One test of the program; the tables are indexed (primary, secondary).
    ''' </summary>
    Public Structure Prüfung
        Dim testOn, mode, ImtMode, qOn, equMode, multiFreq As Integer
        Dim freq, volt As Single
        Dim std, dev, lo, hi, bias, mfreq, qstd, qdev, qlo As Single(,)
    End Structure

    Public Structure Grenze
        Dim Stat, Freq, Level, Lim, LimSec As String
    End Structure

    Public Structure Grenzen
        Dim Turn, Lx, Lk, Zx, Cx, ACR, DCR As Grenze
    End Structure

    Public e As Einstellungen
    Public CT As Programmkopf
    Public Messwerte(4, 10) As Messung
    Public TrPin(4, 10) As String
    Public Turns, Lxs, Lks, Zxs, ACRxs, DCRxs, Cxs As Prüfung
    Public Limit As Grenzen
End Module
