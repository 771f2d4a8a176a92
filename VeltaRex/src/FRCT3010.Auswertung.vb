' Decodes a binary test-setup buffer into limit tables, lists those limits in the DGLim grid,
' writes measured results and pass/fail verdicts into the Takt entries, and handles the operator,
' fixture and batch lists, printing, language switching and serial file transfer. Auswerten2 fills
' CT, TrPin and the six per-test structures (Turns, Lxs, Lks, Zxs, ACRxs, DCRxs) from fixed byte
' offsets. AnzeigeKopf then walks them and adds one grid row per enabled entry with a nonzero
' standard value. AnzeigeResult must later walk them in the same order, so that its running row
' counter lands on the rows AnzeigeKopf created, and PassTest judges each Takt result against its
' limits. Combo box edits are stored in text files and in My.Settings, and Drucken reads them back
' for the printed protocol.
Imports System.IO.Ports
Imports System
Imports System.IO
Imports System.Drawing.Image
Imports System.Drawing
Partial Public Class FRCT3010
    Inherits Form

    ''' <summary>
    ''' Reads the setup from fixed byte offsets of Cx: the ID and version near the start, the two
    ''' counts at bytes 26 and 27, pin pairs from byte 52, then for each of six test kinds an enable
    ''' byte, mode bytes and two floats, followed by its float tables. Floats are read with
    ''' BitConverter, so they take the machine's byte order. The enable bytes alone are read up to
    ''' index 5548, so Cx must be at least that long.
    ''' </summary>
    Private Sub Auswerten2(ByVal Cx() As Byte)

        Dim Index As Integer
        Dim TrId(17) As Byte

        ' TrId has 18 bytes but the loop fills at most the first 16, taken from bytes 1 to 16 of
        ' Cx. The copy stops right after the first zero byte, which is copied too, so the unused
        ' tail stays zero.
        For i = 1 To 16 'ID
            TrId(i - 1) = Cx(i)
            If Cx(i) = 0 Then Exit For
        Next
        ' GetString decodes all 18 bytes, so any zero bytes after the ID become characters in
        ' CT.TrId; only the copy shown in the text box is trimmed.
        CT.TrId = System.Text.Encoding.ASCII.GetString(TrId)
        ' The version is two ASCII characters taken from bytes 18 and 19.
        CT.FileVers = Chr(Cx(18)) & Chr(Cx(19))
        ' PriSet and Secset bound every later loop: rows run from 0 to PriSet-1 and columns from 0
        ' to Secset inclusive, so Secset+1 columns are read. The 5 by 11 arrays allocated below
        ' fit PriSet up to 5 and Secset up to 10.
        CT.PriSet = Cx(26)
        CT.Secset = Cx(27)
        TBTransid.Text = CT.TrId.Trim
        TBPrim.Text = CT.PriSet
        TBSec.Text = CT.Secset
        For i = 0 To CT.PriSet - 1
            For j = 0 To CT.Secset
                ' Pin pairs use 2 bytes per entry and 20 bytes per PriSet row. For example, i=1
                ' and j=2 give Index 24, so the pair comes from bytes 76 and 77 and is shown as "a
                ' - b" with their decimal values.
                Index = i * 20 + j * 2
                TrPin(i, j) = Cx(52 + Index) & " - " & Cx(53 + Index)
            Next
        Next

        ' A test kind is read only when its enable byte equals 1, and only then are its arrays
        ' reallocated at 5 by 11. A disabled kind keeps whatever arrays it had, and later code
        ' reads them only behind the same testOn check.
        Turns.testOn = Cx(1012)
        If Turns.testOn = 1 Then
            ReDim Turns.std(4, 10), Turns.dev(4, 10), Turns.lo(4, 10), Turns.hi(4, 10)
            Turns.mode = Cx(1013)
            Turns.ImtMode = Cx(1014)
            Turns.freq = BitConverter.ToSingle(Cx, 1016)
            Turns.volt = BitConverter.ToSingle(Cx, 1020)
        End If

        Lxs.testOn = Cx(1664)
        If Lxs.testOn = 1 Then
            ' Lxs has four mode bytes before its floats and also allocates the q arrays and mfreq,
            ' which this method does not fill.
            ReDim Lxs.mfreq(4, 10), Lxs.bias(4, 10), Lxs.std(4, 10), Lxs.dev(4, 10), Lxs.lo(4, 10), Lxs.hi(4, 10)
            ReDim Lxs.qstd(4, 10), Lxs.qdev(4, 10), Lxs.qlo(4, 10)
            Lxs.qOn = Cx(1665)
            Lxs.equMode = Cx(1666)
            Lxs.multiFreq = Cx(1667)
            Lxs.ImtMode = Cx(1668)
            Lxs.Volt = BitConverter.ToSingle(Cx, 1670)
            Lxs.freq = BitConverter.ToSingle(Cx, 1674)
        End If

        Zxs.testOn = Cx(3118)
        If Zxs.testOn = 1 Then
            ReDim Zxs.bias(4, 10), Zxs.std(4, 10), Zxs.dev(4, 10), Zxs.lo(4, 10), Zxs.hi(4, 10)
            Zxs.ImtMode = Cx(3119)
            Zxs.freq = BitConverter.ToSingle(Cx, 3120)
            Zxs.Volt = BitConverter.ToSingle(Cx, 3124)
        End If

        ACRxs.testOn = Cx(3928)
        If ACRxs.testOn = 1 Then
            ReDim ACRxs.bias(4, 10), ACRxs.std(4, 10), ACRxs.dev(4, 10), ACRxs.lo(4, 10), ACRxs.hi(4, 10)
            ACRxs.ImtMode = Cx(3929)
            ACRxs.freq = BitConverter.ToSingle(Cx, 3930)
            ACRxs.Volt = BitConverter.ToSingle(Cx, 3934)
        End If

        DCRxs.testOn = Cx(4738)
        If DCRxs.testOn = 1 Then
            ReDim DCRxs.bias(4, 10), DCRxs.std(4, 10), DCRxs.dev(4, 10), DCRxs.lo(4, 10), DCRxs.hi(4, 10)
            DCRxs.ImtMode = Cx(4739)
            DCRxs.freq = BitConverter.ToSingle(Cx, 4740)
            DCRxs.Volt = BitConverter.ToSingle(Cx, 4744)
        End If

        Lks.testOn = Cx(5548)
        If Lks.testOn = 1 Then
            ReDim Lks.std(4, 10), Lks.dev(4, 10), Lks.lo(4, 10), Lks.hi(4, 10)
            ' For Lks the mode byte sits at 5550 and Volt comes before freq in the buffer (5552,
            ' then 5556), the reverse of the other kinds.
            Lks.ImtMode = Cx(5550)
            Lks.freq = BitConverter.ToSingle(Cx, 5556)
            Lks.Volt = BitConverter.ToSingle(Cx, 5552)
        End If

        For i = 0 To CT.PriSet - 1
            For j = 0 To CT.Secset

                ' Float tables use 4 bytes per entry and 40 bytes per PriSet row, and each table
                ' starts 160 bytes after the previous one of the same kind: std, dev, lo, hi, with
                ' bias first for Zxs, ACRxs and DCRxs. For example, Turns.std(2, 3) has Index 2*40
                ' + 3*4 = 92 and is read from bytes 1116 to 1119.
                Index = i * 40 + j * 4

                If Turns.testOn = 1 Then
                    Turns.std(i, j) = BitConverter.ToSingle(Cx, 1024 + Index)
                    Turns.dev(i, j) = BitConverter.ToSingle(Cx, 1184 + Index)
                    Turns.lo(i, j) = BitConverter.ToSingle(Cx, 1344 + Index)
                    Turns.hi(i, j) = BitConverter.ToSingle(Cx, 1504 + Index)
                End If

                If Lxs.testOn = 1 Then
                    Lxs.std(i, j) = BitConverter.ToSingle(Cx, 1998 + Index)
                    Lxs.dev(i, j) = BitConverter.ToSingle(Cx, 2158 + Index)
                    Lxs.lo(i, j) = BitConverter.ToSingle(Cx, 2318 + Index)
                    Lxs.hi(i, j) = BitConverter.ToSingle(Cx, 2478 + Index)
                End If

                If Lks.testOn = 1 Then
                    Lks.std(i, j) = BitConverter.ToSingle(Cx, 6320 + Index)
                    Lks.dev(i, j) = BitConverter.ToSingle(Cx, 6480 + Index)
                    Lks.lo(i, j) = BitConverter.ToSingle(Cx, 6640 + Index)
                    Lks.hi(i, j) = BitConverter.ToSingle(Cx, 6800 + Index)
                End If

                If Zxs.testOn = 1 Then
                    Zxs.bias(i, j) = BitConverter.ToSingle(Cx, 3128 + Index)
                    Zxs.std(i, j) = BitConverter.ToSingle(Cx, 3288 + Index) ' convert byte into equivalent float value
                    Zxs.dev(i, j) = BitConverter.ToSingle(Cx, 3448 + Index) ' one float value is made of 4 bytes of binary data
                    Zxs.lo(i, j) = BitConverter.ToSingle(Cx, 3608 + Index)
                    Zxs.hi(i, j) = BitConverter.ToSingle(Cx, 3768 + Index)
                End If

                If ACRxs.testOn = 1 Then
                    ACRxs.bias(i, j) = BitConverter.ToSingle(Cx, 3938 + Index)
                    ACRxs.std(i, j) = BitConverter.ToSingle(Cx, 4098 + Index)
                    ACRxs.dev(i, j) = BitConverter.ToSingle(Cx, 4258 + Index)
                    ACRxs.lo(i, j) = BitConverter.ToSingle(Cx, 4418 + Index)
                    ACRxs.hi(i, j) = BitConverter.ToSingle(Cx, 4578 + Index)
                End If

                If DCRxs.testOn = 1 Then
                    DCRxs.bias(i, j) = BitConverter.ToSingle(Cx, 4748 + Index)
                    DCRxs.std(i, j) = BitConverter.ToSingle(Cx, 4908 + Index)
                    DCRxs.dev(i, j) = BitConverter.ToSingle(Cx, 5068 + Index)
                    DCRxs.lo(i, j) = BitConverter.ToSingle(Cx, 5228 + Index)
                    DCRxs.hi(i, j) = BitConverter.ToSingle(Cx, 5388 + Index)
                End If

            Next
        Next
    End Sub

    Private Sub AnzeigeKopf()

        ' Grid visibility depends on PriSet: 1 shows none of DG2, DG3, DG3A and DG4, while 4 shows
        ' DG2, DG3A and DG4 but hides DG3. Any other value leaves their visibility as it was.
        Select Case CT.PriSet
            Case 1
                DG2.Visible = False
                DG3.Visible = False
                DG3A.Visible = False
                DG4.Visible = False
            Case 2
                DG2.Visible = True
                DG3.Visible = False
                DG3A.Visible = False
                DG4.Visible = False
            Case 3
                DG2.Visible = True
                DG3.Visible = True
                DG3A.Visible = False
                DG4.Visible = False
            Case 4
                DG2.Visible = True
                DG3.Visible = False
                DG3A.Visible = True
                DG4.Visible = True
        End Select

        ' i is the grid row being written and starts at zero, while Rows.Add appends, so the
        ' writes land on the new rows only when DGLim starts empty. Rows come out grouped by j,
        ' then by test kind in the fixed order Turn, Lx, Lk, Zx, ACR, DCR, then by k.
        Dim i As Integer
        Dim j, k As Integer
        For j = 0 To CT.PriSet - 1
            For k = 0 To CT.Secset
                If Turns.testOn = 1 Then
                    ' An entry whose standard value is exactly 0 gets no row, and AnzeigeResult
                    ' applies the same test, which keeps the two walks in step. For example, with
                    ' PriSet 1, Secset 1 and Turns.std(0,1) = 0, Turns yields only the row "1|1".
                    If Turns.std(j, k) = 0 Then GoTo naechste
                    DGLim.Rows.Add()
                    ' Column 0 shows the 1-based position as "row|column", so j=0 and k=1 give
                    ' "1|2". Column 3 is left empty here and later gets the measured value from
                    ' AnzeigeResult.
                    DGLim.Item(0, i).Value = (j + 1).ToString & "|" & (k + 1).ToString
                    DGLim.Item(1, i).Value = TrPin(j, k)
                    DGLim.Item(2, i).Value = "Turn"
                    DGLim.Item(4, i).Value = Turns.std(j, k)
                    ' ImtMode 0 marks the limits as percent, and any other value shows "Abs".
                    If Turns.ImtMode = 0 Then
                        DGLim.Item(7, i).Value = "%"
                    Else
                        DGLim.Item(7, i).Value = "Abs"
                    End If
                    DGLim.Item(5, i).Value = Turns.lo(j, k)
                    DGLim.Item(6, i).Value = Turns.hi(j, k)
                    DGLim.Item(8, i).Value = Turns.dev(j, k)
                    i = i + 1
                End If
naechste:
            Next
            For k = 0 To CT.Secset
                If Lxs.testOn = 1 Then
                    If Lxs.std(j, k) = 0 Then GoTo naechstels
                    DGLim.Rows.Add()
                    DGLim.Item(0, i).Value = (j + 1).ToString & "|" & (k + 1).ToString
                    DGLim.Item(1, i).Value = TrPin(j, k)
                    DGLim.Item(2, i).Value = "Lx"
                    DGLim.Item(4, i).Value = Lxs.std(j, k)
                    If Lxs.ImtMode = 0 Then
                        DGLim.Item(7, i).Value = "%"
                    Else
                        DGLim.Item(7, i).Value = "Abs"
                    End If
                    DGLim.Item(5, i).Value = Lxs.lo(j, k)
                    DGLim.Item(6, i).Value = Lxs.hi(j, k)
                    DGLim.Item(8, i).Value = Lxs.dev(j, k)
                    i = i + 1
                End If
naechstels:
            Next
            For k = 0 To CT.Secset
                If Lks.testOn = 1 Then
                    If Lks.std(j, k) = 0 Then GoTo naechstelcs
                    DGLim.Rows.Add()
                    DGLim.Item(0, i).Value = (j + 1).ToString & "|" & (k + 1).ToString
                    DGLim.Item(1, i).Value = TrPin(j, k)
                    DGLim.Item(2, i).Value = "Lk"
                    DGLim.Item(4, i).Value = Lks.std(j, k)
                    If Lks.ImtMode = 0 Then
                        DGLim.Item(7, i).Value = "%"
                    Else
                        DGLim.Item(7, i).Value = "Abs"
                    End If
                    DGLim.Item(5, i).Value = Lks.lo(j, k)
                    DGLim.Item(6, i).Value = Lks.hi(j, k)
                    DGLim.Item(8, i).Value = Lks.dev(j, k)
                    i = i + 1
                End If
naechstelcs:
            Next
            For k = 0 To CT.Secset
                If Zxs.testOn = 1 Then
                    If Zxs.std(j, k) = 0 Then GoTo naechsteZ
                    DGLim.Rows.Add()
                    DGLim.Item(0, i).Value = (j + 1).ToString & "|" & (k + 1).ToString
                    DGLim.Item(1, i).Value = TrPin(j, k)
                    DGLim.Item(2, i).Value = "Zx"
                    DGLim.Item(4, i).Value = Zxs.std(j, k)
                    If Zxs.ImtMode = 0 Then
                        DGLim.Item(7, i).Value = "%"
                    Else
                        DGLim.Item(7, i).Value = "Abs"
                    End If
                    DGLim.Item(5, i).Value = Zxs.lo(j, k)
                    DGLim.Item(6, i).Value = Zxs.hi(j, k)
                    DGLim.Item(8, i).Value = Zxs.dev(j, k)
                    i = i + 1
                End If
naechsteZ:
            Next
            For k = 0 To CT.Secset
                If ACRxs.testOn = 1 Then
                    If ACRxs.std(j, k) = 0 Then GoTo naechsteRac
                    DGLim.Rows.Add()
                    DGLim.Item(0, i).Value = (j + 1).ToString & "|" & (k + 1).ToString
                    DGLim.Item(1, i).Value = TrPin(j, k)
                    DGLim.Item(2, i).Value = "ACR"
                    DGLim.Item(4, i).Value = ACRxs.std(j, k)
                    If ACRxs.ImtMode = 0 Then
                        DGLim.Item(7, i).Value = "%"
                    Else
                        DGLim.Item(7, i).Value = "Abs"
                    End If
                    DGLim.Item(5, i).Value = ACRxs.lo(j, k)
                    DGLim.Item(6, i).Value = ACRxs.hi(j, k)
                    DGLim.Item(8, i).Value = ACRxs.dev(j, k)
                    i = i + 1
                End If
naechsteRac:
            Next
            For k = 0 To CT.Secset
                If DCRxs.testOn = 1 Then
                    If DCRxs.std(j, k) = 0 Then GoTo naechsteDC
                    DGLim.Rows.Add()
                    DGLim.Item(0, i).Value = (j + 1).ToString & "|" & (k + 1).ToString
                    DGLim.Item(1, i).Value = TrPin(j, k)
                    DGLim.Item(2, i).Value = "DCR"
                    DGLim.Item(4, i).Value = DCRxs.std(j, k)
                    If DCRxs.ImtMode = 0 Then
                        DGLim.Item(7, i).Value = "%"
                    Else
                        DGLim.Item(7, i).Value = "Abs"
                    End If
                    DGLim.Item(5, i).Value = DCRxs.lo(j, k)
                    DGLim.Item(6, i).Value = DCRxs.hi(j, k)
                    DGLim.Item(8, i).Value = DCRxs.dev(j, k)
                    i = i + 1
                End If
naechsteDC:
            Next
        Next
    End Sub

    ''' <summary>
    ''' Writes the measured values into the grid rows that AnzeigeKopf created and records them in
    ''' Takt. It must run after AnzeigeKopf with the same CT counts, testOn flags and std arrays, or
    ''' values land on the wrong rows.
    ''' </summary>
    Private Sub AnzeigeResult()

        Dim i As Integer
        Dim j, k As Integer

        For j = 0 To CT.PriSet - 1
            For k = 0 To CT.Secset
                If Turns.testOn = 1 Then
                    ' The skip rule and loop order match AnzeigeKopf exactly, so i reaches each
                    ' row in the same sequence.
                    If Turns.std(j, k) = 0 Then GoTo naechste
                    DGLim.Item(3, i).Value = Messwerte(j, k).Turn
                    ' i is raised before Takt is used, so grid row r belongs to Takt(r + 1), and
                    ' the first entry lands in Takt(1).
                    i = i + 1
                    ' A WFaktor of 0 is replaced by 1, and nonzero values are kept.
                    If Takt(i).WFaktor = 0 Then Takt(i).WFaktor = 1
                    Takt(i).Result = Messwerte(j, k).Turn

                    Takt(i).SPass = PassTest(i)
                    ' Only the Turn entries take a polarity from PFPol, and they set no unit in
                    ' Eh.
                    Takt(i).SollPol = Messwerte(j, k).PFPol
                End If
