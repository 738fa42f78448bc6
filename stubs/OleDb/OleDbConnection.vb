' Stands in for System.Data.OleDb over SQLite (Mono.Data.Sqlite); Mono has no working OleDb and no
' SQL Server runs here. A SQLOLEDB Initial Catalog X is the file <x in lower case>.db in the folder
' that the environment variable DB_FOLDER names (default: "data" beside App.exe), but the IDC
' server's own dorrivio (Data Source db.example) is dorrivio_idc.db; a Jet Data Source is its own
' file. A missing file is made by running Database/<catalog>/*.sql beside App.exe in name order; a
' CREATE TABLE of a table that an earlier file made adds the columns that it lacks, and an ALTER
' TABLE ADD of a column that is there is passed over, so the parts that share a table each name
' their own columns. Data Source hosts are never dialled.
' All connections to one file share one SQLite connection; those of the files of a folder that
' DB_FOLDER no longer names are closed when a catalog of the new folder is opened.

Namespace System.Data.OleDb

    Public NotInheritable Class OleDbConnection
        Inherits DbConnection

        Private Shared ReadOnly Files As New Dictionary(Of String, SqliteConnection)(StringComparer.Ordinal)
        Private Shared ReadOnly Attached As New HashSet(Of String)(StringComparer.Ordinal)

        Private _connectionString As String = ""
        Private _state As ConnectionState = ConnectionState.Closed
        Friend Sqlite As SqliteConnection
        Private _file As String = ""
        ''' <summary>The catalog: Initial Catalog, or the Jet file's name, in lower case.</summary>
        Friend Catalog As String = ""
        ''' <summary>The transaction begun on this connection and not yet finished.</summary>
        Friend Pending As OleDbTransaction

        Shared Sub New()
            TSql.RegisterFunctions()
        End Sub

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Overrides Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(value As String)
                _connectionString = If(value, "")
            End Set
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return Catalog
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                Return _file
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                Return "SQLite"
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return _state
            End Get
        End Property

        ''' <summary>The folder of the catalog files: DB_FOLDER, else "data" beside App.exe.</summary>
        Friend Shared ReadOnly Property DataFolder As String
            Get
                Dim folder = Environment.GetEnvironmentVariable("DB_FOLDER")
                If String.IsNullOrEmpty(folder) Then folder = Path.Combine(AppFolder, "data")
                Return Path.GetFullPath(folder)
            End Get
        End Property

        Private Shared ReadOnly Property AppFolder As String
            Get
                Return AppDomain.CurrentDomain.BaseDirectory
            End Get
        End Property

        Public Overrides Sub Open()
            If _state = ConnectionState.Open Then Throw New InvalidOperationException("The connection is already open.")
            Dim b As New DbConnectionStringBuilder With {.ConnectionString = _connectionString}
            Dim file As String
            If b.ContainsKey("Initial Catalog") Then
                Catalog = CStr(b("Initial Catalog")).ToLowerInvariant()
                UseFolder(DataFolder)
                Dim name As String = Nothing
                If Not ServerCopies.TryGetValue(If(b.ContainsKey("Data Source"), CStr(b("Data Source")), "") & "|" & Catalog, name) Then name = Catalog
                file = Path.Combine(DataFolder, name & ".db")
            ElseIf b.ContainsKey("Data Source") Then
                file = Path.GetFullPath(CStr(b("Data Source")).Replace("\"c, Path.DirectorySeparatorChar))
                Catalog = Path.GetFileNameWithoutExtension(file).ToLowerInvariant()
            Else
                Throw New InvalidOperationException("No Initial Catalog or Data Source in the connection string.")
            End If
            Sqlite = OpenFile(file, Catalog)
            _file = file
            If b.ContainsKey("Initial Catalog") Then
                ' The program reads and writes one table through the connections of several catalogs
                ' (CNN, PROJECT_CNN, ...), so every catalog is attached: a table this one lacks is found there.
                For Each other In Directory.GetDirectories(Path.Combine(AppFolder, "Database"))
                    If Path.GetFileName(other).ToLowerInvariant() <> Catalog Then Attach(Path.GetFileName(other).ToLowerInvariant())
                Next
            End If
            _state = ConnectionState.Open
        End Sub

        ''' <summary>
        ''' A catalog that a second server holds apart from DB_SERVER's: the IDC server db.example has a dorrivio
        ''' of its own (CNN_IDC beside CNN), made from the same scripts. A connection attaches the other
        ''' catalogs' own files, never this copy.
        ''' </summary>
        Private Shared ReadOnly ServerCopies As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {{"db.example|dorrivio", "dorrivio_idc"}}

        ''' <summary>The folder of the catalog files open now.</summary>
        Private Shared OpenFolder As String

        ''' <summary>Closes the catalog files of the folder open before, when DB_FOLDER names another one.</summary>
        Private Shared Sub UseFolder(folder As String)
            SyncLock Files
                If folder = OpenFolder Then Return
                For Each file In Files.Keys.Where(Function(f) Path.GetDirectoryName(f) = OpenFolder).ToList()
                    Files(file).Dispose()
                    Files.Remove(file)
                    Attached.RemoveWhere(Function(k) k.StartsWith(file & "|"))
                Next
                OpenFolder = folder
            End SyncLock
        End Sub

        ''' <summary>The shared SQLite connection of a file; a missing file is made from its catalog's scripts.</summary>
        Private Shared Function OpenFile(file As String, catalog As String) As SqliteConnection
            SyncLock Files
                Dim con As SqliteConnection = Nothing
                Dim exists = IO.File.Exists(file)
                If Files.TryGetValue(file, con) AndAlso exists Then Return con
                If con IsNot Nothing Then con.Dispose()
                Files.Remove(file)
                Attached.RemoveWhere(Function(k) k.StartsWith(file & "|"))
                Directory.CreateDirectory(Path.GetDirectoryName(file))
                con = New SqliteConnection(New SqliteConnectionStringBuilder With {.DataSource = file}.ConnectionString)
                con.Open()
                ' Readers of one connection don't block writers of another that reach the file attached.
                Using wal = con.CreateCommand()
                    wal.CommandText = "PRAGMA journal_mode=WAL"
                    wal.ExecuteNonQuery()
                End Using
                If Not exists Then
                    Try
                        Dim scripts = Path.Combine(AppFolder, "Database", catalog)
                        If Directory.Exists(scripts) Then
                            Dim names = Directory.GetFiles(scripts, "*.sql")
                            Array.Sort(names, StringComparer.Ordinal)
                            Using tx = con.BeginTransaction(), cmd = con.CreateCommand()
                                For Each name In names
                                    For Each statement In TSql.Statements(IO.File.ReadAllText(name))
                                        Dim table = CreateTable.Match(statement)
                                        If table.Success AndAlso TableColumns(con, "main", table.Groups(1).Value).Count > 0 Then
                                            AddColumns(con, table.Groups(1).Value, statement.Substring(table.Length - 1))
                                        Else
                                            cmd.CommandText = statement
                                            Try
                                                cmd.ExecuteNonQuery()
                                            Catch ex As SqliteException When ex.Message.Contains("duplicate column name")
                                                ' an ALTER TABLE ADD of a column that another file already made
                                            End Try
                                        End If
                                    Next
                                Next
                                tx.Commit()
                            End Using
                        End If
                    Catch ex As Exception
                        con.Dispose()
                        IO.File.Delete(file)
                        Throw New InvalidOperationException("Creating " & file & ": " & ex.Message, ex)
                    End Try
                End If
                Files(file) = con
                Return con
            End SyncLock
        End Function

        Private Shared ReadOnly CreateTable As New Regex("^(?:\s|--[^\n]*\n)*CREATE\s+TABLE\s+(?:IF\s+NOT\s+EXISTS\s+)?\[?([^\]\s(]+)\]?\s*\(", RegexOptions.IgnoreCase)

        ''' <summary>Names and declared types of a table's columns.</summary>
        Private Shared Function TableColumns(con As SqliteConnection, schema As String, table As String) As Dictionary(Of String, String)
            Dim columns As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Using cmd = con.CreateCommand()
                cmd.CommandText = "PRAGMA " & schema & ".table_info([" & table & "])"
                Using r = cmd.ExecuteReader()
                    While r.Read()
                        columns(CStr(r("name"))) = CStr(r("type"))
                    End While
                End Using
            End Using
            Return columns
        End Function

        ''' <summary>A table that an earlier file made gets the columns of this file's definition that it lacks.</summary>
        Private Shared Sub AddColumns(con As SqliteConnection, table As String, definition As String)
            Using cmd = con.CreateCommand()
                cmd.CommandText = "CREATE TEMP TABLE [__columns] " & definition
                cmd.ExecuteNonQuery()
                Dim have = TableColumns(con, "main", table)
                For Each column In TableColumns(con, "temp", "__columns")
                    If Not have.ContainsKey(column.Key) Then
                        cmd.CommandText = "ALTER TABLE [" & table & "] ADD COLUMN [" & column.Key & "] " & column.Value
                        cmd.ExecuteNonQuery()
                    End If
                Next
                cmd.CommandText = "DROP TABLE temp.[__columns]"
                cmd.ExecuteNonQuery()
            End Using
        End Sub

        ''' <summary>Attaches another catalog that a [db].[dbo].[table] name reaches, under its own name.</summary>
        Friend Sub Attach(other As String)
            Dim key = _file & "|" & other
            SyncLock Files
                If Attached.Contains(key) Then Return
                Dim file = Path.Combine(DataFolder, other & ".db")
                OpenFile(file, other)
                Using cmd = Sqlite.CreateCommand()
                    cmd.CommandText = "ATTACH DATABASE ? AS [" & other & "]"
                    cmd.Parameters.Add(New SqliteParameter With {.Value = file})
                    cmd.ExecuteNonQuery()
                End Using
                Attached.Add(key)
            End SyncLock
        End Sub

        Public Overrides Sub Close()
            _state = ConnectionState.Closed
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            _state = ConnectionState.Closed
            MyBase.Dispose(disposing)
        End Sub

        Public Overrides Sub ChangeDatabase(databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Public Shadows Function CreateCommand() As OleDbCommand
            Return New OleDbCommand("", Me)
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return CreateCommand()
        End Function

        Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As DbTransaction
            Return New OleDbTransaction(Me)
        End Function
    End Class

End Namespace
