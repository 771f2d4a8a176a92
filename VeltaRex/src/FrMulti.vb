Public Class FrMulti

    ''' <summary>
    ''' One slot per entry of the function list, indices 0 to 20; the index matches the item
    ''' position in CBfunk, and each slot holds the second comma-separated field of that entry.
    ''' </summary>
    Private Einheiten(20) As String
    Dim Faktoren As IEnumerable(Of Single)
    ''' <summary>
    ''' Fills the function list from the device's function string, then copies the settings stored
    ''' in MLMSerie.Mu back into the controls.
    ''' </summary>
    Private Sub FrMulti_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Each entry is "name,unit", so "CPD,F;LSQ,H" gives the items CPD and LSQ. Device 6366
        ' separates entries with carriage returns, and all other devices use semicolons.
        If MLMSerie.LMT.Gerät = 6366 Then
            TBPin1.Visible = False
            TBPin2.Visible = False
            Dim i As Integer
            Dim ss() As String
            Dim sp() As String
            CBfunk.Items.Clear()
            ' Splitting on vbCr leaves the vbLf of a CRLF pair at the start of the next entry, so
            ' it is stripped from the name below.
            ss = MLMSerie.Mu.Funktionen.Split(CType(vbCr, Char))
            For i = 0 To ss.Length - 1
                sp = ss(i).Split(","c)
                CBfunk.Items.Add(sp(0).Replace(vbLf, ""))
                Einheiten(i) = sp(1)
            Next
        Else
            Dim i As Integer
            Dim ss() As String
            Dim sp() As String
            ss = MLMSerie.Mu.Funktionen.Split(";"c)
            CBfunk.Items.Clear()
            For i = 0 To ss.Length - 1
                sp = ss(i).Split(","c)
                CBfunk.Items.Add(sp(0))
                Einheiten(i) = sp(1)
            Next
        End If

            ' The frequency and level fields are copied only when set. Std, Max and Min are always
            ' converted to text.
            If Not IsNothing(MLMSerie.Mu.Func) Then

                ' If the text matches an item, the combo selects it and
                ' CBfunk_SelectedIndexChanged refills the unit lists. This is why the unit texts
                ' are assigned afterwards, at the end of this method.
                CBfunk.Text = MLMSerie.Mu.Func
            End If
            If Not IsNothing(MLMSerie.Mu.Freq) Then

                TBFreq.Text = CStr(MLMSerie.Mu.Freq)
            End If
            If Not IsNothing(MLMSerie.Mu.Freqeh) Then

                CBFreqEH.Text = MLMSerie.Mu.Freqeh
            End If
            If Not IsNothing(MLMSerie.Mu.Level) Then

                TBLevel.Text = CStr(MLMSerie.Mu.Level)
            End If
            If Not IsNothing(MLMSerie.Mu.LevelEh) Then

                CBLevelEH.Text = MLMSerie.Mu.LevelEh
            End If
            TBPin1.Text = MLMSerie.Mu.Pin1
            TBPin2.Text = MLMSerie.Mu.Pin2
            TBStd.Text = CStr(MLMSerie.Mu.Std)
            TBMax.Text = CStr(MLMSerie.Mu.Max)
            TBMin.Text = CStr(MLMSerie.Mu.Min)
        CBStdeh.Text = MLMSerie.Mu.Stdeh
        CBMinEh.Text = MLMSerie.Mu.MinEh
        CBMaxeh.Text = MLMSerie.Mu.Maxeh


    End Sub

    ''' <summary>
    ''' The form is hidden, not closed, so the instance stays alive for the caller, which reads the
    ''' Cancel flag.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        MLMSerie.Mu.Cancel = True
        Me.Hide()
    End Sub


    ''' <summary>
    ''' Copies the entries into Mu. Each of the nominal, maximum and minimum values is multiplied by
    ''' the factor that EH_to_Faktor returns for its unit text, and that factor is also stored. For
    ''' example, Max "10" becomes 10 times the factor of CBMaxeh's text, and that factor goes into
    ''' Maxfak.
    ''' </summary>
    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        MLMSerie.Mu.Cancel = False

        MLMSerie.Mu.Func = CBfunk.Text
        MLMSerie.Mu.Freq = CSng(TBFreq.Text)
        MLMSerie.Mu.Freqeh = CBFreqEH.Text
        MLMSerie.Mu.Level = CSng(TBLevel.Text)
        MLMSerie.Mu.LevelEh = CBLevelEH.Text

        MLMSerie.Mu.Stdeh = CBStdeh.Text
        Dim sfak As Single = MLMSerie.EH_to_Faktor(MLMSerie.Mu.Stdeh)
        MLMSerie.Mu.StdFak = sfak
        ' A non-numeric nominal value is stored as 0 instead of being converted.
        If IsNumeric(TBStd.Text) Then
            MLMSerie.Mu.Std = CSng(CDbl(TBStd.Text) * sfak)
        Else
                MLMSerie.Mu.Std = 0
            End If
        MLMSerie.Mu.Maxeh = CBMaxeh.Text
        sfak = MLMSerie.EH_to_Faktor(MLMSerie.Mu.Maxeh)
        MLMSerie.Mu.Max = CSng(If(IsNumeric(TBMax.Text), CDbl(TBMax.Text), 0) * sfak)
        MLMSerie.Mu.Maxfak = sfak
        MLMSerie.Mu.MinEh = CBMinEh.Text
        sfak = MLMSerie.EH_to_Faktor(MLMSerie.Mu.MinEh)
        MLMSerie.Mu.MinFak = sfak
        MLMSerie.Mu.Min = CSng(If(IsNumeric(TBMin.Text), CDbl(TBMin.Text), 0) * sfak)

        ' LBEinheit holds the base unit chosen in CBfunk_SelectedIndexChanged, or "-" for
        ' functions not in any group.
        MLMSerie.Mu.EH = LBEinheit.Text
        MLMSerie.Mu.Pin2 = TBPin2.Text
        MLMSerie.Mu.Pin1 = TBPin1.Text

        Me.Hide()

    End Sub

    ''' <summary>
    ''' Rebuilds the unit lists for the nominal value and both limits from the unit family of the
    ''' selected function. Faktoren is parallel to ehs, so position i in one matches position i in
    ''' the other.
    ''' </summary>
    Private Sub CBfunk_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBfunk.SelectedIndexChanged
        CBMaxeh.Items.Clear() : CBMinEh.Items.Clear() : CBStdeh.Items.Clear()
        Dim ehs As IEnumerable(Of String)
        Select Case CBfunk.Text
            Case "CPD", "CPQ", "CPRP", "CSD", "CSRS", "CS", "CP"
                ehs = {"pF", "nF", "µF", "mF", "F"}
                Faktoren = {0.000000000001F, 0.000000001F, 0.000001F, 0.001F, 1.0F}
                LBEinheit.Text = "F"
            Case "LSQ", "LPQ", "LPD", "LPRP", "LSD", "LSRS", "LS", "LP"
                ehs = {"pH", "nH", "µH", "mH", "H", "kH"}
                Faktoren = {0.000000000001F, 0.000000001F, 0.000001F, 0.001F, 1.0F, 1000.0F}
                LBEinheit.Text = "H"
            Case "RX", "ZTD", "ZTR", "DCR", "Z", "RS", "RP", "X"
                ehs = {"mΩ", "Ω", "kΩ", "MΩ", "GΩ"}
                Faktoren = {0.001F, 1.0F, 1000.0F, 1000000.0F, 1000000000.0F}
                LBEinheit.Text = "Ω"
            Case "Y", "G", "B"
                ehs = {"nS", "µS", "mS", "S", "kS"}
                Faktoren = {0.000000001F, 0.000001F, 0.001F, 1.0F, 1000.0F}
                LBEinheit.Text = "S"
            ' Functions not listed above get bare prefixes, with a blank for factor 1.
            Case Else
                ehs = {"n", "µ", "m", " ", "k", "M"}
                Faktoren = {0.000000001F, 0.000001F, 0.001F, 1.0F, 1000.0F, 1000000.0F}
                LBEinheit.Text = "-"

        End Select

        ' "%" goes first and is offered only for the limits, not for the nominal value.
        CBMaxeh.Items.Add("%")
        CBMinEh.Items.Add("%")
        For Each eh As String In ehs
            CBMaxeh.Items.Add(eh)
            CBMinEh.Items.Add(eh)
            CBStdeh.Items.Add(eh)
        Next


    End Sub

    ''' <summary>
    ''' Switches the meter to its measurement page; device 6366 takes a leading colon, and all other
    ''' devices get a 200 ms pause. It then stores the current settings in Mu so the measuring
    ''' routine uses them, and writes the reading into the nominal value fields.
    ''' </summary>
    Private Sub TSBMeasure_Click(sender As Object, e As EventArgs) Handles TSBMeasure.Click
        Me.Cursor = Cursors.WaitCursor

        If MLMSerie.LMT.Gerät = 6366 Then
            MCTLMMM.Schreiben(":DISP:PAGE MEAS")
        Else
            MCTLMMM.Schreiben("DISP:PAGE MEAS")
            Threading.Thread.Sleep(200)
        End If

        MLMSerie.Mu.Pin1 = TBPin1.Text
        MLMSerie.Mu.Pin2 = TBPin2.Text
        MLMSerie.Mu.Func = CBfunk.Text
        MLMSerie.Mu.Freq = CSng(TBFreq.Text)
        MLMSerie.Mu.Freqeh = CBFreqEH.Text
        MLMSerie.Mu.Level = CSng(TBLevel.Text)
        MLMSerie.Mu.LevelEh = CBLevelEH.Text
        MLMSerie.Mu.EH = LBEinheit.Text
        Dim erg() As String, antw As String
        Dim ueinheit As String = ""
        Dim ueinheit1 As String = ""

        ' Devices 1014 and 1015 use MLM1010x1.MessenX, 6366 uses MessenMT, and all others use
        ' Messen. Each fills ueinheit by reference, and that unit becomes the nominal value's
        ' unit.
        Select Case MLMSerie.LMT.Gerät
            Case 1014, 1015
                antw = MLM1010x1.MessenX(ueinheit, ueinheit1, MLMSerie.Mu.Result)
                ' Only the first space-separated token is kept, so an answer of "12.5 nF" puts
                ' "12.5" into TBStd.
                erg = antw.Split(" "c)
                TBStd.Text = erg(0)
                CBStdeh.Text = ueinheit
            Case 6366
                erg = MLMSerie.MessenMT(ueinheit, ueinheit1, MLMSerie.Mu.Result).Split(" "c)
                TBStd.Text = erg(0)
                CBStdeh.Text = ueinheit
            Case Else
                erg = MLMSerie.Messen(ueinheit, ueinheit1, MLMSerie.Mu.Result).Split(" "c)
                TBStd.Text = erg(0)
                CBStdeh.Text = ueinheit
        End Select
        Me.Cursor = Cursors.Default
    End Sub

End Class
