Imports System.IO.Ports
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

''' <summary>
''' The meter connections, each against the instrument stand-in (stubs/Instrument) on a free
''' loopback port: over TCP when the INI sets LAN, and over a serial port whose name socat links to
''' the stand-in in the working folder.
''' </summary>
Public Class InstrumentTests
    Implements IDisposable

    Const Eingabe As String = "Version=Ver 1.2.0" & vbLf & "UCID:Prod SnUm?=AB12345CDEFGH" & vbLf &
        "FETC?=1.00213E-3,2.50210E+0" & vbLf

    Private ReadOnly Ordner As String = NeueIni()
    Private ReadOnly Arbeitsordner As String = Environment.CurrentDirectory
    Private ReadOnly Prozesse As New List(Of Process)
    Private ReadOnly Links As New List(Of String)

    ''' <summary>
    ''' Starts the stand-in playing Modell and returns its port; the commands it gets land in
    ''' Befehle after its first line.
    ''' </summary>
    Private Function Messgerät(Modell As String, Optional Befehle As List(Of String) = Nothing) As Integer
        Return Dialoge.Messgerät(Modell, Eingabe, Ordner, If(Befehle, New List(Of String)), Prozesse)
    End Function

    ''' <summary>
    ''' The serial port Name linked by socat to the stand-in on Port; a bare name such as "COM3"
    ''' lies in the working folder, where Mono opens it.
    ''' </summary>
    Private Sub Verbinden(Name As String, Port As Integer)
        Environment.CurrentDirectory = Ordner
        Links.Add(IO.Path.GetFullPath(Name))
        Starten("socat", $"pty,link={Name},raw,echo=0 tcp:127.0.0.1:{Port}", New List(Of String), Prozesse)
        Assert.True(SpinWait.SpinUntil(Function() IO.File.Exists(Name), 5000))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each p As Process In Prozesse
            If Not p.HasExited Then p.Kill()
            p.WaitForExit()
        Next
        For Each l In Links
            IO.File.Delete(l)
        Next
        Environment.CurrentDirectory = Arbeitsordner
    End Sub

    <Fact>
    Sub Abfragen_ueber_TCP_liefert_den_Messwert_der_Eingabe()
        Dim Port As Integer = Messgerät("LM1030A")
        ÜberLAN("LM", Port)
        Dim Fehler As String = ""
        MTrafo.Connect(MCTLMMM.CP(1), Fehler)
        Assert.Equal("OK", Fehler)

        Assert.Equal("TALSAVEX,LM1030A,Ver 1.2.0,AB12345CDEFGH", MCTLMMM.Abfragen(MCTLMMM.SerialPort2, "*IDN?"))
        Assert.Equal("1.00213E-3,2.50210E+0", MCTLMMM.Abfragen(MCTLMMM.SerialPort2, ":FETC?"))
        MTrafo.DisConnect(MCTLMMM.CP(1))
    End Sub

    <Fact>
    Sub Abfragen_ueber_die_serielle_Schnittstelle_liefert_den_Messwert_der_Eingabe()
        Verbinden("COM3", Messgerät("MICROTEST6366"))
        WriteStringIni("LM", "COM", "COM3", A.IniDatei)
        MCTLMMM.IniLesen()
        MCTLMMM.SerialPort2 = New SerialPort(MCTLMMM.CP(1).Comport, MCTLMMM.CP(1).Boud) With {.ReadTimeout = 1000}
        MCTLMMM.SerialPort2.Open()

        Assert.Equal("1.00213E-3,2.50210E+0", MCTLMMM.Abfragen(MCTLMMM.SerialPort2, "FETC?"))
        MCTLMMM.SerialPort2.Close()
    End Sub

    ''' <summary>
    ''' FrZweiInEins offers only the ports Mono lists (/dev/ttyS*, ttyUSB*, ttyACM*), so the links
    ''' are made there.
    ''' </summary>
    <Fact>
    Sub Verbinden_fragt_beide_Pruefer_nach_ihrer_Kennung()
        Dim Befehle626x As New List(Of String), Befehle7631 As New List(Of String)
        Verbinden("/dev/ttyUSB626", Messgerät("6265", Befehle626x))
        Verbinden("/dev/ttyUSB7631", Messgerät("7631", Befehle7631))
        Dim f As New FrZweiInEins
        f.Show()
        f.CB626X.SelectedItem = "/dev/ttyUSB626"
        f.CB7631.SelectedItem = "/dev/ttyUSB7631"

        Assert.Empty(Beantworten(Sub() f.BTConnect.PerformClick()))
        Assert.True(SpinWait.SpinUntil(Function() Befehle626x.Contains("*IDN?") And Befehle7631.Contains("*IDN?"), 2000))
        For Each Feld As String In {"RS626x", "RS7631"}
            Dim Port As SerialPort = f.GetType().GetField(Feld, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
            Assert.Equal(0, Port.BytesToRead)
            Port.Close()
        Next
        f.Close()
    End Sub

    ''' <summary>
    ''' A port that fails to open (a plain file, no terminal) is reported and answers "Timeout".
    ''' </summary>
    <Fact>
    Sub Verbinden_mit_einem_Port_der_nicht_aufgeht_meldet_es()
        IO.File.WriteAllText("/dev/ttyUSB17", "")
        Links.Add("/dev/ttyUSB17")
        Dim f As New FrZweiInEins
        f.Show()
        f.CB626X.SelectedItem = "/dev/ttyUSB17"
        f.CB7631.SelectedItem = "/dev/ttyUSB17"
        Assert.Equal(2, Beantworten(Sub() f.BTConnect.PerformClick()).Count)
        f.Close()
    End Sub

    <Fact>
    Sub Porttest_der_Einstellungen_zeigt_die_Kennung()
        Verbinden("/dev/ttyUSB1030", Messgerät("LM1030A"))
        MCTLMMM.IniLesen()
        Dim f As New FREinstell
        f.Show()
        f.CBLMCom.SelectedItem = "/dev/ttyUSB1030"
        f.TabControl1.SelectedTab = f.TabPage1
        Assert.Empty(Beantworten(Sub() f.TSBTest.PerformClick()))
        Assert.Equal("TALSAVEX,LM1030A,Ver 1.2.0,AB12345CDEFGH", f.LBUnitLM.Text)
        Beantworten(Sub() f.Close())
    End Sub
End Class
