' Stand-in for System.Data.OleDb's OleDbConnection (Jet 4.0). Mono's System.Data.OleDb can't be
' used, so the program's Jet databases are SQLite files reached through Mono.Data.Sqlite; see
' JetDatabase below for where they are kept and how they are created.
Imports Mono.Data.Sqlite
Imports System.Collections.Generic
Imports System.Data.Common
Imports System.IO
Imports System.Linq

Namespace Global.System.Data.OleDb

    ''' <summary>A connection to the Jet database named by the Data Source of the connection string.</summary>
    Public NotInheritable Class OleDbConnection
        Inherits DbConnection

        Private _connectionString As String = ""
        Private _sqlite As SqliteConnection
        Private _database As JetDatabase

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
                If _sqlite IsNot Nothing Then Throw New InvalidOperationException("The connection is open.")
                _connectionString = If(value, "")
            End Set
        End Property

        ''' <summary>The Data Source part of the connection string, as the program wrote it.</summary>
        Public Overrides ReadOnly Property DataSource As String
            Get
                Dim builder As New DbConnectionStringBuilder()
                builder.ConnectionString = _connectionString
                Dim value As Object = Nothing
                If builder.TryGetValue("Data Source", value) Then Return CStr(value)
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                Return "04.00.0000"
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return If(_sqlite Is Nothing, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property

        Public Overrides Sub Open()
            If _sqlite IsNot Nothing Then
                Throw New InvalidOperationException("The connection was not closed. The connection's current state is open.")
            End If
            _database = JetDatabase.Find(DataSource)
            _sqlite = _database.Connect()
            OnStateChange(New StateChangeEventArgs(ConnectionState.Closed, ConnectionState.Open))
        End Sub

        Public Overrides Sub Close()
            If _sqlite Is Nothing Then Return
            _sqlite.Dispose()
            _sqlite = Nothing
            OnStateChange(New StateChangeEventArgs(ConnectionState.Open, ConnectionState.Closed))
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Public Shadows Function CreateCommand() As OleDbCommand
            Return New OleDbCommand("", Me)
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return CreateCommand()
        End Function

        Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As DbTransaction
            Throw New NotSupportedException()
        End Function

        Public Overrides Sub ChangeDatabase(databaseName As String)
            Throw New NotSupportedException()
        End Sub

        ''' <summary>The open SQLite connection; throws as OleDb does when the connection is closed.</summary>
        Friend ReadOnly Property Sqlite As SqliteConnection
            Get
                If _sqlite Is Nothing Then
                    Throw New InvalidOperationException("ExecuteReader requires an open and available Connection. The connection's current state is closed.")
                End If
                Return _sqlite
            End Get
        End Property

        Friend ReadOnly Property Jet As JetSql
            Get
                Return _database.Sql
            End Get
        End Property
    End Class

    ''' <summary>
    ''' The SQLite file standing for one Jet .mdb. The file is chosen by the .mdb's file name, the
    ''' folder being ignored (the program's paths carry typos): …_H27FYTrial.mdb, …_H274FY.mdb and
    ''' …_H27FYDB.mdb are the main database, …サービスコード_H27FYRev.mdb the service-code one. It is
    ''' kept where MONO_IOMAP puts C:\介護給付費請求業務体験版\&lt;name&gt;, that is
    ''' ./C:/介護給付費請求業務体験版/&lt;name&gt; under the current directory, so a run keeps its data in
    ''' the folder it started from. A missing file is created from the SQL script of the same name
    ''' (&lt;name&gt;.sql): an embedded resource of this assembly whose name ends with it (VALLATO.&lt;name&gt;.sql),
    ''' else the file beside the executable or in its Database folder.
    ''' </summary>
    Friend NotInheritable Class JetDatabase

        Private Const Folder As String = "介護給付費請求業務体験版"
        Private Const Main As String = "介護給付費請求業務_H27FYTrial.mdb"
        Private Const ServiceCodes As String = "介護給付費単位数等サービスコード_H27FYRev.mdb"
        Private Shared ReadOnly Known As New Dictionary(Of String, JetDatabase)(StringComparer.Ordinal)

        Friend ReadOnly Path As String
        Private _sql As JetSql

        Private Sub New(path As String)
            Me.Path = path
        End Sub

        ''' <summary>The database a Data Source names, its file created when missing.</summary>
        Friend Shared Function Find(dataSource As String) As JetDatabase
            Dim name As String = FileName(dataSource)
            Dim path As String = IO.Path.Combine(Environment.CurrentDirectory, "C:", Folder, name)
            SyncLock Known
                Dim database As JetDatabase = Nothing
                If Not Known.TryGetValue(path, database) Then
                    database = New JetDatabase(path)
                    Known.Add(path, database)
                End If
                If Not File.Exists(path) Then database.Create(name)
                Return database
            End SyncLock
        End Function

        Private Shared Function FileName(dataSource As String) As String
            Dim name As String = dataSource.Substring(dataSource.LastIndexOfAny({"\"c, "/"c, ":"c}) + 1).Trim()
            If name.EndsWith("サービスコード_H27FYRev.mdb", StringComparison.OrdinalIgnoreCase) Then Return ServiceCodes
            For Each suffix As String In {"_H27FYTrial.mdb", "_H274FY.mdb", "_H27FYDB.mdb"}
                If name.EndsWith(suffix, StringComparison.OrdinalIgnoreCase) Then Return Main
            Next
            Return name
        End Function

        ''' <summary>Opens a new SQLite connection to the file, with the Jet functions registered.</summary>
        Friend Function Connect() As SqliteConnection
            JetFunctions.Register()
            Dim connection As New SqliteConnection("Data Source=" & Path & ";Version=3;Default Timeout=30")
            connection.Open()
            Return connection
        End Function

        ''' <summary>The SQL rewriter, which knows this database's table and column names.</summary>
        Friend ReadOnly Property Sql As JetSql
            Get
                SyncLock Known
                    If _sql Is Nothing Then
                        Using connection As SqliteConnection = Connect()
                            _sql = New JetSql(connection)
                        End Using
                    End If
                    Return _sql
                End SyncLock
            End Get
        End Property

        Private Sub Create(name As String)
            Dim script As String = ReadScript(IO.Path.ChangeExtension(name, ".sql"))
            If script Is Nothing Then Throw New FileNotFoundException("Could not find file '" & Path & "'.", Path)
            ' A Jet Yes/No column never holds Null: a row that leaves it out, or writes Null, has No.
            script = Text.RegularExpressions.Regex.Replace(script, "(?m)^([ \t]*\[[^\]]+\] BIT)(,?)[ \t]*$", "$1 NOT NULL ON CONFLICT REPLACE DEFAULT 0$2")
            Directory.CreateDirectory(IO.Path.GetDirectoryName(Path))
            Dim building As String = Path & ".new"
            If File.Exists(building) Then File.Delete(building)
            Using connection As New SqliteConnection("Data Source=" & building & ";Version=3")
                connection.Open()
                Using command As SqliteCommand = connection.CreateCommand()
                    Using transaction As SqliteTransaction = connection.BeginTransaction()
                        command.Transaction = transaction
                        command.CommandText = script
                        command.ExecuteNonQuery()
                        transaction.Commit()
                    End Using
                End Using
            End Using
            File.Move(building, Path)
            _sql = Nothing
        End Sub

        Private Shared Function ReadScript(scriptName As String) As String
            Dim assembly As Reflection.Assembly = GetType(JetDatabase).Assembly
            For Each resource As String In assembly.GetManifestResourceNames()
                If resource = scriptName OrElse resource.EndsWith("." & scriptName, StringComparison.Ordinal) Then
                    Using reader As New StreamReader(assembly.GetManifestResourceStream(resource), Text.Encoding.UTF8)
                        Return reader.ReadToEnd()
                    End Using
                End If
            Next
            Dim folder As String = AppDomain.CurrentDomain.BaseDirectory
            For Each candidate As String In {IO.Path.Combine(folder, scriptName), IO.Path.Combine(folder, "Database", scriptName)}
                If File.Exists(candidate) Then Return File.ReadAllText(candidate, Text.Encoding.UTF8)
            Next
            Return Nothing
        End Function
    End Class

End Namespace
