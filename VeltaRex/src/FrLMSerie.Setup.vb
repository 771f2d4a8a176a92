' Sends the setup page's settings to the meter and keeps LMT, the setup page and the measuring
' page in step. Each combo change or Enter in a text box writes the matching command through
' Schreiben and stores the value in LMT. Settings that also exist on the measuring page are copied
' there through Zwilling. Typed numbers may carry a prefix: Wert scales them to plain values and
' Zahl writes them in invariant culture. Bin and secondary limits go through Grenzwerte, so the
' text sent and the numbers Urteil compares against come from one parse. Every handler returns at
' once while Gestartet is False, so filling the controls sends nothing.
Imports System.Globalization

Partial Public Class FrLMSerie
    Inherits System.Windows.Forms.Form

#Region "Setup"
    ''' <summary>
    ''' A setting of the setup page goes to the meter with the setter of the query Lesen sends,
    ''' into LMT and into its twin on the measuring page.
    ''' </summary>
    Private Sub CB2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB2Aux.SelectedIndexChanged, CB2Bias.SelectedIndexChanged,
            CB2Comp.SelectedIndexChanged, CB2CorrOpen.SelectedIndexChanged, CB2CorrShort.SelectedIndexChanged, CB2Deva.SelectedIndexChanged,
            CB2Devb.SelectedIndexChanged, CB2disp.SelectedIndexChanged, CB2IM.SelectedIndexChanged, CB2Vm.SelectedIndexChanged,
            CB2Mode.SelectedIndexChanged, CB2Range.SelectedIndexChanged, CB2Speed.SelectedIndexChanged, CB2Swap.SelectedIndexChanged,
            CB2Trig.SelectedIndexChanged, CB2funk.SelectedIndexChanged, CB2freq.SelectedIndexChanged, CB2Level.SelectedIndexChanged,
            CB2LevelEH.SelectedIndexChanged, CB2Rsou.SelectedIndexChanged
        ' Gestartet is False while controls are filled, and inside Zwilling, so those changes are
        ' not sent back to the meter.
        If Not Gestartet Then Exit Sub
        ' sender is any of the listed combo boxes, read late-bound and told apart by its Name
        ' below.
        Dim t As String = sender.Text
        Select Case sender.Name
            Case "CB2Aux" : Schreiben("COMP:ABIN " & t) : LMT.AUXBin = t
            Case "CB2Bias" : Schreiben("BIAS:STAT " & t) : LMT.Bias = t : Zwilling(CBBias, t)
            Case "CB2Comp" : Schreiben("COMP:STATE " & t) : LMT.Comp = t : Zwilling(CBComp, t)
            Case "CB2CorrOpen"
                ' The meter and LMT take "1" or "0" for a correction, so "ON" becomes "1" and
                ' "OFF" becomes "0". Other text passes unchanged, and the twin gets the converted
                ' form.
                LMT.CorrO = If(t = "ON", "1", If(t = "OFF", "0", t))
                Schreiben("CORR:OPEN:STAT " & LMT.CorrO) : Zwilling(CBCorrOpen, LMT.CorrO)
            Case "CB2CorrShort"
                LMT.CorrS = If(t = "ON", "1", If(t = "OFF", "0", t))
                Schreiben("CORR:SHORT:STAT " & LMT.CorrS) : Zwilling(CBCorrShort, LMT.CorrS)
            Case "CB2Deva" : Schreiben("FUNC:DEV1:MODE " & t) : LMT.DevAMode = t
            Case "CB2Devb" : Schreiben("FUNC:DEV2:MODE " & t) : LMT.DevBMode = t
            Case "CB2disp" : Schreiben("DISP:PAGE " & t) : LMT.DISP = t : Zwilling(CBDisp, t)
            Case "CB2IM" : Schreiben("FETC:SMON:IAC " & t) : LMT.Im = t : Zwilling(CBIM, t)
            Case "CB2Vm" : Schreiben("FETC:SMON:VAC " & t) : LMT.Vm = t : Zwilling(CBVM, t)
            Case "CB2Mode" : Schreiben("COMP:MODE " & t) : LMT.Mode = t : Zwilling(CBCompMode, t)
            ' BereichSenden sets LMT.RangeAuto and LMT.Range itself. A manual range sends two
            ' commands: auto off, then the range.
            Case "CB2Range" : BereichSenden(t) : Zwilling(CBRange, t)
            ' APER carries speed and averaging together, so the current LMT.Aver is resent with
            ' the new speed.
            Case "CB2Speed" : Schreiben("APER " & t & "," & LMT.Aver) : LMT.Speed = t : Zwilling(CBSpeed, t)
            Case "CB2Swap" : Schreiben("COMP:SWAP " & t) : LMT.Swap = t
            Case "CB2Trig" : Schreiben("TRIG:SOUR " & t) : LMT.TrigSource = t
            Case "CB2funk" : Schreiben("FUNC:IMP " & t) : LMT.Funk = t : Zwilling(CBFunk, t)
            ' FrequenzSenden scales the prefix to Hz and stores the result in LMT.Freq.
            Case "CB2freq" : FrequenzSenden(t) : Zwilling(CBfreq, t)
            Case "CB2Level", "CB2LevelEH"
                ' A change in either combo resends the level from both, since number and unit
                ' together give the value: "500" with "mV" sends VOLT 0.5.
                LevelSenden(CB2Level.Text, CB2LevelEH.Text)
                Zwilling(CBLevel, CB2Level.Text) : Zwilling(CBLevelEH, CB2LevelEH.Text)
            Case "CB2Rsou"
                ' The LM1010 answers its source resistance to VOLT:SRES?, the others to ORES?
                Schreiben(If(LMT.Gerät = 1010 Or LMT.Gerät = 1011, "VOLT:SRES ", "ORES ") & t) : LMT.Ores = t
        End Select
    End Sub

    ''' <summary>
    ''' Text typed into these editable boxes raises no SelectedIndexChanged, so Enter sends it
    ''' instead.
    ''' </summary>
    Private Sub CB2_KeyDown(sender As Object, e As KeyEventArgs) Handles CB2Level.KeyDown, CB2Rsou.KeyDown, CB2freq.KeyDown
        If e.KeyCode = Keys.Enter Then CB2_SelectedIndexChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Shows t in the twin control without sending it again.
    ''' </summary>
    Private Sub Zwilling(cb As ComboBox, t As String)
        ' Setting Text fires the twin's change handler, which returns early while Gestartet is
        ' False, so the command is not sent twice.
        Gestartet = False
        cb.Text = t
        Gestartet = True
    End Sub

    ''' <summary>
    ''' A number as the boxes show it, its prefix counted: "990.000 µ" gives 0.00099.
    ''' </summary>
    Private Function Wert(Text As String) As Single
        Dim eh As String = ""
        ' MstrToSingle returns the number and passes back in eh the prefix it split off; that
        ' prefix's factor scales the number.
        Return MstrToSingle(Text, eh) * EH_to_Faktor(eh & "-")
    End Function

    Private Function Zahl(w As Single) As String
        ' Invariant culture makes a German system locale send "0.5", not "0,5".
        Return w.ToString(CultureInfo.InvariantCulture)
    End Function

    Private Sub TB2_KeyDown(sender As Object, e As KeyEventArgs) Handles TB2AVG.KeyDown, TB2Delay.KeyDown, TB2Nom.KeyDown,
            TB2REFA.KeyDown, TB2REFB.KeyDown, TB2Dev1.KeyDown, TB2Dev2.KeyDown, TBSecLow.KeyDown, TBSecHi.KeyDown
        If Not Gestartet Or e.KeyCode <> Keys.Enter Then Exit Sub
        Select Case sender.Name
            Case "TB2AVG"
                ' Val reads the leading number and ignores the rest, and CInt rounds it: "4.6"
                ' gives 5, empty text gives 0.
                LMT.Aver = CInt(Val(TB2AVG.Text))
                Schreiben("APER " & LMT.Speed & "," & LMT.Aver)
            Case "TB2Delay"
                ' Shown in ms, kept in s
                LMT.TrigDelay = Zahl(Wert(TB2Delay.Text) / 1000)
                ' Typing 50 stores and sends TRIG:DEL 0.05.
                Schreiben("TRIG:DEL " & LMT.TrigDelay)
            Case "TB2Nom"
                ' Both the typed prefix and the unit chosen in CB2Einheit scale the number.
                ' LMT.Nom then holds the plain value, in the same form CompLesen reads from the
                ' meter.
                LMT.Nom = Zahl(Wert(TB2Nom.Text) * EH_to_Faktor(CB2Einheit.Text))
                Schreiben("COMP:NOM " & LMT.Nom)
            ' Each deviation reference has two boxes; the box that got Enter gives the value for
            ' the shared setting.
            Case "TB2REFA", "TB2Dev1"
                LMT.DevARefVal = Wert(sender.Text) : LMT.DevARef = Zahl(LMT.DevARefVal)
                Schreiben("FUNC:DEV1:REF " & LMT.DevARef)
            Case "TB2REFB", "TB2Dev2"
                LMT.DevBRefval = Wert(sender.Text) : LMT.DevBRef = Zahl(LMT.DevBRefval)
                Schreiben("FUNC:DEV2:REF " & LMT.DevBRef)
            Case "TBSecLow", "TBSecHi"
                ' COMP:SLIM takes the pair, so Enter in either box sends both limits, including
                ' the other box's current text.
                LMT.Sec = Grenzwerte(TBSecLow.Text, TBSecHi.Text)
                Schreiben("COMP:SLIM " & LMT.Sec.Low & "," & LMT.Sec.High)
        End Select
    End Sub

    ''' <summary>
    ''' Fields other than the four set here stay at their defaults in the returned bin.
    ''' </summary>
    Private Function Grenzwerte(Low As String, High As String) As MLMSerie.Comperator
        Dim Bin As MLMSerie.Comperator
        Bin.LowWert = Wert(Low) : Bin.HighWert = Wert(High)
        Bin.Low = Zahl(Bin.LowWert) : Bin.High = Zahl(Bin.HighWert)
        Return Bin
    End Function

    ''' <summary>
    ''' Position i holds bin i+1. BinLow and BinHigh must list their boxes in the same order,
    ''' because TBBin_KeyDown finds the bin number by position.
    ''' </summary>
    Private Function BinLow() As TextBox()
        Return {TBBIN1Low, TBBIN2Low, TBBIN3Low, TBBin4Low, TBBin5Low, TBBin6Low, TBBin7Low, TBBin8Low, TBBin9Low}
    End Function

    Private Function BinHigh() As TextBox()
        Return {TBBIN1hi, TBBIN2hi, TBBIN3hi, TBBIn4hi, TBBIn5hi, TBBIn6hi, TBBIn7hi, TBBIn8hi, TBBIn9hi}
    End Function

    ''' <summary>
    ''' Enter in a bin limit sends that bin.
    ''' </summary>
    Private Sub TBBin_KeyDown(sender As Object, e As KeyEventArgs) Handles TBBIN1Low.KeyDown, TBBIN2Low.KeyDown, TBBIN3Low.KeyDown,
            TBBin4Low.KeyDown, TBBin5Low.KeyDown, TBBin6Low.KeyDown, TBBin7Low.KeyDown, TBBin8Low.KeyDown, TBBin9Low.KeyDown,
            TBBIN1hi.KeyDown, TBBIN2hi.KeyDown, TBBIN3hi.KeyDown, TBBIn4hi.KeyDown, TBBIn5hi.KeyDown, TBBIn6hi.KeyDown,
            TBBIn7hi.KeyDown, TBBIn8hi.KeyDown, TBBIn9hi.KeyDown
        If Not Gestartet Or e.KeyCode <> Keys.Enter Then Exit Sub
        ' IndexOf gives -1 for a box missing from the low list, so n becomes 0 and the high list
        ' is searched: TBBIn4hi gives 3+1 = 4.
        Dim n As Integer = Array.IndexOf(BinLow(), sender) + 1
        If n = 0 Then n = Array.IndexOf(BinHigh(), sender) + 1
        BinSenden(n)
    End Sub

    Private Sub BinSenden(n As Integer)
        ' Both limits of bin n are read from the boxes and sent in one command.
        Dim Bin As MLMSerie.Comperator = Grenzwerte(BinLow()(n - 1).Text, BinHigh()(n - 1).Text)
        Schreiben("COMP:BIN" & n & " " & Bin.Low & "," & Bin.High)
        ' LMT keeps its bins as nine separate fields, so the bin is stored back by its number.
        Select Case n
            Case 1 : LMT.B1 = Bin
            Case 2 : LMT.B2 = Bin
            Case 3 : LMT.B3 = Bin
            Case 4 : LMT.B4 = Bin
            Case 5 : LMT.B5 = Bin
            Case 6 : LMT.B6 = Bin
            Case 7 : LMT.B7 = Bin
            Case 8 : LMT.B8 = Bin
            Case 9 : LMT.B9 = Bin
        End Select
    End Sub

    ''' <summary>
    ''' The rest of the setup page from LMT, with the lists of the measuring page (ToTB2).
    ''' </summary>
    Private Sub SetupZeigen()
        ' Each setup combo gets a copy of its measuring-page twin's item list, rebuilt on every
        ' call, so both offer the same choices.
        For Each Paar In {({CB2funk, CBFunk}), ({CB2freq, CBfreq}), ({CB2Level, CBLevel})}
            Paar(0).Items.Clear()
            Paar(0).Items.AddRange(Paar(1).Items.Cast(Of Object).ToArray())
        Next
        ' Frequency and level come from the measuring-page text, since LMT.Freq holds the value
        ' converted to Hz and LMT.Level a formatted number.
        CB2funk.Text = LMT.Funk : CB2freq.Text = CBfreq.Text
        CB2Level.Text = CBLevel.Text : CB2LevelEH.Text = CBLevelEH.Text
        ' Under auto ranging, LMT.Range still holds the last manual range, so AUTO is shown
        ' instead.
        CB2Range.Text = If(LMT.RangeAuto, "AUTO", LMT.Range)
        CB2Bias.Text = LMT.Bias : CB2Vm.Text = LMT.Vm : CB2IM.Text = LMT.Im
        CB2CorrOpen.Text = LMT.CorrO : CB2CorrShort.Text = LMT.CorrS
        CB2Mode.Text = LMT.Mode : CB2Comp.Text = LMT.Comp : CB2Aux.Text = LMT.AUXBin : CB2Swap.Text = LMT.Swap
        TB2AVG.Text = CStr(LMT.Aver)
    End Sub

    ''' <summary>
    ''' The numbers of a bin read from a setup file.
    ''' </summary>
    Private Function BinWerte(Bin As MLMSerie.Comperator) As MLMSerie.Comperator
        ' A setup file keeps only the limit text, so the numbers used for judging are rebuilt
        ' here.
        Bin.LowWert = MT.StringToSingle(Bin.Low) : Bin.HighWert = MT.StringToSingle(Bin.High)
        Return Bin
    End Function

    ''' <summary>
    ''' Keeps the meter's setup in the memory slot chosen in FrSave, under the name given there.
    ''' </summary>
    Private Sub TSBSGerät_Click(sender As Object, e As EventArgs) Handles TSBSGerät.Click
        ' Nothing is sent unless A.recNr is above 0 after the dialog.
        My.Forms.FrSave.ShowDialog()
        If A.recNr > 0 Then Schreiben("SYST:SAVE " & A.recNr & "," & A.Fname)
    End Sub

    ''' <summary>
    ''' Loads the setup of the memory slot chosen in FrSave into the meter and reads it back.
    ''' </summary>
    Private Sub TSBLgerät_Click(sender As Object, e As EventArgs) Handles TSBLgerät.Click
        My.Forms.FrSave.ShowDialog()
        If A.recNr > 0 Then
            ' After a load, the meter's settings no longer match LMT, so they are read back.
            Schreiben("SYST:LOAD " & A.recNr)
            TSBLesen_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Writes the setup into an .LMx file, in the sections and keys TSBLdatei reads.
    ''' </summary>
    Private Sub TSBSDatei_Click(sender As Object, e As EventArgs) Handles TSBSDatei.Click
        SaveFileDialog1.Filter = "*.LMx|*.LMx|*.*|*.*"
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        Dim Datei As String = SaveFileDialog1.FileName
        Dim Einträge(,) As String = {{"allg", "Part", TBPart.Text}, {"allg", "Batch", CBBatch.Text}, {"allg", "Fixture", CBFixture.Text},
            {"Corr", "Corro", LMT.CorrO}, {"Corr", "Corrs", LMT.CorrS}, {"Speed", "Speed", LMT.Speed}, {"Speed", "Aver", CStr(LMT.Aver)},
            {"Funk", "F", LMT.Funk}, {"Funk", "F1", LMT.Funk1}, {"Funk", "F2", LMT.Funk2}, {"Funk", "F3", LMT.Funk3}, {"Funk", "F4", LMT.Funk4},
            {"Level", "Freq", LMT.Freq}, {"Level", "Volt", LMT.Level}, {"MEAS", "Range", LMT.Range}, {"Meas", "Bias", LMT.Bias},
            {"Allg", "Disp", LMT.DISP}, {"ComP", "Nom", LMT.Nom}, {"ComP", "Dev1mode", LMT.DevAMode}, {"ComP", "Dev2mode", LMT.DevBMode},
            {"ComP", "Def1Ref", LMT.DevARef}, {"ComP", "Def2Ref", LMT.DevBRef}, {"Trg", "Source", LMT.TrigSource},
            {"TRG", "Delay", LMT.TrigDelay}, {"TRG", "Edge", LMT.TrigEdge}, {"allg", "Comp", LMT.Comp}, {"allg", "Mode", LMT.Mode},
            {"allg", "Auxbin", LMT.AUXBin}}
        For i = 0 To Einträge.GetUpperBound(0)
            ' If(…, "") writes an empty value for a setting that is Nothing.
            inidatei.WriteStringIni(Einträge(i, 0), Einträge(i, 1), If(Einträge(i, 2), ""), Datei)
        Next
        ' The tenth entry, LMT.Sec, goes to section Bsec; bins 1 to 9 go to B1 to B9.
        Dim Bins() As MLMSerie.Comperator = {LMT.B1, LMT.B2, LMT.B3, LMT.B4, LMT.B5, LMT.B6, LMT.B7, LMT.B8, LMT.B9, LMT.Sec}
        For i = 0 To 9
            Dim Abschnitt As String = If(i < 9, "B" & (i + 1), "Bsec")
            ' The limits are written from their numbers in invariant culture, which BinWerte
            ' parses back when the file is read.
            inidatei.WriteStringIni(Abschnitt, "Low", Zahl(Bins(i).LowWert), Datei)
            inidatei.WriteStringIni(Abschnitt, "High", Zahl(Bins(i).HighWert), Datei)
        Next
        TBFile.Text = Datei
        My.Settings.Lastfile = Datei
        My.Settings.Save()
    End Sub
#End Region

End Class
