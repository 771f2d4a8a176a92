Partial Public Class FrLMSerie
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Queries the instrument's identity, picks the descriptor strings for its model, fills the
    ''' lists through LMCombos or MTCombos, then reads the current settings back and copies them to
    ''' the text boxes. The descriptor strings use ";" between fields. A first field of "B" means
    ''' fields 1 and 2 are a lower and upper bound from which the list is generated.
    ''' </summary>
    Private Sub Geraetabfragen()
        Dim Antwort As String
        Dim Teile() As String
        Dim f, d, e As String
        Cursor.Current = Cursors.WaitCursor
        ' If setting the 600 ms timeout throws, the exception is ignored and the identity query
        ' still runs.
        Try
            MCTLMMM.SerialPort2.ReadTimeout = 600
        Catch exc As Exception
        End Try

        ' *IDN? is the standard identification query; the reply is a comma-separated list of
        ' fields.
        Antwort = MCTLMMM.Abfragen(MCTLMMM.SerialPort2, "*IDN?")

        ' On this branch the model comes from the second reply field and the version from the
        ' third. The version is tested later only for LM1010A. A reply with fewer than three
        ' fields leaves both unchanged.
        If MTrafo.A.Gerät.Contains("TALSAVEX") Then
            MCTLMMM.Abfragen(MCTLMMM.SerialPort2, "UCid:Prod SnUm?")
            Teile = Antwort.Split(",")
            If Teile.Length > 2 Then
                MTrafo.A.Gerät = Teile(1)
                MTrafo.A.VersNr = Teile(2)
            End If
        Else
            ' Otherwise the first two reply fields are joined without a separator, e.g.
            ' "AB,CD,..." gives "ABCD". A reply with no comma, such as "Timeout", is taken whole.
            Teile = (Antwort & ",").Split(",")
            MTrafo.A.Gerät = Teile(0) + Teile(1)
        End If

        f = ""
        d = ""
        Funkt = ""
        e = ""

        ' The outer Select only gates the known model names; an unknown name shows a message and
        ' still goes on to the list filling with empty f, d and Funkt. LMT.Gerät is not reset, so
        ' it keeps its previous value.
        Select Case MTrafo.g.UnitTyp
            Case "LM1010A", "LM101XA", "LM101XB", "LM1010C", "LM1010B", "LM1020A", "LM1020B", "LM1030A", "LM1030B", "LM1030C", "LM1050A", "LM1050B", "CT1010", "MICROTEST6366", "MICROTEST6365", "MICROTEST6632-50S"
                Select Case MTrafo.g.UnitTyp
                    Case "LM1010A"
                        ' Firmware whose version text contains 1.1.0 gets its own frequency,
                        ' function and level resources and Gerät code 1011 instead of 1010.
                        If MTrafo.A.VersNr.Contains("1.1.0") Then
                            f = My.Resources.LM1010AV1Frequenz
                            Funkt = My.Resources.LM1010AV1Funk
                            Level = My.Resources.LM1010AV1Level
                            LMT.Gerät = 1011
                        Else
                            f = My.Resources.LM1010AFrequenz
                            Funkt = My.Resources.LM1010AFunk
                            Level = My.Resources.LM1010ALevel
                            LMT.Gerät = 1010
                        End If
                        d = My.Resources.LM1010Disp
                        ' This model supports only three bins (MaxBin 3), so the labels and the
                        ' limit boxes for bins 4 to 9 are hidden.
                        LBE3.Visible = False
                        LBe4.Visible = False
                        LBM3.Visible = False
                        LBM4.Visible = False
                        LBZ3.Visible = False
                        LBZ4.Visible = False

                        TBBIn4hi.Visible = False
                        TBBIn5hi.Visible = False
                        TBBIn6hi.Visible = False
                        TBBIn7hi.Visible = False
                        TBBIn8hi.Visible = False
                        TBBIn9hi.Visible = False
                        TBBin4Low.Visible = False
                        TBBin5Low.Visible = False
                        TBBin6Low.Visible = False
                        TBBin7Low.Visible = False
                        TBBin8Low.Visible = False
                        TBBin9Low.Visible = False

                        MTrafo.g.Anzahl = 2
                        LMT.MaxBin = 3
                        ' RemoveAt(2) deletes whatever item is third at the time of the call.
                        ' Querying this model again removes another entry, and the call throws
                        ' once fewer than three items remain.
                        CBCompMode.Items.RemoveAt(2)
                        ' The source-resistance list is replaced with the two values this model
                        ' family offers; models not setting it keep the list as designed.
                        CB2Rsou.Items.Clear()
                        CB2Rsou.Items.Add("30")
                        CB2Rsou.Items.Add("100")

                    Case "LM101XA"
                        ' Frequency bounds 20 Hz to 100 kHz, generated by doubling in LMCombos;
                        ' the last field is not read for frequencies.
                        f = "B;20;100000;0,0"
                        d = My.Resources.LM1010CDisp
                        Funkt = My.Resources.LM1010AFunk
                        LMT.Gerät = 1014
                        LMT.MaxBin = 9
                        CB2Rsou.Items.Clear()
                        CB2Rsou.Items.Add("30")
                        CB2Rsou.Items.Add("100")
                        CBVM.Enabled = False
                        CBIM.Enabled = False

                        ' Passes the operation-complete command *OPC to Schreiben after the setup
                        ' for both LM101X models.
                        MCTLMMM.Schreiben("*OPC")
                    Case "LM101XB"
                        f = "B;20;200000;0,0"
                        d = My.Resources.LM1010CDisp
                        Funkt = My.Resources.LM1010AFunk
                        LMT.Gerät = 1015
                        LMT.MaxBin = 9
                        CB2Rsou.Items.Clear()
                        CB2Rsou.Items.Add("30")
                        CB2Rsou.Items.Add("100")
                        CBVM.Enabled = False
                        CBIM.Enabled = False

                        MCTLMMM.Schreiben("*OPC")
                    Case "LM1010C", "LM1010B"
                        f = My.Resources.LM1010CFreq
                        d = My.Resources.LM1010CDisp
                        Funkt = My.Resources.LM1010AFunk
                        LMT.Gerät = 1013
                        LMT.MaxBin = 3
                    Case "LM1020A", "LM1020B"
                        f = My.Resources.LM1020Frequenz
                        d = My.Resources.LM1020Disp
                        Funkt = My.Resources.LM1020Func
                        Level = My.Resources.LM1020Level
                        LMT.Gerät = 1020
                        LMT.MaxBin = 4
                    Case "LM1030A"
                        f = "B;10;200000;0,0"
                        d = My.Resources.LM1020Disp
                        Funkt = My.Resources.LM1020Func
                        ' Level bounds 0.005 to 2 with step 0.001; LMCombos steps through them,
                        ' giving about 2000 entries.
                        Level = "B;0,005;2;0,001"
                        LMT.Gerät = 1030
                        LMT.MaxBin = 9
                    Case "LM1030B"
                        f = "B;10;300000;0,0"
                        d = My.Resources.LM1020Disp
                        Funkt = My.Resources.LM1020Func
                        Level = "B;0,005;2;0,001"
                        LMT.Gerät = 1030
                        LMT.MaxBin = 9
                    Case "LM1030C"
                        f = "B;10;500000;0,0"
                        d = My.Resources.LM1020Disp
                        Funkt = My.Resources.LM1020Func
                        Level = "B;0,005;2;0,001"
                        LMT.Gerät = 1030
                        LMT.MaxBin = 4
                    Case "LM1050A"
                        f = "B;10;2000000;0,0"
                        Funkt = My.Resources.LM1020Func
                        Level = "B;0,005;5;0,001"
                        d = My.Resources.LM1050Disp
                        LMT.Gerät = 1051
                        LMT.MaxBin = 9
                    Case "LM1050B"
                        f = "B;10;5000000;0,0"
                        Funkt = My.Resources.LM1020Func
                        Level = "B;0,005;5;0,001"
                        d = My.Resources.LM1050Disp
                        LMT.Gerät = 1051
                        LMT.MaxBin = 9
                    Case "CT1010"
                        f = "B;10;200000;0,0"
                        Funkt = My.Resources.LM1020Func
                        Level = My.Resources.LM1020Level
                        d = My.Resources.LM1050Disp
                        LMT.Gerät = 3010
                        LMT.MaxBin = 9
                    Case "MICROTEST6366"
                        f = "B;10;500000;0,0"
                        Funkt = My.Resources.MTFunk
                        Level = "B;0,01;2;0,001"
                        LMT.Gerät = 6366
                        LMT.MaxBin = 9
                        ' The three Microtest models set Anzahl to 4, matching the four function
                        ' lists MTCombos fills; no display resource is set, so d stays empty.
                        MTrafo.g.Anzahl = 4
                    Case "MICROTEST6365"
                        f = "B;10;200000;0,0"
                        Funkt = My.Resources.MTFunk
                        Level = "B;0,01;2;0,001"
                        ' MICROTEST6365 shares Gerät code 6366. That code, like 6630, routes both
                        ' list filling and reading to the Microtest variants below.
                        LMT.Gerät = 6366
                        LMT.MaxBin = 9
                        MTrafo.g.Anzahl = 4
                    Case "MICROTEST6632-50S"
                        f = "B;10;50000000;0,0"
                        Funkt = My.Resources.MTFunk
                        Level = "B;0,01;2;0,001"
                        LMT.Gerät = 6630
                        LMT.MaxBin = 9
                        MTrafo.g.Anzahl = 4

                End Select
            Case Else
                MsgBox(GetLingu("gerätnicht"))
                d = ""
                Funkt = ""
        End Select


        ' The Gerät code, not UnitTyp, chooses the routine. e is always empty here, so each
        ' routine adds one blank entry to CBRange.
        If LMT.Gerät = 6366 Or LMT.Gerät = 6630 Then
            MTCombos(f, d, e)
        Else
            LMCombos(f, d, e)
        End If

        TBGerät.Text = MTrafo.A.Gerät

        ' Hides the third and fourth measurement labels for every model, including the Microtest
        ' ones with four functions.
        LBM3.Visible = False
        LBM4.Visible = False
        LBZ3.Visible = False
        LBZ4.Visible = False
        LBE3.Visible = False
        LBe4.Visible = False


        ' The settings are read only after the lists exist; ToTB1 and ToTB2 follow the read.
        If LMT.Gerät = 6366 Or LMT.Gerät = 6630 Then
            LesenMICROTEST()
        Else
            Lesen()
        End If

        ToTB1()
        ToTB2()
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Fills the LM-series lists from the descriptor strings. Frequencies go into CBfreq and both
    ''' sweep lists, displays into CBDisp and CB2disp, and functions into CBFunk and CB3Funk1 plus
    ''' Einheiten. Levels go into CBLevel and both CB3 level lists.
    ''' </summary>
    Private Sub LMCombos(Freq As String, Disp As String, Range As String)
        Dim L As String
        Dim Fa As Single

        Dim Fr() As String, Di() As String, Fu() As String, ra() As String, sp() As String
        Dim f1 As Single

        Fr = Freq.Split(";")
        CBfreq.Items.Clear()
        If Fr(0) = "B" Then
            LMT.MinFreq = CSng(Fr(1))
            LMT.Maxfreq = CSng(Fr(2))
            f1 = LMT.MinFreq
            Fa = f1
            ' Doubling with a decade reset: when doubling crosses into the next power of ten, the
            ' value snaps to that power. From 20: 20, 40, 80, then 160 crosses 100 and becomes
            ' 100, then 200, 400, 800, 1000. With 100000 as the bound, 80000 doubles to 160000 and
            ' snaps to 100000, which is listed. The next value, 200000, ends the loop.
            While f1 <= LMT.Maxfreq
                L = CStr(f1)
                CBfreq.Items.Add(L)
                CBsEnde.Items.Add(L)
                CBSAnfang.Items.Add(L)
                f1 = f1 * 2

                If Int(Math.Log10(Fa)) <> Int(Math.Log10(f1)) Then
                    f1 = 10 ^ Int(Math.Log10(f1))
                End If
                ' Fa tracks the last listed value so the next comparison is against it, not
                ' against the value before a snap.
                Fa = f1
            End While
        Else
            ' Without the "B" marker each field is taken as a literal list entry.
            For df2 = 0 To Fr.Length - 1
                CBfreq.Items.Add(Fr(df2))
                CBSAnfang.Items.Add(Fr(df2))
                CBsEnde.Items.Add(Fr(df2))
            Next
        End If

        ' The end-of-sweep box shows the highest frequency: the upper bound of a "B" descriptor,
        ' otherwise the last field.
        CBsEnde.Text = If(Fr(0) = "B", Fr(2), Fr(Fr.Length - 1))

        Di = Disp.Split(";")
        CBDisp.Items.Clear()
        CB2disp.Items.Clear()
        For dsp2 = 0 To Di.Length - 1
            CBDisp.Items.Add(Di(dsp2))
            CB2disp.Items.Add(Di(dsp2))
        Next

        ' Each function entry is "name,unit1,unit2"; missing units stay empty. An empty Funkt
        ' gives one empty entry.
        Fu = Funkt.Split(";")
        CBFunk.Items.Clear()
        For fun2 = 0 To Fu.Length - 1
            ra = (Fu(fun2) & ",,").Split(",")
            CBFunk.Items.Add(ra(0))
            CB3Funk1.Items.Add(ra(0))
            Einheiten(1, fun2) = ra(1)
            Einheiten(2, fun2) = ra(2)
        Next

        ra = Range.Split(";")
        For ra2 = 0 To ra.Length - 1
            CBRange.Items.Add(ra(ra2))
        Next

        ' Level > "" is false for both an empty string and Nothing, so models without a level
        ' descriptor leave the level lists as they are.
        If Level > "" Then

            sp = Level.Split(";")
            CBLevel.Items.Clear()

            If sp(0) = "B" Then
                Dim Levfrom As Single = CSng(sp(1))
                Dim LevTo As Single = CSng(sp(2))
                ' For a "B" level descriptor the fourth field is the step. The loop variable is
                ' inferred as Single and each entry is shown with three decimals.
                Dim inc As Single = CSng(sp(3))
                ' Berechnung für jede Amplitude:
                For Levfrom1 = Levfrom To LevTo Step inc
                    L = Levfrom1.ToString("f3")
                    CBLevel.Items.Add(L)
                    CB3Level.Items.Add(L)
                    CB3LevelEnd.Items.Add(L)
                Next
                CBLevelEH.Text = "V"
            Else
                ' CB3Level and CB3LevelEnd are not cleared in this routine, unlike CBLevel, so
                ' repeated queries append to them.
                For lev = 0 To sp.Length - 1
                    CBLevel.Items.Add(sp(lev))
                    CB3Level.Items.Add(sp(lev))
                    CB3LevelEnd.Items.Add(sp(lev))
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Microtest counterpart of LMCombos. It fills the MT frequency, display, level and four
    ''' function lists, and records the frequency and level bounds in LMT. CBSAnfang and CBsEnde are
    ''' not cleared here, so every call appends another set of frequencies.
    ''' </summary>
    Private Sub MTCombos(Freq As String, Disp As String, Range As String)
        Dim L As String = ""
        Dim Einh As String = ""
        Dim Fa As Single = 0

        Dim Fr() As String, Di() As String, Fu() As String, ra() As String, sp() As String
        Dim F1 As Single
        Dim Func() As String

        Fr = Freq.Split(";")
        CBfreq.Items.Clear()
        If Fr(0) = "B" Then
            LMT.MinFreq = CSng(Fr(1))
            LMT.Maxfreq = CSng(Fr(2))
            F1 = LMT.MinFreq
            ' Decade stepping: the increment is ten times smaller than the current decade, so 10
            ' kHz to 500 kHz runs 10k, 20k, ... 90k, 100k, 200k, ... 500k. Each value is listed as
            ' the text returned by Wandlex with the unit Hz.
            While F1 <= LMT.Maxfreq

                L = MTrafo.MT.Wandlex(F1, "Hz", Einh, Fa, False)
                CBMTFREQ.Items.Add(L)
                CBsEnde.Items.Add(L)
                CBSAnfang.Items.Add(L)
                Select Case F1
                    Case Is < 100
                        F1 += 10
                    Case Is < 1000
                        F1 += 100
                    Case Is < 10000
                        F1 += 1000
                    Case Is < 100000
                        F1 += 10000
                    Case Is < 1000000
                        F1 += 100000
                    Case Else
                        F1 += 1000000
                End Select
            End While
        Else
            ' The literal entries go to CBMTFREQ; CBfreq was cleared above and stays empty for
            ' these models.
            For df2 = 0 To Fr.Length - 1
                CBMTFREQ.Items.Add(Fr(df2))
                CBSAnfang.Items.Add(Fr(df2))
                CBsEnde.Items.Add(Fr(df2))
            Next
        End If
        ' Uses the LMT bounds, so a descriptor without "B" shows the bounds left from an earlier
        ' model.
        CBSAnfang.Text = CStr(LMT.MinFreq)
        CBsEnde.Text = CStr(LMT.Maxfreq)

        Di = Disp.Split(";")
        ' CBDisp and CB2disp are emptied but the entries go only to CBMTDisp, which is never
        ' cleared. With the empty d these models pass, CBMTDisp gets one blank entry.
        CBDisp.Items.Clear()
        CB2disp.Items.Clear()
        For dsp2 = 0 To Di.Length - 1
            CBMTDisp.Items.Add(Di(dsp2))
        Next

        ' Microtest function text is one entry per line, "name,unit". The CR splits lines and the
        ' LF is removed, so CRLF and CR endings both work. The unit goes to CB3Funk1 and all four
        ' Einheiten rows.
        Fu = Funkt.Split(vbCr)
        MTCBFunc1.Items.Clear()
        MTCBFunc2.Items.Clear()
        MTCBFunc3.Items.Clear()
        MTCBFunc4.Items.Clear()
        For fun2 = 0 To Fu.Length - 1
            Func = Fu(fun2).Replace(vbLf, "").Split(",")
            MTCBFunc1.Items.Add(Func(0))
            MTCBFunc2.Items.Add(Func(0))
            MTCBFunc3.Items.Add(Func(0))
            MTCBFunc4.Items.Add(Func(0))
            CB3Funk1.Items.Add(Func(1))
            Einheiten(1, fun2) = Func(1)
            Einheiten(2, fun2) = Func(1)
            Einheiten(3, fun2) = Func(1)
            Einheiten(4, fun2) = Func(1)
        Next

        ra = Range.Split(";")
        For ra2 = 0 To ra.Length - 1
            CBRange.Items.Add(ra(ra2))
        Next


        If Level > "" Then

            sp = Level.Split(";")
            CBMTLevel.Items.Clear()
            CB3Level.Items.Clear()
            CB3LevelEnd.Items.Clear()
            ' Bounds are kept in LMT.MinLevel and MaxLevel, and CB3Level is preset to the maximum.
            If sp(0) = "B" Then
                Dim Levfrom As Single = CSng(sp(1))
                LMT.MinLevel = CSng(sp(1))
                LMT.MaxLevel = CSng(sp(2))
                CB3Level.Text = CStr(LMT.MaxLevel)
                ' Berechnung für jede Amplitude:
                While Levfrom <= CSng(sp(2))
                    L = Levfrom.ToString("f2")

                    CBMTLevel.Items.Add(L)
                    CB3Level.Items.Add(L)
                    CB3LevelEnd.Items.Add(L)
                    ' Steps of 0.01 below 0.1, 0.05 below 0.5, then 0.1. From 0.01 to 2 this gives
                    ' 0.01 to 0.09, 0.10 to 0.45, then 0.50 to 2.00. Only the first two steps are
                    ' rounded to two places.
                    Select Case Levfrom
                        Case Is < 0.1
                            Levfrom = Math.Round(Levfrom + 0.01, 2)
                        Case Is < 0.5
                            Levfrom = Math.Round(Levfrom + 0.05, 2)
                        Case Else
                            Levfrom += 0.1
                    End Select
                    CBLevelEH.Text = "V"
                End While


            Else
                For lev = 0 To sp.Length - 1
                    CBMTLevel.Items.Add(sp(lev))
                    CB3Level.Items.Add(sp(lev))
                    CB3LevelEnd.Items.Add(sp(lev))
                Next
            End If
        End If
    End Sub

End Class