naechste:
            Next
            For k = 0 To CT.Secset
                If Lxs.testOn = 1 Then
                    If Lxs.std(j, k) = 0 Then GoTo naechstels
                    DGLim.Item(3, i).Value = Messwerte(j, k).Lxs
                    i = i + 1
                    If Takt(i).WFaktor = 0 Then Takt(i).WFaktor = 1
                    Takt(i).Result = Messwerte(j, k).Lxs
                    ' Lx and Lk results get the unit "H"; Zx, ACR and DCR results get "Ω".
                    Takt(i).Eh = "H"
                    Takt(i).SPass = PassTest(i)
                End If
naechstels:
            Next
            For k = 0 To CT.Secset
                If Lks.testOn = 1 Then
                    If Lks.std(j, k) = 0 Then GoTo naechstelcs
                    DGLim.Item(3, i).Value = Messwerte(j, k).Lks
                    i = i + 1
                    If Takt(i).WFaktor = 0 Then Takt(i).WFaktor = 1
                    Takt(i).Result = Messwerte(j, k).Lks
                    Takt(i).Eh = "H"
                    Takt(i).SPass = PassTest(i)
                End If
naechstelcs:
            Next
            For k = 0 To CT.Secset
                If Zxs.testOn = 1 Then
                    If Zxs.std(j, k) = 0 Then GoTo naechsteZ
                    DGLim.Item(3, i).Value = Messwerte(j, k).Zxs
                    i = i + 1
                    If Takt(i).WFaktor = 0 Then Takt(i).WFaktor = 1
                    Takt(i).Result = Messwerte(j, k).Zxs
                    Takt(i).Eh = "Ω"
                    Takt(i).SPass = PassTest(i)
                End If
