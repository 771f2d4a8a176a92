' Stand-in for the COM class ADODB.Connection, which Mono cannot activate. Only the members the
' program calls: ConnectionString, Open, Close and Execute, handed on to MySqlConnector (the
' OLE DB key Provider is dropped).
Imports System.Data.Common
Imports MySqlConnector

Namespace ADODB
    Public Class Connection
        Private Innen As MySqlConnection
        Private Text As String = ""

        ''' <summary>
        ''' While open, Initial Catalog names the current database, the one the last USE chose.
        ''' </summary>
        Public Property ConnectionString As String
            Get
                If Innen Is Nothing OrElse Innen.State <> ConnectionState.Open OrElse Innen.Database = "" Then Return Text
                Dim b As New DbConnectionStringBuilder With {.ConnectionString = Text}
                b.Remove("database")
                b("Initial Catalog") = Innen.Database
                Return b.ConnectionString
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property

        ''' <summary>
        ''' Connects anew with the connection string.
        ''' </summary>
        Public Sub Open()
            Close()
            Dim b As New DbConnectionStringBuilder With {.ConnectionString = Text}
            b.Remove("provider")
            Innen = New MySqlConnection(b.ConnectionString)
            Innen.Open()
        End Sub

        Public Sub Close()
            If Innen IsNot Nothing Then Innen.Close()
        End Sub

        Public Sub Execute(Befehl As String)
            Using c As New MySqlCommand(Befehl, Innen)
                c.ExecuteNonQuery()
            End Using
        End Sub
    End Class
End Namespace
