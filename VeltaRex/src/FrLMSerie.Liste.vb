Partial Public Class FrLMSerie
    Inherits System.Windows.Forms.Form

#Region "Liste"
    ''' <summary>
    ''' Edits Mu in FrMulti with the functions of the meter; False when it was cancelled or closed.
    ''' </summary>
    Private Function SchrittBearbeiten() As Boolean
        Mu.Funktionen = Funkt
        Mu.Cancel = True
        Using d As New FrMulti
            d.ShowDialog()
        End Using
        ' FrMulti ends by hiding itself, after which Mono leaves this window disabled
        Enabled = True
        Return Not Mu.Cancel
    End Function

    ''' <summary>
    ''' A step's row from Mu. FrMulti keeps nominal and limits multiplied by their unit's factor;
    ''' the row shows them as entered, with the unit ("10 mH", "-5 %").
    ''' </summary>
    Private Sub SchrittZeile(Zeile As DataGridViewRow)
        Zeile.Cells("Column12").Value = Mu.Func
        Zeile.Cells("CPin1").Value = Mu.Pin1 : Zeile.Cells("CPin2").Value = Mu.Pin2
        Zeile.Cells("Column28").Value = Mu.Freq & " " & Mu.Freqeh
        Zeile.Cells("Column21").Value = Mu.Level & " " & Mu.LevelEh
        Zeile.Cells("Column22").Value = Mu.Std / Mu.StdFak & " " & Mu.Stdeh
        Zeile.Cells("Column13").Value = Mu.EH
        Zeile.Cells("CMin").Value = Mu.Min / Mu.MinFak & " " & Mu.MinEh
        Zeile.Cells("CMax").Value = Mu.Max / Mu.Maxfak & " " & Mu.Maxeh
    End Sub

    ''' <summary>
    ''' Mu from a row, the numbers as entered and their units apart.
    ''' </summary>
    Private Sub SchrittLesen(Zeile As DataGridViewRow)
        Mu.Func = Zeile.Cells("Column12").Value
        Mu.Pin1 = Zeile.Cells("CPin1").Value : Mu.Pin2 = Zeile.Cells("CPin2").Value
        Mu.Freq = Teil(Zeile.Cells("Column28").Value, Mu.Freqeh)
        Mu.Level = Teil(Zeile.Cells("Column21").Value, Mu.LevelEh)
        Mu.Std = Teil(Zeile.Cells("Column22").Value, Mu.Stdeh) : Mu.StdFak = EH_to_Faktor(Mu.Stdeh)
        Mu.EH = Zeile.Cells("Column13").Value
        Mu.Min = Teil(Zeile.Cells("CMin").Value, Mu.MinEh) : Mu.MinFak = EH_to_Faktor(Mu.MinEh)
        Mu.Max = Teil(Zeile.Cells("CMax").Value, Mu.Maxeh) : Mu.Maxfak = EH_to_Faktor(Mu.Maxeh)
    End Sub

    Private Function Teil(Text As String, ByRef eh As String) As Single
        Dim t() As String = (Text & " ").Split(New Char() {" "c}, 2)
        eh = t(1).Trim()
        Return MT.StringToSingle(t(0))
    End Function

    Private Sub Nummerieren()
        For Each Zeile As DataGridViewRow In DGalle.Rows
            Zeile.Cells("Column26").Value = Zeile.Index + 1
        Next
    End Sub

    ''' <summary>
    ''' A new step after the last one, starting from the last one's settings.
    ''' </summary>
    Private Sub TSBAppend_Click(sender As Object, e As EventArgs) Handles TSBAppend.Click
        If DGalle.Rows.Count > 0 Then SchrittLesen(DGalle.Rows(DGalle.Rows.Count - 1))
        If Not SchrittBearbeiten() Then Exit Sub
        SchrittZeile(DGalle.Rows(DGalle.Rows.Add()))
        Nummerieren()
    End Sub

    ''' <summary>
    ''' A new step before the chosen one.
    ''' </summary>
    Private Sub TSBInsert_Click(sender As Object, e As EventArgs) Handles TSBInsert.Click
        If DGalle.CurrentRow Is Nothing Then TSBAppend_Click(sender, e) : Exit Sub
        Dim i As Integer = DGalle.CurrentRow.Index
        SchrittLesen(DGalle.CurrentRow)
        If Not SchrittBearbeiten() Then Exit Sub
        DGalle.Rows.Insert(i, 1)
        SchrittZeile(DGalle.Rows(i))
        Nummerieren()
    End Sub

    Private Sub TSBdelete_Click(sender As Object, e As EventArgs) Handles TSBdelete.Click
        If DGalle.CurrentRow Is Nothing Then Exit Sub
        DGalle.Rows.Remove(DGalle.CurrentRow)
        Nummerieren()
    End Sub

    Private Sub DGalle_DoubleClick(sender As Object, e As EventArgs) Handles DGalle.DoubleClick
        If DGalle.CurrentRow Is Nothing Then Exit Sub
        SchrittLesen(DGalle.CurrentRow)
        If SchrittBearbeiten() Then SchrittZeile(DGalle.CurrentRow)
    End Sub

    ''' <summary>
    ''' The steps, one line each, their settings apart by ";".
    ''' </summary>
    Private Sub TSBSaveList_Click(sender As Object, e As EventArgs) Handles TSBSaveList.Click
        SaveFileDialog1.Filter = "*.LMl|*.LMl|*.*|*.*"
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        Dim Zeilen As New List(Of String)
        For Each Zeile As DataGridViewRow In DGalle.Rows
            Zeilen.Add(String.Join(";", Enumerable.Range(1, 9).Select(Function(i) CStr(Zeile.Cells(i).Value))))
        Next
        IO.File.WriteAllLines(SaveFileDialog1.FileName, Zeilen)
    End Sub

    Private Sub TSBLoadList_Click(sender As Object, e As EventArgs) Handles TSBLoadList.Click
        Dim dlgOpen As New OpenFileDialog With {.Filter = "*.LMl|*.LMl|*.*|*.*"}
        If dlgOpen.ShowDialog() <> DialogResult.OK Then Exit Sub
        DGalle.Rows.Clear()
        For Each z In IO.File.ReadAllLines(dlgOpen.FileName).Where(Function(l) l.Contains(";"))
            Dim Zeile As DataGridViewRow = DGalle.Rows(DGalle.Rows.Add())
            Dim Teile() As String = z.Split(";"c)
            For i = 0 To Math.Min(Teile.Length, 9) - 1
                Zeile.Cells(i + 1).Value = Teile(i)
            Next
        Next
        Nummerieren()
    End Sub

    ''' <summary>
    ''' Measures every step of DGalle once: its scanner pins and settings through MessenX, MessenMT
    ''' or Messen, as FrMulti's TSBMeasure chooses; the result and pass/fail against the limits
    ''' (a "%" limit relative to the nominal value) go into the row.
    ''' </summary>
    Private Sub TSB4Trigger_Click(sender As Object, e As EventArgs) Handles TSB4Trigger.Click
        Dim eh As String = "", eh2 As String = "", Erg As String
        For Each Zeile As DataGridViewRow In DGalle.Rows
            SchrittLesen(Zeile)
            Select Case LMT.Gerät
                Case 1014, 1015 : Erg = MLM1010x1.MessenX(eh, eh2, Mu.Result)
                Case 6366, 6630 : Erg = MessenMT(eh, eh2, Mu.Result)
                Case Else : Erg = Messen(eh, eh2, Mu.Result)
            End Select
            Zeile.Cells("CResult").Value = Erg.Split(" "c)(0)
            Zeile.Cells("Column27").Value = eh
            Dim Std As Double = Mu.Std * Mu.StdFak
            Dim Min As Double = If(Mu.MinEh = "%", Std * (1 + Mu.Min / 100), Mu.Min * Mu.MinFak)
            Dim Max As Double = If(Mu.Maxeh = "%", Std * (1 + Mu.Max / 100), Mu.Max * Mu.Maxfak)
            Zeile.Cells("CPass").Value = If(Erg <> "--" And Mu.Result >= Min And Mu.Result <= Max, "PASS", "FAIL")
        Next
        TSLZeit.Text = Date.Now.ToLongTimeString()
    End Sub

    ''' <summary>
    ''' Runs the list once, or every TSTTime ms while TSBMultizycl is on, until TSB4Stop.
    ''' </summary>
    Private Sub TSB4Start_Click(sender As Object, e As EventArgs) Handles TSB4Start.Click
        TSB4Status.Image = My.Resources.grün
        TSB4Start.Enabled = False : TSB4Stop.Enabled = True
        If TSBMultizycl.BackColor = Color.LightGreen And IsNumeric(TSTTime.Text) Then
            TimerMulti.Interval = CInt(TSTTime.Text)
            TimerMulti.Start()
        Else
            TSB4Trigger_Click(sender, e)
            TSB4Stop_Click(sender, e)
        End If
    End Sub

    Private Sub TSB4Stop_Click(sender As Object, e As EventArgs) Handles TSB4Stop.Click
        TimerMulti.Stop()
        TSB4Status.Image = My.Resources.rot
        TSB4Start.Enabled = True : TSB4Stop.Enabled = False
    End Sub
#End Region

#Region "Drucken"
    ''' <summary>
    ''' Prints the result of a series measurement when TSCPrint (A.Autodruck) says so.
    ''' </summary>
    Private Sub Drucken()
        Select Case LCase(A.Autodruck)
            Case "only pass" : If R.Pass <> "PASS" Then Exit Sub
            Case "only fail" : If R.Pass = "PASS" Then Exit Sub
            Case "pass and fail"
            Case Else : Exit Sub
        End Select
        PrintDocument1.Print()
    End Sub

    ''' <summary>
    ''' The list opens on the choice the settings hold.
    ''' </summary>
    Private Sub TSCPrint_Click(sender As Object, e As EventArgs) Handles TSCPrint.Click
        If TSCPrint.SelectedIndex < 0 Then TSCPrint.SelectedItem = A.Autodruck
    End Sub
#End Region

End Class
