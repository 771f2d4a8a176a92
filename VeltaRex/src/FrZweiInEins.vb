Imports System.IO.Ports

''' <summary>
''' The form loads a .2i1 test program into the settings grids and the Takt step table. It loads a
''' .csv result file into DGErgeb in one of two layouts, counts pass and fail in g.Gut and
''' g.Schlecht, writes to the database and sets up two serial ports. Paths, port names and baud
''' rates are stored in the "2in1" section of the INI file and read back from it.
''' </summary>
Public Class FrZweiInEins
    ''' <summary>
    ''' Index of the last row added to DGVPara; the loaders set it and then hand it to DGtotakt.
    ''' </summary>
    Dim DGVParaPos As Integer
    ''' <summary>
    ''' Index of the last row added to DGHV while the HV block of a test program is read.
    ''' </summary>
    Dim DGHVPos As Integer
    ''' <summary>
    ''' Running step number shared by all loaders. It is incremented before each DGtotakt call, so
    ''' the first loaded row fills Takt(1) and loading never writes Takt(0). Pladen resets it to 0.
    ''' </summary>
    Dim TaktZ As Integer
    ''' <summary>
    ''' Both ports are created in Load and then reconfigured by the combo handlers and BTConnect.
    ''' </summary>
    Dim RS626x As SerialPort = Nothing
    Dim RS7631 As SerialPort = Nothing


    ''' <summary>
    ''' Restores the last program and data paths, fills the operator, batch and fixture lists from
    ''' their arrays, and selects the port and baud values saved in the INI file.
    ''' </summary>
    Private Sub FrZweiInEins_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim i As Integer

        TBTestfile.Text = IniDatei.GetStringIni("2in1", "Testfile", "", 200, A.IniDatei)
        ZinE.PFile = TBTestfile.Text

        TBErgebfile.Text = IniDatei.GetStringIni("2in1", "Datafile", "", 200, A.IniDatei)
        ZinE.Dfile = TBErgebfile.Text

        Cursor.Current = Cursors.Default
        ' Each list is copied until the first Nothing entry. An empty string is still added as an
        ' item and then ends the copy, and at most 101 entries (0 to 100) are read. Each box shows
        ' the first entry of its list, the preselection.
        For i = 0 To 100
            If IsNothing(BatchV(i)) Then Exit For
            CBBatch.Items.Add(BatchV(i))
            If BatchV(i) = "" Then Exit For
        Next
        CBBatch.Text = Split(Batch, ";")(0)
        For i = 0 To 100
            If IsNothing(OperatorV(i)) Then Exit For
            CBOperator.Items.Add(OperatorV(i))
            If OperatorV(i) = "" Then Exit For
        Next
        CBOperator.Text = Split(Prüfer, ";")(0)
        For i = 0 To 100
            If IsNothing(FixtureV(i)) Then Exit For
            CBFixture.Items.Add(FixtureV(i))
            If FixtureV(i) = "" Then Exit For
        Next
        CBFixture.Text = Split(Fixture, ";")(0)

        g.AtUnitID = "MT2in1"
        g.UnitTyp = "6265"
        A.VersNr = "1.1.1"
        g.FirmwareID = A.VersNr
        g.ATFirmware = A.VersNr
        g.Firma = "MICROTEST"

        ' Both port combos get the same port names, read once at start-up, so a port that appears
        ' later is listed only after the form is opened again.
        Dim s As String() = SerialPort.GetPortNames()
        For i = 0 To (s.Count - 1)
            CB626X.Items.Add(s(i))
            CB7631.Items.Add(s(i))
        Next

        ' The ports must exist before the combo texts below are set. A text that matches a list
        ' item selects it, which fires the SelectedIndexChanged handlers; these assign PortName
        ' and BaudRate on these objects and write the value back to the INI file.
        RS626x = New SerialPort
        RS7631 = New SerialPort


        ' When the INI file has no entry, the defaults are COM2, COM3 and 115200 baud.
        CB626X.Text = IniDatei.GetStringIni("2in1", "Com626X", "COM2", 20, A.IniDatei)
        CB7631.Text = IniDatei.GetStringIni("2in1", "Com7631", "COM3", 20, A.IniDatei)
        CBBoud626x.Text = IniDatei.GetStringIni("2in1", "BOUD626X", "115200", 10, A.IniDatei)
        CBBoud7631.Text = IniDatei.GetStringIni("2in1", "BOUD7631", "115200", 10, A.IniDatei)


    End Sub

    ''' <summary>
    ''' Loading a new program makes any earlier comparison stale, so the indicator is reset to the
    ''' unequal state.
    ''' </summary>
    Private Sub TSBPLaden_Click(sender As Object, e As EventArgs) Handles TSBPLaden.Click
        Pladen()
        TSBV.Text = "Ungleich <>"
        TSBV.BackColor = Color.LightCyan

    End Sub

    Private Sub Pladen()
        Dim s As String
        Dim ss As String()
        Dim speicher As String()
        Dim AnzRDC As Integer
        Dim Anzacx As Integer
        Dim Anzturn As Integer
        Dim Anzcap As Integer
        Dim Anzbal As Integer
        Dim Anzshor As Integer
        Dim k As Integer
        Dim i As Integer
        Dim j As Integer

        ' Row positions and step numbering restart, so a reload overwrites Takt from step 1
        ' onward.
        DGVParaPos = 0
        DGHVPos = 0
        TaktZ = 0

        ' Nothing is loaded when no program path is set.
        If ZinE.PFile > "" Then
            IniDatei.WriteStringIni("2in1", "Testfile", TBTestfile.Text, A.IniDatei)

            ' The transformer ID is the file name without its last four characters, e.g.
            ' "C:\P\T100.2i1" gives "T100".
            speicher = ZinE.PFile.Split(IO.Path.DirectorySeparatorChar)
            TBTransid.Text = speicher(speicher.Length - 1)
            TBTransid.Text = TBTransid.Text.Substring(0, TBTransid.Text.Length - 4)

            s = My.Computer.FileSystem.ReadAllText(ZinE.PFile)

            ' All CRs are removed before splitting on LF, so files with CRLF and with LF line ends
            ' both give clean lines.
            s = s.Replace(vbCr, "")
            ss = s.Split(vbLf)
            g.UnitName = ss(0)
            Dim name2er As String = ss(1)
            Dim name3er As String = ss(2)
            Dim name4er As String = ss(3)
            Dim para As String = ss(4)
            Dim name6ter As String = ss(5)
            Dim speicher2(6) As String

            speicher2 = para.Split(":")
            speicher2 = speicher2(1).Split(",")
            DGHV.Rows.Clear()
            DGVPara.Rows.Clear()
            j = 5
            i = ss.Length
            For k = 0 To 5
                Select Case speicher2(k)
                    Case "RDC"
                        For j = 6 To Math.Min(i, ss.Length - 1)
                            ss(j) = ss(j).Replace(vbCr, "")
                            If ss(j).Contains("******") Then
                                i = j
                                Exit For
                            Else
                                If ss(j).Contains("RDCtotal") Then
                                    ' The count follows the 8-character tag and one separator,
                                    ' e.g. "RDCtotal=3" gives Substring(9) = "3". The TURN and
                                    ' SHOR tags are one character longer, hence offset 10.
                                    AnzRDC = CInt(ss(j).Substring(9, ss(j).Length - 9))
                                    ' j is passed ByRef and the loader advances it past the rows
                                    ' it consumed, so the For loop resumes scanning after the
                                    ' block.
                                    RDCLoad(ss, AnzRDC, j)
                                End If
                            End If
                        Next

                    Case "ACX"
                        For j = 6 To Math.Min(i, ss.Length - 1)
                            If ss(j).Contains("******") Then
                                i = j
                                Exit For
                            Else
                                ss(j) = ss(j).Replace(vbCr, "")
                                If ss(j).Contains("ACXtotal") Then
                                    Anzacx = CInt(ss(j).Substring(9, ss(j).Length - 9))
                                    ACXLoad(ss, Anzacx, j)
                                End If
                            End If
                        Next
                    Case "TURN"
                        For j = 6 To Math.Min(i, ss.Length - 1)
                            If ss(j).Contains("******") Then
                                i = j
                                Exit For
                            Else
                                ss(j) = ss(j).Replace(vbCr, "")
                                If ss(j).Contains("TURNtotal") Then
                                    Anzturn = CInt(ss(j).Substring(10, ss(j).Length - 10))
                                    TurnLoad(ss, Anzturn, j)
                                End If
                            End If
                        Next
                    Case "CAP"
                        For j = 6 To Math.Min(i, ss.Length - 1)
                            If ss(j).Contains("******") Then
                                i = j
                                Exit For
                            Else
                                ss(j) = ss(j).Replace(vbCr, "")
                                If ss(j).Contains("CAPtotal") Then
                                    Anzcap = CInt(ss(j).Substring(9, ss(j).Length - 9))
                                    KapLoad(ss, Anzcap, j)
                                End If
                            End If
                        Next
                    Case "BAL"
                        For j = 6 To Math.Min(i, ss.Length - 1)
                            If ss(j).Contains("******") Then
                                i = j
                                Exit For
                            Else
                                ss(j) = ss(j).Replace(vbCr, "")
                                If ss(j).Contains("BALtotal") Then
                                    Anzbal = CInt(ss(j).Substring(9, ss(j).Length - 9))
                                    BalLoad(ss, Anzbal, j)
                                End If
                            End If
                        Next
                    Case "SHOR"
                        For j = 6 To Math.Min(i, ss.Length - 1)
                            If ss(j).Contains("******") Then
                                i = j
                                Exit For
                            Else
                                ss(j) = ss(j).Replace(vbCr, "")
                                If ss(j).Contains("SHORtotal") Then
                                    ' For SHOR only the count is read in this loop; no rows are
                                    ' added.
                                    Anzshor = CInt(ss(j).Substring(10, ss(j).Length - 10))

                                End If
                            End If
                        Next
                End Select
            Next
            ' Each HV line is comma-separated: 0 position, 1 parameter, 2 volt, 3 frequency, 4
            ' max, 5 min, 6 ramp, 7 hold time, 8 pin+, 9 pin-, 10 arc, 11 offsr, 12 offsi, 13
            ' open, 14 delay. Lines with 12 fields or fewer, such as blank lines, add no row.
            For j = i + 1 To ss.Length - 1
                speicher = ss(j).Split(",")

                If speicher.Length > 12 Then
                    DGHV.RowCount += 1
                    DGHVPos = DGHV.RowCount - 1
                    DGHV.Item("CPos", DGHVPos).Value = speicher(0)
                    DGHV.Item("CHVPara", DGHVPos).Value = speicher(1)
                    DGHV.Item("CHVPinP", DGHVPos).Value = speicher(8)
                    DGHV.Item("CHVPinM", DGHVPos).Value = speicher(9)
                    DGHV.Item("CHVVolt", DGHVPos).Value = speicher(2)
                    DGHV.Item("CHVFreq", DGHVPos).Value = speicher(3)
                    DGHV.Item("CHVMax", DGHVPos).Value = speicher(4)
                    DGHV.Item("CHVMin", DGHVPos).Value = speicher(5)
                    DGHV.Item("CHVRamp", DGHVPos).Value = speicher(6)
                    DGHV.Item("CHVHaltezeit", DGHVPos).Value = speicher(7)
                    DGHV.Item("CHVArc", DGHVPos).Value = speicher(10)
                    DGHV.Item("CHVOffsr", DGHVPos).Value = speicher(11)
                    DGHV.Item("CHVOffsi", DGHVPos).Value = speicher(12)
                    DGHV.Item("CHVOpen", DGHVPos).Value = speicher(13)  ''''Offen          
                    DGHV.Item("CHVDLY", DGHVPos).Value = speicher(14)  ''''Delay
                    TaktZ += 1
                    DGtotakt(TaktZ, DGHVPos, True)
                    DGHV.Refresh()
                End If
            Next

        End If

    End Sub

    ''' <summary>
    ''' Each ';'-separated segment of the next line is "winding,secondary" and adds one "Short" row.
    ''' Segments equal to "OFF" or empty are skipped, so "1,2;OFF;3,4" gives two rows.
    ''' </summary>
    Private Sub ShorLoad(s As String(), Anzbal As Integer, ByRef i As Integer)
        Dim ss As String()
        Dim sss As String()
        i += 1



        s(i) = s(i).Replace(vbCr, "")
        ss = s(i).Split(";"c)
        For d = 0 To ss.Length - 1
            If ss(d) = "OFF" Or ss(d) = "" Then
                Continue For
            End If
            sss = ss(d).Split(","c)

            DGVPara.RowCount += 1
            DGVParaPos = DGVPara.RowCount - 1
            DGVPara.Item("CPrim", DGVParaPos).Value = sss(0) ''''Wind(SJ)
            DGVPara.Item("CSec", DGVParaPos).Value = sss(1) ''''Jnr
            DGVPara.Item("Cpara", DGVParaPos).Value = "Short"
            TaktZ += 1
            DGtotakt(TaktZ, DGVParaPos, False)
        Next

    End Sub

    ''' <summary>
    ''' Reads rows after the BALtotal line. Each row's first ';' segment holds winding, secondary,
    ''' parameter, frequency, volt, max and min in that order.
    ''' </summary>
    Private Sub BalLoad(s As String(), Anzbal As Integer, ByRef i As Integer)
        Dim j As Integer
        Dim sss As String()
        Dim ss As String()

        For j = 1 To Anzbal
            i += 1
            s(i) = s(i).Replace(vbCr, "")
            DGVPara.RowCount += 1
            DGVParaPos = DGVPara.RowCount - 1

            ss = s(i).Split(";"c)

            sss = ss(0).Split(","c)

            DGVPara.Item("CPrim", DGVParaPos).Value = sss(0) ''''Wind(SJ)
            DGVPara.Item("CSec", DGVParaPos).Value = sss(1) ''''Jnr
            DGVPara.Item("Cpara", DGVParaPos).Value = sss(2) ''''Para
            DGVPara.Item("CFreq", DGVParaPos).Value = sss(3) ''''Freq
            DGVPara.Item("CVolt", DGVParaPos).Value = sss(4) ''''Volt
            DGVPara.Item("Cmax", DGVParaPos).Value = sss(5) ''''Max
            DGVPara.Item("Cmin", DGVParaPos).Value = sss(6) ''''Min
            TaktZ += 1
            DGtotakt(TaktZ, DGVParaPos, False)

        Next
    End Sub

    ''' <summary>
    ''' A CAP row's first ';' segment is "wind,secondary,freq,volt,std,max,min,rate,delay". Pin+,
    ''' pin-, short and deviation follow as further ';' segments, and the parameter is fixed to "C".
    ''' </summary>
    Private Sub KapLoad(s As String(), Anzcap As Integer, ByRef i As Integer)
        Dim j As Integer
        Dim sss As String()
        Dim ss As String()

        For j = 1 To Anzcap
            i += 1
            s(i) = s(i).Replace(vbCr, "")
            DGVPara.RowCount += 1
            DGVParaPos = DGVPara.RowCount - 1
            ss = s(i).Split(";"c)
            sss = ss(0).Split(","c)
            DGVPara.Item("CPrim", DGVParaPos).Value = sss(0) ''''Wind(SJ)
            DGVPara.Item("CSec", DGVParaPos).Value = sss(1) ''''Jnr
            DGVPara.Item("Cpara", DGVParaPos).Value = "C"  ''''Para
            DGVPara.Item("CFreq", DGVParaPos).Value = sss(2) ''''Freq
            DGVPara.Item("CVolt", DGVParaPos).Value = sss(3) ''''Volt
            DGVPara.Item("CStd", DGVParaPos).Value = sss(4) ''''Standard
            DGVPara.Item("CPrit", DGVParaPos).Value = "" ''''Primärturns
            DGVPara.Item("CPol", DGVParaPos).Value = "" ''''Polarität
            DGVPara.Item("Cmax", DGVParaPos).Value = sss(5) ''''Max
            DGVPara.Item("Cmin", DGVParaPos).Value = sss(6) ''''Min
            DGVPara.Item("CRate", DGVParaPos).Value = sss(7) ''''Halten
            DGVPara.Item("CDLY", DGVParaPos).Value = sss(8) ''''Pre DLY
            DGVPara.Item("CPinP", DGVParaPos).Value = ss(1)
            DGVPara.Item("CPinM", DGVParaPos).Value = ss(2)
            DGVPara.Item("CShort1", DGVParaPos).Value = ss(3)
            DGVPara.Item("CDevia", DGVParaPos).Value = ss(4)
            TaktZ += 1
            DGtotakt(TaktZ, DGVParaPos, False)

        Next
    End Sub

    ''' <summary>
    ''' In a TURN row's first segment, the fields are 0 wind, 1 secondary, 2 freq, 3 volt, 4 std, 5
    ''' max, 6 min, 7 parameter, 8 primary turns, 9 polarity and 10 rate. Segments 1 to 4 hold the
    ''' pins, short and deviation as for the other kinds.
    ''' </summary>
    Private Sub TurnLoad(s As String(), Anzturn As Integer, ByRef i As Integer)
        Dim j As Integer
        Dim sss As String()
        Dim ss As String()

        For j = 1 To Anzturn
            i += 1

            s(i) = s(i).Replace(vbCr, "")
            DGVPara.RowCount += 1
            DGVParaPos = DGVPara.RowCount - 1

            ss = s(i).Split(";"c)
            sss = ss(0).Split(","c)

            DGVPara.Item("CPrim", DGVParaPos).Value = sss(0) ''''Wind(SJ)
            DGVPara.Item("CSec", DGVParaPos).Value = sss(1) ''''Jnr
            DGVPara.Item("Cpara", DGVParaPos).Value = sss(7) ''''Para
            DGVPara.Item("CFreq", DGVParaPos).Value = sss(2) ''''Freq
            DGVPara.Item("CVolt", DGVParaPos).Value = sss(3) ''''Volt
            DGVPara.Item("CStd", DGVParaPos).Value = sss(4) ''''Standard
            DGVPara.Item("CPrit", DGVParaPos).Value = sss(8) ''''Primärturns
            DGVPara.Item("CPol", DGVParaPos).Value = sss(9) ''''Polarität
            DGVPara.Item("Cmax", DGVParaPos).Value = sss(5) ''''Max
            DGVPara.Item("Cmin", DGVParaPos).Value = sss(6) ''''Min
            DGVPara.Item("CRate", DGVParaPos).Value = sss(10) ''''Halten
            DGVPara.Item("CDLY", DGVParaPos).Value = sss(5) ''''Pre DLY
            DGVPara.Item("CPinP", DGVParaPos).Value = ss(1)
            DGVPara.Item("CPinM", DGVParaPos).Value = ss(2)
            DGVPara.Item("CShort1", DGVParaPos).Value = ss(3)
            DGVPara.Item("CDevia", DGVParaPos).Value = ss(4)
            TaktZ += 1
            DGtotakt(TaktZ, DGVParaPos, False)
        Next
    End Sub

    ''' <summary>
    ''' In an ACX row the fields are 0 wind, 1 parameter, 2 freq, 3 volt, 4 std, 5 max, 6 min, 7
    ''' rate, 8 bias and 9 delay. CR needs no stripping here, because Pladen removed every CR before
    ''' splitting.
    ''' </summary>
    Private Sub ACXLoad(s As String(), Anzacx As Integer, ByRef i As Integer)
        Dim j As Integer
        Dim sss As String()
        Dim ss As String()

        For j = 1 To Anzacx
            i += 1

            DGVPara.RowCount += 1
            DGVParaPos = DGVPara.RowCount - 1
            ss = s(i).Split(";"c)
            sss = ss(0).Split(","c)

            DGVPara.Item("CPrim", DGVParaPos).Value = sss(0) ''''Wind(SJ)
            DGVPara.Item("Cpara", DGVParaPos).Value = sss(1) ''''Para
            DGVPara.Item("CFreq", DGVParaPos).Value = sss(2) ''''Freq
            DGVPara.Item("CVolt", DGVParaPos).Value = sss(3) ''''Volt
            DGVPara.Item("CStd", DGVParaPos).Value = sss(4) ''''Standard
            DGVPara.Item("Cmax", DGVParaPos).Value = sss(5) ''''Max
            DGVPara.Item("Cmin", DGVParaPos).Value = sss(6) ''''Min
            DGVPara.Item("CRate", DGVParaPos).Value = sss(7) ''''Halten
            DGVPara.Item("CBias", DGVParaPos).Value = sss(8) ''''Bias
            DGVPara.Item("CDLY", DGVParaPos).Value = sss(9) ''''Pre DLY
            DGVPara.Item("CPinP", DGVParaPos).Value = ss(1)
            DGVPara.Item("CPinM", DGVParaPos).Value = ss(2)
            DGVPara.Item("CShort1", DGVParaPos).Value = ss(3)
            DGVPara.Item("CDevia", DGVParaPos).Value = ss(4)
            TaktZ += 1
            DGtotakt(TaktZ, DGVParaPos, False)
        Next
    End Sub

    ''' <summary>
    ''' An RDC row is "wind,std,max,min,rate,delay;pin+;pin-;short;devia". The parameter is fixed to
    ''' "RDC" and frequency and voltage are left empty.
    ''' </summary>
    Private Sub RDCLoad(s As String(), AnzRDC As Integer, ByRef i As Integer)
        Dim j As Integer
        Dim sss As String()
        Dim ss As String()

        ' The file must hold at least the counted number of lines after the total line, and each
        ' row at least five ';' segments (ss(4) is read), or an index error is raised.
        For j = 1 To AnzRDC
            i += 1
            s(i) = s(i).Replace(vbCr, "")
            DGVPara.RowCount += 1
            DGVParaPos = DGVPara.RowCount - 1
            ss = s(i).Split(";"c)
            sss = ss(0).Split(","c)
            DGVPara.Item("CPrim", DGVParaPos).Value = sss(0) ''''Wind(SJ)
            DGVPara.Item("Cpara", DGVParaPos).Value = "RDC" ''''Para
            DGVPara.Item("CFreq", DGVParaPos).Value = "" ''''Freq
            DGVPara.Item("CVolt", DGVParaPos).Value = "" ''''Volt
            DGVPara.Item("CStd", DGVParaPos).Value = sss(1) ''''Standard
            DGVPara.Item("Cmax", DGVParaPos).Value = sss(2) ''''Max
            DGVPara.Item("Cmin", DGVParaPos).Value = sss(3) ''''Min
            DGVPara.Item("CRate", DGVParaPos).Value = sss(4) ''''Halten
            DGVPara.Item("CDLY", DGVParaPos).Value = sss(5) ''''Pre DLY
            DGVPara.Item("CPinP", DGVParaPos).Value = ss(1)
            DGVPara.Item("CPinM", DGVParaPos).Value = ss(2)
            DGVPara.Item("CShort1", DGVParaPos).Value = ss(3)
            DGVPara.Item("CDevia", DGVParaPos).Value = ss(4)
            TaktZ += 1
            DGtotakt(TaktZ, DGVParaPos, False)

        Next

    End Sub

    ''' <summary>
    ''' Copies the min and max limits of a grid row into Takt(Z) through MT.StringToSingle, along
    ''' with its test name. It then sets the unit and the check type "abs".
    ''' </summary>
    Private Sub DGtotakt(Z As Integer, dgp As Integer, hv As Boolean)
        If Not hv Then
            Takt(Z).MinLimit = MT.StringToSingle(CStr(DGVPara("Cmin", dgp).Value))
            Takt(Z).MaxLimit = MT.StringToSingle(CStr(DGVPara("Cmax", dgp).Value))
            Takt(Z).Mnemonic = CStr(DGVPara("Cpara", dgp).Value)
        Else
            Takt(Z).MinLimit = MT.StringToSingle(CStr(DGHV("CHVMin", dgp).Value))
            Takt(Z).MaxLimit = MT.StringToSingle(CStr(DGHV("CHVMax", dgp).Value))
            Takt(Z).Mnemonic = CStr(DGHV("CHVPara", dgp).Value)
        End If

        Takt(Z).Eh = HolEinheit(Takt(Z).Mnemonic)
        Takt(Z).Checktyp = "abs"

    End Sub

    ''' <summary>
    ''' Splits T at ',' and ';' into s. For "a,b;c;": "a" is followed by ',', so s(0)="a;" and
    ''' Zsend=1. "b" is followed by ';', so s(1)="b" and Zsend=2. With ZPL=2, "c;" is appended to
    ''' s(2). The final loop strips one trailing ';' per entry, giving "a","b","c", and 2 is
    ''' returned.
    ''' </summary>
    Private Function Zerlegen(ByVal T As String, ByRef s() As String) As Integer
        Dim Zfunk As Integer
        Dim spos As Integer
        Dim kpos As Integer
        Dim ZPL As Integer = 1
        Dim Zsend As Integer = 0

        ' Each pass consumes text up to and including the nearer separator. A -1 from IndexOf is
        ' replaced by 200 so that the other separator wins the comparison.
        Do Until T = ""
            spos = T.IndexOf(",")
            If spos = -1 Then spos = 200
            kpos = T.IndexOf(";")
            If kpos = -1 Then kpos = 200
            If spos < kpos Then
                If ZPL = 1 Then
                    s(Zsend) = s(Zsend) & T.Substring(0, spos) & ";"
                    T = T.Remove(0, spos + 1)
                    Zsend += 1
                Else
                    ZPL = 1
                    Zsend += 1
                    s(Zsend) = s(Zsend) & T.Substring(0, spos) & ";"
                    T = T.Remove(0, spos + 1)
                End If
            Else
                If ZPL = 2 Then
                    s(Zsend) = s(Zsend) & T.Substring(0, kpos) & ";"
                    T = T.Remove(0, kpos + 1)

                Else
                    ZPL = 2
                    s(Zsend) = s(Zsend) & T.Substring(0, kpos)
                    T = T.Remove(0, kpos + 1)
                    Zsend += 1

                End If
            End If
        Loop

        Zfunk = 0
        ' The loop relies on s having a Nothing entry after the last filled one, and on every
        ' filled entry being non-empty.
        Do Until IsNothing(s(Zfunk))
            If s(Zfunk).Substring(s(Zfunk).Length - 1, 1) = ";" Then s(Zfunk) = s(Zfunk).Substring(0, s(Zfunk).Length - 1)
            Zfunk += 1
        Loop


        Zerlegen = Zsend
    End Function

    Private Sub TSBEnde_Click(sender As Object, e As EventArgs) Handles TSBEnde.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' The chosen path goes to ZinE.PFile, My.Settings and the INI entry that Load reads.
    ''' </summary>
    Private Sub BTTestfile_Click(sender As Object, e As EventArgs) Handles BTTestfile.Click
        Dim Wählen As New OpenFileDialog

        Wählen.Filter = "*.2i1|*.2i1"
        Wählen.FileName = TBTestfile.Text
        Wählen.ShowDialog()
        ZinE.PFile = Wählen.FileName
        TBTestfile.Text = Wählen.FileName
        Wählen = Nothing
        My.Settings.PFile = ZinE.PFile
        My.Settings.Save()
        IniDatei.WriteStringIni("2in1", "Testfile", TBTestfile.Text, A.IniDatei)

    End Sub

    ''' <summary>
    ''' The path goes to ZinE.Dfile, My.Settings and the INI entry that Load reads.
    ''' </summary>
    Private Sub BTErgebfile_Click(sender As Object, e As EventArgs) Handles BTErgebfile.Click


        Dim Wählen As New OpenFileDialog

        Wählen.Filter = "*.csv|*.csv"
        Wählen.FileName = TBErgebfile.Text
        Wählen.ShowDialog()
        TBErgebfile.Text = Wählen.FileName
        ZinE.Dfile = Wählen.FileName
        My.Settings.DFile = ZinE.Dfile
        My.Settings.Save()
        IniDatei.WriteStringIni("2in1", "Datafile", TBErgebfile.Text, A.IniDatei)
        Wählen = Nothing
    End Sub

    ''' <summary>
    ''' Rebuilds DGErgeb for the four-field layout: four fixed columns, then two columns per group
    ''' starting at field 5 of the header line, the first named after that field. A 13-field header
    ''' has groups at 5 and 9 and gives CMW0/CMW20 and CMW1/CMW21.
    ''' </summary>
    Private Function Ergebkopf(TV As String) As Integer
        Dim Z1 As String = ""
        Dim T As String() = TV.Split(",")
        Dim Zei As Integer = -1

        DGErgeb.Columns.Clear()
        DGErgeb.Columns.Add("CNR", "Nr.")
        DGErgeb.Columns.Add("CPass", "Pass/Fail")
        DGErgeb.Columns.Add("CDate", "Date")
        DGErgeb.Columns.Add("CTime", "Time")

        For i = 5 To T.Length - 1 Step 4

            Z1 = T(i)
            Zei += 1
            DGErgeb.Columns.Add("CMW" & CStr(Zei), Z1)
            DGErgeb.Columns.Add("CMW2" & CStr(Zei), "MW2")

        Next
        ' The return value is always 3, and the callers shown discard it.
        Ergebkopf = 3
        For i = 0 To DGErgeb.ColumnCount - 1
            DGErgeb.Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        Next
    End Function

    Private Sub Fileauswerten(s As String())
        DGErgeb.Refresh()
        DGErgeb.RowCount = s.Length + 1
        Dim speicher As String()
        Dim ausw As Integer
        Dim wert As Single
        Dim spalte As Integer = 0
        Dim hilf As String
        Dim zeit As Date
        speicher = s(0).Split(",")
        ZinE.HVgerät = speicher(1)
        speicher = s(1).Split(",")
        ZinE.TTGerät = speicher(1)
        speicher = s(2).Split(",")
        ZinE.SVersion = speicher(1)
        speicher = s(3).Split(",")
        TBTransid.Text = speicher(1)
        speicher = s(4).Split(",")
        CBFixture.Text = speicher(1)
        speicher = s(5).Split(",")
        CBOperator.Text = speicher(1)
        speicher = s(6).Split(",")
        CBBatch.Text = speicher(1)  'CDC
        speicher = s(7).Split(",")
        hilf = speicher(1)  'Wand prüfen

        For i = 8 To s.Length - 1
            s(i) = s(i).Replace(vbLf, "")
            ' The first empty line ends the rows, so trailing blank lines are ignored.
            If s(i) = "" Then Exit For
            speicher = s(i).Split(",")
            Select Case i
                Case 8
                    Dim Spcount As Integer = speicher.Length
                    ' Each fourth field from 5 on adds two to spalte. When the field is non-empty,
                    ' it heads that group's value column CMW…, at 2 + spalte.
                    For j = 5 To Spcount - 1 Step 4
                        spalte += 2
                        If speicher(j) > "" Then
                            DGErgeb.Columns(2 + spalte).HeaderText = speicher(j)
                        End If

                    Next

                Case 9

                Case 10
                Case Else

                    DGErgeb.Item("CNR", i - 1).Value = speicher(0)
                    R.ResultNr = CLng(speicher(0))
                    DGErgeb.Item("CPass", i - 1).Value = speicher(2)
                    R.Pass = speicher(2)

                    ' Any value other than "FAIL", in any letter case, counts as a pass.
                    If speicher(2).ToUpper = "FAIL" Then
                        g.Schlecht += 1
                    Else
                        g.Gut += 1
                    End If

                    DGErgeb.Item("CDate", i - 1).Value = speicher(3)
                    DGErgeb.Item("CTime", i - 1).Value = speicher(4)
                    ' The date and time fields are parsed with DateValue and TimeValue, which
                    ' follow the current culture's formats.
                    zeit = CDate("#" & DateValue(speicher(3)) & " " & TimeValue(speicher(4)) & "#")
                    R.Time = zeit
                    ausw = -1
                    ' In each group, field w+1 is the main measurement; it goes to the grid and to
                    ' Takt(ausw + 1).Result, the step of that group. Field w+2 goes to the paired
                    ' second column.
                    For w = 5 To speicher.Length - 2 Step 4
                        ausw += 1
                        DGErgeb.Item("CMW" & CStr(ausw), i - 1).Value = speicher(w + 1)
                        DGErgeb.Item("CMW2" & CStr(ausw), i - 1).Value = speicher(w + 2)
                        wert = MT.StringToSingle(speicher(w + 1))
                        Takt(ausw + 1).Result = wert
                    Next
            End Select

        Next
    End Sub

    ''' <summary>
    ''' The three-field layout has one CMW column per group starting at field 5. g.maxtest ends one
    ''' below the group count, e.g. 11 header fields give groups at 5 and 8 and maxtest 1.
    ''' </summary>
    Private Function Ergebkopf2(TV As String, Tmin As String, Tmax As String) As Integer
        Dim Z1 As String = ""
        Dim T As String() = TV.Split(",")
        Dim Zei As Integer = -1

        DGErgeb.Columns.Clear()
        DGErgeb.Columns.Add("CNR", "Nr.")
        DGErgeb.Columns.Add("CPass", "Pass/Fail")
        DGErgeb.Columns.Add("CDate", "Date")
        DGErgeb.Columns.Add("CTime", "Time")

        g.maxtest = 0
        For i = 5 To T.Length - 1 Step 3
            g.maxtest += 1
            Z1 = T(i)
            Zei += 1
            DGErgeb.Columns.Add("CMW" & CStr(Zei), Z1)
        Next

        For i = 0 To DGErgeb.ColumnCount - 1
            DGErgeb.Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        Next

        g.maxtest -= 1

        Return 3
    End Function

    Private Sub Fileauswerten2(s As String())
        Dim speicher As String()
        Dim ausw As Integer
        Dim j As Integer

        For i = 9 To s.Length - 1
            s(i) = s(i).Replace(vbLf, "")
            If s(i) = "" Then Exit For
            speicher = s(i).Split(",")
            If speicher(0) = "Min" Or speicher(0) = "Max" Then
                ausw = -1
                For w = 5 To speicher.Length - 2 Step 3
                    ausw += 1
                Next
            Else
                DGErgeb.RowCount += 1
                j = DGErgeb.RowCount - 1
                DGErgeb.Item("CNR", j).Value = speicher(0)
                DGErgeb.Item("CPass", j).Value = speicher(2)
                DGErgeb.Item("CDate", j).Value = speicher(3)
                DGErgeb.Item("CTime", j).Value = speicher(4)
                If speicher(2).ToUpper = "FAIL" Then
                    g.Schlecht += 1
                Else
                    g.Gut += 1
                End If
                ausw = -1
                For w = 5 To speicher.Length - 2 Step 3
                    ausw += 1
                    DGErgeb.Item("CMW" & CStr(ausw), j).Value = speicher(w)
                Next
            End If
        Next
        DGErgeb.Refresh()
    End Sub

    Public Function HolEinheit(Test As String) As String
        Dim E As String

        Select Case Test
            Case "TURN", "VOLT"
                E = "T"
            Case "RDC", "RS", "DCR"
                E = "Ω"
            Case "KONTAKT", "IR"
                E = "Ω"
            Case "BAL"
                E = ""

            Case "LS", "LP"
                E = "H"
            Case "C"
                E = "F"
            Case "ACW", "DCW", "ACW-P", "DCW-P", "IR-P"
                E = "A"
            Case Else
                E = ""
        End Select
        Return E
    End Function

    Private Sub TSBStart_Click(sender As Object, e As EventArgs) Handles TSBStart.Click
        Dim T As String

        If g.Registriert = -1 Then
            If A.DBAktiv = True Then DBauf()
            TSSl4.BackColor = Color.LightGreen
        Else
            Exit Sub
        End If

        R.Fixtur = CBFixture.Text
        R.Part = TBTransid.Text
        T = ""
        If TBTransid.Text = "" Then
        End If

        If CBBatch.Text = "" Then
        End If

        If CBFixture.Text = "" Then
        End If

        If CBOperator.Text = "" Then
        End If

        If ZinE.Dfile > "" Then
            IniDatei.WriteStringIni("2in1", "Datafile", TBErgebfile.Text, A.IniDatei)
            T = My.Computer.FileSystem.ReadAllText(ZinE.Dfile)
            ' Splitting at CR leaves a leading LF on each following line, hence the Replace calls
            ' on the lines that are read.
            Dim s As String() = T.Split(vbCr)
            s(0) = s(0).Replace(vbLf, "")
            s(1) = s(1).Replace(vbLf, "")
            s(9) = s(9).Replace(vbLf, "")
            If s(9).Substring(0, 3) = "Min" Then
                Ergebkopf2(s(0), s(1), s(2)) 'füll Seite mit Ergebnisse aufbau
                Fileauswerten2(s) 'Fülle DataGrid 2 mit Messwerte
            Else
                Ergebkopf(s(0)) 'füll Seite mit Ergebnisse aufbau
                Fileauswerten(s) 'Fülle DataGrid 2 mit Messwerte
            End If
        End If

    End Sub

    Private Sub TSBStop_Click(sender As Object, e As EventArgs) Handles TSBStop.Click

    End Sub

    Private Sub TSBErgebLaden_Click(sender As Object, e As EventArgs) Handles TSBErgebLaden.Click
        Dim T As String

        TSBV.Text = "Ungleich <>"
        TSBV.BackColor = Color.LightCyan
        g.Gut = 0
        g.Schlecht = 0

        If ZinE.Dfile > "" Then
            IniDatei.WriteStringIni("2in1", "Datafile", TBErgebfile.Text, A.IniDatei)
            T = My.Computer.FileSystem.ReadAllText(ZinE.Dfile)
            Dim s As String() = T.Split(vbCr)
            s(0) = s(0).Replace(vbLf, "")
            s(1) = s(1).Replace(vbLf, "")
            s(9) = s(9).Replace(vbLf, "")

            If s(9).Substring(0, 3) = "Min" Then
                Ergebkopf2(s(0), s(1), s(2)) 'füll Seite mit Ergebnisse aufbau
                Fileauswerten2(s) 'Fülle DataGrid 2 mit Messwerte
            Else
                Ergebkopf(s(0)) 'füll Seite mit Ergebnisse aufbau
                Fileauswerten(s) 'Fülle DataGrid 2 mit Messwerte
            End If
            LBAnz.Text = CStr(g.Gut + g.Schlecht)
            Dim i = CInt(g.Gut + g.Schlecht)
            LBAnzFail.Text = CStr(g.Schlecht)
            LBAnzPass.Text = CStr(g.Gut)
            ' Percentages are rounded to two places, e.g. 45 pass and 5 fail give 90 and 10. With
            ' no counted rows both divisions are Double 0/0, so the labels show NaN and no
            ' exception is raised.
            LBAnzFailP.Text = CStr(Math.Round(CDbl(g.Schlecht) / CDbl(i) * 100, 2))
            LBAnzPassP.Text = CStr(Math.Round(CDbl(g.Gut) / CDbl(i) * 100, 2))

        End If
    End Sub

    ''' <summary>
    ''' Writes the unit, the first two steps and the results to the database. The connection is
    ''' opened only when it is missing or closed.
    ''' </summary>
    Private Sub TSBinDB_Click(sender As Object, e As EventArgs) Handles TSBinDB.Click
        Dim s As String()

        If g.Registriert = -1 Then
            If A.DBAktiv Then
                If IsNothing(DatenBank.con) Then DBauf() Else If DatenBank.con.State = ConnectionState.Closed Then DBauf()

            End If
            TSSl4.BackColor = Color.LightGreen
        Else
            Exit Sub
        End If

        ' A unit name "name:T100" gives AtUnitID "MT2in1T100" and UnitTyp "T100"; without ':' the
        ' whole name is used.
        s = g.UnitName.Split(":")
        If s.Length > 1 Then
            g.AtUnitID = "MT2in1" & s(1)
            g.UnitTyp = s(1)
        Else
            g.AtUnitID = "MT2in1" & g.UnitName
            g.UnitTyp = g.UnitName
        End If

        g.UnitID = "1111"

        ' The value returned by DB.UnitSchreiben replaces g.AtUnitID before g is passed to the
        ' test writes.
        g.AtUnitID = DB.UnitSchreiben(con, g)
        Takt(1).TestID = DB.TestSchreiben(con, Takt(1), 1, g)
        Takt(2).TestID = DB.TestSchreiben(con, Takt(2), 2, g)
        DatenBank.ErgebSchreiben(True)

    End Sub

    ''' <summary>
    ''' Runs on selection and on focus loss, so typed text is saved too; the late-bound sender.text
    ''' needs Option Strict Off. Non-empty text turns the box white, from the LightCoral set in the
    ''' designer, and saves it; empty text leaves both the colour and the setting unchanged.
    ''' </summary>
    Private Sub CBOper_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBOperator.SelectedIndexChanged, CBOperator.LostFocus
        If sender.text > "" Then
            sender.backcolor = Color.White
            My.Settings.Prüfer = sender.text
            My.Settings.Save()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the operator box, stored in My.Settings.Fixture.
    ''' </summary>
    Private Sub CBFixture_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBFixture.SelectedIndexChanged, CBFixture.LostFocus
        If sender.text > "" Then
            sender.backcolor = Color.White
            My.Settings.Fixture = sender.text
            My.Settings.Save()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern, stored in My.Settings.Auftrag.
    ''' </summary>
    Private Sub CBBatch_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBBatch.SelectedIndexChanged, CBBatch.LostFocus
        If sender.text > "" Then
            sender.backcolor = Color.White
            My.Settings.Auftrag = sender.text
            My.Settings.Save()
        End If
    End Sub

    ''' <summary>
    ''' Compares program and results by header text. Each DGVPara row's columns 0 and 2 are joined,
    ''' stripped of spaces, upper-cased and matched against the DGErgeb header at index 4 + i;
    ''' e.g. "P1" and "LS" give "P1LS", which matches the header "P1 LS". The first mismatch marks
    ''' the result unequal. If the row-count condition fails, nothing is compared and the equal
    ''' state is shown.
    ''' </summary>
    Private Sub TSBVergleich_Click(sender As Object, e As EventArgs) Handles TSBVergleich.Click
        Dim vergleich As Boolean = False
        Dim s1 As String
        Dim s2 As String
        Dim i As Integer
        If (DGErgeb.RowCount > 0 And DGVPara.RowCount > 0) Or DGHV.RowCount > 0 Then 'Grid1 (DGErgeb) gefüllt mit MessWerte
            For i = 0 To DGVPara.RowCount - 1
                s1 = DGVPara(0, i).Value & "   " & DGVPara(2, i).Value
                s1 = s1.Replace(" ", "").ToUpper
                s2 = DGErgeb.Columns(4 + i).HeaderText.Replace(" ", "").ToUpper
                If s1 <> s2 Then
                    vergleich = True
                    Exit For
                End If

                If DGVPara("Cmin", i).Value <> DGErgeb(4 + i, 1).Value Then
                End If
            Next
        End If
        If vergleich Then
            TSBV.Text = "Ungleich <>"
            TSBV.BackColor = Color.LightCyan
        Else
            TSBV.Text = "Gleich <>"
            TSBV.BackColor = Color.LightGreen
        End If
    End Sub

    ''' <summary>
    ''' Reads the chosen file, puts back the grid's own columns (a results file replaces them),
    ''' splits it at CR and hands each non-empty line to FileAuswerten3, pausing with a message box
    ''' after each line.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        Dim Wählen As New OpenFileDialog
        Dim Sfile As String
        Dim s As String
        A.Dropbox = "C:\Users\Benutzer\Dropbox\02_TalsavexGmbH\"
        Wählen.InitialDirectory = (A.Dropbox & "Geräte Microtest\2in1\Test mit binterm\")
        Wählen.ShowDialog()
        Sfile = Wählen.FileName
        If My.Computer.FileSystem.FileExists(Sfile) Then
            s = My.Computer.FileSystem.ReadAllText(Sfile)
            Dim ss As String() = s.Split(vbCr)
            DGErgeb.Columns.Clear()
            DGErgeb.Columns.AddRange(New DataGridViewColumn() {CNr, CWind, CFunc, CMinE, CMaxE, CValue, CEH, CPass})
            DGErgeb.Refresh()
            For i = 0 To ss.Length - 1
                ss(i) = ss(i).Replace(vbLf, "")
                If ss(i) > "" Then
                    FileAuswerten3(ss(i), i)
                    MsgBox("Taste")
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Adds a Part column, then four columns per ';' segment after the first; e.g. "P;a;b;c" gives
    ''' 13 columns and returns 2.
    ''' </summary>
    Private Function ErgebKopf3(TV As String)
        Dim Z1 As String = ""
        Dim T As String() = TV.Split(";")
        Dim Tn As String()
        Dim Zei As Integer = -1

        DGErgeb.Columns.Clear()
        DGErgeb.Columns.Add("CPart", "Part")

        For i = 1 To T.Length - 1
            Tn = T(1).Split(",")
            Tn(0) = Tn(0).Replace("]", "")
            DGErgeb.Columns.Add("CWIND" & CStr(i), "Wind")
            DGErgeb.Columns.Add("CFunc" & CStr(i), "Func")
            DGErgeb.Columns.Add("CMW" & CStr(i), "Value")
            DGErgeb.Columns.Add("CPasS" & CStr(i), "P/F")
            Zei += 1
        Next
        ErgebKopf3 = Zei
        For i = 0 To DGErgeb.ColumnCount - 1
            DGErgeb.Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        Next
    End Function

    ''' <summary>
    ''' Segment 0 is the part name and goes into the first cell. In each later segment the comma
    ''' fields are 0 winding (brackets stripped), 1 function, 2 value with '.' turned into ',', 3
    ''' unit and 5 pass/fail. The row count is set to the segment count plus one.
    ''' </summary>
    Private Sub FileAuswerten3(tv As String, p As Integer)
        Dim T As String = ""
        Dim s As String() = tv.Split(";"c)
        Dim speicher As String()
        Dim ausw As Integer
        ausw = -1
        DGErgeb.RowCount = s.Length + 1
        For i = 1 To s.Length - 1
            ausw += 1
            speicher = s(i).Split(","c)
            speicher(0) = speicher(0).Replace("]", "")
            speicher(0) = speicher(0).Replace("[", "")
            If i = 1 Then DGErgeb(0, ausw).Value = s(0)

            DGErgeb.Item("CWind", ausw).Value = speicher(0)
            DGErgeb.Item("CFunc", ausw).Value = speicher(1)
            DGErgeb.Item("CValue", ausw).Value = speicher(2).Replace(".", ",")
            DGErgeb.Item("CEH", ausw).Value = speicher(3)
            DGErgeb.Item("CPass", ausw).Value = speicher(5)
        Next
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

    End Sub

    ''' <summary>
    ''' The port choice is saved to the INI file and applied at once. The port is closed first,
    ''' as SerialPort refuses a new PortName while it is open; Connect opens it again.
    ''' </summary>
    Private Sub CB626X_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB626X.SelectedIndexChanged
        IniDatei.WriteStringIni("2in1", "Com626X", CB626X.Text, A.IniDatei)
        RS626x.Close()
        RS626x.PortName = CB626X.Text
    End Sub

    Private Sub CB7631_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB7631.SelectedIndexChanged
        IniDatei.WriteStringIni("2in1", "Com7631", CB7631.Text, A.IniDatei)
        RS7631.Close()
        RS7631.PortName = CB7631.Text
    End Sub

    ''' <summary>
    ''' The text is converted to Integer implicitly when it is assigned to BaudRate.
    ''' </summary>
    Private Sub CBBoud626x_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBBoud626x.SelectedIndexChanged
        IniDatei.WriteStringIni("2in1", "Boud626x", CBBoud626x.Text, A.IniDatei)
        RS626x.BaudRate = CBBoud626x.Text
    End Sub

    Private Sub CBBoud7631_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBBoud7631.SelectedIndexChanged
        IniDatei.WriteStringIni("2in1", "Boud7631", CBBoud7631.Text, A.IniDatei)
        RS7631.BaudRate = CBBoud7631.Text
    End Sub

    ''' <summary>
    ''' Configures both ports for 8 data bits, no parity and one stop bit, with a 1000 ms read
    ''' timeout, from the current combo values. Each is then opened, and an open error is shown in a
    ''' message box rather than raised. Each port is then sent "*IDN?", the IEEE 488.2
    ''' identification query, through Abfragen.
    ''' </summary>
    Private Sub BTConnect_Click(sender As Object, e As EventArgs) Handles BTConnect.Click

        RS626x.Close()
        RS626x.PortName = CB626X.Text
        RS626x.BaudRate = CBBoud626x.Text
        RS626x.DataBits = 8
        RS626x.StopBits = StopBits.One
        RS626x.Parity = Parity.None
        RS626x.ReadTimeout = 1000
        RS7631.Close()
        RS7631.PortName = CB7631.Text
        RS7631.BaudRate = CBBoud7631.Text
        RS7631.DataBits = 8
        RS7631.StopBits = StopBits.One
        RS7631.Parity = Parity.None
        RS7631.ReadTimeout = 1000
        Try
            RS626x.Open()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


        Abfragen(RS626x, "*IDN?")
        Try
            RS7631.Open()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Abfragen(RS7631, "*IDN?")


    End Sub
End Class
