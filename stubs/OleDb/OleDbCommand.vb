' Stand-in for System.Data.OleDb's OleDbCommand (Jet 4.0), run on SQLite through Mono.Data.Sqlite.
' The Jet SQL is rewritten for SQLite by JetSql. Parameters bind by position to the ? markers, their
' names ignored, as Jet's do; they stay on the command when CommandText changes, and a command with
' more parameters than markers binds the first ones in order.
Imports Mono.Data.Sqlite
Imports System.Collections.Generic
Imports System.Data.Common
Imports System.Linq

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' Keeps the command's settings and parameters in fields and builds a new SQLite command for
    ''' each execution: ToSqlite rewrites the text through the connection's JetSql and binds one
    ''' value per ? marker, and ExecuteScalar reads through ExecuteReader.
    ''' </summary>
    Public NotInheritable Class OleDbCommand
        Inherits DbCommand

        Private _connection As OleDbConnection
        Private ReadOnly _parameters As New OleDbParameterCollection()
        Private _commandText As String = ""
        Private _commandType As CommandType = CommandType.Text
        Private _commandTimeout As Integer = 30
        Private _updatedRowSource As UpdateRowSource = UpdateRowSource.Both
        Private _designTimeVisible As Boolean = True

        Public Sub New()
        End Sub

        Public Sub New(cmdText As String)
            CommandText = cmdText
        End Sub

        Public Sub New(cmdText As String, connection As OleDbConnection)
            CommandText = cmdText
            _connection = connection
        End Sub

        Public Overrides Property CommandText As String
            Get
                Return _commandText
            End Get
            Set(value As String)
                _commandText = If(value, "")
            End Set
        End Property

        Public Overrides Property CommandType As CommandType
            Get
                Return _commandType
            End Get
            Set(value As CommandType)
                _commandType = value
            End Set
        End Property

        Public Overrides Property CommandTimeout As Integer
            Get
                Return _commandTimeout
            End Get
            Set(value As Integer)
                _commandTimeout = value
            End Set
        End Property

        Public Overrides Property UpdatedRowSource As UpdateRowSource
            Get
                Return _updatedRowSource
            End Get
            Set(value As UpdateRowSource)
                _updatedRowSource = value
            End Set
        End Property

        Public Overrides Property DesignTimeVisible As Boolean
            Get
                Return _designTimeVisible
            End Get
            Set(value As Boolean)
                _designTimeVisible = value
            End Set
        End Property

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
                _connection = CType(value, OleDbConnection)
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

        ''' <summary>
        ''' Transaction always reads as Nothing and setting one throws, unlike OleDb, which runs the
        ''' command in the given OleDbTransaction.
        ''' </summary>
        Protected Overrides Property DbTransaction As DbTransaction
            Get
                Return Nothing
            End Get
            Set(value As DbTransaction)
                If value IsNot Nothing Then Throw New NotSupportedException()
            End Set
        End Property

        ''' <summary>
        ''' The body is empty, so nothing is cancelled, whereas OleDb asks the provider to stop the
        ''' running command.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        Public Overrides Sub Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter()
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Using command As SqliteCommand = ToSqlite()
                Return command.ExecuteNonQuery()
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using reader As OleDbDataReader = ExecuteReader()
                If reader.Read() AndAlso reader.FieldCount > 0 Then Return reader.GetValue(0)
                Return Nothing
            End Using
        End Function

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return ExecuteReader(CommandBehavior.Default)
        End Function

        Public Shadows Function ExecuteReader(behavior As CommandBehavior) As OleDbDataReader
            Dim command As SqliteCommand = ToSqlite()
            Try
                Return New OleDbDataReader(command, command.ExecuteReader(behavior And Not CommandBehavior.CloseConnection),
                                           If((behavior And CommandBehavior.CloseConnection) <> 0, _connection, Nothing))
            Catch
                command.Dispose()
                Throw
            End Try
        End Function

        Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
            Return ExecuteReader(behavior)
        End Function

        ''' <summary>The SQLite command for the rewritten text, with the parameters bound in order.</summary>
        Private Function ToSqlite() As SqliteCommand
            If _connection Is Nothing Then Throw New InvalidOperationException("Connection property has not been initialized.")
            ' Only CommandType.Text runs here; OleDb also takes StoredProcedure and TableDirect.
            If _commandType <> CommandType.Text Then Throw New NotSupportedException("CommandType " & _commandType.ToString())
            Dim markers As Integer
            Dim sql As String = _connection.Jet.Rewrite(_commandText, markers)
            If markers > _parameters.Count Then Throw New InvalidOperationException("No value given for one or more required parameters.")
            Dim command As SqliteCommand = _connection.Sqlite.CreateCommand()
            command.CommandText = sql
            command.CommandTimeout = _commandTimeout
            For index As Integer = 0 To markers - 1
                command.Parameters.Add(New SqliteParameter() With {.Value = _parameters(index).BoundValue()})
            Next
            Return command
        End Function
    End Class

End Namespace
