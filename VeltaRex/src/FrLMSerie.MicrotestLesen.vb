Imports TalsavexDBDll
Imports MTrafodll
Imports Sprachedll

Partial Public Class FrLMSerie
    Inherits System.Windows.Forms.Form

#Region "Allgemein"


    ''' <summary>
    ''' Queries the meter one setting at a time through MCTLMMM.Abfragen on SerialPort2, writes each
    ''' answer into the shared MLMSerie.LMT record and shows it in the MT controls. After that it
    ''' splits the measured functions into four comparator channels and formats their nominal and
    ''' limit values in each channel's unit.
    ''' </summary>
    Private Sub LesenMICROTEST()
        Dim a As String
        Dim b() As String
        Dim d As String = ""
        Dim f As Single

        Gestartet = False

        ' Over a serial link, bytes still waiting in the receive buffer are read and discarded, so
        ' an old reply is not taken as the answer to the first query below; a network link skips
        ' this.
        If MCTLMMM.CP(1).Lan = False Then
            If MCTLMMM.SerialPort2.BytesToRead > 0 Then MCTLMMM.SerialPort2.ReadExisting()
        End If

        a = MCTLMMM.Abfragen(MCTLMMM.SerialPort2, ":MEAS:AVER? ")

        MLMSerie.LMT.Aver = CInt(Val(a))
        CBMTAver.Text = a

        '********************************************************
        '********************************************************

        a = MCTLMMM.Abfragen(MCTLMMM.SerialPort2, ":MEAS:MODE?")
        MLMSerie.LMT.Mode = a

        a = MCTLMMM.Abfragen(MCTLMMM.SerialPort2, ":MEAS:TRIG:MODE?")
        MLMSerie.LMT.TrigSource = a

        a = MCTLMMM.Abfragen(MCTLMMM.SerialPort2, ":DISP:PAGE?")
        CBMTDisp.Text = a

        a = MCTLMMM.Abfragen(MCTLMMM.SerialPort2, ":MEAS:TIME?")
        CBMTSpeed.Text = a

        '********************************************************
        '********************************************************
        a = MCTLMMM.Abfragen(MCTLMMM.SerialPort2, ":MEAS:FREQ?")

        ' The frequency reply goes through SelRepl before Wandle2 formats it in Hz with one
        ' decimal; the stored FreqVal comes from SetFrequenz, not from this reply.
        a = MCTLMMM.SelRepl(a)

        MLMSerie.LMT.FreqVal = MMicrotest.SetFrequenz("")

        CBMTFREQ.Text = MTrafo.MT.Wandle2(a, "Hz", "###.0")

        '********************************************************
        '********************************************************
        a = MCTLMMM.Abfragen(MCTLMMM.SerialPort2, ":MEAS:LEV?")

        ' LevelVal is taken from SetLevel and not from the reply just read; the shown text is that
        ' value converted as volts by Wandle.
        MLMSerie.LMT.LevelVal = MMicrotest.SetLevel("")

        CBMTLevel.Text = MTrafo.MT.Wandle(CStr(MLMSerie.LMT.LevelVal), "V", d, f)


        '********************************************************
        '********************************************************
        a = MCTLMMM.Abfragen(MCTLMMM.SerialPort2, ":MEAS:TRIG:DEL? ")
        ' TrigDelay stays a string here; ToTB2 later converts it to a number and multiplies it by
        ' 1000.
        MLMSerie.LMT.TrigDelay = MCTLMMM.SelRepl(a)

        '********************************************************
        '********************************************************
        a = MCTLMMM.Abfragen(MCTLMMM.SerialPort2, ":MEAS:PARA?")

        ' The parameter reply lists up to four function names separated by commas, one for each
        ' comparator channel B1 to B4.
        b = a.Split(CChar(","))


        ' The whole unsplit reply is kept in Funk, which ToTB1 and ToTB3 show as a single
        ' function.
        MLMSerie.LMT.Funk = a

        ' Split always returns at least one element, so a reply with no comma fills only Funk1.
        ' For example, "A,B" gives Funk1 "A" and Funk2 "B", and Funk3 and Funk4 are cleared to "".
        ' A reply with more than four fields matches no case and leaves all four with their
        ' previous values.
        Select Case b.Length

            Case 1
                MLMSerie.LMT.Funk1 = b(0)
                MLMSerie.LMT.Funk2 = ""
                MLMSerie.LMT.Funk3 = ""
                MLMSerie.LMT.Funk4 = ""
            Case 2
                MLMSerie.LMT.Funk1 = b(0)
                MLMSerie.LMT.Funk2 = b(1)
                MLMSerie.LMT.Funk3 = ""
                MLMSerie.LMT.Funk4 = ""
            Case 3
                MLMSerie.LMT.Funk1 = b(0)
                MLMSerie.LMT.Funk2 = b(1)
                MLMSerie.LMT.Funk3 = b(2)
                MLMSerie.LMT.Funk4 = ""
            Case 4
                MLMSerie.LMT.Funk1 = b(0)
                MLMSerie.LMT.Funk2 = b(1)
                MLMSerie.LMT.Funk3 = b(2)
                MLMSerie.LMT.Funk4 = b(3)
        End Select

        ' For each channel, the unit comes from GetEinheit for that channel's function and is
        ' stored in the channel's EH. This runs before SetComp receives the channel and before the
        ' values below are formatted with EH, so the unit must be set first.
        MTCBFunc1.Text = MLMSerie.LMT.Funk1
        MTLBE1.Text = MTrafo.MT.GetEinheit(MLMSerie.LMT.Funk1)
        MLMSerie.LMT.B1.EH = MTLBE1.Text
        MTCBFunc2.Text = MLMSerie.LMT.Funk2
        MTLBE2.Text = MTrafo.MT.GetEinheit(MLMSerie.LMT.Funk2)
        MLMSerie.LMT.B2.EH = MTLBE2.Text
        MTCBFunc3.Text = MLMSerie.LMT.Funk3
        MTLBE3.Text = MTrafo.MT.GetEinheit(MLMSerie.LMT.Funk3)
        MLMSerie.LMT.B3.EH = MTLBE3.Text
        MTCBFunc4.Text = MLMSerie.LMT.Funk4
        MTLBE4.Text = MTrafo.MT.GetEinheit(MLMSerie.LMT.Funk4)
        MLMSerie.LMT.B4.EH = MTLBE4.Text
        '********************************************************
        '********************************************************
        MLMSerie.LMT.B1 = MMicrotest.SetComp(1, MLMSerie.LMT.B1, "", "", "", "", "")

        CBComp1.Text = MLMSerie.LMT.B1.Comp
        CBMode1.Text = MLMSerie.LMT.B1.Mode
        TBStd1.Text = MTrafo.MT.Wandle2(CStr(MLMSerie.LMT.B1.StdWert), MLMSerie.LMT.B1.EH, "###.00")
        ' In "Δ%" mode the low and high limits are shown as percentages, while the nominal value
        ' keeps the function's unit; each is formatted to two decimals by "###.00".
        If MLMSerie.LMT.B1.Mode = "Δ%" Then
            TBLo1.Text = MTrafo.MT.Wandle2(CStr(MLMSerie.LMT.B1.LowWert), "%", "###.00")
            TBHi1.Text = MTrafo.MT.Wandle2(CStr(MLMSerie.LMT.B1.HighWert), "%", "###.00")
        Else
            TBLo1.Text = MTrafo.MT.Wandle2(CStr(MLMSerie.LMT.B1.LowWert), MLMSerie.LMT.B1.EH, "###.00")
            TBHi1.Text = MTrafo.MT.Wandle2(CStr(MLMSerie.LMT.B1.HighWert), MLMSerie.LMT.B1.EH, "###.00")
        End If
        '********************************************************
        '********************************************************
        MLMSerie.LMT.B2 = MMicrotest.SetComp(2, MLMSerie.LMT.B2, "", "", "", "", "")
        CBComp2.Text = MLMSerie.LMT.B2.Comp
        CBMode2.Text = MLMSerie.LMT.B2.Mode
        TBSTD2.Text = MTrafo.MT.Wandle2(CStr(MLMSerie.LMT.B2.StdWert), MLMSerie.LMT.B2.EH, "###.00")
        If MLMSerie.LMT.B2.Mode = "Δ%" Then
            TBLo2.Text = MTrafo.MT.Wandle2(CStr(MLMSerie.LMT.B2.LowWert), "%", "###.00")
            TBHi2.Text = MTrafo.MT.Wandle2(CStr(MLMSerie.LMT.B2.HighWert), "%", "###.00")
        Else
            TBLo2.Text = MTrafo.MT.Wandle2(CStr(MLMSerie.LMT.B2.LowWert), MLMSerie.LMT.B2.EH, "###.00")
            TBHi2.Text = MTrafo.MT.Wandle2(CStr(MLMSerie.LMT.B2.HighWert), MLMSerie.LMT.B2.EH, "###.00")
        End If
        '********************************************************
        '********************************************************
        MLMSerie.LMT.B3 = MMicrotest.SetComp(3, MLMSerie.LMT.B3, "", "", "", "", "")
        CBComp3.Text = MLMSerie.LMT.B3.Comp
        CBMode3.Text = MLMSerie.LMT.B3.Mode
        TBStd3.Text = MTrafo.MT.Wandle2(CStr(MLMSerie.LMT.B3.StdWert), MLMSerie.LMT.B3.EH, "###.00")
        If MLMSerie.LMT.B3.Mode = "Δ%" Then
            TBLo3.Text = MTrafo.MT.Wandle2(CStr(MLMSerie.LMT.B3.LowWert), "%", "###.00")
            TBHi3.Text = MTrafo.MT.Wandle2(CStr(MLMSerie.LMT.B3.HighWert), "%", "###.00")
        Else
            TBLo3.Text = MTrafo.MT.Wandle2(CStr(MLMSerie.LMT.B3.LowWert), MLMSerie.LMT.B3.EH, "###.00")
            TBHi3.Text = MTrafo.MT.Wandle2(CStr(MLMSerie.LMT.B3.HighWert), MLMSerie.LMT.B3.EH, "###.00")
        End If
        '********************************************************
        '********************************************************
        MLMSerie.LMT.B4 = MMicrotest.SetComp(4, MLMSerie.LMT.B4, "", "", "", "", "")
        CBComp4.Text = MLMSerie.LMT.B4.Comp
        CBMode4.Text = MLMSerie.LMT.B4.Mode
        TBSTD4.Text = MTrafo.MT.Wandle2(CStr(MLMSerie.LMT.B4.StdWert), MLMSerie.LMT.B4.EH, "###.00")
        If MLMSerie.LMT.B4.Mode = "Δ%" Then
            TBLo4.Text = MTrafo.MT.Wandle2(CStr(MLMSerie.LMT.B4.LowWert), "%", "###.00")
            TBHi4.Text = MTrafo.MT.Wandle2(CStr(MLMSerie.LMT.B4.HighWert), "%", "###.00")
        Else
            TBLo4.Text = MTrafo.MT.Wandle2(CStr(MLMSerie.LMT.B4.LowWert), MLMSerie.LMT.B4.EH, "###.00")
            TBHi4.Text = MTrafo.MT.Wandle2(CStr(MLMSerie.LMT.B4.HighWert), MLMSerie.LMT.B4.EH, "###.00")
        End If
        '********************************************************
        '********************************************************

        Gestartet = True

    End Sub


    ''' <summary>
    ''' Copies the stored LMT settings into the first tab's controls: correction, speed, averaging,
    ''' function, frequency, level, range, display, comparator and nominal value. It reads nothing
    ''' from the meter.
    ''' </summary>
    Private Sub ToTB1()
        Dim d As String = ""
        ' f starts at 1, so that if neither Wandle call changes it, the factor stored in
        ' Takt(0).WFaktor at the end is 1.
        Dim f As Single = 1


        Gestartet = False
        '********************************************************
        '********************************************************

        CBCorrOpen.Text = MLMSerie.LMT.CorrO
        CBCorrShort.Text = MLMSerie.LMT.CorrS
        CBSpeed.Text = MLMSerie.LMT.Speed
        TB2AVG.Text = CStr(MLMSerie.LMT.Aver)

        '********************************************************
        '********************************************************
        CBFunk.Text = MLMSerie.LMT.Funk
        CBfreq.Text = MTrafo.MT.Wandle(MLMSerie.LMT.Freq, "", d, f)
        ' The level unit is always shown as volts; ToTB3 later copies this unit into CB3LevelEH,
        ' so ToTB1 has to run before ToTB3 for that box to show "V".
        CBLevelEH.Text = "V"
        CBLevel.Text = MLMSerie.LMT.LevelVal.ToString
        ' With auto range on, the box shows "AUTO" instead of the stored range value.
        If MLMSerie.LMT.RangeAuto = True Then CBRange.Text = "AUTO" Else CBRange.Text = MLMSerie.LMT.Range
        CBDisp.Text = MLMSerie.LMT.DISP
        CB2disp.Text = MLMSerie.LMT.DISP

        CBCompMode.Text = MLMSerie.LMT.Mode
        CBComp.Text = MLMSerie.LMT.Comp

        CB2Aux.Text = MLMSerie.LMT.AUXBin

        ' Only numeric nominal text is passed to Wandle, with the unit of Takt(0); anything else
        ' is shown as "0" without conversion.
        If IsNumeric(MLMSerie.LMT.Nom) = True Then
            TB2Nom.Text = MTrafo.MT.Wandle(MLMSerie.LMT.Nom, MTrafo.Takt(0).Eh, d, f)
        Else
            TB2Nom.Text = "0"
        End If

        ' WFaktor takes whatever value the Wandle calls above left in f, or 1 if they did not
        ' change it.
        MTrafo.Takt(0).WFaktor = f

    End Sub

    ''' <summary>
    ''' Copies trigger, source resistance, nominal value, the nine bin limit pairs, the secondary
    ''' limits and the two deviation settings from LMT into the second tab. It does not touch
    ''' Gestartet.
    ''' </summary>
    Private Sub ToTB2()
        Dim d As String = ""
        Dim f As Single = 1

        CB2Speed.Text = MLMSerie.LMT.Speed
        CB2Trig.Text = MLMSerie.LMT.TrigSource
        ' The stored delay text is converted to a number and multiplied by 1000; for example,
        ' "0.05" is shown as "50". Text that does not convert to a number throws here.
        TB2Delay.Text = CStr(CSng(CDbl(MLMSerie.LMT.TrigDelay) * 1000))
        CB2Rsou.Text = MLMSerie.LMT.Ores
        ' TB2Nom is also written by ToTB1, which converts the value. Here the raw Nom text is
        ' shown, so whichever method runs last decides what the box shows.
        TB2Nom.Text = MLMSerie.LMT.Nom
        ' Bin limits B1 to B9 are each passed to Wandle with an empty unit; d and f are shared by
        ' all eighteen calls and are not used afterwards.
        TBBIN1Low.Text = MTrafo.MT.Wandle(CStr(MLMSerie.LMT.B1.LowWert), "", d, f)

        TBBIN1hi.Text = MTrafo.MT.Wandle(CStr(MLMSerie.LMT.B1.HighWert), "", d, f)
        TBBIN2Low.Text = MTrafo.MT.Wandle(CStr(MLMSerie.LMT.B2.LowWert), "", d, f)
        TBBIN2hi.Text = MTrafo.MT.Wandle(CStr(MLMSerie.LMT.B2.HighWert), "", d, f)
        TBBIN3Low.Text = MTrafo.MT.Wandle(CStr(MLMSerie.LMT.B3.LowWert), "", d, f)
        TBBIN3hi.Text = MTrafo.MT.Wandle(CStr(MLMSerie.LMT.B3.HighWert), "", d, f)
        TBBin4Low.Text = MTrafo.MT.Wandle(CStr(MLMSerie.LMT.B4.LowWert), "", d, f)
        TBBIn4hi.Text = MTrafo.MT.Wandle(CStr(MLMSerie.LMT.B4.HighWert), "", d, f)
        TBBin5Low.Text = MTrafo.MT.Wandle(CStr(MLMSerie.LMT.B5.LowWert), "", d, f)
        TBBIn5hi.Text = MTrafo.MT.Wandle(CStr(MLMSerie.LMT.B5.HighWert), "", d, f)
        TBBin6Low.Text = MTrafo.MT.Wandle(CStr(MLMSerie.LMT.B6.LowWert), "", d, f)
        TBBIn6hi.Text = MTrafo.MT.Wandle(CStr(MLMSerie.LMT.B6.HighWert), "", d, f)
        TBBin7Low.Text = MTrafo.MT.Wandle(CStr(MLMSerie.LMT.B7.LowWert), "", d, f)
        TBBIn7hi.Text = MTrafo.MT.Wandle(CStr(MLMSerie.LMT.B7.HighWert), "", d, f)
        TBBin8Low.Text = MTrafo.MT.Wandle(CStr(MLMSerie.LMT.B8.LowWert), "", d, f)
        TBBIn8hi.Text = MTrafo.MT.Wandle(CStr(MLMSerie.LMT.B8.HighWert), "", d, f)
        TBBin9Low.Text = MTrafo.MT.Wandle(CStr(MLMSerie.LMT.B9.LowWert), "", d, f)
        TBBIn9hi.Text = MTrafo.MT.Wandle(CStr(MLMSerie.LMT.B9.HighWert), "", d, f)

        ' Secondary limits are shown as plain numbers, with no unit conversion.
        TBSecLow.Text = CStr(MLMSerie.LMT.Sec.LowWert)
        TBSecHi.Text = CStr(MLMSerie.LMT.Sec.HighWert)
        CB2Deva.Text = MLMSerie.LMT.DevAMode
        CB2Devb.Text = MLMSerie.LMT.DevBMode
        TB2REFA.Text = MLMSerie.LMT.DevARef
        TB2REFB.Text = MLMSerie.LMT.DevBRef
        SetupZeigen()

        '********************************************************
        '********************************************************
    End Sub

    ''' <summary>
    ''' Fills the function selection on the third tab from Funkt, according to the device model in
    ''' LMT.Gerät. It also sets whether the sweep start, end and level boxes take only list entries
    ''' or free text, then copies the level and its unit.
    ''' </summary>
    Private Sub ToTB3()
        Dim s() As String
        Dim t() As String

        ' The extra function boxes start hidden; only model 6366 shows them again below.
        Me.CB3Funk2.Visible = False
        Me.CB3Funk3.Visible = False
        Me.CB3Funk4.Visible = False

        ' For example, a Funkt of "A,x;B,y" yields the entries "A,x" and "B,y", and the list shows
        ' "A" and "B".
        s = Funkt.Split(CChar(";"))

        ' A model that matches none of the cases keeps the previous drop-down styles and list
        ' items; only the level fields after the Select are updated.
        Select Case MLMSerie.LMT.Gerät
            Case 1010, 1013, 1020, 1021
                ' DropDownList lets the user pick only listed entries in the sweep and level
                ' boxes; the other models use DropDown, which also accepts typed values.
                CBSAnfang.DropDownStyle = ComboBoxStyle.DropDownList
                CBsEnde.DropDownStyle = ComboBoxStyle.DropDownList
                CB3Level.DropDownStyle = ComboBoxStyle.DropDownList
                CB3LevelEnd.DropDownStyle = ComboBoxStyle.DropDownList
                Me.CB3Funk2.Visible = False
                Me.CB3Funk3.Visible = False
                Me.CB3Funk4.Visible = False
                CB3Funk1.Items.Clear()
                For i = 0 To s.Length - 1
                    t = s(i).Split(CChar(","))
                    CB3Funk1.Items.Add(t(0))
                Next
                CB3Funk1.Text = MLMSerie.LMT.Funk
            Case 1030, 1040, 1050, 1051, 3010
                CBSAnfang.DropDownStyle = ComboBoxStyle.DropDown
                CBsEnde.DropDownStyle = ComboBoxStyle.DropDown
                CB3Level.DropDownStyle = ComboBoxStyle.DropDown
                CB3LevelEnd.DropDownStyle = ComboBoxStyle.DropDown
                Me.CB3Funk2.Visible = False
                Me.CB3Funk3.Visible = False
                Me.CB3Funk4.Visible = False
                CB3Funk1.Items.Clear()
                For i = 0 To s.Length - 1
                    t = s(i).Split(CChar(","))
                    CB3Funk1.Items.Add(t(0))
                Next
                CB3Funk1.Text = MLMSerie.LMT.Funk
            ' Model 6366 uses four function boxes, one for each channel, and its function list is
            ' split into lines instead of on ";".
            Case 6366

                CBSAnfang.DropDownStyle = ComboBoxStyle.DropDown
                CBsEnde.DropDownStyle = ComboBoxStyle.DropDown
                CB3Level.DropDownStyle = ComboBoxStyle.DropDown
                CB3LevelEnd.DropDownStyle = ComboBoxStyle.DropDown
                Me.CB3Funk2.Visible = True
                Me.CB3Funk3.Visible = True
                Me.CB3Funk4.Visible = True

                CB3Funk1.Items.Clear()
                CB3Funk2.Items.Clear()
                CB3Funk3.Items.Clear()
                CB3Funk4.Items.Clear()

                ' Each line has its line feed removed, so CR LF line ends work. For example, "A,x"
                ' followed by CR LF and "B,y" gives "A" and "B". If Funkt ends with a line break,
                ' an empty item is added at the end.
                s = Funkt.Split(CChar(vbCr))
                For i = 0 To s.Length - 1
                    t = s(i).Replace(vbLf, "").Split(CChar(","))
                    CB3Funk1.Items.Add(t(0))
                    CB3Funk2.Items.Add(t(0))
                    CB3Funk3.Items.Add(t(0))
                    CB3Funk4.Items.Add(t(0))
                Next
                ' The boxes show the four channel functions that LesenMICROTEST split from the
                ' parameter reply, not the combined Funk.
                CB3Funk1.Text = MLMSerie.LMT.Funk1
                CB3Funk2.Text = MLMSerie.LMT.Funk2
                CB3Funk3.Text = MLMSerie.LMT.Funk3
                CB3Funk4.Text = MLMSerie.LMT.Funk4


        End Select
        ' The level and its unit are set for every model; the unit is copied from CBLevelEH on the
        ' first tab.
        CB3Level.Text = MLMSerie.LMT.Level
        CB3LevelEH.Text = CBLevelEH.Text
    End Sub

    Private Sub ToTB4()

    End Sub


#End Region

End Class
