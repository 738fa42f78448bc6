' Stands in for System.Data.OleDb's local transaction over SQLite: one SQLite transaction on the
' file's shared connection. As with OleDb, while it is pending every command of its connection must
' name it.

Namespace System.Data.OleDb

    Public NotInheritable Class OleDbTransaction
        Inherits DbTransaction

        Private ReadOnly _connection As OleDbConnection
        Private _sqlite As SqliteTransaction

        Friend Sub New(connection As OleDbConnection)
            _connection = connection
            _sqlite = connection.Sqlite.BeginTransaction()
            connection.Pending = Me
        End Sub

        ''' <summary>The connection, or Nothing once committed or rolled back.</summary>
        Public Shadows ReadOnly Property Connection As OleDbConnection
            Get
                Return If(_sqlite Is Nothing, Nothing, _connection)
            End Get
        End Property

        Protected Overrides ReadOnly Property DbConnection As DbConnection
            Get
                Return Connection
            End Get
        End Property

        Public Overrides ReadOnly Property IsolationLevel As IsolationLevel
            Get
                Return IsolationLevel.ReadCommitted
            End Get
        End Property

        Public Overrides Sub Commit()
            Finish().Commit()
        End Sub

        Public Overrides Sub Rollback()
            Finish().Rollback()
        End Sub

        Private Function Finish() As SqliteTransaction
            If _sqlite Is Nothing Then Throw New InvalidOperationException("This OleDbTransaction has completed; it is no longer usable.")
            Dim tx = _sqlite
            _sqlite = Nothing
            _connection.Pending = Nothing
            Return tx
        End Function
    End Class

End Namespace
