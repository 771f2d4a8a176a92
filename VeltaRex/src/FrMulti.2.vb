Public Class FrMulti
    ''' <summary>
    ''' Holds the unit for each function, at the same index as that function's entry in CBfunk;
    ''' indices run 0 to 20, so a function list with more than 21 entries raises an exception while
    ''' loading.
    ''' </summary>
    Dim Einheiten(20) As String

    Private Sub FrMulti_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Funktionen() As String
        Dim FunkEinheiten() As String
        ' Device 6366 supplies its function list line by line and gets no pin fields; every other
        ' device supplies a semicolon-separated list.
        If LMT.Gerät = 6366 Then
            TBPin1.Visible = False
            TBPin2.Visible = False
            CBfunk.Items.Clear()
            Funktionen = Mu.Funktionen.Split(vbCrLf) 'Funktionen in " Funk1,Einheit , Funk2,Einheit..."
            For i = 0 To Funktionen.Length - 1 'zerteilen um Einheiten zu bekommen
                FunkEinheiten = Funktionen(i).Split(",") 'Funktion und Einheit trennen
                ' Any line feed left in a piece is removed from the function name; the unit part
                ' is stored as it comes.
                CBfunk.Items.Add(FunkEinheiten(0).Replace(vbLf, ""))
                ' Each entry must contain a comma; for example "CP,F" adds item "CP" and stores
                ' unit "F", while an entry without a comma raises an exception here.
                Einheiten(i) = FunkEinheiten(1) 'Einheit schreiben
            Next
        Else
            Funktionen = Mu.Funktionen.Split(";") 'Funktionen in " Funk1,Einheit , Funk2,Einheit..."
            CBfunk.Items.Clear()
            For i = 0 To Funktionen.Length - 1 'zerteilen um Einheiten zu bekommen
                FunkEinheiten = Funktionen(i).Split(",") 'Funktion und Einheit trennen
                CBfunk.Items.Add(FunkEinheiten(0))
                Einheiten(i) = FunkEinheiten(1) 'Einheit schreiben
            Next
        End If
        ' Setting the function text first can fire CBfunk_SelectedIndexChanged, which refills the
        ' unit lists; the saved units are written only afterwards, at the end of this method.
        If Not IsNothing(Mu.Func) Then
            CBfunk.Text = Mu.Func
        End If
        If Not IsNothing(Mu.Freq) Then
            TBFreq.Text = Mu.Freq
        End If
        If Not IsNothing(Mu.Freqeh) Then
            CBFreqEH.Text = Mu.Freqeh
        End If
        If Not IsNothing(Mu.Level) Then
            TBLevel.Text = Mu.Level
        End If
        If Not IsNothing(Mu.LevelEh) Then
            CBLevelEH.Text = Mu.LevelEh
        End If
        TBPin1.Text = Mu.Pin1
        TBPin2.Text = Mu.Pin2
        TBStd.Text = Mu.std
        TBMax.Text = Mu.Max
        TBMin.Text = Mu.Min
        CBStdeh.Text = Mu.Stdeh
        CBMinEh.Text = Mu.MinEh
        CBMaxeh.Text = Mu.Maxeh

    End Sub


    ''' <summary>
    ''' Cancel only sets the flag and hides the form, so the values in Mu stay as they were.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        Mu.Cancel = True
        Hide()
    End Sub

    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        Mu.Cancel = False
        Mu.Func = CBfunk.Text
        Mu.Freq = TBFreq.Text
        Mu.Freqeh = CBFreqEH.Text
        Mu.Level = TBLevel.Text
        Mu.LevelEh = CBLevelEH.Text
        ' A nominal value that is not numeric is stored as 0, while Max and Min are copied
        ' unchecked.
        If IsNumeric(TBStd.Text) Then
            Mu.std = TBStd.Text
        Else
            Mu.std = 0
        End If
        Mu.Max = TBMax.Text
        Mu.Min = TBMin.Text
        ' The base unit comes from the label set by the function selection.
        Mu.EH = LBEinheit.Text
        Mu.Stdeh = CBStdeh.Text
        Mu.MinEh = CBMinEh.Text
        Mu.Maxeh = CBMaxeh.Text
        Mu.Pin2 = TBPin2.Text
        Mu.Pin1 = TBPin1.Text
        Hide()
    End Sub

    Private Sub CBfunk_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBfunk.SelectedIndexChanged
        Dim Eh As IEnumerable(Of String)
        CBMaxeh.Items.Clear()
        CBMinEh.Items.Clear()
        CBStdeh.Items.Clear()
        ' The function name picks the base unit and its prefixed units; "%" is offered only for
        ' the Max and Min limits, not for the nominal value.
        Select Case CBfunk.Text
            Case "CPD", "CPQ", "CPRP", "CSD", "CSRS", "CS", "CP"
                Eh = {"pF", "nF", "uF", "mF", "F"}
                LBEinheit.Text = "F"
            Case "LSQ", "LPQ", "LPD", "LPRP", "LSD", "LSRS", "LS", "LP"
                Eh = {"pH", "nH", "uH", "mH", "H", "kH"}
                LBEinheit.Text = "H"
            Case "RX", "ZTD", "ZTR", "DCR", "Z", "RS", "RP", "X"
                Eh = {"mΩ", "Ω", "kΩ", "MΩ", "GΩ"}
                LBEinheit.Text = "Ω"
            Case "Y", "G", "B"
                Eh = {"nS", "µS", "mS", "S", "MS"}
                LBEinheit.Text = "S"
            Case Else
                Eh = {"n", "µ", "m", "k", "M"}
                LBEinheit.Text = "-"
        End Select
        CBMaxeh.Items.Add("%")
        CBMinEh.Items.Add("%")
        For Each Value As String In Eh
            CBMaxeh.Items.Add(Value)
            CBMinEh.Items.Add(Value)
            CBStdeh.Items.Add(Value)
        Next

    End Sub
    Private Sub TSBMeasure_Click(sender As Object, e As EventArgs) Handles TSBMeasure.Click
        ' The two device families use the same display command, except that 6366 takes a leading
        ' colon.
        If LMT.Gerät = 6366 Then
            Schreiben(":DISP:PAGE MEAS")
        Else
            Schreiben("DISP:PAGE MEAS")
        End If

        Mu.Pin1 = TBPin1.Text
        Mu.Pin2 = TBPin2.Text
        Mu.Func = CBfunk.Text
        Mu.Freq = TBFreq.Text
        Mu.Freqeh = CBFreqEH.Text
        Mu.Level = TBLevel.Text
        Mu.LevelEh = CBLevelEH.Text
        Mu.EH = LBEinheit.Text
        Dim Buf() As String
        Dim EH As String = ""
        Dim Fehler As String = ""
        ' Only the first space-separated token of the returned text is used, and the value of EH
        ' after the call becomes the nominal unit.
        If LMT.Gerät = 6366 Then
            Buf = MessenMT(EH, Fehler, Mu.Result).Split(" ")
        Else
            Buf = Messen(EH, Fehler, Mu.Result).Split(" ")
        End If

        TBStd.Text = Buf(0)
        CBStdeh.Text = EH

    End Sub


End Class
