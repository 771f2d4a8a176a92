' Stand-in for System.Data.OleDb, which Mono does not implement (it throws
' NotImplementedException, and even its finalizer ends the process). Only the members the program
' calls. A Jet or ACE provider opens its Data Source file as an SQLite database through
' Mono.Data.Sqlite; any other provider goes to MySQL/MariaDB through MySqlConnector. As in OLE DB,
' "?" parameters are bound in the order they are added.
Imports System.Data.Common
Imports Mono.Data.Sqlite
Imports MySqlConnector

Namespace OleDbStandIn
    Public Class OleDbConnection
        Friend Innen As DbConnection
        Public Property ConnectionString As String = ""

        Public ReadOnly Property Provider As String
            Get
                Dim b As New DbConnectionStringBuilder With {.ConnectionString = ConnectionString}
                Return If(b.ContainsKey("provider"), CStr(b("provider")), "")
            End Get
        End Property

        Public ReadOnly Property State As ConnectionState
            Get
                Return If(Innen Is Nothing, ConnectionState.Closed, Innen.State)
            End Get
        End Property

        Public Sub Open()
            Innen = Verbindung(ConnectionString)
            Innen.Open()
        End Sub

        Public Sub Close()
            If Innen IsNot Nothing Then Innen.Close()
        End Sub

        ''' <summary>
        ''' On a server only the tables of the current database, as OLE DB lists them.
        ''' </summary>
        Public Function GetSchema(Sammlung As String) As DataTable
            If TypeOf Innen Is MySqlConnection Then Return Innen.GetSchema(Sammlung, {Nothing, Innen.Database})
            Return Innen.GetSchema(Sammlung)
        End Function

        ''' <summary>
        ''' Jet/ACE: SQLite on the Data Source file. Else the string less its Provider for MySqlConnector.
        ''' </summary>
        Friend Shared Function Verbindung(Text As String) As DbConnection
            Dim b As New DbConnectionStringBuilder With {.ConnectionString = Text}
            Dim Anbieter As String = If(b.ContainsKey("provider"), LCase(b("provider")), "")
            b.Remove("provider")
            If Anbieter.StartsWith("microsoft.jet") OrElse Anbieter.StartsWith("microsoft.ace") Then
                Return New SqliteConnection(New DbConnectionStringBuilder From {{"Data Source", b("data source")}}.ConnectionString)
            End If
            Return New MySqlConnection(b.ConnectionString)
        End Function
    End Class

    Public Class OleDbCommand
        Implements IDisposable
        Private ReadOnly Befehl As DbCommand
        Public ReadOnly Property Parameters As OleDbParameterCollection

        Public Sub New(Sql As String, con As OleDbConnection)
            Befehl = con.Innen.CreateCommand()
            Befehl.CommandText = Sql
            Parameters = New OleDbParameterCollection(Befehl)
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Return Befehl.ExecuteNonQuery()
        End Function

        Public Function ExecuteScalar() As Object
            Return Befehl.ExecuteScalar()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Befehl.Dispose()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Private ReadOnly Befehl As DbCommand

        Friend Sub New(b As DbCommand)
            Befehl = b
        End Sub

        ''' <summary>
        ''' The name is not handed on: the parameter binds to the next "?" of the command.
        ''' </summary>
        Public Sub AddWithValue(Name As String, Wert As Object)
            Dim p As DbParameter = Befehl.CreateParameter()
            p.Value = Wert
            Befehl.Parameters.Add(p)
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Friend ReadOnly Innen As DbDataAdapter

        Public Sub New(Sql As String, ConnectionString As String)
            Dim con As DbConnection = OleDbConnection.Verbindung(ConnectionString)
            If TypeOf con Is SqliteConnection Then
                Innen = New SqliteDataAdapter(Sql, DirectCast(con, SqliteConnection))
            Else
                Innen = New MySqlDataAdapter(Sql, DirectCast(con, MySqlConnection))
            End If
        End Sub

        Public Function Fill(ds As DataSet, Tabelle As String) As Integer
            Return Innen.Fill(ds, Tabelle)
        End Function
    End Class

    ''' <summary>
    ''' Makes the insert, update and delete commands of its adapter from the select command.
    ''' </summary>
    Public Class OleDbCommandBuilder
        Private ReadOnly Innen As DbCommandBuilder

        Public Sub New(Adapter As OleDbDataAdapter)
            If TypeOf Adapter.Innen Is SqliteDataAdapter Then
                Innen = New SqliteCommandBuilder(DirectCast(Adapter.Innen, SqliteDataAdapter))
            Else
                Innen = New MySqlCommandBuilder(DirectCast(Adapter.Innen, MySqlDataAdapter))
            End If
        End Sub
    End Class
End Namespace
