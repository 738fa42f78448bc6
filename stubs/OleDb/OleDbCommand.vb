' Stands in for System.Data.OleDb over SQLite (Mono.Data.Sqlite): the command, its parameters and
' OleDbType. The text is rewritten from T-SQL (see TSql.vb); ? binds the parameters by position, as
' OleDb does, whatever their names.

Namespace System.Data.OleDb

    Public NotInheritable Class OleDbCommand
        Inherits DbCommand

        Private _connection As OleDbConnection
        Private ReadOnly _parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(cmdText As String)
            CommandText = cmdText
        End Sub

        Public Sub New(cmdText As String, connection As OleDbConnection)
            CommandText = cmdText
            _connection = connection
        End Sub

        Public Sub New(cmdText As String, connection As OleDbConnection, transaction As OleDbTransaction)
            Me.New(cmdText, connection)
            DbTransaction = transaction
        End Sub

        Public Overrides Property CommandText As String = ""
        ''' <summary>
        ''' CommandTimeout is stored but never passed to SQLite, unlike .NET, which hands it to the
        ''' provider.
        ''' </summary>
        Public Overrides Property CommandTimeout As Integer = 30
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean
        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.Both

        Public Shadows Property Connection As OleDbConnection
            Get
                Return _connection
            End Get
            Set(value As OleDbConnection)
                _connection = value
            End Set
        End Property

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return _connection
            End Get
            Set(value As DbConnection)
                _connection = DirectCast(value, OleDbConnection)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Protected Overrides Property DbTransaction As DbTransaction

        Public Shadows Function CreateParameter() As OleDbParameter
            Return New OleDbParameter()
        End Function

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return CreateParameter()
        End Function

        ''' <summary>The SQLite command: rewritten text, parameters in order without names.</summary>
        Private Function ToSqlite() As SqliteCommand
            If _connection Is Nothing OrElse _connection.State <> ConnectionState.Open Then
                Throw New InvalidOperationException("ExecuteReader requires an open connection.")
            End If
            If _connection.Pending IsNot Nothing AndAlso DbTransaction IsNot _connection.Pending Then
                Throw New InvalidOperationException("The command has no transaction while its connection is in a pending local transaction.")
            End If
            Dim others As New HashSet(Of String)
            Dim args As New List(Of String), taken As New List(Of Integer)
            Dim sql = TSql.Rewrite(CommandText, _connection.Catalog, others, args, taken)
            For Each other In others
                _connection.Attach(other)
            Next
            Dim cmd As New SqliteCommand(sql, _connection.Sqlite)
            Dim argCmd = If(args.Count > 0, New SqliteCommand("SELECT " & String.Join(",", args), _connection.Sqlite), Nothing)
            For k = 0 To _parameters.Count - 1
                Dim v = _parameters(k).Value
                If v Is Nothing Then v = DBNull.Value
                If TypeOf v Is Single OrElse TypeOf v Is Decimal Then v = Convert.ToDouble(v) ' SQLite would bind a Decimal as text
                Dim target = If(taken.Contains(k), argCmd, cmd)
                target.Parameters.Add(New SqliteParameter With {.Value = v})
            Next
            If argCmd IsNot Nothing Then
                ' A table function's arguments, held for TSQL_ARG while this statement runs
                Using r = argCmd.ExecuteReader()
                    r.Read()
                    TSql.Args = Enumerable.Range(0, r.FieldCount).Select(Function(k) r.GetValue(k)).ToArray()
                End Using
                argCmd.Dispose()
            End If
            Return cmd
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Using cmd = ToSqlite()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using cmd = ToSqlite()
                Return cmd.ExecuteScalar()
            End Using
        End Function

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return ExecuteReader(CommandBehavior.Default)
        End Function

        Public Shadows Function ExecuteReader(behavior As CommandBehavior) As OleDbDataReader
            ' Unlike .NET, where CommandBehavior.CloseConnection closes the connection when the
            ' reader is closed, this stub strips that flag, so closing the reader leaves the
            ' connection open.
            Return New OleDbDataReader(ToSqlite().ExecuteReader(behavior And Not CommandBehavior.CloseConnection))
        End Function

        Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
            Return ExecuteReader(behavior)
        End Function

        Public Function Clone() As OleDbCommand
            ' The copy gets only the text, connection, type and timeout, plus each parameter's
            ' name, value, OleDbType and Size; unlike .NET, the transaction is not copied.
            Dim copy As New OleDbCommand(CommandText, _connection) With {.CommandType = CommandType, .CommandTimeout = CommandTimeout}
            For Each p As OleDbParameter In _parameters
                copy.Parameters.Add(New OleDbParameter(p.ParameterName, p.Value) With {.OleDbType = p.OleDbType, .Size = p.Size})
            Next
            Return copy
        End Function

        ''' <summary>
        ''' Prepare does nothing in this stub, unlike .NET, where it asks the provider to prepare
        ''' the command on the data source.
        ''' </summary>
        Public Overrides Sub Prepare()
        End Sub

        ''' <summary>
        ''' Cancel does nothing in this stub, unlike .NET, where it tries to cancel the running
        ''' command.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub
    End Class

    Public Enum OleDbType
        [Integer] = 3
        [Single] = 4
        [Double] = 5
        [Date] = 7
        [Boolean] = 11
        VarChar = 200
    End Enum

    Public NotInheritable Class OleDbParameter
        Inherits DbParameter

        Public Sub New()
        End Sub

        Public Sub New(name As String, value As Object)
            ParameterName = name
            Me.Value = value
        End Sub

        Public Sub New(name As String, dataType As OleDbType, Optional size As Integer = 0)
            ParameterName = name
            OleDbType = dataType
            Me.Size = size
        End Sub

        ''' <summary>
        ''' Setting OleDbType does not change DbType here, unlike .NET, where the two stay linked.
        ''' Neither value nor Size reaches SQLite, because ToSqlite binds only Value.
        ''' </summary>
        Public Property OleDbType As OleDbType = OleDbType.VarChar
        Public Overrides Property DbType As DbType = DbType.AnsiString
        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property ParameterName As String = ""
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String = ""
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Overrides Property Value As Object

        Public Overrides Sub ResetDbType()
            DbType = DbType.AnsiString
        End Sub
    End Class

    Public NotInheritable Class OleDbParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly _items As New List(Of OleDbParameter)

        Public Overloads Function Add(value As OleDbParameter) As OleDbParameter
            _items.Add(value)
            Return value
        End Function

        Public Overloads Function Add(name As String, dataType As OleDbType) As OleDbParameter
            Return Add(New OleDbParameter(name, dataType))
        End Function

        Public Overloads Function Add(name As String, dataType As OleDbType, size As Integer) As OleDbParameter
            Return Add(New OleDbParameter(name, dataType, size))
        End Function

        Public Overloads Overrides Function Add(value As Object) As Integer
            Add(DirectCast(value, OleDbParameter))
            Return _items.Count - 1
        End Function

        Public Function AddWithValue(name As String, value As Object) As OleDbParameter
            Return Add(New OleDbParameter(name, value))
        End Function

        Default Public Shadows Property Item(index As Integer) As OleDbParameter
            Get
                Return _items(index)
            End Get
            Set(value As OleDbParameter)
                _items(index) = value
            End Set
        End Property

        Default Public Shadows Property Item(name As String) As OleDbParameter
            Get
                Dim i = IndexOf(name)
                If i < 0 Then Throw New IndexOutOfRangeException("No parameter named " & name)
                Return _items(i)
            End Get
            Set(value As OleDbParameter)
                _items(IndexOf(name)) = value
            End Set
        End Property

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property

        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return _items
            End Get
        End Property

        Public Overrides Sub AddRange(values As Array)
            For Each v In values
                Add(v)
            Next
        End Sub

        Public Overrides Sub Clear()
            _items.Clear()
        End Sub

        Public Overrides Function Contains(value As Object) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Function Contains(value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(array As Array, index As Integer)
            DirectCast(_items, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides Function GetEnumerator() As IEnumerator
            Return _items.GetEnumerator()
        End Function

        Public Overrides Function IndexOf(value As Object) As Integer
            Return _items.IndexOf(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function IndexOf(parameterName As String) As Integer
            Return _items.FindIndex(Function(p) String.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Overrides Sub Insert(index As Integer, value As Object)
            _items.Insert(index, DirectCast(value, OleDbParameter))
        End Sub

        Public Overrides Sub Remove(value As Object)
            _items.Remove(DirectCast(value, OleDbParameter))
        End Sub

        Public Overrides Sub RemoveAt(index As Integer)
            _items.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(parameterName As String)
            _items.RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overrides Function GetParameter(index As Integer) As DbParameter
            Return _items(index)
        End Function

        Protected Overrides Function GetParameter(parameterName As String) As DbParameter
            Return Item(parameterName)
        End Function

        Protected Overrides Sub SetParameter(index As Integer, value As DbParameter)
            _items(index) = DirectCast(value, OleDbParameter)
        End Sub

        Protected Overrides Sub SetParameter(parameterName As String, value As DbParameter)
            Item(parameterName) = DirectCast(value, OleDbParameter)
        End Sub
    End Class

End Namespace
