' Reads and writes single INI file entries through the kernel32 private-profile functions;
' GetStringIni returns the stored text or the given default, and WriteStringIni passes its
' arguments straight through.
Imports System.Runtime.InteropServices
Imports System.Text




Module inidatei


    <DllImport("kernel32", EntryPoint:="GetPrivateProfileString")>
    Public Function GetPrivateProfileString(ByVal section As String, ByVal key As String, _
          ByVal def As String, ByVal retVal As StringBuilder, ByVal size As Integer, ByVal filePath As String) As Integer
    End Function

    <DllImport("kernel32", EntryPoint:="WritePrivateProfileString")>
    Public Function WritePrivateProfileString(ByVal section As String, ByVal key As String, _
        ByVal val As String, ByVal filePath As String) As Long
    End Function


    Sub WriteStringIni(Section As String, Key As String, Value As String, inidatei As String)
        Dim result As Long = WritePrivateProfileString(Section, Key, Value, inidatei)
    End Sub


    Public Function GetStringIni(Section As String, Key As String, deflt As String, slen As Integer, inidatei As String) As String
        ' Capacity and the size passed below are both slen, so longer stored values come back
        ' truncated to slen minus one characters.
        Dim returnvalue As New StringBuilder(slen)
        Dim i As Integer
        i = GetPrivateProfileString(Section, Key, deflt, returnvalue, slen, inidatei)
        Return returnvalue.ToString()
    End Function



End Module
