Partial Public Class FrLMSerie
    Inherits System.Windows.Forms.Form

#Region "Sweep"
    ''' <summary>
    ''' Steps the frequency (RBFSweep) or the level (RBSSweep) from start to end and measures at each
    ''' step: one row in DG3 and a point of each value in TCH2. The step is TBSSchritt (TB3Schritt
    ''' for the level) in the unit beside it, "%" meaning percent of the start value; TSMLin adds
    ''' it, TSMLog multiplies by the ratio of the first step. TSB3Stop ends the sweep.
    ''' </summary>
    Private Sub TSB3Start_Click(sender As Object, e As EventArgs) Handles TSB3Start.Click
        SweepMerken()
        Dim Frequenz As Boolean = RBFSweep.Checked
        Dim Anfang, Ende, Schritt As Double
        If Frequenz Then
            Anfang = Wert(CBSAnfang.Text) : Ende = Wert(CBsEnde.Text)
            Schritt = Wert(TBSSchritt.Text) * If(CBFEH.Text = "%", Anfang / 100, EH_to_Faktor(CBFEH.Text))
        Else
            Anfang = Wert(CB3Level.Text) * EH_to_Faktor(CB3LevelEH.Text) : Ende = Wert(CB3LevelEnd.Text) * EH_to_Faktor(CB3LevelEH.Text)
            Schritt = Wert(TB3Schritt.Text) * EH_to_Faktor(CB3LevelEH.Text)
        End If
        If Schritt <= 0 Or Ende < Anfang Then Exit Sub
        Dim Faktor As Double = (Anfang + Schritt) / Anfang

        If MTGerät() Then
            Schreiben(":MEAS:PARA " & CB3Funk1.Text & "," & CB3Funk2.Text & "," & CB3Funk3.Text & "," & CB3Funk4.Text)
            If Frequenz Then SetLevel(CStr(Wert(CB3Level.Text) * EH_to_Faktor(CB3LevelEH.Text)))
        Else
            Schreiben("FUNC:IMP " & CB3Funk1.Text)
            If Frequenz Then Schreiben("VOLT " & Zahl(Wert(CB3Level.Text) * EH_to_Faktor(CB3LevelEH.Text)))
        End If
        DG3.Rows.Clear()
        LSprim.Clear() : LSSec.Clear()
        TSB3Start.Enabled = False : TSB3Stop.Enabled = True
        abbruch = False
        Dim x As Double = Anfang
        While x <= Ende * 1.000001 And Not abbruch
            Dim Werte() As Double = SweepMessen(x, Frequenz)
            If Werte IsNot Nothing Then
                DG3.Rows.Add(x, Werte(0), Werte(1))
                LSprim.Add(x, Werte(0)) : LSSec.Add(x, Werte(1))
            End If
            Application.DoEvents()
            x = If(TSBLinLog.Text = TSMLog.Text, x * Faktor, x + Schritt)
        End While
        TSB3Start.Enabled = True : TSB3Stop.Enabled = False
    End Sub

    Private Function MTGerät() As Boolean
        Return LMT.Gerät = 6366 Or LMT.Gerät = 6630
    End Function

    ''' <summary>
    ''' Sets frequency or level x and returns the first two values measured, Nothing without an answer.
    ''' </summary>
    Private Function SweepMessen(x As Double, Frequenz As Boolean) As Double()
        If MTGerät() Then
            If Frequenz Then SetFrequenz(CStr(x)) Else SetLevel(CStr(x))
            Dim Teile() As String = Abfragen(SerialPort2, ":TRIG?").Split(","c)
            If Teile.Length < 2 Then Return Nothing
            Return {MT.StringToSingle(SelRepl(Teile(0))), MT.StringToSingle(SelRepl(Teile(1)))}
        End If
        Schreiben(If(Frequenz, "FREQ ", "VOLT ") & Zahl(x))
        Dim Zähler As Integer = A.MZähler
        EineMessung()
        If A.MZähler = Zähler Then Return Nothing
        Return {Takt(1).Result, Takt(2).Result}
    End Function

    Private Sub TSB3Stop_Click(sender As Object, e As EventArgs) Handles TSB3Stop.Click
        abbruch = True
    End Sub

    Private Sub TSMLin_Click(sender As Object, e As EventArgs) Handles TSMLin.Click, TSMLog.Click
        TSBLinLog.Text = sender.Text
    End Sub

    ''' <summary>
    ''' Keeps the sweep settings where Load restores them from.
    ''' </summary>
    Private Sub SweepMerken()
        My.Settings.SWFStart = CBSAnfang.Text : My.Settings.swFEnd = CBsEnde.Text
        My.Settings.SWStep = TBSSchritt.Text : My.Settings.swstepeh = CBFEH.Text
        My.Settings.SWFunk = CB3Funk1.Text : My.Settings.swVolt = CB3Level.Text
        My.Settings.Save()
    End Sub

    Private Sub CB3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB3Funk1.SelectedIndexChanged, CB3Funk2.SelectedIndexChanged,
            CB3Funk3.SelectedIndexChanged, CB3Funk4.SelectedIndexChanged, CB3Level.SelectedIndexChanged, CB3LevelEH.SelectedIndexChanged,
            CB3LevelEnd.SelectedIndexChanged
        If Gestartet Then SweepMerken()
    End Sub

    Private Sub CB3_KeyDown(sender As Object, e As KeyEventArgs) Handles CB3Level.KeyDown, CB3LevelEH.KeyDown, CB3LevelEnd.KeyDown
        If Gestartet And e.KeyCode = Keys.Enter Then SweepMerken()
    End Sub

    ''' <summary>
    ''' A frequency sweep runs at the level CB3Level, a level sweep from CB3Level to CB3LevelEnd.
    ''' </summary>
    Private Sub RBFSweep_CheckedChanged(sender As Object, e As EventArgs) Handles RBFSweep.CheckedChanged, RBSSweep.CheckedChanged
        Dim Frequenz As Boolean = RBFSweep.Checked
        CBSAnfang.Enabled = Frequenz : CBsEnde.Enabled = Frequenz : TBSSchritt.Enabled = Frequenz : CBFEH.Enabled = Frequenz
        CB3LevelEnd.Enabled = Not Frequenz : TB3Schritt.Enabled = Not Frequenz
        Column15.HeaderText = If(Frequenz, "Frequenz", "Level")
    End Sub

    ''' <summary>
    ''' Checked, an axis end of TCH2 is the number beside it; unchecked, it follows the values.
    ''' </summary>
    Private Sub Achsen(sender As Object, e As EventArgs) Handles CBLStart.CheckedChanged, CBLend.CheckedChanged,
            CBRstart.CheckedChanged, CBREnd.CheckedChanged
        TCH2.Axes.Left.SetMinMax(If(CBLStart.Checked, Wert(TBLStart.Text), LSprim.YValues.Minimum),
                                 If(CBLend.Checked, Wert(TBLend.Text), LSprim.YValues.Maximum))
        TCH2.Axes.Right.SetMinMax(If(CBRstart.Checked, Wert(TBRstart.Text), LSSec.YValues.Minimum),
                                  If(CBREnd.Checked, Wert(TBRend.Text), LSSec.YValues.Maximum))
    End Sub

    Private Sub TBAchse_KeyDown(sender As Object, e As KeyEventArgs) Handles TBLStart.KeyDown, TBLend.KeyDown, TBRstart.KeyDown, TBRend.KeyDown
        If e.KeyCode = Keys.Enter Then Achsen(sender, e)
    End Sub

    Private Sub TCH2_DoubleClick(sender As Object, e As EventArgs) Handles TCH2.DoubleClick
        TCH2.ShowEditor()
    End Sub
#End Region

End Class
