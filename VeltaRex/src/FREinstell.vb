Imports MTrafodll
Imports System.Windows.Forms
Imports System.IO.Ports

''' <summary>
''' Settings dialog: Load copies the shared settings object A and the connection entries CP(1) to
''' CP(3) into the controls, and the apply handler copies them back and writes them to the INI file
''' at A.IniDatei. CP(1), CP(2) and CP(3) are written to the INI sections LM, MM and CT, and their
''' fields sit on tab pages 1, 2 and 3. Tab page 0 holds the general paths and options.
''' </summary>
Public Class FREinstell
    ''' <summary>
    ''' Unsaved-changes flag. Folder and file pickers, connection-type changes and file-type radio
    ''' changes set it. Load and apply clear it. The Closed handler reads it to decide whether to
    ''' offer saving.
    ''' </summary>
    Private Geändert As Boolean


    Private Sub Einstell_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        TBprogpath.Text = A.ProgPfad
        TBMKpath.Text = A.MK3Path
        TBDatabase.Text = A.FileName
        TBDatapath.Text = A.Datapath
        CBAutostart.Checked = A.AutoStart
        ' CBAutoPrint and CBDataOption are drop-down lists, so a stored text that matches none of
        ' their items is not shown.
        CBAutoPrint.Text = A.Autodruck
        CBAutosn.Checked = A.AutoIncr
        CBDatasave.Checked = A.AutoSave
        CBDataOption.Text = A.AutoSaveOption
        ' Any nonzero stored value counts as on. Apply stores CInt(True), which is -1, so the
        ' round trip is -1 to checked to -1.
        CBFailBeep.Checked = (A.FailBeepOn <> 0)
        TBFailBeep.Text = A.Failbeepfile


        CBLMCom.Text = CP(1).Comport
        CBLMBoud.Text = CP(1).Boud
        CBLMDatabit.Text = CP(1).DataBit
        CBLMStopbit.Text = CP(1).StopBit
        CBLMParity.Text = CP(1).Parity
        cbLMTx.Text = CP(1).TX
        TBLMTCP.Text = CP(1).TCP
        TBLMPort.Text = CP(1).Port
        ' Setting the connection type here can raise CBAnschluss_SelectedIndexChanged, which shows
        ' either the COM box or the TCP and port boxes and sets Geändert. That is why the flag is
        ' cleared at the end of Load.
        CBAnschluss.Text = CP(1).Anschluss
        TBDatafile.Text = A.DatFileName
        ' Any FileArt other than "Voltech" selects the second radio button. Checking a radio runs
        ' RBFileart_CheckedChanged, which also rewrites A.FileArt and enables or disables the
        ' data-file button.
        If A.FileArt = "Voltech" Then
            RBFileart2.Checked = False
            RBFileart.Checked = True
        Else
            RBFileart.Checked = False
            RBFileart2.Checked = True
        End If

        TBFuss.Text = MLMSerie.LMT.Fuss


        CBMMCom.Text = CP(2).Comport
        CBMMBoud.Text = CP(2).Boud
        CBMMDatabit.Text = CP(2).DataBit
        CBMMStopbit.Text = CP(2).StopBit
        CBMMParity.Text = CP(2).Parity
        CBMMTX.Text = CP(2).TX
        TBMMTCP.Text = CP(2).TCP
        TBMMPort.Text = CP(2).Port
        CBMMAnschluss.Text = CP(2).Anschluss

        CBCTCom.Text = CP(3).Comport
        CBCTBoud.Text = CP(3).Boud
        CBCTDatabit.Text = CP(3).DataBit
        CBCTStopbit.Text = CP(3).StopBit
        CBCTParity.Text = CP(3).Parity
        CBCTTX.Text = CP(3).TX
        TBCTTCP.Text = CP(3).TCP
        TBCTPort.Text = CP(3).Port
        CBCTAnschluss.Text = CP(3).Anschluss

        CBDBOn.Checked = A.DBAktiv


        ' Fills all three COM lists with the ports present on this machine. The leading "--" entry
        ' lets the operator choose no port, and the test handler skips an instrument whose COM
        ' text is "--".
        Dim ports() As String
        ports = SerialPort.GetPortNames()
        CBCTCom.Items.Clear()
        CBLMCom.Items.Clear()
        CBMMCom.Items.Clear()
        CBLMCom.Items.Add("--")
        CBMMCom.Items.Add("--")
        CBCTCom.Items.Add("--")
        For i = 0 To ports.Count - 1
            CBLMCom.Items.Add(ports(i))
            CBMMCom.Items.Add(ports(i))
            CBCTCom.Items.Add(ports(i))
        Next

        ' The data-file button is enabled only when the stored name differs from the default
        ' pattern. The tooltip set below on TBVoltech explains that pattern.
        If A.DatFileName <> "KCCYYYMMDD.Ktr" Then
            BTDatafile.Enabled = True
        End If

        Dim meldung As String = "K = Fix, CC = Comport, YYYY = Yaer, MM = Month, DD = Day "
        ToolTip1.SetToolTip(TBVoltech, meldung)
        meldung = "Vorlage für den Ausdruck"
        ToolTip2.SetToolTip(TBMKpath, meldung)

        ' Must run last, because the assignments above fire change handlers that set the flag.
        Geändert = False
    End Sub

    ''' <summary>
    ''' Cancel copies nothing into A or CP. Close still raises the Closed handler, which offers to
    ''' save if a picker or selection already set Geändert.
    ''' </summary>
    Private Sub MAbbruch_Click(sender As System.Object, e As System.EventArgs) Handles MAbbruch.Click
        Me.Hide()

        Me.Close()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Shared by the menu item and the toolbar button. Copies every field into CP and A, then
    ''' writes them key by key, each key for LM, MM and CT in turn. Datapath and the data file name
    ''' are not written here, because their buttons persist them at once.
    ''' </summary>
    Private Sub MÜbernehmen_Click(sender As System.Object, e As System.EventArgs) Handles MÜbernehmen.Click, TSübernehmen.Click

        CP(1).Comport = CBLMCom.Text
        CP(1).Boud = CBLMBoud.Text
        CP(1).DataBit = CBLMDatabit.Text
        CP(1).StopBit = CBLMStopbit.Text
        CP(1).Parity = CBLMParity.Text
        CP(1).TX = cbLMTx.Text
        CP(1).TCP = TBLMTCP.Text
        CP(1).Port = TBLMPort.Text
        CP(1).Anschluss = CBAnschluss.Text

        CP(2).Comport = CBMMCom.Text
        CP(2).Boud = CBMMBoud.Text
        CP(2).DataBit = CBMMDatabit.Text
        CP(2).StopBit = CBMMStopbit.Text
        CP(2).Parity = CBMMParity.Text
        CP(2).TX = CBMMTX.Text
        CP(2).TCP = TBMMTCP.Text
        CP(2).Port = TBMMPort.Text
        CP(2).Anschluss = CBMMAnschluss.Text

        CP(3).Comport = CBCTCom.Text
        CP(3).Boud = CBCTBoud.Text
        CP(3).DataBit = CBCTDatabit.Text
        CP(3).StopBit = CBCTStopbit.Text
        CP(3).Parity = CBCTParity.Text
        CP(3).TX = CBCTTX.Text
        CP(3).TCP = TBCTTCP.Text
        CP(3).Port = TBCTPort.Text
        CP(3).Anschluss = CBCTAnschluss.Text

        MLMSerie.LMT.Fuss = TBFuss.Text

        ' The foot value is stored under the LM section with the key "Fuß".
        WriteStringIni("LM", "Fuß", MLMSerie.LMT.Fuss, A.IniDatei)

        WriteStringIni("LM", "TCP", CP(1).TCP, A.IniDatei)
        WriteStringIni("MM", "TCP", CP(2).TCP, A.IniDatei)
        WriteStringIni("CT", "TCP", CP(3).TCP, A.IniDatei)

        WriteStringIni("LM", "Port", CP(1).Port, A.IniDatei)
        WriteStringIni("MM", "Port", CP(2).Port, A.IniDatei)
        WriteStringIni("CT", "Port", CP(3).Port, A.IniDatei)

        WriteStringIni("LM", "Anschluss", CP(1).Anschluss, A.IniDatei)
        WriteStringIni("MM", "Anschluss", CP(2).Anschluss, A.IniDatei)
        WriteStringIni("CT", "Anschluss", CP(3).Anschluss, A.IniDatei)

        WriteStringIni("LM", "COM", CP(1).Comport, A.IniDatei)
        WriteStringIni("MM", "COM", CP(2).Comport, A.IniDatei)
        WriteStringIni("CT", "COM", CP(3).Comport, A.IniDatei)

        WriteStringIni("LM", "Boud", CP(1).Boud, A.IniDatei)
        WriteStringIni("MM", "Boud", CP(2).Boud, A.IniDatei)
        WriteStringIni("CT", "Boud", CP(3).Boud, A.IniDatei)

        WriteStringIni("LM", "DataBit", CP(1).DataBit, A.IniDatei)
        WriteStringIni("MM", "DataBit", CP(2).DataBit, A.IniDatei)
        WriteStringIni("CT", "DataBit", CP(3).DataBit, A.IniDatei)


        WriteStringIni("LM", "Stopbit", CP(1).StopBit, A.IniDatei)
        WriteStringIni("MM", "Stopbit", CP(2).StopBit, A.IniDatei)
        WriteStringIni("CT", "Stopbit", CP(3).StopBit, A.IniDatei)

        WriteStringIni("LM", "Parity", CP(1).Parity, A.IniDatei)
        WriteStringIni("MM", "Parity", CP(2).Parity, A.IniDatei)
        WriteStringIni("CT", "Parity", CP(3).Parity, A.IniDatei)


        WriteStringIni("LM", "TX", CP(1).TX, A.IniDatei)
        WriteStringIni("MM", "TX", CP(2).TX, A.IniDatei)
        WriteStringIni("CT", "TX", CP(3).TX, A.IniDatei)

        A.ProgPfad = TBprogpath.Text
        A.MK3Path = TBMKpath.Text
        A.AutoStart = CBAutostart.Checked
        A.AutoIncr = CBAutosn.Checked
        A.Autodruck = CBAutoPrint.Text
        A.DBAktiv = CBDBOn.Checked
        A.AutoSave = CBDatasave.Checked
        A.AutoSaveOption = CBDataOption.Text

        A.Failbeepfile = TBFailBeep.Text
        A.FileName = TBDatabase.Text
        ' CInt of a Boolean gives -1 for checked and 0 for unchecked, and that number is written
        ' as Failbeep.
        A.FailBeepOn = CInt(CBFailBeep.Checked)

        If RBFileart.Checked Then
            A.FileArt = "Voltech"
        Else
            A.FileArt = "Frei"
        End If

        WriteStringIni("Allgemein", "DBAktiv", A.DBAktiv, A.IniDatei)
        WriteStringIni("Allgemein", "Progpfad", A.ProgPfad, A.IniDatei)
        WriteStringIni("Allgemein", "MK3pfad", A.MK3Path, A.IniDatei)
        WriteStringIni("Allgemein", "Autostart", A.AutoStart, A.IniDatei)
        WriteStringIni("Allgemein", "Autodruck", A.Autodruck, A.IniDatei)
        WriteStringIni("Allgemein", "Autoincr", A.AutoIncr, A.IniDatei)
        WriteStringIni("Allgemein", "Autosave", A.AutoSave, A.IniDatei)
        WriteStringIni("Allgemein", "AutosaveOptions", A.AutoSaveOption, A.IniDatei)
        WriteStringIni("Allgemein", "Fileart", A.FileArt, A.IniDatei)
        WriteStringIni("Allgemein", "DBFile", A.FileName, A.IniDatei)
        WriteStringIni("Allgemein", "Failbeep", A.FailBeepOn, A.IniDatei)
        WriteStringIni("Allgemein", "FailbeepFile", A.Failbeepfile, A.IniDatei)

        ' Cleared before Close so that the Closed handler does not ask again and call this method
        ' a second time.
        Geändert = False
        Me.Hide()

        Me.Close()
        Exit Sub
    End Sub

    Private Sub TSAbbruch_Click(sender As System.Object, e As System.EventArgs) Handles TSAbbruch.Click
        MAbbruch_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Serves both path buttons and tells them apart by the late-bound sender name. The chosen
    ''' folder is written to the INI file at once, so a later cancel does not undo it. Cancelling
    ''' the dialog leaves the path and the INI file unchanged.
    ''' </summary>
    Private Sub BTProgs_Click(sender As System.Object, e As System.EventArgs) Handles BTProgs.Click, BTMK3.Click
        Dim Dialog As New FolderBrowserDialog
        If sender.name = "BTProgs" Then
            Dialog.SelectedPath = A.ProgPfad
            If Dialog.ShowDialog() <> DialogResult.OK Then Exit Sub
            A.ProgPfad = Dialog.SelectedPath
            WriteStringIni("allgemein", "ProgPfad", A.ProgPfad, A.IniDatei)


            TBprogpath.Text = A.ProgPfad
        Else
            Dialog.SelectedPath = A.MK3Path

            If Dialog.ShowDialog() <> DialogResult.OK Then Exit Sub


            A.MK3Path = Dialog.SelectedPath
            WriteStringIni("allgemein", "MK3Pfad", A.MK3Path, A.IniDatei)
            TBMKpath.Text = A.MK3Path

        End If
        Dialog = Nothing

        Geändert = True
    End Sub

    ''' <summary>
    ''' Opens the connection dialog modally with vbzkauto set to False. Afterwards the text box
    ''' takes g.dbname, which is saved as DBFile only on apply.
    ''' </summary>
    Private Sub BTDatabase_Click(sender As System.Object, e As System.EventArgs) Handles BTDatabase.Click
        vbzkauto = False
        FRVerbindung.ShowDialog()
        TBDatabase.Text = g.dbname
    End Sub

    ''' <summary>
    ''' Index 0 of the connection type selects serial, which shows the COM box. Any other index
    ''' shows the TCP address and port boxes instead. The same pattern repeats for the CT and MM
    ''' tabs below.
    ''' </summary>
    Private Sub CBAnschluss_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CBAnschluss.SelectedIndexChanged

        If CBAnschluss.SelectedIndex = 0 Then
            TBLMTCP.Visible = False
            TBLMPort.Visible = False
            CBLMCom.Visible = True
        Else

            TBLMTCP.Visible = True
            TBLMPort.Visible = True
            CBLMCom.Visible = False
        End If

        Geändert = True
    End Sub

    Private Sub CBCTAnschluss_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CBCTAnschluss.SelectedIndexChanged
        If CBCTAnschluss.SelectedIndex = 0 Then
            TBCTTCP.Visible = False
            TBCTPort.Visible = False
            CBCTCom.Visible = True
        Else

            TBCTTCP.Visible = True
            TBCTPort.Visible = True
            CBCTCom.Visible = False
        End If

        Geändert = True
    End Sub

    Private Sub CBMMAnschluss_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CBMMAnschluss.SelectedIndexChanged
        If CBMMAnschluss.SelectedIndex = 0 Then
            TBMMTCP.Visible = False
            TBMMPort.Visible = False
            CBMMCom.Visible = True
        Else

            TBMMTCP.Visible = True
            TBMMPort.Visible = True
            CBMMCom.Visible = False
        End If

        Geändert = True
    End Sub

    ''' <summary>
    ''' Rebuilds the three COM lists from the ports currently present, for devices plugged in after
    ''' the dialog opened.
    ''' </summary>
    Private Sub TSBComref_Click(sender As System.Object, e As System.EventArgs) Handles TSBComref.Click
        Dim ports() As String
        ports = SerialPort.GetPortNames()
        CBCTCom.Items.Clear()
        CBLMCom.Items.Clear()
        CBMMCom.Items.Clear()
        CBLMCom.Items.Add("--")
        CBMMCom.Items.Add("--")
        CBCTCom.Items.Add("--")
        For i = 0 To ports.Count - 1
            CBLMCom.Items.Add(ports(i))
            CBMMCom.Items.Add(ports(i))
            CBCTCom.Items.Add(ports(i))
        Next
    End Sub

    ''' <summary>
    ''' Sends the identification query "*IDN?" to the instrument on the selected tab and shows the
    ''' first reply line in that tab's unit label. Tab 0 does nothing. The test always uses the
    ''' serial port, whatever connection type is chosen.
    ''' </summary>
    Private Sub TSBTest_Click(sender As System.Object, e As System.EventArgs) Handles TSBTest.Click
        Dim sp1 As New SerialPort()
        Dim word As String
        Try
            Select Case TabControl1.SelectedIndex
                Case 1
                    'LM----------------------------------------------------------------

                    If CBLMCom.Text <> "--" Then
                        sp1.PortName = CBLMCom.Text
                        ' The combo texts are converted implicitly to Integer and to the StopBits
                        ' enum, so "2" becomes StopBits.Two. Text that cannot be converted throws,
                        ' and the outer Catch shows the message. Parity and TX are not applied, so
                        ' parity stays at the SerialPort default.
                        sp1.BaudRate = CBLMBoud.Text
                        sp1.DataBits = CBLMDatabit.Text
                        sp1.StopBits = CBLMStopbit.Text

                        sp1.Open()


                        sp1.Write("*IDN?" & vbLf)
                        ' ReadLine waits for the port's newline character. If no line arrives
                        ' within 1000 ms, the inner Catch shows "Not connected", while a failure
                        ' to open the port reaches the outer message box.
                        sp1.ReadTimeout = 1000
                        Try
                            word = sp1.ReadLine()

                            LBUnitLM.Text = word
                        Catch ex As Exception
                            LBUnitLM.Text = "Not connected"
                        End Try
                    End If

                    'MM----------------------------------------------------------------

                Case 2
                    If CBMMCom.Text <> "--" Then
                        sp1.PortName = CBMMCom.Text
                        sp1.BaudRate = CBMMBoud.Text
                        sp1.DataBits = CBMMDatabit.Text
                        sp1.StopBits = CBMMStopbit.Text

                        sp1.Open()


                        sp1.Write("*IDN?" & vbLf)
                        sp1.ReadTimeout = 1000
                        Try
                            word = sp1.ReadLine()

                            LBUnitmm.Text = word
                        Catch ex As Exception
                            LBUnitmm.Text = "Not connected"
                        End Try
                    End If
                    'CT----------------------------------------------------------------
                Case 3
                    ' Unlike the other two tabs, the port name is assigned before the "--" check.
                    sp1.PortName = CBCTCom.Text
                    If CBCTCom.Text <> "--" Then
                        sp1.BaudRate = CBCTBoud.Text
                        sp1.DataBits = CBCTDatabit.Text
                        sp1.StopBits = CBCTStopbit.Text

                        sp1.Open()


                        sp1.Write("*IDN?" & vbLf)
                        sp1.ReadTimeout = 1000
                        Try
                            word = sp1.ReadLine()

                            LBUnit.Text = word
                        Catch ex As Exception
                            LBUnit.Text = "Not connected"
                        End Try
                    End If
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' Runs after both success and caught errors, so the port is released before the next test.
        sp1.Close()

        sp1 = Nothing

    End Sub


    ''' <summary>
    ''' The chosen folder goes to A.Datapath and the INI file immediately, without waiting for
    ''' apply. Cancelling leaves the folder unchanged.
    ''' </summary>
    Private Sub BTDatapath_Click(sender As System.Object, e As System.EventArgs) Handles BTDatapath.Click
        Dim DBd As New FolderBrowserDialog
        DBd.SelectedPath = A.Datapath

        If DBd.ShowDialog() <> DialogResult.OK Then Exit Sub

        A.Datapath = DBd.SelectedPath
        WriteStringIni("allgemein", "Datapath", A.Datapath, A.IniDatei)


        TBDatapath.Text = A.Datapath
        DBd = Nothing
        Geändert = True
    End Sub

    ''' <summary>
    ''' Splits the chosen full path into folder and file name. For example, "D:\Messung\Serie.ktr"
    ''' gives the name "Serie.ktr" and then, after Replace and TrimEnd, the folder "D:\Messung". The
    ''' folder is written only when it differs from the stored Datapath, and the file name is always
    ''' written. Cancelling changes nothing.
    ''' </summary>
    Private Sub BTDatafile_Click(sender As System.Object, e As System.EventArgs) Handles BTDatafile.Click
        Dim Sfd As New SaveFileDialog
        Dim dpath As String
        Dim Teile() As String

        Sfd.InitialDirectory = A.Datapath
        Sfd.FileName = A.DatFileName
        If Sfd.ShowDialog() <> DialogResult.OK Then Exit Sub
        dpath = Sfd.FileName
        Teile = dpath.Split(IO.Path.DirectorySeparatorChar)
        A.DatFileName = Teile(Teile.Length - 1)
        dpath = dpath.Replace(A.DatFileName, "")
        dpath = dpath.TrimEnd(IO.Path.DirectorySeparatorChar)
        If dpath <> A.Datapath Then
            A.Datapath = dpath
            TBDatapath.Text = dpath
            WriteStringIni("allgemein", "Datapath", A.Datapath, A.IniDatei)
        End If
        TBDatafile.Text = A.DatFileName
        WriteStringIni("allgemein", "Filename", A.DatFileName, A.IniDatei)
        TBDatapath.Text = A.Datapath
        Sfd = Nothing
        Geändert = True
    End Sub


    ''' <summary>
    ''' Runs after every close, including cancel and apply. On Yes the apply handler copies the
    ''' still-existing control values and writes them.
    ''' </summary>
    Private Sub FREinstell_Closed(sender As Object, e As System.EventArgs) Handles Me.Closed
        Dim antwort As Integer
        If Geändert Then
            antwort = MsgBox(MSprache.GetLingu("speicherfrage"), MsgBoxStyle.YesNo)
            If antwort = MsgBoxResult.Yes Then 'ja Speichern
                MÜbernehmen_Click(sender, e)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Handles both radio buttons, so one switch runs it twice, once for the button losing its
    ''' check and once for the button gaining it. Both runs reach the same state because only
    ''' RBFileart is tested. The Voltech type uses the fixed name pattern, so the file picker is
    ''' disabled for it.
    ''' </summary>
    Private Sub RBFileart_CheckedChanged(sender As Object, e As System.EventArgs) Handles RBFileart.CheckedChanged, RBFileart2.CheckedChanged

        If RBFileart.Checked Then

            A.FileArt = "Voltech"
            BTDatafile.Enabled = False

        Else

            A.FileArt = "Frei"
            BTDatafile.Enabled = True

        End If


        Geändert = True
    End Sub


    Private Sub ToolTip1_Popup(sender As Object, e As System.Windows.Forms.PopupEventArgs) Handles ToolTip1.Popup

    End Sub

    ''' <summary>
    ''' The database connection button is usable only while database use is checked.
    ''' </summary>
    Private Sub CBDBOn_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CBDBOn.CheckedChanged
        If CBDBOn.Checked Then
            BTDatabase.Enabled = True
        Else
            BTDatabase.Enabled = False
        End If
    End Sub

    Private Sub CBFailBeep_CheckedChanged(sender As Object, e As System.EventArgs) Handles CBFailBeep.CheckedChanged

    End Sub

    ''' <summary>
    ''' Lets the operator pick a WAV file, starting in the data folder. The result only fills the
    ''' text box and is saved as FailbeepFile on apply; cancelling changes nothing.
    ''' </summary>
    Private Sub BTFailbeep_Click(sender As Object, e As System.EventArgs) Handles BTFailbeep.Click
        Dim OFd As New OpenFileDialog
        OFd.InitialDirectory = A.Datapath
        OFd.Filter = "*.wav|*.wav"
        OFd.FileName = A.DatFileName
        If OFd.ShowDialog() <> DialogResult.OK Then Exit Sub
        TBFailBeep.Text = OFd.FileName

        OFd = Nothing
        Geändert = True
    End Sub

    Private Sub Label37_Click(sender As Object, e As EventArgs) Handles Label37.Click

    End Sub
End Class
