' Holds shared test state and helpers for shortening unit IDs, line-based TCP talk with an
' instrument, and rounding. Connect builds the client, writer and reader that TCPAbfragen and
' TCPSchreiben use, so it must succeed before either is called. DisConnect closes the client.
' Failures show a message box and come back as the text in Fehler, or as "Timeout".
Imports System.Data.Common
Imports SecurityAPI
Imports System.IO.Ports
Imports OleDbStandIn
Imports MTrafodll
Imports Steema.TeeChart
Imports System.Threading
Module MTrafo
    Public MT As New MTrafodll.MTrafo
    Public g As MTrafodll.MTrafo.grunddaten
    Public R As MTrafodll.MTrafo.run
    Public A As MTrafodll.MTrafo.allgemein
    Public Rd As MTrafodll.MTrafo.readings
    Public Takt(200) As MTrafodll.MTrafo.Test
    Public ConStr(3) As String
    Public BatchV(100), OperatorV(100), FixtureV(100) As String
    ''' <summary>
    ''' An ID of three dash-separated parts loses the first character of its first part and its
    ''' middle part, so "X12-AB-34" becomes "1234". Any other ID comes back unchanged.
    ''' </summary>
    Function UnitIDKurz(ID As String) As String
        If ID.Contains("-") Then
            Dim d() As String = ID.Split("-")
            If d.Length = 3 Then
                Return d(0).Substring(1) + d(2)
            Else
                Return ID
            End If
        Else
            Return ID
        End If
    End Function
    Sub DisConnect(ByRef cp As MCTLMMM.ComportEinstellungen)
        cp.Stream = Nothing
        cp.TCPClient.Close()
    End Sub
    Sub Connect(ByRef Cp As MCTLMMM.ComportEinstellungen, ByRef Fehler As String)
        Fehler = "OK"
        Try
            Cp.TCPClient = New System.Net.Sockets.TcpClient()
            ' After one second without data, ReadLine throws, and TCPAbfragen then returns
            ' "Timeout".
            Cp.TCPClient.ReceiveTimeout = 1000
            Cp.TCPClient.Connect(Cp.TCP, Cp.Port)
            Cp.Stream = Cp.TCPClient.GetStream()
            Cp.Writer = New System.IO.StreamWriter(Cp.TCPClient.GetStream())
            Cp.Reader = New System.IO.StreamReader(Cp.TCPClient.GetStream())
            Cp.Writer.NewLine = vbLf
            ' With AutoFlush, each WriteLine goes out at once and needs no Flush.
            Cp.Writer.AutoFlush = True
            Fehler = "OK"
        Catch ex As Exception
            MsgBox(ex.Message)
            Fehler = ex.Message

        End Try

    End Sub
    ''' <summary>
    ''' Returns "Timeout" when no reply comes, as a serial query does: the write or read throws
    ''' (no connection, the read timeout) or the connection has ended.
    ''' </summary>
    Function TCPAbfragen(T As String, cp As MCTLMMM.ComportEinstellungen)
        Dim Answer As String = "Timeout"
        Try
            cp.Writer.WriteLine(T & vbLf)
            Thread.Sleep(50)
            ' At the end of the stream, ReadLine gives Nothing, and "Timeout" stays.
            Answer = If(cp.Reader.ReadLine(), Answer)
        Catch ex As Exception
            MsgBox(Today & " " & TimeOfDay & " #FEHLER// " & ex.Message)
        End Try
        Return Answer
    End Function
    Sub TCPSchreiben(T As String, cp As MCTLMMM.ComportEinstellungen)
        Try
            cp.Writer.WriteLine(T & vbLf)
        Catch ex As Exception
            MsgBox(Today & " " & TimeOfDay & " #FEHLER// " & ex.Message)
        End Try
    End Sub
#Region "Rundungsfunktionen"

    Public Function PRound(ByVal X As Single, ByVal st As Single) As Single
        ' st is the power of ten of the last kept digit: PRound(3.14159, -2) gives
        ' Int(314.659)/100 = 3.14. Int floors, so halves round upward.
        PRound = Int(X * 10 ^ (-st) + 0.5) / 10 ^ (-st)
    End Function

    Public Function DRound(ByVal X As Single, ByVal st As Single) As Single
        Dim Y As Single
        Dim Vor As Boolean

        Dim s As Single

        Vor = False
        If X < 0 Then
            Vor = True
            X = Math.Abs(X)
        End If
        ' Zero has no power of ten and stays zero.
        If X = 0 Then Return 0
        ' Y is the number of digits before the point, so st counts significant digits. For
        ' example, 1234.5 with st=2 gives Y=4 and s=12.345, rounds to 12, and yields 1200.
        Y = Int(Math.Log10(X) + 1)
        s = X * 10 ^ (st - Y)
        DRound = Int(s + 0.5) * 10 ^ (Y - st)
        If Vor = True Then
            DRound = DRound * (-1)
        End If
    End Function

#End Region

End Module
