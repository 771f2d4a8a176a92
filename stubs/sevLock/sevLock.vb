''' <summary>
''' Stand-in for the licence lock sevSoft.sevLock that frmRegister and the start use. It keeps the
''' user data in a file and refuses every key: nothing here can register the program.
''' </summary>
Namespace sevSoft
    Public Class sevLock
        Public Enum sevLockUserData
            dbUserr_Name
            dbUserr_Company
            dbUserr_Address
            dbUserr_Postalcode
            dbUserr_City
            dbUserr_SN
            dbUserr_ID
        End Enum

        Private ReadOnly Datei As String
        Private Daten(sevLockUserData.dbUserr_ID) As String

        Public Property UserDataLen As Integer

        Public Sub New(AppKey As String)
            Datei = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "sevLock", "userdata.txt")
        End Sub

        Public Property UserData(Feld As sevLockUserData) As String
            Get
                Return If(Daten(Feld), "")
            End Get
            Set(value As String)
                Daten(Feld) = value
            End Set
        End Property

        ''' <summary>
        ''' No key is valid.
        ''' </summary>
        Public Function IsValidKey(Key As String) As Boolean
            Return False
        End Function

        Public Sub SaveUserData()
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(Datei))
            IO.File.WriteAllLines(Datei, Daten.Select(Function(d) If(d, "")))
        End Sub

        Public Sub ReadUserData()
            Daten = New String(sevLockUserData.dbUserr_ID) {}
            If IO.File.Exists(Datei) Then
                Dim Zeilen() As String = IO.File.ReadAllLines(Datei)
                Array.Copy(Zeilen, Daten, Math.Min(Zeilen.Length, Daten.Length))
            End If
        End Sub
    End Class
End Namespace
