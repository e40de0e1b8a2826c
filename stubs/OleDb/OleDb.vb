' Stand-in for OLE DB and the Access database engine, which Mono lacks: the members that AddCar calls,
' handed on to SQLite through Mono.Data.Sqlite with the same connection string.
Imports Mono.Data.Sqlite

Namespace System.Data.OleDb
    Public Class OleDbConnection
        Friend ReadOnly Inner As SqliteConnection

        Public Sub New(connectionString As String)
            Inner = New SqliteConnection(connectionString)
        End Sub

        Public Sub Open()
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub
    End Class

    Public Class OleDbCommand
        Public ReadOnly Parameters As OleDbParameterCollection
        Private ReadOnly Inner As SqliteCommand

        Public Sub New(sql As String, connection As OleDbConnection)
            Inner = New SqliteCommand(sql, connection.Inner)
            Parameters = New OleDbParameterCollection(Inner)
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Return Inner.ExecuteNonQuery()
        End Function
    End Class

    Public Class OleDbParameterCollection
        Private ReadOnly Command As SqliteCommand

        Friend Sub New(command As SqliteCommand)
            Me.Command = command
        End Sub

        Public Sub AddWithValue(name As String, value As Object)
            Command.Parameters.AddWithValue(name, value)
        End Sub
    End Class
End Namespace
