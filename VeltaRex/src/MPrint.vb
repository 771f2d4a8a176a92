' Renders printed pages from plain-text mask files onto the Graphics of a PrintPageEventArgs, and
' keeps all layout state in the shared structure P: the cursor, font, colour, pen width and nine
' numbered value slots. Lesmaske reads a mask line by line. Bracketed lines change that state,
' draw images, rectangles and lines, or pull in other masks recursively; plain lines place text
' whose <<...>> placeholders Feld fills from measurement entries, global fields and the customer
' record Ku. Every drawing step moves the cursor, so relative coordinates depend on the order of
' lines and on what earlier masks or calls left in P. PFont, PSize, PDBold and Print set the same
' state and place text from code, and Position computes a coordinate from the same kind of spec.
Imports System.Drawing.Text


Module MPrint

    ''' <summary>
    ''' Module-wide layout state shared by Lesmaske, Print and the font helpers; it persists between
    ''' calls, so a new page starts from wherever the previous one left the cursor and font.
    ''' </summary>
    Public P As druckvar
    ''' <summary>
    ''' AX/AY is the drawing cursor, AX2/AY2 the end point of the last line, v holds the slots #1 to
    ''' #9, and T with T1 to T3 and S1 to S2 holds a text line split around its placeholders.
    ''' </summary>
    Public Structure druckvar
        Dim e As Printing.PrintPageEventArgs
        Dim MK3path As String
        Dim Color As Color
        Dim FontSize As Integer
        Dim FontBold As Integer
        Dim fontname As String
        Dim Font As Font
        Dim Brush As Brush
        Dim DrawWidth As Single
        Dim Bild As String
        Dim AX As Single
        Dim AX2 As Single
        Dim AY As Single
        Dim AY2 As Single
        Dim v() As Single
        Dim H, w As Integer
        Dim File As String
        Dim T As String
        Dim T1, T2, T3, S1, S2 As String
    End Structure

    ''' <summary>
    ''' Customer address record read by Feld for the address placeholders.
    ''' </summary>
    Public Ku As druckkunde
    Public Structure druckkunde
        Dim Anr, Abt, Titel, Vorname, Nachname, Stra, Plz, Plzpf, Ort, Postf, Land As String
        Dim Nummer As Integer
        Dim Zeichen, Mail As String
    End Structure

    ''' <summary>
    ''' Lesmaske fills only Befehl and argument, from each bracketed line.
    ''' </summary>
    Public Structure mk2
        Dim Befehl, argument As String
        Dim x1, y1, x2, y2, h, w As Integer
        Dim t1, s1, t2, s2, t3 As String
    End Structure

    ''' <summary>
    ''' Executes one mask file against the page in e, reading and updating P throughout; a missing
    ''' file shows a message box and draws nothing.
    ''' </summary>
    Sub Lesmaske(ByVal filename As String, ByVal e As Printing.PrintPageEventArgs)
        Dim z As mk2
        ' ReDim P.v(9) gives indices 0 to 9, so #1 to #9 fit. It runs only while the array is
        ' unset, so slot values carry over across masks, includes and pages.
        If P.v Is Nothing Then ReDim P.v(9)

        Dim x, y As Single
        If My.Computer.FileSystem.FileExists(filename) = False Then
            MsgBox("Datei " & filename & " existiert nicht")
            Exit Sub
        End If
        Dim afile As New System.IO.FileStream(filename, IO.FileMode.Open, IO.FileAccess.Read)
        Dim asr As New System.IO.StreamReader(afile, System.Text.Encoding.Default)
        Dim font As New Font("Arial", 10)
        Dim variabel() As String
        Dim zeile As String
        Dim befehl(8) As Integer
        ' Peek returns -1 at the end of the stream, which ends the loop.
        Do While asr.Peek > 0
            zeile = asr.ReadLine

            If zeile > "" Then

                ' A bracketed command has the form [name=argument], for example [color=Red]: "="
                ' is at 1-based position 7, so Befehl = Substring(1, 5) = "color" and argument =
                ' Substring(7, 11 - 7 - 1) = "Red", dropping the closing bracket.
                If zeile.Substring(0, 1) = "[" Then
                    befehl(0) = InStr(1, zeile, "=")
                    befehl(1) = InStr(zeile, ",")
                    z.Befehl = zeile.Substring(1, befehl(0) - 2)
                    z.argument = zeile.Substring(befehl(0), zeile.Length - befehl(0) - 1)
                    Select Case LCase(z.Befehl)
                        Case "#1", "#2", "#3", "#4", "#5", "#6", "#7", "#8", "#9"
                            ' k is the digit after "#", 1 to 9, selecting the slot in P.v.
                            Dim k As Integer = z.Befehl.Substring(1)
                            If IsNumeric(z.argument) Then
                                ' X and Y store the current cursor. Any other non-numeric argument
                                ' leaves the slot unchanged.
                                P.v(k) = CSng(z.argument)
                            Else
                                If z.argument.ToUpper = "Y" Then
                                    P.v(k) = P.AY
                                Else
                                    If z.argument.ToUpper = "X" Then
                                        P.v(k) = P.AX
                                    End If
                                End If
                            End If
                        Case "bild", "image"
                            ' The argument is "path,width,height". For example,
                            ' [bild=logo.png,100,50] draws the image scaled into a 100 by 50 box
                            ' at the cursor, then moves the cursor by (100,50) to the box's
                            ' bottom-right corner. The path is used as written, with no MK3Path
                            ' prefix.
                            befehl(2) = InStr(befehl(1) + 1, zeile, ",")
                            P.Bild = zeile.Substring(befehl(0), befehl(1) - befehl(0) - 1)
                            P.w = CInt(zeile.Substring(befehl(1), befehl(2) - befehl(1) - 1))
                            P.H = CInt(zeile.Substring(befehl(2), zeile.Length - befehl(2) - 1))
                            Dim Bild As Image = Image.FromFile(P.Bild)
                            e.Graphics.DrawImage(Bild, New Rectangle(P.AX, P.AY, P.w, P.H))
                            P.AX += P.w
                            P.AY += P.H
                        Case "file"
                            ' The included mask name is taken relative to A.MK3Path. The recursive
                            ' call draws onto the same page and shares P, so the including mask
                            ' resumes with whatever cursor and font the included one left.
                            P.File = A.MK3Path & "\" & zeile.Substring(befehl(0), zeile.Length - befehl(0) - 1)
                            Lesmaske(P.File, e)
                        Case "color"
                            P.Color = System.Drawing.Color.FromName(zeile.Substring(befehl(0), zeile.Length - befehl(0) - 1))

                        Case "fontname"
                            ' The mask command defaults the size to 10 when none is set yet; a
                            ' bold flag of 1 means bold and any other value regular.
                            If P.FontSize = 0 Then P.FontSize = 10
                            P.fontname = zeile.Substring(befehl(0), zeile.Length - befehl(0) - 1)
                            If P.FontBold = 1 Then
                                P.Font = New System.Drawing.Font(P.fontname, P.FontSize, System.Drawing.FontStyle.Bold)
                            Else
                                P.Font = New System.Drawing.Font(P.fontname, P.FontSize, System.Drawing.FontStyle.Regular)
                            End If
                        ' fontsize and fontbold rebuild P.Font from the name stored by an earlier
                        ' fontname line or PFont call, so the face comes from that earlier
                        ' setting.
                        Case "fontsize"
                            P.FontSize = CInt(zeile.Substring(befehl(0), zeile.Length - befehl(0) - 1))
                            If P.FontBold = 1 Then
                                P.Font = New System.Drawing.Font(P.fontname, P.FontSize, System.Drawing.FontStyle.Bold)
                            Else
                                P.Font = New System.Drawing.Font(P.fontname, P.FontSize, System.Drawing.FontStyle.Regular)
                            End If
                        Case "fontbold"
                            P.FontBold = CInt(zeile.Substring(befehl(0), zeile.Length - befehl(0) - 1))
                            If P.FontBold = 1 Then
                                P.Font = New System.Drawing.Font(P.fontname, P.FontSize, System.Drawing.FontStyle.Bold)
                            Else
                                P.Font = New System.Drawing.Font(P.fontname, P.FontSize, System.Drawing.FontStyle.Regular)
                            End If
                        Case "drawwidth"
                            P.DrawWidth = CSng(zeile.Substring(befehl(0), zeile.Length - befehl(0) - 1))
                        ' The argument is "x,y,w,h". A ">n" coordinate moves right or down from
                        ' the cursor, "<n" moves left or up, and anything else is absolute. For
                        ' example, with AX=100, [rechteck=>20,50,30,10] draws a 30 by 10 box at
                        ' (120,50) and leaves the cursor at (150,60).
                        Case "rechteck", "recktangle"
                            variabel = zeile.Substring(befehl(0), zeile.Length - befehl(0) - 1).Split(",")
                            If variabel(0).Substring(0, 1) = ">" Then
                                P.AX = CSng(Val(variabel(0).Substring(1)) + P.AX)
                            Else
                                If variabel(0).Substring(0, 1) = "<" Then
                                    P.AX = CSng(P.AX - Val(variabel(0).Substring(1)))
                                Else
                                    P.AX = CSng(variabel(0))
                                End If
                            End If
                            If variabel(1).Substring(0, 1) = ">" Then
                                P.AY = CSng(Val(variabel(1).Substring(1)) + P.AY)
                            Else
                                If variabel(1).Substring(0, 1) = "<" Then
                                    P.AY = CSng(P.AY - Val(variabel(1).Substring(1)))
                                Else
                                    P.AY = CSng(variabel(1))
                                End If
                            End If
                            P.w = CSng(variabel(2))
                            P.H = CSng(variabel(3))
                            Dim Rec As New System.Drawing.Pen(P.Color, P.DrawWidth)
                            e.Graphics.DrawRectangle(Rec, New Rectangle(P.AX, P.AY, P.w, P.H))
                            P.AX += P.w
                            P.AY += P.H
                        ' The argument is "x1,y1,x2,y2" with the same >, < and absolute rules. The
                        ' end point is relative to the new start, not the old cursor: from
                        ' (10,10), [linie=>5,20,>100,>0] runs from (15,20) to (115,20).
                        Case "linie"
                            variabel = zeile.Substring(befehl(0), zeile.Length - befehl(0) - 1).Split(",")
                            If variabel(0).Substring(0, 1) = ">" Then
                                P.AX = CSng(Val(variabel(0).Substring(1)) + P.AX)
                            Else
                                If variabel(0).Substring(0, 1) = "<" Then
                                    P.AX = CSng(P.AX - Val(variabel(0).Substring(1)))
                                Else
                                    ' Val reads a leading number with a dot as decimal separator
                                    ' and ignores trailing text, whereas the rechteck and
                                    ' text-line paths convert with CSng.
                                    P.AX = CSng(Val(variabel(0)))
                                End If
                            End If
                            If variabel(1).Substring(0, 1) = ">" Then
                                P.AY = CSng(Val(variabel(1).Substring(1)) + P.AY)
                            Else
                                If variabel(1).Substring(0, 1) = "<" Then
                                    P.AY = CSng(P.AY - Val(variabel(1).Substring(1)))
                                Else
                                    P.AY = CSng(Val(variabel(1)))
                                End If
                            End If
                            If variabel(2).Substring(0, 1) = ">" Then
                                P.AX2 = CSng(Val(variabel(2).Substring(1)) + P.AX)
                            Else
                                If variabel(2).Substring(0, 1) = "<" Then
                                    P.AX2 = CSng(P.AX - Val(variabel(2).Substring(1)))
                                Else
                                    P.AX2 = CSng(Val(variabel(2)))
                                End If
                            End If
                            If variabel(3).Substring(0, 1) = ">" Then
                                P.AY2 = CSng(Val(variabel(3).Substring(1)) + P.AY)
                            Else
                                If variabel(3).Substring(0, 1) = "<" Then
                                    P.AY2 = CSng(P.AY - Val(variabel(3).Substring(1)))
                                Else
                                    P.AY2 = CSng(Val(variabel(3)))
                                End If
                            End If
                            Dim linie As New System.Drawing.Pen(P.Color, P.DrawWidth)
                            e.Graphics.DrawLine(linie, P.AX, P.AY, P.AX2, P.AY2)
                            ' The cursor ends at the line's end point, so consecutive linie
                            ' commands with relative ends chain into a path.
                            P.AX = P.AX2
                            P.AY = P.AY2
                        Case "endtext"
                            Dim T As String
                            T = zeile.Substring(11)
                            e.Graphics.DrawString(T, font, Brushes.Brown, x, y)

                        Case "format"
                            Dim Names() As String = zeile.Split(";")
                    End Select

                Else
                    ' The parts are cleared so that pieces of the previous text line cannot
                    ' reappear when this line has fewer placeholders.
                    P.T1 = "" : P.T2 = "" : P.T3 = "" : P.S1 = "" : P.S2 = ""
                    ' A text line is "x,y,text". Only the third comma-separated field is printed,
                    ' so a comma inside the text cuts it off at that point.
                    variabel = zeile.Split(",")
                    If variabel(1).Substring(0, 1) = ">" Then
                        P.AY = CSng(variabel(1).Substring(1)) + P.AY
                    Else
                        If variabel(1).Substring(0, 1) = "<" Then
                            P.AY = P.AY - CSng(variabel(1).Substring(1))
                        Else
                            P.AY = CSng(variabel(1))
                        End If
                    End If
                    ' Up to two <<...>> tokens are replaced. For "Nr: <<PIN>> ok", "<<" is at
                    ' 1-based 5 and ">>" at 10, giving T1 = "Nr: ", S1 = "<<PIN>>" and T2 = " ok",
                    ' so the text becomes "Nr: " & Feld("<<PIN>>") & " ok".
                    P.T = variabel(2)
                    befehl(1) = InStr(P.T, "<<")
                    If befehl(1) <> 0 Then
                        P.T1 = P.T.Substring(0, befehl(1) - 1)
                        befehl(2) = InStr(befehl(1) + 1, P.T, ">>")
                        P.S1 = P.T.Substring(befehl(1) - 1, befehl(2) - befehl(1) + 2)
                        If P.T.Length > befehl(2) + 1 Then P.T2 = P.T.Substring(befehl(2) + 1, P.T.Length - befehl(2) - 1)
                        ' The search for a second token starts at the first ">>". When one is
                        ' found, T2 is recut to the text between the two tokens and T3 takes the
                        ' rest.
                        befehl(3) = InStr(befehl(2), P.T, "<<")
                        If befehl(3) <> 0 Then
                            befehl(4) = InStr(befehl(3) + 1, P.T, ">>")
                            P.T2 = P.T.Substring(befehl(2) + 1, befehl(3) - befehl(2) - 2)
                            P.S2 = P.T.Substring(befehl(3) - 1, befehl(4) - befehl(3) + 2)
                            If P.T.Length > befehl(4) + 1 Then P.T3 = P.T.Substring(befehl(4) + 1, P.T.Length - befehl(4) - 1)
                            P.T = P.T1 & Feld(P.S1) & P.T2 & Feld(P.S2) & P.T3
                        Else
                            P.T = P.T1 & Feld(P.S1) & P.T2
                        End If
                    Else

                    End If
                    Dim lastrec As New SizeF
                    P.Brush = New System.Drawing.SolidBrush(P.Color)
                    ' X is resolved after the placeholders are substituted, so the R and Z modes
                    ' measure the final text: "<n" moves left, ">n" moves right, "Rn" ends the
                    ' text at n, "Zn" centres it on n, and anything else is absolute.
                    Select Case variabel(0).Substring(0, 1)
                        Case "<"
                            P.AX = P.AX - CSng(variabel(0).Substring(1))
                        Case ">"
                            P.AX = CSng(variabel(0).Substring(1)) + P.AX
                        ' For example, R500 with a text 120 wide puts AX at 380, so the text ends
                        ' at 500.
                        Case "R"
                            Dim lastrecwidth As Double
                            Dim AX2 As Single
                            lastrecwidth = e.Graphics.MeasureString(P.T, P.Font).Width
                            AX2 = CSng(variabel(0).Substring(1))
                            P.AX = AX2 - lastrecwidth
                        ' For example, Z300 with a text 80 wide puts AX at 260, so the text is
                        ' centred on 300.
                        Case "Z"
                            Dim lastrecwidth As Double
                            Dim AX2 As Single
                            lastrecwidth = e.Graphics.MeasureString(P.T, P.Font).Width
                            AX2 = CSng(variabel(0).Substring(1))
                            P.AX = AX2 - (lastrecwidth / 2)
                        Case Else
                            P.AX = CSng(Val(variabel(0)))
                    End Select

                    e.Graphics.DrawString(P.T, P.Font, P.Brush, P.AX, P.AY)
                    lastrec = e.Graphics.MeasureString(P.T, P.Font)
                    ' The cursor advances by the drawn width, so a following line with x ">0"
                    ' continues directly after this text on the same run.
                    P.AX += lastrec.Width
                End If
            End If
        Loop
        asr.Close()
    End Sub
    ''' <summary>
    ''' Turns a coordinate spec into a value. "&gt;n" adds n to xy and "&lt;n" subtracts it; "Zn"
    ''' and "Rn" centre or right-align Txt on n, measured in P.Font through PoX, which is late-bound
    ''' and needs a MeasureString(String, Font) method such as Graphics provides. For example,
    ''' "&gt;15" with xy "100" gives 115.
    ''' </summary>
    Public Function Position(PoX As Object, Txt As String, befehl As String, xy As String) As Single
        Dim lastrecwidth As Double

        If befehl.Substring(0, 1) = ">" Then
            Return CSng(befehl.Substring(1, befehl.Length - 1)) + CSng(xy)
        ElseIf befehl.Substring(0, 1) = "<" Then
            Return CSng(xy) - CSng(befehl.Substring(1))
        ElseIf befehl.Substring(0, 1) = "Z" Then
            lastrecwidth = CSng(PoX.MeasureString(Txt, P.Font).Width)
            Return CSng(befehl.Substring(1)) - (lastrecwidth / 2)
        ElseIf befehl.Substring(0, 1) = "R" Then
            lastrecwidth = CSng(PoX.MeasureString(Txt, P.Font).Width)
            Return CSng(befehl.Substring(1)) - lastrecwidth

        ElseIf befehl.Length = 1 Then
            Return CSng(befehl)
        ElseIf befehl.Substring(0, 2) = "#1" Then
            Return P.v(1)
        ElseIf befehl.Substring(0, 2) = "#2" Then
            Return P.v(2)
        ElseIf befehl.Substring(0, 2) = "#3" Then
            Return P.v(3)
        ElseIf befehl.Substring(0, 2) = "#4" Then
            Return P.v(4)
        ElseIf befehl.Substring(0, 2) = "#5" Then
            Return P.v(5)
        ElseIf befehl.Substring(0, 2) = "#6" Then
            Return P.v(6)
        ElseIf befehl.Substring(0, 2) = "#7" Then
            Return P.v(7)
        ElseIf befehl.Substring(0, 2) = "#8" Then
            Return P.v(8)
        ElseIf befehl.Substring(0, 2) = "#9" Then
            Return P.v(9)
        End If
        Return CSng(befehl)
    End Function

    ''' <summary>
    ''' Maps a placeholder token, compared case-insensitively, to its printed value. Measurement
    ''' tokens read the Takt entry chosen by slot #1, so a mask must set [#1=n] before text that
    ''' uses them.
    ''' </summary>
    Public Function Feld(Text As String) As String
        ' The Single slot is converted to Integer by rounding to the nearest whole number.
        Dim v As Integer = P.v(1)
        ' The preset empty result is what <<VAR>> returns, and what the RESULT case returns after
        ' it adjusts Feld.
        Feld = ""
        Select Case UCase(Text)
            Case "<<VAR>>"
            Case "<<FUNKTION>>"
                Return Takt(v).Mnemonic
            Case "<<PIN>>"
                Return Takt(v).PIN
            Case "<<MINWERT>>"
                Return MT.Wandle(Takt(v).MinLimit, Takt(v).Eh, Takt(v).WEh, Takt(v).WFaktor)
            Case "<<MAXWERT>>"
                Return MT.Wandle(Takt(v).MaxLimit, Takt(v).Eh, Takt(v).WEh, Takt(v).WFaktor)
            Case "<<RESULT>>"
                ' The value formatted by MT.Wandle has every comma replaced with a dot.
                Feld = MT.Wandle(Takt(v).Result, Takt(v).Eh, Takt(v).WEh, Takt(v).WFaktor)
                Feld = Feld.Replace(",", ".")
            Case "<<EINHEIT>>"
                Return Takt(v).WEh
            Case "<<POLARITAET>>"
                Return Takt(v).Pol
            Case "<<PASS>>"
                Return Takt(v).SPass
            Case "<<UNIT>>"
                Return g.UnitTyp
            Case "<<UNITID>>"
                Return g.AtUnitID
            Case "<<PARTID>>"
                Return g.PartID
            Case "<<OPERATORID>>"
                Return g.Benutzer
            Case "<<BATCHID>>"
                Return g.BatchID
            Case "<<FIXTUREID>>"
                Return g.FixtureID
            Case "<<APPID>>"
                Return A.APPID
            Case "<<SERIENNUMMER>>"
                Return R.SerialNr
            Case "<<DDATE>>"
                Return g.Datum
            Case "<<ANREDE>>"
                Return Ku.Anr.ToString
            Case "<<VORNAME>>"
                Return Ku.Vorname
            Case "<<NACHNAME>>"
                Return Ku.Nachname
            Case "<<STRASSE>>"
                Return Trim(Ku.Stra)
            Case "<<PLZ>>"
                ' For example, Land "XX" and Plz "12345" give "XX - 12345". A postcode whose Val
                ' is not positive prints as two spaces.
                If Val(Ku.Plz) > 0 Then
                    If Ku.Land > "" Then
                        Return Ku.Land.Trim & " - " & Ku.Plz
                    Else
                        Return Ku.Plz
                    End If
                Else
                    Return "  "
                End If
            Case "<<ORT>>"
                Return Trim(Ku.Ort)
            Case "<<KUNDENNR>>"
                Return Format(Ku.Nummer, "")
            Case "<<NACHRICHT>>"
                Return "-"
            Case "<<BETRAG>>"
                Return ""
            Case "<<SEITE>>", "<<PAGE>>"
                Return ""
            Case "<<DATUM>>", "<<DATE>>"
                Return ""
            Case "<<HEUTE>>", "<<TODAY>>"
                ' Today's date as day-month-year separated by dashes.
                Return Format(Now, "dd-MM-yyyy")
            ' Unknown tokens are returned unchanged, brackets included, so they print literally.
            Case Else
                Return Text
        End Select
    End Function

    ''' <summary>
    ''' Unlike the mask fontname command, this defaults an unset size to 1, not 10.
    ''' </summary>
    Public Sub PFont(Name As String)
        If P.FontSize = 0 Then P.FontSize = 1
        P.fontname = Name
        If P.FontBold = 1 Then
            P.Font = New System.Drawing.Font(P.fontname, P.FontSize, System.Drawing.FontStyle.Bold)
        Else
            P.Font = New System.Drawing.Font(P.fontname, P.FontSize, System.Drawing.FontStyle.Regular)
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the font at the new size, keeping the current name and bold flag.
    ''' </summary>
    Public Sub PSize(FS As Single)
        P.FontSize = FS
        If P.FontBold = 1 Then
            P.Font = New System.Drawing.Font(P.fontname, P.FontSize, System.Drawing.FontStyle.Bold)
        Else
            P.Font = New System.Drawing.Font(P.fontname, P.FontSize, System.Drawing.FontStyle.Regular)
        End If
    End Sub

    ''' <summary>
    ''' A flag of 1 selects bold; any other value rebuilds the font regular.
    ''' </summary>
    Public Sub PDBold(Fb As Integer)
        P.FontBold = Fb
        If P.FontBold = 1 Then
            P.Font = New System.Drawing.Font(P.fontname, P.FontSize, System.Drawing.FontStyle.Bold)
        Else
            P.Font = New System.Drawing.Font(P.fontname, P.FontSize, System.Drawing.FontStyle.Regular)
        End If
    End Sub
    ''' <summary>
    ''' Places text t from code using the same cursor, font and colour as the masks. The text is
    ''' measured before positioning so that the centring and right-align modes can use its width.
    ''' </summary>
    Public Sub Print(t As String, x As String, y As String, e As System.Drawing.Printing.PrintPageEventArgs)
        Dim lastrec As SizeF
        lastrec = e.Graphics.MeasureString(t, P.Font)
        ' ">n" moves right, "|n" centres on n, "Rn" ends the text at n, and anything else is
        ' absolute. For example, "|300" with width 60 puts AX at 270, and after drawing AX is 330.
        Select Case x.Substring(0, 1)
            Case ">"
                P.AX += CDbl(x.Substring(1))
            Case "|"
                P.AX = CSng(x.Substring(1))
                P.AX -= (lastrec.Width) / 2.0!
            Case "R"
                P.AX = CSng(x.Substring(1))
                P.AX -= (lastrec.Width)
            Case Else
                P.AX = CSng(x)
        End Select
        ' Y accepts only ">n" to move down or an absolute value.
        If y.Substring(0, 1) = ">" Then
            P.AY += CDbl(y.Substring(1))
        Else
            P.AY = CSng(y)
        End If

        Dim SB As New SolidBrush(P.Color)
        e.Graphics.DrawString(t, P.Font, SB, P.AX, P.AY)
        P.AX += lastrec.Width
    End Sub
    ''' <summary>
    ''' Holds the same layout fields as druckvar, but with integer coordinates, a Double font size
    ''' and no Graphics, Font, Brush or Color members.
    ''' </summary>
    Public Structure pdfdruckvar
        Dim FontSize As Double
        Dim FontBold As Integer
        Dim fontname As String
        Dim DrawWidth As Single
        Dim Bild As String
        Dim AX As Integer
        Dim AX2 As Integer
        Dim AY As Integer
        Dim AY2 As Integer
        Dim H As Integer
        Dim w As Integer
        Dim File As String
        Dim T As String
        Dim T1 As String
        Dim T2 As String
        Dim T3 As String
        Dim S1 As String
        Dim S2 As String
    End Structure

End Module
