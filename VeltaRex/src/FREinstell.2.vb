' Settings dialog for the program's general options and three device connections (LM, MM, CT).
' Load copies the shared values in MTrafo.A and MCTLMMM.CP(1..3) into the controls. Apply copies
' the controls back into those same objects, saves each value to the INI file named by
' MTrafo.A.IniDatei through WriteStringIni, and closes the form. Cancel closes without touching
' the shared state. Further handlers browse for folders, open the database connection dialog,
' refresh the serial port lists, switch each device between COM and TCP fields, and probe a serial
' device with "*IDN?".
Imports System.IO.Ports
Public Class FREinstell
    Private Sub Einstell_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' General options first; CBAutoPrint is a combo, so Autodruck is shown and saved as text,
        ' while the three check boxes map to Boolean members.
        With MTrafo.A
            TBprogpath.Text = .ProgPfad
            TBMKpath.Text = .MK3Path
            TBDatabase.Text = .Datapath
            CBAutostart.Checked = .AutoStart
            CBAutoPrint.Text = .Autodruck
            CBAutosn.Checked = .AutoIncr
        End With
        ' CP(1) feeds the LM controls, CP(2) the MM controls and CP(3) the CT controls; Apply must
        ' use the same index-to-prefix pairing. Setting an Anschluss combo's Text to a matching
        ' item selects it, which raises its SelectedIndexChanged handler and shows the matching
        ' fields.
        With MCTLMMM.CP(1)
            CBLMCom.Text = .Comport
            CBLMBoud.Text = .Boud
            CBLMDatabit.Text = .DataBit
            CBLMStopbit.Text = .StopBit
            CBLMParity.Text = .Parity
            cbLMTx.Text = .TX
            TBLMTCP.Text = .TCP
            TBLMPort.Text = .Port
            CBAnschluss.Text = .Anschluss
        End With
        With MCTLMMM.CP(2)
            CBMMCom.Text = .Comport
            CBMMBoud.Text = .Boud
            CBMMDatabit.Text = .DataBit
            CBMMStopbit.Text = .StopBit
            CBMMParity.Text = .Parity
            CBMMTX.Text = .TX
            TBMMTCP.Text = .TCP
            TBMMPort.Text = .Port
            CBMMAnschluss.Text = .Anschluss
        End With
        With MCTLMMM.CP(3)
            CBCTCom.Text = .Comport
            CBCTBoud.Text = .Boud
            CBCTDatabit.Text = .DataBit
            CBCTStopbit.Text = .StopBit
            CBCTParity.Text = .Parity
            CBCTTX.Text = .TX
            TBCTTCP.Text = .TCP
            TBCTPort.Text = .Port
            CBCTAnschluss.Text = .Anschluss
        End With
        CBDBOn.Checked = MTrafo.A.DBAktiv

        ' The three COM lists are filled only after the saved port names were written into their
        ' Text. If no serial ports exist the array is empty, the loop does not run and the lists
        ' stay empty.
        Dim TConnection As String() = SerialPort.GetPortNames()

        CBCTCom.Items.Clear()
        CBLMCom.Items.Clear()
        CBMMCom.Items.Clear()

        For I As Integer = 0 To TConnection.Count - 1
            CBLMCom.Items.Add(TConnection(I))
            CBMMCom.Items.Add(TConnection(I))

            CBCTCom.Items.Add(TConnection(I))

        Next
    End Sub

    Private Sub MAbbruch_Click(sender As Object, e As EventArgs) Handles MAbbruch.Click
        ' Nothing is written here, so the objects and the INI file keep the values they had before
        ' the dialog opened.
        Hide()
        Close()

    End Sub

    Private Sub MÜbernehmen_Click(sender As Object, e As EventArgs) Handles MÜbernehmen.Click, TSübernehmen.Click

        ' The shared connection objects are updated from the controls first, so the INI writes
        ' below read the values just entered. Each device uses its own INI section: LM for CP(1),
        ' MM for CP(2), CT for CP(3).
        With MCTLMMM.CP(1)

            .Comport = CBLMCom.Text
            .Boud = CBLMBoud.Text
            .DataBit = CBLMDatabit.Text
            .StopBit = CBLMStopbit.Text
            .Parity = CBLMParity.Text
            .TX = cbLMTx.Text
            .TCP = TBLMTCP.Text
            .Port = TBLMPort.Text
            .Anschluss = CBAnschluss.Text
        End With
        With MCTLMMM.CP(2)
            .Comport = CBMMCom.Text
            .Boud = CBMMBoud.Text
            .DataBit = CBMMDatabit.Text
            .StopBit = CBMMStopbit.Text
            .Parity = CBMMParity.Text
            .TX = CBMMTX.Text
            .TCP = TBMMTCP.Text
            .Port = TBMMPort.Text
            .Anschluss = CBMMAnschluss.Text
        End With
        With MCTLMMM.CP(3)
            .Comport = CBCTCom.Text
            .Boud = CBCTBoud.Text
            .DataBit = CBCTDatabit.Text
            .StopBit = CBCTStopbit.Text
            .Parity = CBCTParity.Text
            .TX = CBCTTX.Text
            .TCP = TBCTTCP.Text
            .Port = TBCTPort.Text
            .Anschluss = CBCTAnschluss.Text
        End With

        WriteStringIni("LM", "TCP", MCTLMMM.CP(1).TCP, MTrafo.A.IniDatei)
        WriteStringIni("MM", "TCP", MCTLMMM.CP(2).TCP, MTrafo.A.IniDatei)
        WriteStringIni("CT", "TCP", MCTLMMM.CP(3).TCP, MTrafo.A.IniDatei)


        WriteStringIni("LM", "Port", MCTLMMM.CP(1).Port, MTrafo.A.IniDatei)
        WriteStringIni("MM", "Port", MCTLMMM.CP(2).Port, MTrafo.A.IniDatei)
        WriteStringIni("CT", "Port", MCTLMMM.CP(3).Port, MTrafo.A.IniDatei)

        WriteStringIni("LM", "Anschluss", MCTLMMM.CP(1).Anschluss, MTrafo.A.IniDatei)
        WriteStringIni("MM", "Anschluss", MCTLMMM.CP(2).Anschluss, MTrafo.A.IniDatei)
        WriteStringIni("CT", "Anschluss", MCTLMMM.CP(3).Anschluss, MTrafo.A.IniDatei)

        WriteStringIni("LM", "COM", MCTLMMM.CP(1).Comport, MTrafo.A.IniDatei)
        WriteStringIni("MM", "COM", MCTLMMM.CP(2).Comport, MTrafo.A.IniDatei)
        WriteStringIni("CT", "COM", MCTLMMM.CP(3).Comport, MTrafo.A.IniDatei)

        WriteStringIni("LM", "Boud", MCTLMMM.CP(1).Boud, MTrafo.A.IniDatei)
        WriteStringIni("MM", "Boud", MCTLMMM.CP(2).Boud, MTrafo.A.IniDatei)
        WriteStringIni("CT", "Boud", MCTLMMM.CP(3).Boud, MTrafo.A.IniDatei)

        WriteStringIni("LM", "DataBit", MCTLMMM.CP(1).DataBit, MTrafo.A.IniDatei)
        WriteStringIni("MM", "DataBit", MCTLMMM.CP(2).DataBit, MTrafo.A.IniDatei)
        WriteStringIni("CT", "DataBit", MCTLMMM.CP(3).DataBit, MTrafo.A.IniDatei)
        WriteStringIni("LM", "Stopbit", MCTLMMM.CP(1).StopBit, MTrafo.A.IniDatei)
        WriteStringIni("MM", "Stopbit", MCTLMMM.CP(2).StopBit, MTrafo.A.IniDatei)
        WriteStringIni("CT", "Stopbit", MCTLMMM.CP(3).StopBit, MTrafo.A.IniDatei)


        WriteStringIni("LM", "Parity", MCTLMMM.CP(1).Parity, MTrafo.A.IniDatei)
        WriteStringIni("MM", "Parity", MCTLMMM.CP(2).Parity, MTrafo.A.IniDatei)
        WriteStringIni("CT", "Parity", MCTLMMM.CP(3).Parity, MTrafo.A.IniDatei)

        WriteStringIni("LM", "TX", MCTLMMM.CP(1).TX, MTrafo.A.IniDatei)
        WriteStringIni("MM", "TX", MCTLMMM.CP(2).TX, MTrafo.A.IniDatei)
        WriteStringIni("CT", "TX", MCTLMMM.CP(3).TX, MTrafo.A.IniDatei)

        ' General options are written back the same way: first into MTrafo.A, then into the
        ' "Allgemein" section. TBDatabase is not read here; the database name is set through the
        ' connection dialog instead.
        MTrafo.A.ProgPfad = TBprogpath.Text
        MTrafo.A.MK3Path = TBMKpath.Text
        MTrafo.A.AutoStart = CBAutostart.Checked
        MTrafo.A.AutoIncr = CBAutosn.Checked
        MTrafo.A.Autodruck = CBAutoPrint.Text
        MTrafo.A.DBAktiv = CBDBOn.Checked

        WriteStringIni("Allgemein", "DBAktiv", MTrafo.A.DBAktiv, MTrafo.A.IniDatei)
        WriteStringIni("Allgemein", "Progpfad", MTrafo.A.ProgPfad, MTrafo.A.IniDatei)
        WriteStringIni("Allgemein", "MK3pfad", MTrafo.A.MK3Path, MTrafo.A.IniDatei)
        WriteStringIni("Allgemein", "Autostart", MTrafo.A.AutoStart, MTrafo.A.IniDatei)
        WriteStringIni("Allgemein", "Autodruck", MTrafo.A.Autodruck, MTrafo.A.IniDatei)
        WriteStringIni("Allgemein", "Atutoincr", MTrafo.A.AutoIncr, MTrafo.A.IniDatei)
        Hide()
        Close()
    End Sub

    Private Sub TSAbbruch_Click(sender As Object, e As EventArgs) Handles TSAbbruch.Click
        MAbbruch_Click(sender, e)
    End Sub

    ''' <summary>
    ''' One handler serves both browse buttons and tells them apart by the sender's name through a
    ''' late-bound call. Any sender other than BTProgs takes the MK3 branch.
    ''' </summary>
    Private Sub BTProgs_Click(sender As Object, e As EventArgs) Handles BTProgs.Click, BTMK3.Click

        Dim FBD As New FolderBrowserDialog
        Dim Dialog As New OpenFileDialog

        If (sender.name = "BTProgs") Then
            FBD.SelectedPath = MTrafo.A.ProgPfad
            ' The dialog result is ignored. On cancel, SelectedPath keeps the preset value, so the
            ' current path is stored again unchanged. The path goes to the INI file at once, even
            ' if the settings dialog is later cancelled.
            FBD.ShowDialog()
            MTrafo.A.ProgPfad = FBD.SelectedPath
            WriteStringIni("allgemein", "ProgPfad", MTrafo.A.ProgPfad, MTrafo.A.IniDatei)
            TBprogpath.Text = MTrafo.A.ProgPfad
        Else
            FBD.SelectedPath = MTrafo.A.MK3Path
            FBD.ShowDialog()
            MTrafo.A.MK3Path = FBD.SelectedPath
            WriteStringIni("allgemein", "MK3Pfad", MTrafo.A.MK3Path, MTrafo.A.IniDatei)
            TBMKpath.Text = MTrafo.A.MK3Path
        End If

        FBD = Nothing
        Dialog = Nothing
    End Sub

    Private Sub BTDatabase_Click(sender As Object, e As EventArgs) Handles BTDatabase.Click
        ' vbzkauto is cleared before the modal connection dialog opens. ShowDialog blocks until
        ' that dialog closes, so the database name read afterwards is whatever it left in
        ' MTrafo.g.dbname.
        MCTLMMM.vbzkauto = False
        FRVerbindung.ShowDialog()

        TBDatabase.Text = MTrafo.g.dbname
    End Sub

    Private Sub CBAnschluss_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBAnschluss.SelectedIndexChanged
        ' Index 0 means a serial link: only the COM list is shown. Any other index, including -1
        ' when nothing is selected, shows the TCP address and port boxes instead.
        If CBAnschluss.SelectedIndex = 0 Then
            TBLMTCP.Visible = False
            TBLMPort.Visible = False
            CBLMCom.Visible = True
        Else
            TBLMTCP.Visible = True
            TBLMPort.Visible = True
            CBLMCom.Visible = False
        End If
    End Sub
    Private Sub CBCTAnschluss_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBCTAnschluss.SelectedIndexChanged
        If CBCTAnschluss.SelectedIndex = 0 Then
            TBCTTCP.Visible = False
            TBCTPort.Visible = False
            CBCTCom.Visible = True
        Else
            TBCTTCP.Visible = True
            TBCTPort.Visible = True
            CBCTCom.Visible = False
        End If
    End Sub

    Private Sub CBMMAnschluss_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBMMAnschluss.SelectedIndexChanged
        If CBMMAnschluss.SelectedIndex = 0 Then
            TBMMTCP.Visible = False
            TBMMPort.Visible = False
            CBMMCom.Visible = True
        Else
            TBMMTCP.Visible = True
            TBMMPort.Visible = True
            CBMMCom.Visible = False
        End If
    End Sub

    Private Sub TSBComref_Click(sender As Object, e As EventArgs) Handles TSBComref.Click
        ' Same refill as in Load. Clearing the lists first stops port names from being listed
        ' twice when this is pressed repeatedly.
        Dim TConnection As String() = SerialPort.GetPortNames()

        CBCTCom.Items.Clear()
        CBLMCom.Items.Clear()
        CBMMCom.Items.Clear()

        For I As Integer = 0 To TConnection.Count - 1
            CBLMCom.Items.Add(TConnection(I))
            CBMMCom.Items.Add(TConnection(I))

            CBCTCom.Items.Add(TConnection(I))

        Next
    End Sub

    Private Sub TSBTest_Click(sender As Object, e As EventArgs) Handles TSBTest.Click
        Dim SerialPost As New SerialPort
        Dim OutPutW As String

        Try
            ' The tab index selects the device to probe: 1 for LM, 2 for MM, 3 for CT. Any other
            ' tab configures nothing, and the port is only closed below. Only port name, baud
            ' rate, data bits and stop bits are taken from the controls. Parity and the rest keep
            ' the SerialPort defaults. The strings convert implicitly, for example "9600" becomes
            ' BaudRate 9600 and "1" becomes StopBits.One. A value that does not convert, or a port
            ' that cannot open, throws to the outer Catch and appears in a message box.
            Select Case TabControl1.SelectedIndex
                Case 1
                    SerialPost.PortName = CBLMCom.Text
                    SerialPost.BaudRate = CBLMBoud.Text
                    SerialPost.DataBits = CBLMDatabit.Text
                    SerialPost.StopBits = CBLMStopbit.Text
                    SerialPost.Open()
                    SerialPost.Write("*IDN?" & Chr(10))
                    ' The timeout is set before ReadLine, so the read waits at most 1000 ms for a
                    ' newline-terminated reply. A timeout is caught by the inner Catch and shown
                    ' as "Not connected" instead of a message box.
                    SerialPost.ReadTimeout = 1000
                    Try

                        OutPutW = SerialPost.ReadLine
                        LBUnitLM.Text = OutPutW
                    Catch ex As Exception
                        LBUnitLM.Text = "Not connected"
                    End Try
                Case 2
                    SerialPost.PortName = CBMMCom.Text
                    SerialPost.BaudRate = CBMMBoud.Text
                    SerialPost.DataBits = CBMMDatabit.Text
                    SerialPost.StopBits = CBMMStopbit.Text
                    SerialPost.Open()
                    SerialPost.Write("*IDN?" & Chr(10))
                    SerialPost.ReadTimeout = 1000
                    Try

                        OutPutW = SerialPost.ReadLine
                        LBUnitmm.Text = OutPutW
                    Catch ex As Exception
                        LBUnitmm.Text = "Not connected"
                    End Try
                Case 3
                    SerialPost.PortName = CBCTCom.Text
                    SerialPost.BaudRate = CBCTBoud.Text
                    SerialPost.DataBits = CBCTDatabit.Text
                    SerialPost.StopBits = CBCTStopbit.Text
                    SerialPost.Open()
                    SerialPost.Write("*IDN?" & Chr(10))
                    SerialPost.ReadTimeout = 1000
                    Try

                        OutPutW = SerialPost.ReadLine
                        LBUnit.Text = OutPutW
                    Catch ex As Exception
                        LBUnit.Text = "Not connected"
                    End Try

            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' This runs after both success and a caught exception. Closing a port that never opened
        ' does nothing.
        SerialPost.Close()
        SerialPost = Nothing
    End Sub


End Class
