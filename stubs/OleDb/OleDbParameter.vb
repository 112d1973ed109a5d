' Stand-in for System.Data.OleDb's OleDbParameter, OleDbParameterCollection and OleDbType (Jet 4.0).
' Parameters bind by position (see OleDbCommand); their names are kept but never matched.
Imports System.Collections.Generic
Imports System.Data.Common
Imports System.Globalization
Imports System.Linq

Namespace Global.System.Data.OleDb

    ''' <summary>The OLE DB data types a Jet parameter is declared with (values as in OLE DB's DBTYPE).</summary>
    Public Enum OleDbType
        ''' <summary>
        ''' Only some of the real OleDbType members are declared here; Binary, Guid, DBTimeStamp and
        ''' others are absent.
        ''' </summary>
        Empty = 0
        SmallInt = 2
        [Integer] = 3
        [Single] = 4
        [Double] = 5
        Currency = 6
        [Date] = 7
        BSTR = 8
        [Boolean] = 11
        [Variant] = 12
        [Decimal] = 14
        TinyInt = 16
        UnsignedTinyInt = 17
        BigInt = 20
        [Char] = 129
        WChar = 130
        Numeric = 131
        DBDate = 133
        VarChar = 200
        LongVarChar = 201
        VarWChar = 202
        LongVarWChar = 203
    End Enum

    Public NotInheritable Class OleDbParameter
        Inherits DbParameter

        Private _name As String = ""
        Private _value As Object
        Private _oleDbType As OleDbType = OleDbType.VarWChar
        Private _typeSet As Boolean
        Private _direction As ParameterDirection = ParameterDirection.Input
        Private _size As Integer
        Private _sourceColumn As String = ""
        Private _sourceVersion As DataRowVersion = DataRowVersion.Current
        Private _sourceColumnNullMapping As Boolean
        Private _isNullable As Boolean

        Public Sub New()
        End Sub

        Public Sub New(name As String, value As Object)
            ParameterName = name
            Me.Value = value
        End Sub

        Public Sub New(name As String, dataType As OleDbType)
            ParameterName = name
            OleDbType = dataType
        End Sub

        Public Sub New(name As String, dataType As OleDbType, size As Integer, sourceColumn As String)
            ParameterName = name
            OleDbType = dataType
            Me.Size = size
            Me.SourceColumn = sourceColumn
        End Sub

        Public Property OleDbType As OleDbType
            Get
                Return _oleDbType
            End Get
            Set(value As OleDbType)
                _oleDbType = value
                _typeSet = True
            End Set
        End Property

        Public Overrides Property DbType As DbType
            Get
                ' VarChar, Char, WChar and the long text types all read as DbType.String here; the
                ' real parameter gives AnsiString, AnsiStringFixedLength, StringFixedLength and so
                ' on.
                Select Case _oleDbType
                    Case OleDbType.SmallInt : Return DbType.Int16
                    Case OleDbType.Integer : Return DbType.Int32
                    Case OleDbType.BigInt : Return DbType.Int64
                    Case OleDbType.TinyInt, OleDbType.UnsignedTinyInt : Return DbType.Byte
                    Case OleDbType.Single : Return DbType.Single
                    Case OleDbType.Double : Return DbType.Double
                    Case OleDbType.Currency : Return DbType.Currency
                    Case OleDbType.Decimal, OleDbType.Numeric : Return DbType.Decimal
                    Case OleDbType.Date, OleDbType.DBDate : Return DbType.DateTime
                    Case OleDbType.Boolean : Return DbType.Boolean
                    Case OleDbType.Variant, OleDbType.Empty : Return DbType.Object
                    Case Else : Return DbType.String
                End Select
            End Get
            Set(value As DbType)
                ' Date and DateTime both set OleDbType.Date here, where the real parameter picks
                ' DBDate and DBTimeStamp. A DbType with no case of its own, such as AnsiString or
                ' Guid, falls to VarWChar rather than its own OLE DB type.
                Select Case value
                    Case DbType.Int16 : OleDbType = OleDbType.SmallInt
                    Case DbType.Int32 : OleDbType = OleDbType.Integer
                    Case DbType.Int64 : OleDbType = OleDbType.BigInt
                    Case DbType.Byte : OleDbType = OleDbType.UnsignedTinyInt
                    Case DbType.Single : OleDbType = OleDbType.Single
                    Case DbType.Double : OleDbType = OleDbType.Double
                    Case DbType.Currency : OleDbType = OleDbType.Currency
                    Case DbType.Decimal : OleDbType = OleDbType.Decimal
                    Case DbType.Date, DbType.DateTime : OleDbType = OleDbType.Date
                    Case DbType.Boolean : OleDbType = OleDbType.Boolean
                    Case DbType.Object : OleDbType = OleDbType.Variant
                    Case Else : OleDbType = OleDbType.VarWChar
                End Select
            End Set
        End Property

        Public Overrides Sub ResetDbType()
            _oleDbType = OleDbType.VarWChar
            _typeSet = False
        End Sub

        Public Overrides Property ParameterName As String
            Get
                Return _name
            End Get
            Set(value As String)
                _name = If(value, "")
            End Set
        End Property

        Public Overrides Property Value As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                ' Setting a value leaves OleDbType at VarWChar here. The real parameter infers its
                ' type from the value when none was set, so an Integer value reads as
                ' OleDbType.Integer there.
                _value = value
            End Set
        End Property

        Public Overrides Property Direction As ParameterDirection
            Get
                Return _direction
            End Get
            Set(value As ParameterDirection)
                _direction = value
            End Set
        End Property

        Public Overrides Property IsNullable As Boolean
            Get
                Return _isNullable
            End Get
            Set(value As Boolean)
                _isNullable = value
            End Set
        End Property

        Public Overrides Property Size As Integer
            Get
                Return _size
            End Get
            Set(value As Integer)
                _size = value
            End Set
        End Property

        Public Overrides Property SourceColumn As String
            Get
                Return _sourceColumn
            End Get
            Set(value As String)
                _sourceColumn = If(value, "")
            End Set
        End Property

        Public Overrides Property SourceColumnNullMapping As Boolean
            Get
                Return _sourceColumnNullMapping
            End Get
            Set(value As Boolean)
                _sourceColumnNullMapping = value
            End Set
        End Property

        Public Overrides Property SourceVersion As DataRowVersion
            Get
                Return _sourceVersion
            End Get
            Set(value As DataRowVersion)
                _sourceVersion = value
            End Set
        End Property

        ''' <summary>The value handed to SQLite: Nothing as NULL, and a value of another type converted
        ''' to the declared OleDbType as the provider converts it.</summary>
        Friend Function BoundValue() As Object
            If _value Is Nothing OrElse TypeOf _value Is DBNull Then Return DBNull.Value
            If Not _typeSet Then Return _value
            Select Case _oleDbType
                Case OleDbType.SmallInt : Return Convert.ToInt16(_value, CultureInfo.CurrentCulture)
                Case OleDbType.Integer : Return Convert.ToInt32(_value, CultureInfo.CurrentCulture)
                Case OleDbType.BigInt : Return Convert.ToInt64(_value, CultureInfo.CurrentCulture)
                Case OleDbType.TinyInt, OleDbType.UnsignedTinyInt : Return Convert.ToByte(_value, CultureInfo.CurrentCulture)
                Case OleDbType.Single : Return Convert.ToSingle(_value, CultureInfo.CurrentCulture)
                Case OleDbType.Double : Return Convert.ToDouble(_value, CultureInfo.CurrentCulture)
                Case OleDbType.Currency, OleDbType.Decimal, OleDbType.Numeric : Return Convert.ToDecimal(_value, CultureInfo.CurrentCulture)
                Case OleDbType.Date, OleDbType.DBDate : Return Convert.ToDateTime(_value, CultureInfo.CurrentCulture)
                Case OleDbType.Boolean : Return Convert.ToBoolean(_value, CultureInfo.CurrentCulture)
                Case OleDbType.BSTR, OleDbType.Char, OleDbType.WChar, OleDbType.VarChar, OleDbType.VarWChar,
                     OleDbType.LongVarChar, OleDbType.LongVarWChar
                    Return Convert.ToString(_value, CultureInfo.CurrentCulture)
                Case Else : Return _value
            End Select
        End Function
    End Class

    Public NotInheritable Class OleDbParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly _items As New List(Of OleDbParameter)()

        Public Overloads Function Add(value As OleDbParameter) As OleDbParameter
            ' Adds without any checks; the real collection throws on a null parameter or on one
            ' already held by another collection.
            _items.Add(value)
            Return value
        End Function

        ''' <summary>
        ''' The real collection also has Add overloads that take a size and a source column, which
        ''' this stub lacks.
        ''' </summary>
        Public Overloads Function Add(parameterName As String, oleDbType As OleDbType) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, oleDbType))
        End Function

        Public Function AddWithValue(parameterName As String, value As Object) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, value))
        End Function

        Public Overrides Function Add(value As Object) As Integer
            _items.Add(CType(value, OleDbParameter))
            Return _items.Count - 1
        End Function

        Public Overrides Sub AddRange(values As Array)
            For Each value As Object In values
                Add(value)
            Next
        End Sub

        Default Public Shadows Property Item(index As Integer) As OleDbParameter
            Get
                Return _items(index)
            End Get
            Set(value As OleDbParameter)
                _items(index) = value
            End Set
        End Property

        Default Public Shadows Property Item(parameterName As String) As OleDbParameter
            Get
                Return _items(IndexOfName(parameterName))
            End Get
            Set(value As OleDbParameter)
                _items(IndexOfName(parameterName)) = value
            End Set
        End Property

        Private Function IndexOfName(parameterName As String) As Integer
            Dim index As Integer = IndexOf(parameterName)
            If index < 0 Then Throw New IndexOutOfRangeException("An OleDbParameter with ParameterName '" & parameterName & "' is not contained by this OleDbParameterCollection.")
            Return index
        End Function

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
            CType(_items, Collections.ICollection).CopyTo(array, index)
        End Sub

        Public Overrides Function GetEnumerator() As Collections.IEnumerator
            Return _items.GetEnumerator()
        End Function

        Public Overrides Function IndexOf(value As Object) As Integer
            Return _items.IndexOf(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function IndexOf(parameterName As String) As Integer
            Return _items.FindIndex(Function(p) String.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Overrides Sub Insert(index As Integer, value As Object)
            _items.Insert(index, CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub Remove(value As Object)
            ' Removing a parameter that is not in the list does nothing here; the real collection
            ' throws ArgumentException.
            _items.Remove(CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub RemoveAt(index As Integer)
            _items.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(parameterName As String)
            _items.RemoveAt(IndexOfName(parameterName))
        End Sub

        Protected Overrides Function GetParameter(index As Integer) As DbParameter
            Return _items(index)
        End Function

        Protected Overrides Function GetParameter(parameterName As String) As DbParameter
            Return _items(IndexOfName(parameterName))
        End Function

        Protected Overrides Sub SetParameter(index As Integer, value As DbParameter)
            _items(index) = CType(value, OleDbParameter)
        End Sub

        Protected Overrides Sub SetParameter(parameterName As String, value As DbParameter)
            _items(IndexOfName(parameterName)) = CType(value, OleDbParameter)
        End Sub
    End Class

End Namespace
