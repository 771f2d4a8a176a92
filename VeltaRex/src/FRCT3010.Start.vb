' Windows form that talks to a measuring instrument over either TCP or a serial port, chosen by
' the Lan flag of connection profile MCTLMMM.CP(3), and records results. On load it opens the
' link, fills the batch, fixture and operator lists from text files under the common application
' data folder, and asks the device for its identity and stored file list. Every command goes
' through Schreiben and every query through Abfragen, which pick the transport the same way.
' Alleanzeigen reads the settings into MCT3010.e and the grid, and the trigger button sends *TRG
' and can advance the serial number.
Partial Public Class FRCT3010
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        ' The language is set before InitializeComponent so that localized resources load in the
        ' chosen UI culture.
        Call MSprache.LadeAusgewählteSprache()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub


    Public Sub LadeAusgewählteSprache()
        ' Only the UI culture is changed, so resource lookups made after this call follow the
        ' Sprache setting.
        Dim kultur As New Globalization.CultureInfo(My.MySettings.Default.Sprache)
        System.Threading.Thread.CurrentThread.CurrentUICulture = kultur
    End Sub

    Private Sub FRCT3010_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim ret As String = ""
        Dim ladetext As String
        Dim ladezeilen As String() = {}
        Dim Ob As Integer
        Dim A As Integer

        Dim X As Byte()
        Dim ProgVersion As String
        Dim tmpBuffer As String


        ' A non-empty Gerät is read as a comma list: company, unit type, firmware, unit ID. At
        ' least four fields are needed, otherwise MTrafo.g is left as it is.
        If MTrafo.A.Gerät > "" Then


            Dim msg As String = MTrafo.A.Gerät
            Dim Testmsg() = msg.Split(",")
            If Testmsg.Length > 3 Then
                MTrafo.g.Firma = Testmsg(0)
                MTrafo.g.FirmwareID = Testmsg(2)
                MTrafo.g.UnitTyp = Testmsg(1)
                MTrafo.g.AtUnitID = Testmsg(3)
                ' The firmware text is compared to "Ver 1.1.9" as a string, character by
                ' character, not as a version number.
                If MTrafo.g.FirmwareID < "Ver 1.1.9" Then
                    MsgBox("Bitte ein Firmwareupdate durchführen ")
                End If
            End If

        End If


        ' In LAN mode MTrafo.Connect reports its status through ret, and any text other than "OK"
        ' is shown as is. In serial mode the port settings come from the same profile.
        If MCTLMMM.CP(3).Lan Then
            Call MTrafo.Connect(MCTLMMM.CP(3), ret)
            If Not ret = "OK" Then
                MsgBox(ret)
            End If
        Else
            SerialPort1.PortName = MCTLMMM.CP(3).Comport
            SerialPort1.BaudRate = MCTLMMM.CP(3).Boud
            SerialPort1.DataBits = MCTLMMM.CP(3).DataBit
            SerialPort1.StopBits = MCTLMMM.CP(3).StopBit
            ' "none" and "odd" in any casing select None and Odd; any other text selects Even.
            If MCTLMMM.CP(3).Parity.ToLower = "none" Then
                SerialPort1.Parity = IO.Ports.Parity.None
            Else
                SerialPort1.Parity = If(MCTLMMM.CP(3).Parity.ToLower = "odd", IO.Ports.Parity.Odd, IO.Ports.Parity.Even)
            End If

            SerialPort1.ReadBufferSize = 12000
            Try
                SerialPort1.Open()
            Catch ex As Exception
                MsgBox("No Connected")
            End Try
        End If

        MTrafo.A.AutoSave = True


        ' The trailing backslash is added only when missing, so the result is always
        ' "<path>\TALSAVEX".
        Folder = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData)
        If Folder.Substring(Folder.Length - 1, 1) <> "\" Then
            Folder += "\"
        End If
        Folder = Folder & "TALSAVEX"
        If My.Computer.FileSystem.DirectoryExists(Folder) Then
            Try
                ' Each file is split on carriage return and empty pieces are skipped, and each
                ' combo box is then preset to the last saved choice. One Try covers all three
                ' files, so an exception on an earlier file stops the later ones from loading and
                ' is swallowed.
                ladetext = My.Computer.FileSystem.ReadAllText(Folder + "\batch.txt")
                ladezeilen = ladetext.Split(Chr(13))
                CBBatch.Items.Clear()
                Dim ik As Integer
                For ik = 0 To ladezeilen.Length - 1
                    If ladezeilen(ik) > "" Then
                        CBBatch.Items.Add(ladezeilen(ik))
                    End If
                Next
                CBBatch.Text = My.Settings.LastAuftrag


                ladetext = My.Computer.FileSystem.ReadAllText(Folder + "\Fixture.txt")
                ladezeilen = ladetext.Split(Chr(13))
                CBFixture.Items.Clear()
                For ik = 0 To ladezeilen.Length - 1
                    If ladezeilen(ik) > "" Then
                        CBFixture.Items.Add(ladezeilen(ik))
                    End If
                Next
                CBFixture.Text = My.Settings.LastFixture

                ladetext = My.Computer.FileSystem.ReadAllText(Folder + "\Operator.txt")
                ladezeilen = ladetext.Split(Chr(13))
                CBOper.Items.Clear()
                For ik = 0 To ladezeilen.Length - 1
                    If ladezeilen(ik) > "" Then
                        CBOper.Items.Add(ladezeilen(ik))
                    End If
                Next
                CBOper.Text = My.Settings.LastPrüfer
            Catch ex As Exception
            End Try

        Else
            ' On first run the folder is created with three empty list files, so the next start
            ' finds them.
            My.Computer.FileSystem.CreateDirectory(Folder)

            My.Computer.FileSystem.WriteAllText(Folder + "\batch.txt", "", False)
            My.Computer.FileSystem.WriteAllText(Folder + "\Fixture.txt", "", False)

            My.Computer.FileSystem.WriteAllText(Folder + "\Operator.txt", "", False)
        End If
        Ob = 0
        tmpBuffer = ""
        ladezeilen = {}
        ' Both operands are evaluated. The device is asked for its file list and given one second
        ' to answer.
        If SerialPort1.IsOpen Or MCTLMMM.CP(3).Lan Then
            Schreiben("MMEM:file:TRS:")
            System.Threading.Thread.Sleep(1000)
            If Not MCTLMMM.CP(3).Lan Then
                Ob = SerialPort1.BytesToRead
                ' X gets Ob+1 elements, and only the Ob bytes already waiting are read and
                ' decoded.
                ReDim X(Ob)
                SerialPort1.Read(X, 0, Ob)

                ProgVersion = System.Text.Encoding.UTF8.GetString(X, 0, Ob)
            Else
                Dim i As Byte
                ' In LAN mode characters are read one at a time until a "$", which stays at the
                ' end of the text.
                Do
                    i = MCTLMMM.CP(3).Reader.Read
                    tmpBuffer = tmpBuffer & Chr(i)
                Loop Until Chr(i) = "$"
                ProgVersion = tmpBuffer
            End If
            ladezeilen = ProgVersion.Split(",")

        End If
        TSCBLoad.Items.Clear()
        ' Entries are numbered by their position in the reply, so skipped pieces leave gaps. For
        ' example, "a,x,b" lists "1   a" and "3   b", because "x" is only one character long.
        For A = 0 To ladezeilen.Length - 1
            If ladezeilen(A).Length > 1 Then
                TSCBLoad.Items.Add(CStr(A + 1) & "   " & ladezeilen(A))
            End If
        Next A

        ' Geraetabfragen asks for the file list again and refills TSCBLoad, replacing the list
        ' built above.
        Call Geraetabfragen()
        ProgVersion = My.Application.Info.Version.ToString
        Me.Text = "Talsavex CT1010 Results " + ProgVersion
        ' The flag is set only after the whole load sequence has run.
        geladen = True

    End Sub

    Private Sub Geraetabfragen()


        Dim HS As String
        Dim Ob As Integer
        Dim A As Integer
        Dim X As Byte()
        If SerialPort1.IsOpen Or MCTLMMM.CP(3).Lan Then
            ' Fields 1 to 3 of the *IDN? reply are stored when the reply has more than three
            ' fields. The Contains chain below then overwrites Gerät with a fixed name, except in
            ' the CT3010 branch.
            HS = Abfragen("*IDN?")
            Dim Testmsg() = HS.Split(",")
            If Testmsg.Length > 3 Then
                MTrafo.A.Gerät = Testmsg(1)
                MTrafo.A.VersNr = Testmsg(2)
                MTrafo.A.SerNr = Testmsg(3)
            End If

            TSSL1.Text = HS
            Dim DanzFrequenz As String = ""
            Dim Dansp As String = ""
            Dim Danfun As String = ""
            Dim Danrange As String = ""
            ' The first match wins, so LM1010A is tested before LM1010C. CT1010 and TH2829 replies
            ' are both recorded as "CT3010".
            If HS.Contains("LM1010A") Then
                DanzFrequenz = My.Resources.LM1010AFrequenz
                Dansp = My.Resources.LM1010Disp
                MTrafo.A.Gerät = "LM1010A"
            ElseIf HS.Contains("LM1010C") Then
                DanzFrequenz = My.Resources.LM1010CFreq
                Dansp = My.Resources.LM1010CDisp
                MTrafo.A.Gerät = "LM1010C"
            ElseIf HS.Contains("LM1020") Then
                DanzFrequenz = My.Resources.LM1020Frequenz
                Dansp = My.Resources.LM1020Disp
                Danfun = My.Resources.LM1020Func
                MTrafo.A.Gerät = "LM1020"
            ElseIf HS.Contains("CT3010") Then
                Dansp = My.Resources.CT3010Disp
                Danrange = My.Resources.CT3010RANGE
            ElseIf HS.Contains("CT1010") Then
                Dansp = My.Resources.CT3010Disp
                Danrange = My.Resources.CT3010RANGE
                MTrafo.A.Gerät = "CT3010"
            ElseIf HS.Contains("TH2829") Then
                Dansp = My.Resources.CT3010Disp
                Danrange = My.Resources.CT3010RANGE
                MTrafo.A.Gerät = "CT3010"
            Else
                MsgBox(MSprache.GetLingu("Gerätnicht"))
                Dansp = ""
                Danfun = ""

            End If
            Schreiben("MMEM:file:TRS:")

            System.Threading.Thread.Sleep(1000)
            ' In LAN mode the serial port's buffer size only serves as the upper bound for the
            ' characters read from Reader.
            If MCTLMMM.CP(3).Lan Then Ob = SerialPort1.ReadBufferSize Else Ob = SerialPort1.BytesToRead
            ReDim X(Ob)

            Dim CR() As Char
            ReDim CR(Ob)
            If MCTLMMM.CP(3).Lan Then
                ' Read returns the count actually received, and that count sets the string length.
                HS = New String(CR, 0, MCTLMMM.CP(3).Reader.Read(CR, 0, Ob))
            Else
                SerialPort1.Read(X, 0, Ob)
                HS = System.Text.Encoding.UTF8.GetString(X, 0, Ob)
            End If

            Dim ladezeilen As String()
            ladezeilen = HS.Split(",")
            TSCBLoad.Items.Clear()
            For A = 0 To ladezeilen.Length - 1
                If ladezeilen(A).Length > 1 Then
                    TSCBLoad.Items.Add(CStr(A + 1) & "   " & ladezeilen(A))
                End If
            Next A

        End If
    End Sub

    Private Sub Schreiben(ByVal T As String)
        ' Only the serial path logs the command in FrList, and it ends the command with a line
        ' feed.
        If MCTLMMM.CP(3).Lan Then
            Call MTrafo.TCPSchreiben(T, MCTLMMM.CP(3))
        Else
            SerialPort1.Write(T + Chr(10))
            FrList.ListBox1.Items.Add(T)
        End If
    End Sub

    Public Function Abfragen(ByVal T As String) As String
        If MCTLMMM.CP(3).Lan Then
            Return MTrafo.TCPAbfragen(T, MCTLMMM.CP(3))
        Else
            Dim Antwort As String
            ' Pending input is discarded first so that the reply read next belongs to this query.
            ' ReadLine waits up to four seconds.
            SerialPort1.ReadTimeout = 4000
            If SerialPort1.BytesToRead > 0 Then    'Allen Text aus Buffer löschen.
                SerialPort1.ReadExisting()
            End If

            SerialPort1.Write(T + Chr(10))

            FrList.ListBox1.Items.Add(T)
            Try

                Antwort = SerialPort1.ReadLine()
            Catch ex As Exception
                ' Any read failure returns the literal text "Timeout", which callers store and
                ' display like a real answer.
                Antwort = "Timeout"
            End Try
            FrList.ListBox1.Items.Add(Antwort)

            Return Antwort
        End If

    End Function

    Private Sub Alleanzeigen()
        Dim R As Integer
        ' Shrinking the grid to one row drops the old rows, then 30 rows are provided for the
        ' entries below. R is advanced by DGZZeigen after each one.
        DGE.RowCount = 1
        DGE.RowCount = 30
        R = 0
        MCT3010.e.Funk = Abfragen("FUNC:IMP?")

        Call DGZZeigen(R, "FUNC", ":IMP", MCT3010.e.Funk, "-")

        MCT3010.e.Range = Abfragen("FUNC:IMP:RANGE?")
        Call DGZZeigen(R, "FUNC", ":IMP:RANGE", MCT3010.e.Range, "-")
        MCT3010.e.RangeAuto = Abfragen("FUNC:IMP:RANGE:AUTO?")
        Call DGZZeigen(R, "FUNC", ":IMP:AUTO", MCT3010.e.RangeAuto, "-")
        MCT3010.e.SMonVAC = Abfragen("FUNC:SMON:VAC?")
        Call DGZZeigen(R, "FUNC", ":SMON:VAC", MCT3010.e.SMonVAC, "-")
        MCT3010.e.SMonIAC = Abfragen("FUNC:SMON:IAC?")
        Call DGZZeigen(R, "FUNC", ":SMON:IAC", MCT3010.e.SMonIAC, "-")
        MCT3010.e.DeV1 = Abfragen("FUNC:DEV1:MODE?")
        Call DGZZeigen(R, "FUNC", ":DEV1:MODE", MCT3010.e.DeV1, "-")
        MCT3010.e.Dev2 = Abfragen("FUNC:DEV2:MODE?")
        Call DGZZeigen(R, "FUNC", ":DEV2:MODE", MCT3010.e.Dev2, "-")
        MCT3010.e.DeV1Ref = Abfragen("FUNC:DEV1:REF?")
        Call DGZZeigen(R, "FUNC", ":DEV1:REF", MCT3010.e.DeV1Ref, "-")
        MCT3010.e.Dev2Ref = Abfragen("FUNC:DEV2:REF?")
        Call DGZZeigen(R, "FUNC", ":DEV2:REF", MCT3010.e.Dev2Ref, "-")
        MCT3010.e.LVolt = Abfragen("LIST:VOLT?")
        Call DGZZeigen(R, "LIST", ":VOLT", MCT3010.e.LVolt, "-")
        MCT3010.e.LCur = Abfragen("LIST:CURR?")
        Call DGZZeigen(R, "LIST", ":CURR", MCT3010.e.LCur, "-")
        MCT3010.e.LBiasVolt = Abfragen("LIST:BIAS:VOLT?")
        Call DGZZeigen(R, "LIST", ":BIAS:VOLT", MCT3010.e.LBiasVolt, "-")
        MCT3010.e.LBiasCurr = Abfragen("LIST:BIAS:CURR?")
        Call DGZZeigen(R, "LIST", ":BIAS:CURR", MCT3010.e.LBiasCurr, "-")
        MCT3010.e.LMode = Abfragen("LIST:MODE?")
        Call DGZZeigen(R, "LIST", ":MODE", MCT3010.e.LMode, "-")
        MCT3010.e.LBand1 = Abfragen("LIST:BAND1?")
        Call DGZZeigen(R, "LIST", ":BAND1", MCT3010.e.LBand1, "-")
        MCT3010.e.LBand2 = Abfragen("LIST:BAND2?")
        Call DGZZeigen(R, "LIST", ":BAND2", MCT3010.e.LBand2, "-")
        MCT3010.e.LBand3 = Abfragen("LIST:BAND3?")
        Call DGZZeigen(R, "LIST", ":BAND3", MCT3010.e.LBand3, "-")
        MCT3010.e.APER = Abfragen("APER?")
        Call DGZZeigen(R, "APER", "", MCT3010.e.APER, "-")
        MCT3010.e.TSour = Abfragen("TRIG:SOUR?")
        Call DGZZeigen(R, "TRIG", ":SOUR", MCT3010.e.TSour, "-")
        MCT3010.e.TDel = Abfragen("TRIG:DEL?")
        Call DGZZeigen(R, "TRIG", ":DEL", MCT3010.e.TDel, "-")
        ' Trigger source and delay are read before this switch, so the grid shows the previous
        ' source. The bus trigger starts one measurement whose monitor voltage and current are
        ' fetched next.
        Schreiben("TRIG:SOUR BUS")
        Schreiben("TRIG:IMM")
        MCT3010.e.FetcVAC = Abfragen("FETC:SMON:VAC?")
        Call DGZZeigen(R, "FETC:SMON", ":VAC", MCT3010.e.FetcVAC, "-")
        MCT3010.e.FetcIAC = Abfragen("FETC:SMON:IAC?")
        Call DGZZeigen(R, "FETC:SMON", ":IAC", MCT3010.e.FetcIAC, "-")

    End Sub

    Private Sub Ablauf()

        ' Unit, test and run records are written to the same connection in this order. The test
        ' record takes Takt(1) with index 1.
        DB.UnitSchreiben(DatenBank.con, MTrafo.g)
        DB.TestSchreiben(DatenBank.con, MTrafo.Takt(1), 1, MTrafo.g)
        DB.RunSchreiben(DatenBank.con, MTrafo.g, MTrafo.R)

    End Sub

    ''' <summary>
    ''' Fills the four columns of row r and advances r by reference, so consecutive calls write
    ''' consecutive rows.
    ''' </summary>
    Private Sub DGZZeigen(ByRef r As Integer, Tbereich As String, tEinstell As String, TWert As String, TEH As String)
        DGE(0, r).Value = Tbereich
        DGE(1, r).Value = tEinstell
        DGE(2, r).Value = TWert
        DGE(3, r).Value = TEH
        r = r + 1
    End Sub

    Private Sub TSBEnde_Click(sender As Object, e As EventArgs) Handles TSBEnde.Click, TSMEnde.Click
        Me.Close()
    End Sub

    Private Sub TSBLesen_Click(sender As Object, e As EventArgs) Handles TSBLesen.Click
        Alleanzeigen()
    End Sub

    Private Sub TSBTrigger_Click(sender As Object, ex As EventArgs) Handles TSBTrigger.Click
        ' The command goes out before the serial number is captured, through the same transport as
        ' every other command.
        Schreiben("*TRG")
        ' The result frame that comes in later keeps the serial number it was triggered with.
        R.SerialNr = TBSerial.Text

        If MTrafo.A.AutoIncr Then
            ' Only numeric serials are advanced, and CInt drops leading zeros. For example, "007"
            ' becomes "8".
            If IsNumeric(TBSerial.Text) Then
                TBSerial.Text = CInt(TBSerial.Text) + 1
            End If
        End If

    End Sub
End Class
