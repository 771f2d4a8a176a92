' Sets the thread's UI culture and keeps a key table filled from semicolon-separated lines, each
' giving a key, a German text and a second text chosen by the Sprache setting.
Imports System.Globalization
Imports System.Threading

Module MSprache
    ''' <summary>
    ''' Columns line up with sl indices; only rows 1 and 2 are filled.
    ''' </summary>
    Public sp(2, 400) As String
    Public sl(400) As String

    Sub LadeSprache()
        Try
            Dim culture = New CultureInfo("de")
            System.Threading.Thread.CurrentThread.CurrentUICulture = culture
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Sub LadeAusgewählteSprache()
        Dim culture = New CultureInfo(My.Settings.Sprache)
        System.Threading.Thread.CurrentThread.CurrentUICulture = culture
    End Sub
    Sub SprachTxt(txt As String)
        ' Splitting on CR alone leaves an LF at the start of each following line, which Trim then
        ' removes from the key.
        Dim flds() As String = txt.Split(CChar(vbCr))
        Try
            ' More than 401 lines overflows the arrays; the exception is caught, and the entries
            ' loaded up to that point remain.
            For x = 0 To flds.Length - 1
                Dim felder() As String = flds(x).Split(";"c)
                ' Shorter lines leave their slot empty, so slot x still matches line x.
                If (felder.Length >= 3) Then
                    sl(x) = felder(0).Trim
                    sp(1, x) = felder(1).Trim
                    sp(2, x) = felder(2).Trim
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Public Function GetLingu(t As String) As String
        ' Duplicate keys resolve to the first match; an unknown key comes back unchanged.
        Dim i As Integer = Array.IndexOf(sl, t, 0)
        If i < 0 Then
            Return t
        End If
        ' Any other value, even "de", selects the second text.
        If My.Settings.Sprache = "de-DE" Then
            Return sp(1, i)
        Else
            Return sp(2, i)
        End If
    End Function

    Public Function MyRes(Schluessel As String) As String
        Dim i As Integer = Array.IndexOf(sl, Schluessel, 0)
        If i < 0 Then
            Return Schluessel
        End If
        ' German when the setting is "de-DE", as in GetLingu.
        If My.Settings.Sprache = "de-DE" Then
            Return sp(1, i)
        Else
            Return sp(2, i)
        End If
    End Function

End Module
