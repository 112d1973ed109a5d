' Stand-in for System.Data.OleDb's OleDbDataReader (Jet 4.0), reading a Mono.Data.Sqlite reader.
' Values come back as Jet gives them: a Date column holding a date written as text (yyyy/MM/dd, as
' the program writes them into its SQL) reads as a Date, and so does an expression whose value is
' a date made by the Jet functions (SQLite hands those back as yyyy-MM-dd HH:mm:ss text).
Imports Mono.Data.Sqlite
Imports System.Collections.Generic
Imports System.Data.Common
Imports System.Globalization
Imports System.Linq
Imports System.Text.RegularExpressions

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbDataReader
        Inherits DbDataReader

        Private Shared ReadOnly IsoDate As New Regex("^\d{4}-\d{2}-\d{2} \d{2}:\d{2}:\d{2}(\.\d+)?$")

        Private ReadOnly _command As SqliteCommand
        Private ReadOnly _reader As SqliteDataReader
        Private ReadOnly _closeConnection As OleDbConnection
        Private _dateColumns As Boolean()
        ' The result's column names as Jet gives them (see LookAhead).
        Private _names As String()
        ' A first row read ahead (to see what the expression columns hold) that Read has yet to give.
        Private _pending As Boolean
        Private _closed As Boolean

        Friend Sub New(command As SqliteCommand, reader As SqliteDataReader, closeConnection As OleDbConnection)
            _command = command
            _reader = reader
            _closeConnection = closeConnection
            LookAhead()
        End Sub

        Private Sub LookAhead()
            _pending = False
            _dateColumns = New Boolean(Math.Max(_reader.FieldCount, 0)) {}
            ' SQLite names a column of a grouped SELECT "サービスコード:1"; Jet names it by its field,
            ' as the program reads it, where no other column has that name.
            Dim raw = Enumerable.Range(0, Math.Max(_reader.FieldCount, 0)).Select(Function(i) _reader.GetName(i)).ToArray()
            Dim bare = Function(name As String) Regex.Replace(name, ":\d+$", "")
            _names = raw.Select(Function(name) If(raw.Contains(bare(name)), name, bare(name))).ToArray()
            Dim untyped As New List(Of Integer)()
            For index As Integer = 0 To _reader.FieldCount - 1
                If String.IsNullOrEmpty(_reader.GetDataTypeName(index)) Then untyped.Add(index)
            Next
            If untyped.Count = 0 OrElse Not _reader.Read() Then Return
            _pending = True
            For Each index As Integer In untyped
                Dim value As String = TryCast(_reader.GetValue(index), String)
                _dateColumns(index) = value IsNot Nothing AndAlso IsoDate.IsMatch(value)
            Next
        End Sub

        Public Overrides Function Read() As Boolean
            If _pending Then
                _pending = False
                Return True
            End If
            Return _reader.Read()
        End Function

        Public Overrides Function NextResult() As Boolean
            If Not _reader.NextResult() Then Return False
            LookAhead()
            Return True
        End Function

        Public Overrides Function GetValue(ordinal As Integer) As Object
            Dim value As Object
            Try
                value = _reader.GetValue(ordinal)
            Catch ex As FormatException
                ' A Date column holding text that isn't ISO, e.g. 2015/04/01.
                Dim text As String = _reader.GetString(ordinal)
                If text.Trim() = "" Then Return DBNull.Value
                Return DateTime.Parse(text, CultureInfo.InvariantCulture)
            End Try
            If _dateColumns(ordinal) AndAlso TypeOf value Is String Then
                Return DateTime.Parse(CStr(value), CultureInfo.InvariantCulture)
            End If
            Return value
        End Function

        Public Overrides Function GetValues(values As Object()) As Integer
            Dim count As Integer = Math.Min(values.Length, FieldCount)
            For index As Integer = 0 To count - 1
                values(index) = GetValue(index)
            Next
            Return count
        End Function

        Default Public Overrides ReadOnly Property Item(ordinal As Integer) As Object
            Get
                Return GetValue(ordinal)
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(name As String) As Object
            Get
                Return GetValue(GetOrdinal(name))
            End Get
        End Property

        Public Overrides Function GetFieldType(ordinal As Integer) As Type
            If _dateColumns(ordinal) Then Return GetType(DateTime)
            Return _reader.GetFieldType(ordinal)
        End Function

        Public Overrides Function GetName(ordinal As Integer) As String
            Return _names(ordinal)
        End Function

        Public Overrides Function GetOrdinal(name As String) As Integer
            Dim index = Array.FindIndex(_names, Function(n) String.Equals(n, name, StringComparison.OrdinalIgnoreCase))
            Return If(index >= 0, index, _reader.GetOrdinal(name))
        End Function

        ''' <summary>
        ''' Gives SQLite's declared column type, which is empty for an expression column; the real
        ''' reader gives an OLE DB type name such as DBTYPE_I4.
        ''' </summary>
        Public Overrides Function GetDataTypeName(ordinal As Integer) As String
            Return _reader.GetDataTypeName(ordinal)
        End Function

        Public Overrides Function IsDBNull(ordinal As Integer) As Boolean
            Return TypeOf GetValue(ordinal) Is DBNull
        End Function

        ''' <summary>
        ''' Each typed getter here converts the value through Convert, so text holding digits still
        ''' reads as a number; the real reader throws when the column's type does not match the
        ''' getter.
        ''' </summary>
        Public Overrides Function GetBoolean(ordinal As Integer) As Boolean
            Return Convert.ToBoolean(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetByte(ordinal As Integer) As Byte
            Return Convert.ToByte(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetBytes(ordinal As Integer, dataOffset As Long, buffer As Byte(), bufferOffset As Integer, length As Integer) As Long
            Return _reader.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetChar(ordinal As Integer) As Char
            Return Convert.ToChar(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetChars(ordinal As Integer, dataOffset As Long, buffer As Char(), bufferOffset As Integer, length As Integer) As Long
            Return _reader.GetChars(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetDateTime(ordinal As Integer) As DateTime
            Return Convert.ToDateTime(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetDecimal(ordinal As Integer) As Decimal
            Return Convert.ToDecimal(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetDouble(ordinal As Integer) As Double
            Return Convert.ToDouble(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetFloat(ordinal As Integer) As Single
            Return Convert.ToSingle(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetGuid(ordinal As Integer) As Guid
            Return _reader.GetGuid(ordinal)
        End Function

        Public Overrides Function GetInt16(ordinal As Integer) As Short
            Return Convert.ToInt16(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetInt32(ordinal As Integer) As Integer
            Return Convert.ToInt32(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetInt64(ordinal As Integer) As Long
            Return Convert.ToInt64(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetString(ordinal As Integer) As String
            ' A null column gives an empty string here, because Convert.ToString turns DBNull into
            ' one; the real reader throws on a null column.
            Return Convert.ToString(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetEnumerator() As Collections.IEnumerator
            Return New DbEnumerator(Me)
        End Function

        ''' <summary>
        ''' Returns SQLite's schema table, so its rows describe SQLite's column types rather than
        ''' the OLE DB types the real reader reports.
        ''' </summary>
        Public Overrides Function GetSchemaTable() As DataTable
            Return _reader.GetSchemaTable()
        End Function

        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return _reader.FieldCount
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return _pending OrElse _reader.HasRows
            End Get
        End Property

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return 0
            End Get
        End Property

        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return _closed
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return _reader.RecordsAffected
            End Get
        End Property

        Public Overrides Sub Close()
            If _closed Then Return
            _closed = True
            _reader.Close()
            _command.Dispose()
            If _closeConnection IsNot Nothing Then _closeConnection.Close()
        End Sub
    End Class

End Namespace
