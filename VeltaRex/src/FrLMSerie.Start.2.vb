' Startup code for the measurement form. Load enables tabs by registration state, fills the combo
' boxes from semicolon lists, and opens either a serial port or a network connection from CP(1).
' It then splits the stored identification string into the unit ID, type and firmware fields in
' MTrafo.g. It restores the last entries and clears the lists and chart series. Geraetabfragen
' then queries the instrument again and picks range strings, a numeric device code and a bin count
' for each model. Those values feed the combo builders and the first read.
Imports System.IO.ports
Imports System.Globalization

Partial Public Class FrLMSerie
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The shared MSprache language loader runs before InitializeComponent, so the controls are
    ''' built after that call has had its effect.
    ''' </summary>
    Sub New()
        MSprache.LadeAusgewählteSprache()
        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Sets only the current thread's UI culture from the saved setting; an unknown culture name
    ''' makes the CultureInfo constructor throw.
    ''' </summary>
    Public Sub LadeAusgewählteSprache()
        Dim SprachChanged = New CultureInfo(My.Settings.Sprache)
        System.Threading.Thread.CurrentThread.CurrentUICulture = SprachChanged
    End Sub

    Private Sub FrLMSerie_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Dim antwort As String = ""
        ' Only exactly -1 enables tabs 3 and 4; any other value disables both.
        If MTrafo.g.Registriert = -1 Then
            Me.TabControl1.TabPages.Item(4).Enabled = True
            Me.TabControl1.TabPages.Item(3).Enabled = True
        Else
            Me.TabControl1.TabPages.Item(4).Enabled = False
            Me.TabControl1.TabPages.Item(3).Enabled = False
        End If
        ' Resets the shared send state before any device traffic.
        Ssend.Erster = " "
        Ssend.Zweiter = " "
        Ssend.Wert = 0
        Ssend.WertHolen = False
        ' For this one unit type, the third port settings entry is copied over CP(1), so the
        ' connection below uses it.
        If MTrafo.g.UnitTyp = "CT1010" Then
            LMT.Gerät = 1030
            CP(1) = CP(3)
        Else
        End If

        TBPart.Text = Part
        ' Each semicolon field becomes one item in both the batch combo and its twin on the other
        ' tab; "A;B" adds two items, and an empty string adds one empty item.
        Dim temp() As String = Batch.Split(";"c)

        For i = 0 To temp.Length - 1
            CBBatch.Items.Add(temp(i))
            CBMTBatch.Items.Add(temp(i))
        Next
        temp = Prüfer.Split(";"c)
        For i = 0 To temp.Length - 1
            CBOperator.Items.Add(temp(i))
            CBMTOPer.Items.Add(temp(i))
        Next
        temp = Fixture.Split(";"c)
        For i = 0 To temp.Length - 1
            CBFixture.Items.Add(temp(i))
            CBMTFixture.Items.Add(temp(i))
        Next
        ' CP(1).Lan picks the transport: a local serial port, or MTrafo.Connect for a network
        ' link.
        If Not CP(1).Lan Then

            SerialPort2 = New SerialPort
            SerialPort2.PortName = CP(1).Comport
            SerialPort2.BaudRate = CP(1).Boud
            SerialPort2.DataBits = CP(1).DataBit
            SerialPort2.StopBits = CP(1).StopBit
            ' The comparison ignores case; "even" gives even parity and any value other than
            ' "none" odd parity.
            If CP(1).Parity.ToLower = "none" Then
                SerialPort2.Parity = Parity.None
                Else : SerialPort2.Parity = If(CP(1).Parity.ToLower = "even", Parity.Even, Parity.Odd)
            End If
            ' One second while connecting; Geraetabfragen later lowers it to 600 ms.
            SerialPort2.ReadTimeout = 1000
            ' If opening fails, Load returns after the message, so identification, settings
            ' restore and the device query are all skipped.
            Try
                SerialPort2.Open()
            Catch ex As Exception
                MsgBox(ex.Message)
                Return
            End Try

        Else
            ' Connect reports through antwort; only a reply other than "OK" is shown, and Load
            ' continues either way.
            MTrafo.Connect(CP(1), antwort)
            If antwort = "OK" Then
                Else
                MsgBox(antwort)
            End If
        End If

            ' Only Nothing counts as no device and opens the settings dialog; an empty string goes
            ' on to the parsing branch.
            If IsNothing(MTrafo.A.Gerät) Then
            MsgBox("kein Gerät gefunden")
            TSBSettings_Click(sender, e)
        Else

            ' The identification is comma-separated and needs at least four fields here. For
            ' fields X,Y,Z,V in the first branch, AtUnitID becomes "MT" & Y & Z and V becomes the
            ' firmware version.
            temp = MTrafo.A.Gerät.Split(","c)
            If temp(0).Contains("MICROTEST") Then
                MTrafo.g.AtUnitID = "MT" & temp(1) & temp(2)
                MTrafo.g.UnitTyp = temp(0) & temp(1)
                MTrafo.A.VersNr = temp(3)
                MTrafo.g.FirmwareID = MTrafo.A.VersNr
                MTrafo.g.ATFirmware = MTrafo.A.VersNr
                MTrafo.g.Firma = "MICROTEST"
                ' This branch uses tab 1 and locks tab 0; the other branch does the reverse.
                Me.TabControl1.TabPages.Item(1).Enabled = True
                Me.TabControl1.TabPages.Item(0).Enabled = False
                Me.TabControl1.SelectedTab = Me.TabControl1.TabPages.Item(1)
            Else
                Me.TabControl1.TabPages.Item(1).Enabled = False
                Me.TabControl1.TabPages.Item(0).Enabled = True
                Me.TabControl1.SelectedTab = Me.TabControl1.TabPages.Item(0)
                If temp(1).Contains("LM1010") Then
                    Dim snAntwort As String = Abfragen("UCid:Prod SnUm?")
                    ' Needs a reply of at least 12 characters: "AB12345CDEFG" gives the unit ID
                    ' "ABCDEFG" (characters 0–1 and 7–11).
                    MTrafo.g.UnitID = snAntwort.Substring(0, 2) & snAntwort.Substring(7, 5)
                    ' This model hides the second-device and bias controls.
                    TB2Dev1.Visible = False
                    TB2Dev2.Visible = False
                    CB2Deva.Visible = False
                    CB2Devb.Visible = False
                    LBDev1.Visible = False
                    LBDev2.Visible = False
                    CBBias.Visible = False
                    LBBias.Visible = False
                    CB2Bias.Visible = False
                    LB2Bias.Visible = False
                Else
                    ' Same two-plus-five character extraction, taken from the fourth
                    ' identification field.
                    MTrafo.g.UnitID = temp(3).Substring(0, 2) & temp(3).Substring(7, 5)
                End If
                MTrafo.g.AtUnitID = temp(1) & MTrafo.g.UnitID
                MTrafo.g.UnitTyp = temp(1)
                MTrafo.A.VersNr = temp(2)
                MTrafo.g.FirmwareID = MTrafo.A.VersNr
                MTrafo.g.ATFirmware = MTrafo.A.VersNr

            End If
            SPScanner = New SerialPort

            TSCPorts.Text = CP(1).Comport

            ' Restores the last entries as text, so a value that is no longer in a list still
            ' shows.
            TBPart.Text = My.Settings.Teil
            CBBatch.Text = My.Settings.LastAuftrag
            CBFixture.Text = My.Settings.LastFixture
            CBOperator.Text = My.Settings.LastPrüfer
            Me.Refresh()
            ' Clears the measurement lists and all four chart series so that no earlier data is
            ' shown.
            LPrimMT.Clear()
            LSecMT.Clear()
            LW3MT.Clear()
            LW4MT.Clear()
            LSprim.Clear()
            LSSec.Clear()
            TCH1.Series(0).Clear()
            TCH1.Series(1).Clear()
            TCH1.Series(2).Clear()
            TCH1.Series(3).Clear()

            TSSL4.Text = DBDatei

            ' Any non-empty string compares greater than "", and And evaluates both sides; green
            ' needs a file name and an active link.
            If DBDatei > "" And MTrafo.A.Aktiv Then
                TSSL4.BackColor = Color.LightGreen

            Else
                TSSL4.BackColor = Color.Red
            End If
            ' Assigning a DateTime to Text converts it with the current culture.
            Tssl6.Text = DateTime.Now
            TSSL2.Text = MTrafo.A.Gerät
            ' There is no else, so without a device string the label keeps its previous color.
            If MTrafo.A.Gerät > "" Then
                TSSL2.BackColor = Color.LightGreen
            End If

            ' Default test values: 1 kHz, 1 V and limits of ±10 %.
            Mu.Freq = 1.0F
            Mu.Freqeh = "kHz"
            Mu.Level = 1.0F
            Mu.LevelEh = "V"
            Mu.Max = 10.0F
            Mu.Maxeh = "%"
            Mu.Min = -10.0F
            Mu.MinEh = "%"
            Gestartet = True
            Geraetabfragen()
            Gestartet = True
        End If
    End Sub

    Private Sub Geraetabfragen()

        Cursor.Current = Cursors.WaitCursor
        Dim Antwort As String
        Dim spl() As String
        ' On the network path SerialPort2 may be Nothing; the resulting exception is swallowed so
        ' the query can still run.
        Try
            SerialPort2.ReadTimeout = 600

        Catch ex As Exception

        End Try

        ' *IDN? is the standard SCPI identification query; its comma-separated reply decides the
        ' model below.
        Antwort = Abfragen("*IDN?")
        Dim SNUmer As String
        If MTrafo.A.Gerät.Contains("TALSAVEX") Then
            SNUmer = Abfragen("UCid:Prod SnUm?")
            spl = Antwort.Split(","c)

            ' The model and version are taken only when the reply has more than two fields;
            ' otherwise the old values stay.
            If spl.Length > 2 Then
                MTrafo.A.Gerät = spl(1)
                MTrafo.A.VersNr = spl(2)
            End If


        Else
            spl = Antwort.Split(","c)

            ' Needs at least two fields: "A,B,…" gives "AB", the same joining used for the type in
            ' Load, so the Select cases can match it.
            MTrafo.A.Gerät = spl(0) & spl(1)

        End If
        Dim Frequenze As String = ""
        Dim Displ As String = ""
        ' The shared function string is cleared so that an unknown model leaves it empty.
        Funkt = ""
        Dim ANzahl As String = ""
        ' Each case sets the range strings, a numeric device code in LMT.Gerät and the highest bin
        ' number LMT.MaxBin; some models use literal range strings instead of resources.
        Select Case MTrafo.A.Gerät
            Case "LM1010A"
                ' The version text chooses the older resource set and code 1011 instead of 1010.
                If (MTrafo.A.VersNr.Contains("1.1.0")) Then

                    Frequenze = My.Resources.LM1010AV1Frequenz
                    Funkt = My.Resources.LM1010AV1Funk
                    Level = My.Resources.LM1010AV1Level
                    LMT.Gerät = 1011
                Else
                    Frequenze = My.Resources.LM1010AFrequenz
                    Funkt = My.Resources.LM1010AFunk
                    Level = My.Resources.LM1010ALevel
                    LMT.Gerät = 1010
                End If
                Displ = My.Resources.LM1010Disp
                ' This model has only three bins, so the fields for bins 4–9 and the third-row
                ' labels are hidden.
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
                ' Removes the third mode entry each time this case runs, so both combos must still
                ' hold at least three items.
                CB2Mode.Items.RemoveAt(2)
                CBCompMode.Items.RemoveAt(2)
            Case "LM1010C"
                Frequenze = My.Resources.LM1010CFreq
                Displ = My.Resources.LM1010CDisp
                Funkt = My.Resources.LM1010AFunk
                LMT.Gerät = 1013
                LMT.MaxBin = 3
            Case "LM1010B"
                Frequenze = My.Resources.LM1010CFreq
                Displ = My.Resources.LM1010CDisp
                Funkt = My.Resources.LM1010AFunk
                LMT.Gerät = 1013
                LMT.MaxBin = 3
            Case "LM1020A", "LM1020B"
                Frequenze = My.Resources.LM1020Frequenz
                Displ = My.Resources.LM1020Disp
                Funkt = My.Resources.LM1020Func
                Level = My.Resources.LM1020Level
                LMT.Gerät = 1020
                LMT.MaxBin = 4
            Case "LM1030A", "LM1030B"
                Frequenze = "B;10;200000;0,0"
                Displ = My.Resources.LM1020Disp
                Funkt = My.Resources.LM1020Func
                Level = "B;0,005;2;0,001"
                LMT.Gerät = 1030
                LMT.MaxBin = 4
            Case "LM1050A"
                Frequenze = "B;10;2000000;0,0"
                Funkt = My.Resources.LM1020Func
                Level = "B;0,005;5;0,001"
                Displ = My.Resources.LM1050Disp
                LMT.Gerät = 1051
                LMT.MaxBin = 9
            Case "LM1050B"
                Frequenze = "B;10;5000000;0,0"
                Funkt = My.Resources.LM1020Func
                Level = "B;0,005;5;0,001"
                Displ = My.Resources.LM1050Disp
                LMT.Gerät = 1051
                LMT.MaxBin = 9
            Case "CT1010"
                Frequenze = "B;10;200000;0,0"
                Funkt = My.Resources.LM1020Func
                Level = My.Resources.LM1020Level
                Displ = My.Resources.LM1050Disp
                LMT.Gerät = 3010
                LMT.MaxBin = 9
            ' Both cases share code 6366 and differ only in the upper frequency.
            Case "MICROTEST6366"
                Frequenze = "B;10;500000;0,0"
                Funkt = My.Resources.MTFunk
                Level = "B;0,01;2;0,001"
                LMT.Gerät = 6366
                LMT.MaxBin = 9
                MTrafo.g.Anzahl = 4
            Case "MICROTEST6365"
                Frequenze = "B;10;200000;0,0"
                Funkt = My.Resources.MTFunk
                Level = "B;0,01;2;0,001"
                LMT.Gerät = 6366
                LMT.MaxBin = 9
                MTrafo.g.Anzahl = 4
            ' An unknown model leaves the range strings empty and LMT.Gerät at its earlier value,
            ' which still decides the branches below.
            Case Else
                MsgBox(MSprache.GetLingu("gerätnicht"))
                Displ = ""
                Funkt = ""
        End Select
        ' Code 6366 selects the combo builder and reader for that family; every other code uses
        ' the LM versions.
        If LMT.Gerät = 6366 Then
            MTCombos(Frequenze, Displ, ANzahl)
        Else
            LMCombos(Frequenze, Displ, ANzahl)
        End If


        TBGerät.Text = MTrafo.A.Gerät
        ' These labels are hidden for every model, whichever case ran.
        LBM3.Visible = False
        LBM4.Visible = False
        LBZ3.Visible = False
        LBZ4.Visible = False
        LBE3.Visible = False
        LBe4.Visible = False
        If LMT.Gerät = 6366 Then
            lesenMICROTEST()
        Else
            Lesen()
        End If
        ' The cursor is reset only if the reads above return normally.
        toTB1()
        Cursor.Current = Cursors.Default

    End Sub
End Class
