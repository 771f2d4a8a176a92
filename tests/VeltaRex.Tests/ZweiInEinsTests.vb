''' <summary>
''' The offline 2in1 window FrZweiInEins, driven through its controls on files made here.
''' </summary>
Public Class ZweiInEinsTests
    ''' <summary>
    ''' The test program holds a unit line, a para line, one RDC row and one TURN row, and after the
    ''' "******" separator one ACW row. From these rows the limits asserted later are RDC 1.0/2.0,
    ''' TURN 9/11 and ACW 0.1/5.
    ''' </summary>
    Const Programm As String = "Unit:T100" & vbCrLf & "n2" & vbCrLf & "n3" & vbCrLf & "n4" & vbCrLf &
        "para:RDC,TURN,CAP,ACX,BAL,SHOR" & vbCrLf & "n6" & vbCrLf &
        "RDCtotal=1" & vbCrLf & "P1,1.5,2.0,1.0,0.5,0.1;1;2;OFF;0" & vbCrLf &
        "TURNtotal=1" & vbCrLf & "P1,S1,1000,1,10,11,9,TURN,100,+,0.5;1;3;OFF;0" & vbCrLf &
        "******" & vbCrLf & "1,ACW,1500,50,5,0.1,1,2,1,3,0,0,0,0,0" & vbCrLf

    ''' <summary>
    ''' "P1 RDC" and "P1 TURN" name the value columns 5 and 8. The three data rows give 2 passes,
    ''' because the lower-case "pass" also counts, and 1 fail. That is 200/3 = 66.67 % pass and
    ''' 100/3 = 33.33 % fail.
    ''' </summary>
    Const Ergebnisse As String = "Nr,x,Pass,Date,Time,P1 RDC,a,b,P1 TURN,a,b" & vbCrLf &
        "HV,6265" & vbCrLf & "TT,7631" & vbCrLf & "SW,1.0" & vbCrLf & "ID,T100" & vbCrLf & "FX,F1" & vbCrLf &
        "OP,Max" & vbCrLf & "BA,B1" & vbCrLf & "WA,x" & vbCrLf &
        "Min,,,,,1.0,,,9,," & vbCrLf & "Max,,,,,2.0,,,11,," & vbCrLf &
        "1,,PASS,01.01.2026,10:00:00,1.5,,,10,," & vbCrLf &
        "2,,FAIL,01.01.2026,10:01:00,2.5,,,10,," & vbCrLf &
        "3,,pass,01.01.2026,10:02:00,1.2,,,10,," & vbCrLf

    ''' <summary>
    ''' Here each measured group takes four columns: name, value, unit and verdict. The group names
    ''' are on the Name row, and the Std and Tol rows follow it.
    ''' </summary>
    Const Vierer As String = "Nr,6265,Pass,Date,Time,RDC,a,b,c,TURN,a,b,c" & vbCrLf &
        "TT,7631" & vbCrLf & "SW,1.0" & vbCrLf & "ID,T100" & vbCrLf & "FX,F1" & vbCrLf & "OP,Max" & vbCrLf &
        "BA,B1" & vbCrLf & "WA,x" & vbCrLf & "Name,,,,,P1 RDC,,,,P1 TURN,,," & vbCrLf &
        "Std,,,,,1.5,,,,10,,," & vbCrLf & "Tol,,,,,0.5,,,,1,,," & vbCrLf &
        "1,,PASS,01.01.2026,10:00:00,RDC,1.5,Ohm,PASS,TURN,10,T,PASS" & vbCrLf &
        "2,,FAIL,01.01.2026,10:01:00,RDC,2.5,Ohm,FAIL,TURN,10,T,PASS" & vbCrLf

    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test gets the folder from its own NeueIni
    ''' call.
    ''' </summary>
    Private ReadOnly Ordner As String = NeueIni()

    ''' <summary>
    ''' Datei writes the text into the test folder and returns the full path, which is what the
    ''' dialogs and INI keys expect.
    ''' </summary>
    Private Function Datei(Name As String, Inhalt As String) As String
        Dim Pfad As String = IO.Path.Combine(Ordner, Name)
        IO.File.WriteAllText(Pfad, Inhalt)
        Return Pfad
    End Function

    ''' <summary>
    ''' Showing the form raises its Load event, so its load-time reading has happened before the
    ''' controls are checked.
    ''' </summary>
    Private Function Fenster() As FrZweiInEins
        Dim f As New FrZweiInEins
        f.Show()
        Return f
    End Function

    <Fact>
    Sub Listen_Ports_und_Baudraten_kommen_beim_naechsten_Start_wieder()
        ' BatchV has 101 slots, 0 to 100, and only three of them are set. The combo box is
        ' expected to list exactly those three.
        MTrafo.BatchV = New String(100) {}
        MTrafo.BatchV(0) = "B7" : MTrafo.BatchV(1) = "B8" : MTrafo.BatchV(2) = ""
        MCTLMMM.Batch = "B8"
        Dim f = Fenster()
        Assert.Equal({"B7", "B8", ""}, f.CBBatch.Items.Cast(Of String).ToArray())
        Assert.Equal("B8", f.CBBatch.Text)
        ' 115200 is what a fresh INI gives for the 626x baud rate.
        Assert.Equal("115200", f.CBBoud626x.Text)
        f.CBBoud626x.SelectedItem = "19200"
        f.CBBoud7631.SelectedItem = "9600"
        ' The baud rate chosen here must show again in the next window, which reads back what this
        ' window stored.
        f.Close()

        f = Fenster()
        Assert.Equal("19200", f.CBBoud626x.Text)
        Assert.Equal("9600", f.CBBoud7631.Text)
        f.Close()
    End Sub

    <Fact>
    Sub Lange_Portnamen_kommen_beim_naechsten_Start_wieder()
        Dim Prozesse As New List(Of Process)
        Starten("socat", "pty,link=/dev/ttyUSB15,raw,echo=0 pty,raw,echo=0", New List(Of String), Prozesse)
        ' socat creates the link a little later, so the test waits up to 5 s for it before opening
        ' the window.
        Assert.True(Threading.SpinWait.SpinUntil(Function() IO.File.Exists("/dev/ttyUSB15"), 5000))
        Dim f = Fenster()
        f.CB626X.SelectedItem = "/dev/ttyUSB15"
        f.CB7631.SelectedItem = "/dev/ttyUSB15"
        f.Close()

        f = Fenster()
        ' The window has already loaded while the port existed, so cleanup happens here, before
        ' any assert can fail and leave socat running.
        Prozesse(0).Kill()
        IO.File.Delete("/dev/ttyUSB15")
        Assert.Equal({"/dev/ttyUSB15", "/dev/ttyUSB15"}, {f.CB626X.Text, f.CB7631.Text})
        f.Close()
    End Sub

    <Fact>
    Sub Dateiwahl_bleibt_fuer_den_naechsten_Start()
        Dim Prog As String = Datei("T100.2i1", Programm)
        Dim Erg As String = Datei("T100.csv", Ergebnisse)
        Dim f = Fenster()
        ' Passing a path makes Beantworten answer the file dialog that the click opens.
        Beantworten(Sub() f.BTTestfile.PerformClick(), Prog)
        Beantworten(Sub() f.BTErgebfile.PerformClick(), Erg)
        Assert.Equal(Prog, ZinE.PFile)
        f.Close()

        f = Fenster()
        Assert.Equal(Prog, f.TBTestfile.Text)
        Assert.Equal(Erg, f.TBErgebfile.Text)
        f.Close()
    End Sub

    ''' <summary>
    ''' The program path is put into the INI, and the load button then reads it from there.
    ''' </summary>
    Private Function MitProgramm() As FrZweiInEins
        IniDatei.WriteStringIni("2in1", "Testfile", Datei("T100.2i1", Programm), A.IniDatei)
        Dim f = Fenster()
        f.TSBPLaden.PerformClick()
        Return f
    End Function

    <Fact>
    Sub Pruefprogramm_fuellt_Tabellen_und_Grenzen()
        Dim f = MitProgramm()
        Assert.EndsWith("T100", f.TBTransid.Text)
        ' There is one row each for RDC and TURN. The ACW row goes into DGHV instead.
        Assert.Equal(2, f.DGVPara.RowCount)
        Assert.Equal("P1", f.DGVPara("CPrim", 0).Value)
        Assert.Equal("TURN", f.DGVPara("Cpara", 1).Value)
        Assert.Equal("100", f.DGVPara("CPrit", 1).Value)
        Assert.Equal(1, f.DGHV.RowCount)
        Assert.Equal("ACW", f.DGHV("CHVPara", 0).Value)
        ' Takt is numbered from 1 in program order, so the ACW step follows RDC and TURN.
        Assert.Equal({"RDC", "TURN", "ACW"}, {Takt(1).Mnemonic, Takt(2).Mnemonic, Takt(3).Mnemonic})
        Assert.Equal({1.0, 2.0, 9.0, 11.0, 0.1F, 5.0}, {Takt(1).MinLimit, Takt(1).MaxLimit, Takt(2).MinLimit, Takt(2).MaxLimit, Takt(3).MinLimit, Takt(3).MaxLimit})
        f.Close()
    End Sub

    <Fact>
    Sub Pruefprogramm_mit_Balance_Block()
        ' Two BAL rows are put in before the separator, so they follow RDC and TURN as rows 2 and
        ' 3.
        IniDatei.WriteStringIni("2in1", "Testfile", Datei("T100.2i1", Programm.Replace("******", "BALtotal=2" & vbCrLf &
            "P2,S2,BAL,1000,1,0.2,0.1;1;2" & vbCrLf & "P3,S3,BAL,1000,1,0.3,0.1;1;2" & vbCrLf & "******")), A.IniDatei)
        Dim f = Fenster()
        f.TSBPLaden.PerformClick()
        Assert.Equal(4, f.DGVPara.RowCount)
        Assert.Equal({"P2", "P3"}, {f.DGVPara("CPrim", 2).Value, f.DGVPara("CPrim", 3).Value})
        f.Close()
    End Sub

    <Fact>
    Sub Ergebnisdatei_zeigt_Pass_und_Fail()
        IniDatei.WriteStringIni("2in1", "Datafile", Datei("T100.csv", Ergebnisse), A.IniDatei)
        Dim f = Fenster()
        f.TSBErgebLaden.PerformClick()
        ' Row 1 is the FAIL row, and its 2.5 sits in the first value column, CMW0.
        Assert.Equal(3, f.DGErgeb.RowCount)
        Assert.Equal("P1 TURN", f.DGErgeb.Columns("CMW1").HeaderText)
        Assert.Equal("2.5", f.DGErgeb("CMW0", 1).Value)
        Assert.Equal({"3", "2", "1", CStr(Math.Round(200 / 3, 2)), CStr(Math.Round(100 / 3, 2))},
                     {f.LBAnz.Text, f.LBAnzPass.Text, f.LBAnzFail.Text, f.LBAnzPassP.Text, f.LBAnzFailP.Text})
        f.Close()
    End Sub

    <Fact>
    Sub Ergebnisdatei_mit_vier_Feldern_je_Gruppe()
        IniDatei.WriteStringIni("2in1", "Datafile", Datei("T100.csv", Vierer), A.IniDatei)
        Dim f = Fenster()
        f.TSBErgebLaden.PerformClick()
        Assert.Equal({"2", "1", "1"}, {f.LBAnz.Text, f.LBAnzPass.Text, f.LBAnzFail.Text})
        Assert.Equal({"P1 RDC", "P1 TURN"}, {f.DGErgeb.Columns("CMW0").HeaderText, f.DGErgeb.Columns("CMW1").HeaderText})
        ' Without its header, the file's rows run TT=0 to Tol=9, so row 11 is the second data row:
        ' 2.5 Ohm for RDC and 10 for TURN.
        Assert.Equal({"2.5", "Ohm", "10"}, {f.DGErgeb("CMW0", 11).Value, f.DGErgeb("CMW20", 11).Value, f.DGErgeb("CMW1", 11).Value})
        ' Each group's value goes to its step, from Takt(1) on as the program's steps
        Assert.Equal({2.5F, 10.0F}, {Takt(1).Result, Takt(2).Result})
        f.Close()
    End Sub

    <Fact>
    Sub Vergleich_von_Programm_und_Ergebnissen()
        IniDatei.WriteStringIni("2in1", "Datafile", Datei("T100.csv", Ergebnisse), A.IniDatei)
        Dim f = MitProgramm()
        f.TSBErgebLaden.PerformClick()
        f.TSBVergleich.PerformClick()
        ' The program and the results name the same parameters, so the first comparison reports
        ' them as equal.
        Assert.Equal("Gleich <>", f.TSBV.Text)

        ' The comparison reads the grid cell and not the file, so editing TURN to LS turns the
        ' result to unequal.
        f.DGVPara("Cpara", 1).Value = "LS"
        f.TSBVergleich.PerformClick()
        Assert.Equal("Ungleich <>", f.TSBV.Text)
        f.Close()
    End Sub

    <Fact>
    Sub Testdatei_wird_Zeile_fuer_Zeile_gezeigt()
        Dim Test As String = Datei("binterm.txt", "T100;[P1],LS,1.234,mH,x,PASS;[S1],RDC,0.5,Ohm,x,FAIL" & vbCrLf &
                                                  "T101;[P1],LS,1.5,mH,x,PASS" & vbCrLf)
        Dim f = Fenster()
        Dim Meldungen = Beantworten(Sub() f.ToolStripButton1.PerformClick(), Test)
        ' One "Taste" message is expected for each of the two lines.
        Assert.Equal({"Taste", "Taste"}, Meldungen)
        ' After both lines, row 0 holds the second line. The file's 1.5 is shown as "1,5".
        Assert.Equal({"T101", "P1", "LS", "1,5", "mH", "PASS"},
                     {f.DGErgeb(0, 0).Value, f.DGErgeb("CWind", 0).Value, f.DGErgeb("CFunc", 0).Value,
                      f.DGErgeb("CValue", 0).Value, f.DGErgeb("CEH", 0).Value, f.DGErgeb("CPass", 0).Value})
        f.Close()
    End Sub

    ''' <summary>Connect again, after a port was opened, opens it anew.</summary>
    <Fact>
    Sub Verbinden_ein_zweites_Mal()
        Dim Prozesse As New List(Of Process)
        Dim Link As String = "/dev/ttyUSB2in1"
        Try
            ' Messgerät returns a TCP port, and socat ties a pty at Link to it, so the window can
            ' open it as a serial port.
            Dim Port As Integer = Messgerät("6265", "Version=1.0", Ordner, New List(Of String), Prozesse)
            Starten("socat", $"pty,link={Link},raw,echo=0 tcp:127.0.0.1:{Port}", New List(Of String), Prozesse)
            Assert.True(Threading.SpinWait.SpinUntil(Function() IO.File.Exists(Link), 5000))
            Dim f = Fenster()
            f.CB626X.Text = Link : f.CB7631.Text = Link
            f.CBBoud626x.Text = "9600" : f.CBBoud7631.Text = "9600"
            ' Both clicks must raise no message, and the second one comes when the port is already
            ' open.
            Assert.Empty(Beantworten(Sub() f.BTConnect.PerformClick()))
            Assert.Empty(Beantworten(Sub() f.BTConnect.PerformClick()))
            f.Close()
        Finally
            ' Each process is killed and then waited for, and the link is deleted, even when an
            ' assert above has failed.
            For Each pr In Prozesse
                If Not pr.HasExited Then pr.Kill()
                pr.WaitForExit()
            Next
            IO.File.Delete(Link)
        End Try
    End Sub

    <Fact>
    Sub Testdatei_nach_Ergebnisdatei()
        IniDatei.WriteStringIni("2in1", "Datafile", Datei("T100.csv", Ergebnisse), A.IniDatei)
        Dim f = Fenster()
        f.TSBErgebLaden.PerformClick()
        ' Loading the test file after the result file must change the grid's layout, so the CFunc
        ' and CPass columns hold the new line.
        Beantworten(Sub() f.ToolStripButton1.PerformClick(), Datei("binterm.txt", "T101;[P1],LS,1.5,mH,x,PASS"))
        Assert.Equal({"T101", "LS", "PASS"}, {f.DGErgeb(0, 0).Value, f.DGErgeb("CFunc", 0).Value, f.DGErgeb("CPass", 0).Value})
        f.Close()
    End Sub
End Class