naechsteZ:
            Next
            For k = 0 To CT.Secset
                If ACRxs.testOn = 1 Then
                    If ACRxs.std(j, k) = 0 Then GoTo naechsteRac
                    ' ACR rows show the Rs field of Messwerte, and DCR rows show DCRs.
                    DGLim.Item(3, i).Value = Messwerte(j, k).Rs
                    i = i + 1
                    If Takt(i).WFaktor = 0 Then Takt(i).WFaktor = 1
                    Takt(i).Result = Messwerte(j, k).Rs
                    Takt(i).Eh = "Ω"
                    Takt(i).SPass = PassTest(i)
                End If
naechsteRac:
            Next
            For k = 0 To CT.Secset
                If DCRxs.testOn = 1 Then
                    If DCRxs.std(j, k) = 0 Then GoTo naechsteDC
                    DGLim.Item(3, i).Value = Messwerte(j, k).DCRs
                    i = i + 1
                    If Takt(i).WFaktor = 0 Then Takt(i).WFaktor = 1
                    Takt(i).Result = Messwerte(j, k).DCRs
                    Takt(i).Eh = "Ω"
                    Takt(i).SPass = PassTest(i)
                End If
naechsteDC:
            Next
        Next

    End Sub

    ''' <summary>
    ''' Judges one Takt entry by comparing its Result with MinLimit and MaxLimit, which must already
    ''' be set. It writes PassFail and returns "PASS" or "FAIL".
    ''' </summary>
    Private Function PassTest(ByVal TaktNr As Integer) As String
        Dim RT As String = "FAIL"
        Takt(TaktNr).PassFail = 0
        ' Both limits at 0 means no limit, so the entry passes whatever its result.
        If Takt(TaktNr).MinLimit = 0 And Takt(TaktNr).MaxLimit = 0 Then
            RT = "PASS"
            Takt(TaktNr).PassFail = True
        Else
            ' Both bounds are strict: with MinLimit 9 and MaxLimit 11, a result of 10.5 passes,
            ' while 9 or 11 fails. A MinLimit above MaxLimit can never pass.
            If Takt(TaktNr).Result > Takt(TaktNr).MinLimit Then
                If Takt(TaktNr).Result < Takt(TaktNr).MaxLimit Then
                    RT = "PASS"
                    Takt(TaktNr).PassFail = True
                End If
            End If
        End If
        Return RT
    End Function

    ''' <summary>
    ''' On Enter, rewrites Fixture.txt in Folder with the typed text first and then every list item,
    ''' separated by vbCr. The file is overwritten, not appended.
    ''' </summary>
    Private Sub CBFixture_KeyDown(sender As Object, e As KeyEventArgs) Handles CBFixture.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim msg As String
            msg = sender.text & vbCr
            Dim c As Integer = CBFixture.Items.Count - 1
            For i = 0 To c
                ' The typed text is written even if it is already an item, and the combo box's own
                ' item list is not changed here.
                msg += CBFixture.Items.Item(i) & vbCr
            Next
            ' Drops the final vbCr, so with an empty list the file holds just the typed text.
            msg = msg.Substring(0, msg.Length - 1)
            My.Computer.FileSystem.WriteAllText(Folder & "\Fixture.txt", msg, False)
        End If
    End Sub

    ''' <summary>
    ''' Uses the same scheme as the fixture box, written to Operator.txt.
    ''' </summary>
    Private Sub CBOper_KeyDown(sender As Object, e As KeyEventArgs) Handles CBOper.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim msg As String
            msg = sender.text & vbCr
            Dim c As Integer = CBOper.Items.Count - 1
            For i = 0 To c
                msg += CBOper.Items.Item(i) & vbCr
            Next
            msg = msg.Substring(0, msg.Length - 1)
            My.Computer.FileSystem.WriteAllText(Folder & "\Operator.txt", msg, False)
        End If
    End Sub

    ''' <summary>
    ''' Uses the same scheme as the fixture box, written to batch.txt.
    ''' </summary>
    Private Sub CBBatch_KeyDown(sender As Object, e As KeyEventArgs) Handles CBBatch.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim msg As String
            msg = sender.text & vbCr
            Dim c As Integer = CBBatch.Items.Count - 1
            For i = 0 To c
                msg += CBBatch.Items.Item(i) & vbCr
            Next
            msg = msg.Substring(0, msg.Length - 1)
            My.Computer.FileSystem.WriteAllText(Folder & "\batch.txt", msg, False)
        End If
    End Sub

    Private Sub CBOper_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBOper.SelectedIndexChanged
        ' The selection is saved only once geladen is True; changes made while it is False are not
        ' stored in My.Settings.
        If geladen = True Then
            My.Settings.LastPrüfer = CBOper.Text
            My.Settings.Save()
        End If
    End Sub

    Private Sub CBFixture_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBFixture.SelectedIndexChanged
        If geladen = True Then
            My.Settings.LastFixture = CBFixture.Text
            My.Settings.Save()
        End If
    End Sub

    Private Sub CBBatch_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBBatch.SelectedIndexChanged
        If geladen = True Then
            My.Settings.LastAuftrag = CBBatch.Text
            My.Settings.Save()
        End If
    End Sub

    Private Sub SettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SettingsToolStripMenuItem.Click

        FREinstell.ShowDialog()

    End Sub

    ''' <summary>
    ''' Prints one protocol page on the default printer: the handler added here draws it when Print
    ''' raises PrintPage.
    ''' </summary>
    Private Sub Drucken()

        Dim printDoc As New Drawing.Printing.PrintDocument
        AddHandler printDoc.PrintPage, AddressOf printDoc_PrintPage

        ' The last saved operator, batch and fixture are copied into g.Benutzer, g.Batch and
        ' g.Fixture before printing. Only the operator value has line feeds removed.
        g.Benutzer = My.Settings.LastPrüfer
        g.Batch = My.Settings.LastAuftrag
        g.Fixture = My.Settings.LastFixture
        g.Benutzer = g.Benutzer.Replace(Chr(10), "")

        printDoc.Print()
    End Sub

    ''' <summary>
    ''' Draws in millimetres: Lesmaske draws the file named after g.PartID with extension .MK3 under
    ''' A.MK3Path, then the results are printed. HasMorePages False limits the job to one page.
    ''' Through its Handles clause this handler also serves PrintDocument1.
    ''' </summary>
    Private Sub printDoc_PrintPage(ByVal sender As Object, ByVal e As Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        e.Graphics.PageUnit = GraphicsUnit.Millimeter
        Dim MaskenName As String
        MaskenName = A.MK3Path & "\" & g.PartID & ".MK3"
        Lesmaske(MaskenName, e)
        ErgebnisseDrucken(e)
        e.HasMorePages = False
    End Sub

    Private Sub ErgebnisseDrucken(e As System.Drawing.Printing.PrintPageEventArgs)

    End Sub

    Private Sub TSMDatabase_Click(sender As Object, e As EventArgs) Handles TSMDatabase.Click

        FRVerbindung.ShowDialog()

    End Sub

    ''' <summary>
    ''' Sends the byte 0xAA, the command text "Mmem:store:trs 2" and a line feed (0x0A) over
    ''' SerialPort1, waits one second, then reads the file E:2.trs and writes its content to the
    ''' port. Any exception is shown in a message box.
    ''' </summary>
    Private Sub Filelistelesen()
        Dim len As Integer = 0
        Dim ByteWrite(0) As Byte
        Dim ByteRead(27564) As Byte
        Dim s(2048)

        Try
            ByteWrite(0) = &HAA

            SerialPort1.Write(ByteWrite, 0, 1)
            SerialPort1.Write("Mmem:store:trs 2")

            ByteWrite(0) = &HA
            SerialPort1.Write(ByteWrite, 0, 1)

            ' This fixed pause is the only wait between the command and opening the file; no reply
            ' from the port is read.
            Threading.Thread.Sleep(1000)

            Dim br As System.IO.BinaryReader = New BinaryReader(File.Open("E:2.trs", FileMode.Open))
            Dim ms As Stream = New MemoryStream(ByteRead)
            Dim reader As BinaryReader = New BinaryReader(ms)
            ' The whole 27564-byte block is sent whatever count Read returns, so if the file is
            ' shorter, the tail of ByteRead stays zero.
            len = br.Read(ByteRead, 0, 27564)
            SerialPort1.Write(ByteRead, 0, 27564)
            br.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs)

        Filelistelesen()


    End Sub

    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs)
        Dim tmp As String
        ' Queries the display page through Abfragen first, then sends the load command for file 3
        ' through Schreiben.
        tmp = Abfragen("Disp:Page ?")
        Schreiben("MMEM:LOAD:TRS 3")

    End Sub

    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs)
        Schreiben("MMEM:FILE:TRS")
        Dim test(27564) As Byte
        ' Read may return fewer than 200 bytes, and the count is not kept. The whole 27565-byte
        ' buffer is then decoded with the system default code page, so zero bytes after the reply
        ' become characters in the last comma-separated part.
        SerialPort1.Read(test, 0, 200)
        Dim decode As System.Text.Encoding
        Dim decodeS As String
        decode = System.Text.Encoding.Default
        decodeS = decode.GetString(test)
        Dim dsplit As String()
        dsplit = decodeS.Split(",")

    End Sub


    Private Sub TSBEnglisch_Click(sender As Object, e As EventArgs) Handles TSBEnglisch.Click

        ' The language is saved before Application.Restart, so the new process starts with it;
        ' LadeAusgewählteSprache runs in the current process first.
        My.Settings.Sprache = "en-GB"
        My.Settings.Save()
        LadeAusgewählteSprache()
        Application.Restart()

    End Sub

    Private Sub TSBDeutsch_Click(sender As Object, e As EventArgs) Handles TSBDeutsch.Click

        My.Settings.Sprache = "de-DE"
        My.Settings.Save()
        LadeAusgewählteSprache()
        Application.Restart()

    End Sub

    Private Sub TSBAutosave_Click(sender As Object, e As EventArgs) Handles TSBAutosave.Click


    End Sub

    Private Sub TSBProtokoll_Click(sender As Object, e As EventArgs) Handles TSBProtokoll.Click

        Drucken()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Resets the total, fail and pass counters and all their labels to zero, including the two
        ' percentage labels.
        Anzahl = 0
        AFail = 0
        APass = 0
        LBAnz.Text = "0"
        LBAnzFail.Text = "0"
        LBAnzPass.Text = "0"
        LBAnzPassP.Text = "0%"
        LBAnzFailP.Text = "0%"

    End Sub

    Private Sub TBSerial_TextChanged(sender As Object, e As EventArgs) Handles TBSerial.TextChanged

    End Sub


End Class
