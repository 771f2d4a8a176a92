Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

''' <summary>
''' Stands in for the bench meters the program drives by text commands: the LCR and Microtest
''' meters (FrLMSerie), the milliohm meters (FrMMSerie), the CT3010 (FRCT3010) and the 626x/7631
''' testers (FrZweiInEins). A TCP server on 127.0.0.1 that plays the model named on its command line:
'''     mono Instrument.exe PORT MODEL INPUTFILE
''' The input file holds "key=value" lines: a query as the program sends it with the value it is
''' answered with ("FETC?=1.2E-3,0.05"; a key given on several lines answers with its values in
''' turn, the last one stays), Version=, and the CT3010's program dumps (Programm.n.field=) and
''' result frame (Ergebnis.field=), ";" between the values of a field. "X value" stores value under
''' X, "X?" answers it (a milliohm meter a number in exponent form). Each command line received is
''' echoed to the console.
''' </summary>
Module Instrument
    ''' <summary>Field, byte offset and kind (b byte, f 4-byte float, t text) of FRCT3010.Auswertung.vb Auswerten2.</summary>
    Const ProgrammFelder As String = "TrId 1 t,FileVers 18 t,PriSet 26 b,SecSet 27 b,Pin 52 b," &
        "Turns.On 1012 b,Turns.Mode 1013 b,Turns.ImtMode 1014 b,Turns.Freq 1016 f,Turns.Volt 1020 f,Turns.Std 1024 f,Turns.Dev 1184 f,Turns.Lo 1344 f,Turns.Hi 1504 f," &
        "Lx.On 1664 b,Lx.QOn 1665 b,Lx.EquMode 1666 b,Lx.MultiFreq 1667 b,Lx.ImtMode 1668 b,Lx.Volt 1670 f,Lx.Freq 1674 f,Lx.Std 1998 f,Lx.Dev 2158 f,Lx.Lo 2318 f,Lx.Hi 2478 f," &
        "Zx.On 3118 b,Zx.ImtMode 3119 b,Zx.Freq 3120 f,Zx.Volt 3124 f,Zx.Bias 3128 f,Zx.Std 3288 f,Zx.Dev 3448 f,Zx.Lo 3608 f,Zx.Hi 3768 f," &
        "ACR.On 3928 b,ACR.ImtMode 3929 b,ACR.Freq 3930 f,ACR.Volt 3934 f,ACR.Bias 3938 f,ACR.Std 4098 f,ACR.Dev 4258 f,ACR.Lo 4418 f,ACR.Hi 4578 f," &
        "DCR.On 4738 b,DCR.ImtMode 4739 b,DCR.Freq 4740 f,DCR.Volt 4744 f,DCR.Bias 4748 f,DCR.Std 4908 f,DCR.Dev 5068 f,DCR.Lo 5228 f,DCR.Hi 5388 f," &
        "Lk.On 5548 b,Lk.ImtMode 5550 b,Lk.Volt 5552 f,Lk.Freq 5556 f,Lk.Std 6320 f,Lk.Dev 6480 f,Lk.Lo 6640 f,Lk.Hi 6800 f"
    ''' <summary>The same for the result frame that FRCT3010.Serie.vb auswerten reads; byte 0 is "+".</summary>
    Const ErgebnisFelder As String = "Seiten 1 b,Turn 10 f,Lx 170 f,Lk 330 f,Cx 490 f,DCR 650 f,LxQ 810 f,Rs 970 f,Zx 1130 f," &
        "PF.Pol 1290 t,PF.Turn 1330 b,PF.Lx 1370 b,PF.Lk 1410 b,PF.Cx 1450 b,PF.DCR 1490 b,PF.LxQ 1530 b,PF.Rs 1570 b,PF.Zx 1610 b"

    Dim Modell As String
    ReadOnly Werte As New Dictionary(Of String, Queue(Of String))
    ReadOnly Sperre As New Object

    Sub Main(Args() As String)
        Modell = Args(1).ToUpper()
        For Each Eintrag In File.ReadAllLines(Args(2))
            Dim i As Integer = Eintrag.IndexOf("="c)
            If i < 1 OrElse Eintrag.StartsWith("#") Then Continue For
            Dim k As String = Schlüssel(Eintrag.Substring(0, i))
            If Not Werte.ContainsKey(k) Then Werte(k) = New Queue(Of String)
            Werte(k).Enqueue(Eintrag.Substring(i + 1).Trim())
        Next
        Dim Server As New TcpListener(IPAddress.Loopback, CInt(Args(0)))
        Server.Start()
        Console.WriteLine("Instrument " & Modell & " on 127.0.0.1:" & Args(0))
        Do
            Dim t As New Threading.Thread(AddressOf Bedienen) With {.IsBackground = True}
            t.Start(Server.AcceptTcpClient())
        Loop
    End Sub

    Private Sub Bedienen(Verbindung As Object)
        Using Client As TcpClient = Verbindung, s As NetworkStream = Client.GetStream(), Leser As New StreamReader(s)
            Do
                Dim Befehl As String = Leser.ReadLine()
                If Befehl Is Nothing Then Exit Do
                Befehl = Befehl.Trim()
                If Befehl = "" Then Continue Do
                Console.WriteLine(Befehl)
                Dim Antwort() As Byte
                SyncLock Sperre
                    Antwort = Beantworten(Befehl)
                End SyncLock
                If Antwort IsNot Nothing Then s.Write(Antwort, 0, Antwort.Length)
            Loop
        End Using
    End Sub

    ''' <summary>
    ''' SCPI accepts long and short forms in any case: "FUNCtion:IMPedance:TYPE", ":func:imp:type?"
    ''' both give "FUNC:IMP:TYPE". A word of letters longer than four is cut to four letters, or
    ''' to three when the fourth is a vowel (IMPedance, LEVel).
    ''' </summary>
    Private Function Schlüssel(Befehl As String) As String
        Dim Teile() As String = Befehl.Trim().ToUpper().TrimStart(":"c).TrimEnd("?"c).Split(":"c)
        For i = 0 To Teile.Length - 1
            If Teile(i).Length > 4 AndAlso Teile(i).All(AddressOf Char.IsLetter) Then
                Teile(i) = Teile(i).Substring(0, If("AEIOU".Contains(Teile(i)(3)), 3, 4))
            End If
        Next
        Return String.Join(":", Teile)
    End Function

    ''' <summary>
    ''' The value kept under k, "" when none; of several values from the input file each call takes
    ''' the next, and the last one stays.
    ''' </summary>
    Private Function Lesen(k As String) As String
        If Not Werte.ContainsKey(k) Then Return ""
        Return If(Werte(k).Count > 1, Werte(k).Dequeue(), Werte(k).Peek())
    End Function

    Private Function Beantworten(Befehl As String) As Byte()
        Dim Frage As Boolean = Befehl.EndsWith("?")
        Dim Kopf As String = Befehl, Wert As String = ""
        If Not Frage AndAlso Befehl.Contains(" ") Then
            Kopf = Befehl.Substring(0, Befehl.IndexOf(" "c))
            Wert = Befehl.Substring(Kopf.Length).Trim()
        End If
        Dim k As String = Schlüssel(Kopf)
        Select Case True
            Case k = "*IDN"
                Return Zeile(Kennung())
            Case k = "*OPC"
                Return If(Frage, Zeile("1"), Nothing)
            Case k = "MMEM:FILE:TRS:"
                ' The program names by slot, ended by "$" (FRCT3010 reads up to it).
                Dim Namen As New List(Of String)
                For n = 1 To 99
                    Namen.Add(Lesen(Schlüssel("Programm." & n & ".TrId")))
                Next
                While Namen.Count > 0 AndAlso Namen.Last() = ""
                    Namen.RemoveAt(Namen.Count - 1)
                End While
                Return Encoding.ASCII.GetBytes(String.Join(",", Namen) & ",$")
            Case k = "MMEM:LOAD:TRS"
                Return Block(11264, "Programm." & Wert & ".", ProgrammFelder)
            Case k = "*TRG" And Modell = "CT3010" And Not Frage
                ' With RS232:PRINT ON the tester sends one result frame per trigger.
                If Lesen(Schlüssel("RS232:PRINT")) <> "ON" Then Return Nothing
                Dim Rahmen() As Byte = Block(1731, "Ergebnis.", ErgebnisFelder)
                Rahmen(0) = AscW("+"c)
                Return Rahmen
            Case k = "*TRG" And Modell.StartsWith("LM101")
                ' These meters answer a trigger with the measurement.
                Return Zeile(Lesen(k))
            Case Frage
                Return Zeile(Lesen(k))
            Case Wert <> ""
                Werte(k) = New Queue(Of String)({If(Modell.StartsWith("MM"), Exponent(Wert), Wert)})
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Maker, model, version, serial as FrLMSerie, FrMMSerie and FRCT3010 split it; the Microtest
    ''' meters and testers give maker, model, serial, version.
    ''' </summary>
    Private Function Kennung() As String
        Dim Seriennr As String = Lesen(Schlüssel("UCID:Prod SnUm")), Version As String = Lesen(Schlüssel("Version"))
        If Modell.StartsWith("MICROTEST") Or IsNumeric(Modell) Then
            Return "MICROTEST," & Modell.Replace("MICROTEST", "") & "," & Seriennr & "," & Version
        End If
        Return "TALSAVEX," & Modell & "," & Version & "," & Seriennr
    End Function

    ''' <summary>
    ''' A milliohm meter answers a number in exponent form, however it was set: "200" and "0.2k"
    ''' give "2.00000E+2"; any other value ("ON", "10,-5") stays as it is.
    ''' </summary>
    Private Function Exponent(Wert As String) As String
        Dim Zahl As Double, Faktor As Double = If(Wert.EndsWith("m"), 0.001, If(Wert.EndsWith("k"), 1000, 1))
        If Not Double.TryParse(Wert.TrimEnd("m"c, "k"c), NumberStyles.Float, CultureInfo.InvariantCulture, Zahl) Then Return Wert
        Return (Zahl * Faktor).ToString("0.00000E+0", CultureInfo.InvariantCulture)
    End Function

    Private Function Zeile(Text As String) As Byte()
        Return Encoding.UTF8.GetBytes(Text & vbLf)
    End Function

    ''' <summary>
    ''' Länge bytes, each field of Felder that the input file gives under Präfix written at its
    ''' offset: the n-th value of a byte or float field at offset + n or offset + 4 * n.
    ''' </summary>
    Private Function Block(Länge As Integer, Präfix As String, Felder As String) As Byte()
        Dim b(Länge - 1) As Byte
        For Each Feld In Felder.Split(","c)
            Dim f() As String = Feld.Split(" "c)
            Dim Text As String = Lesen(Schlüssel(Präfix & f(0)))
            Dim Ort As Integer = CInt(f(1))
            If f(2) = "t" Then
                Encoding.ASCII.GetBytes(Text).CopyTo(b, Ort)
            ElseIf Text <> "" Then
                For Each w In Text.Split(";"c)
                    If f(2) = "b" Then
                        b(Ort) = CByte(w)
                        Ort += 1
                    Else
                        BitConverter.GetBytes(Single.Parse(w, CultureInfo.InvariantCulture)).CopyTo(b, Ort)
                        Ort += 4
                    End If
                Next
            End If
        Next
        Return b
    End Function
End Module
