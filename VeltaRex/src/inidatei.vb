Module inidatei

    ''' <summary>
    ''' GetPrivateProfileString copies the value into the StringBuilder passed as retVal, writing at
    ''' most size characters including the terminating null. If the key or the file is missing, it
    ''' copies def instead.
    ''' </summary>
    Public Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileString" (ByVal section As String, ByVal key As String, ByVal def As String, ByVal retVal As Text.StringBuilder, ByVal size As Integer, ByVal filePath As String) As Integer
    Public Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileString" (ByVal section As String, ByVal key As String, ByVal val As String, ByVal filePath As String) As Long

    ''' <summary>
    ''' Writes Value under Section and Key in the INI file at path inidatei. The API's result is
    ''' kept in Result but never checked, so a failed write is not reported to the caller.
    ''' </summary>
    Public Sub WriteStringIni(ByVal Section As String, ByVal Key As String, ByVal Value As String, ByVal inidatei As String)
        Dim Result As Long
        Result = WritePrivateProfileString(Section, Key, Value, inidatei)
    End Sub

    Public Function GetStringIni(ByVal Section As String, ByVal Key As String, ByVal deflt As String, ByVal slen As Integer, ByVal inidatei As String) As String
        ' The buffer holds slen characters, and slen is passed to the API as the size it may fill.
        Dim tmp As New System.Text.StringBuilder(slen)
        Dim Result As Integer
        Result = GetPrivateProfileString(Section, Key, deflt, tmp, slen, inidatei)
        ' The character count in Result is ignored. The text returned is whatever the API left in
        ' the buffer, which is deflt when the key is absent.
        GetStringIni = tmp.ToString()
    End Function

End Module
