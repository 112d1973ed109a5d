' Stand-in for Excel worksheets and ranges (see Application.vb): a sheet keeps its non-empty cell
' values and its shapes in memory; a Range is a rectangle of one sheet's cells.
Imports System.Globalization

Namespace Microsoft.Office.Interop.Excel

    Public Class Worksheet

        Friend Const MaxRows As Integer = 1048576
        Friend Const MaxColumns As Integer = 16384

        Private ReadOnly _cells As New Dictionary(Of Long, Object)
        Private ReadOnly _shapes As New Shapes()

        Friend Sub New(name As String)
            Me.Name = name
        End Sub

        Public Property Name As String

        ''' <summary>Every cell of the sheet; Cells(row, column) is one cell.</summary>
        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me, 1, 1, MaxRows, MaxColumns)
            End Get
        End Property

        ''' <summary>A range by A1-style address ("A1", "B2:D5"), or the rectangle between two cells.</summary>
        Public ReadOnly Property Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
            Get
                Dim first As Range = If(TypeOf Cell1 Is Range, CType(Cell1, Range), Excel.Range.Parse(Me, CStr(Cell1)))
                If Cell2 Is Nothing Then Return first
                Dim last As Range = If(TypeOf Cell2 Is Range, CType(Cell2, Range), Excel.Range.Parse(Me, CStr(Cell2)))
                Return New Range(Me, Math.Min(first.Row, last.Row), Math.Min(first.Column, last.Column),
                                 Math.Max(first.LastRow, last.LastRow), Math.Max(first.LastColumn, last.LastColumn))
            End Get
        End Property

        ''' <summary>From A1 (as Excel reports it) to the last row and column that hold a value.</summary>
        Public ReadOnly Property UsedRange As Range
            Get
                Dim lastRow As Integer = 1
                Dim lastCol As Integer = 1
                For Each key As Long In _cells.Keys
                    lastRow = Math.Max(lastRow, RowOf(key))
                    lastCol = Math.Max(lastCol, ColumnOf(key))
                Next
                Return New Range(Me, 1, 1, lastRow, lastCol)
            End Get
        End Property

        Public ReadOnly Property Shapes As Shapes
            Get
                Return _shapes
            End Get
        End Property

        Friend Function GetValue(row As Integer, column As Integer) As Object
            Dim value As Object = Nothing
            _cells.TryGetValue(Key(row, column), value)
            Return value
        End Function

        ''' <summary>
        ''' Stores a value as Excel's General format takes it: text that is a number in its plain
        ''' form ("12", "-3.5") becomes a number, empty text empties the cell; other text stays text.
        ''' </summary>
        Friend Sub SetValue(row As Integer, column As Integer, value As Object)
            If TypeOf value Is Range Then value = CType(value, Range).Value
            If TypeOf value Is String Then
                Dim s As String = CStr(value)
                Dim d As Double
                If s = "" Then
                    value = Nothing
                ElseIf Double.TryParse(s, NumberStyles.AllowLeadingSign Or NumberStyles.AllowDecimalPoint, CultureInfo.InvariantCulture, d) _
                    AndAlso d.ToString("R", CultureInfo.InvariantCulture) = s Then
                    value = d
                End If
            ElseIf value IsNot Nothing AndAlso IsNumeric(value) AndAlso Not TypeOf value Is Boolean Then
                value = Convert.ToDouble(value, CultureInfo.InvariantCulture)
            ElseIf TypeOf value Is DBNull Then
                value = Nothing
            End If
            If value Is Nothing Then
                _cells.Remove(Key(row, column))
            Else
                _cells(Key(row, column)) = value
            End If
        End Sub

        Friend Function SortedCells() As List(Of KeyValuePair(Of Long, Object))
            Return _cells.OrderBy(Function(kv) kv.Key).ToList()
        End Function

        Private Shared Function Key(row As Integer, column As Integer) As Long
            Return CLng(row) * (MaxColumns + 1) + column
        End Function

        Friend Shared Function RowOf(key As Long) As Integer
            Return CInt(key \ (MaxColumns + 1))
        End Function

        Friend Shared Function ColumnOf(key As Long) As Integer
            Return CInt(key Mod (MaxColumns + 1))
        End Function

    End Class

    ''' <summary>A rectangle of cells on one sheet (rows and columns 1-based).</summary>
    Public Class Range

        Private ReadOnly _sheet As Worksheet
        Private ReadOnly _row As Integer
        Private ReadOnly _column As Integer
        Private ReadOnly _lastRow As Integer
        Private ReadOnly _lastColumn As Integer

        Friend Sub New(sheet As Worksheet, row As Integer, column As Integer, lastRow As Integer, lastColumn As Integer)
            _sheet = sheet
            _row = row
            _column = column
            _lastRow = lastRow
            _lastColumn = lastColumn
        End Sub

        Public ReadOnly Property Worksheet As Worksheet
            Get
                Return _sheet
            End Get
        End Property

        Public ReadOnly Property Row As Integer
            Get
                Return _row
            End Get
        End Property

        Public ReadOnly Property Column As Integer
            Get
                Return _column
            End Get
        End Property

        Friend ReadOnly Property LastRow As Integer
            Get
                Return _lastRow
            End Get
        End Property

        Friend ReadOnly Property LastColumn As Integer
            Get
                Return _lastColumn
            End Get
        End Property

        ''' <summary>
        ''' The cell at (RowIndex, ColumnIndex) counted from this range's top left; with one index,
        ''' the cells are counted along the rows. Setting it sets that cell's value.
        ''' </summary>
        Default Public Property Item(RowIndex As Object, Optional ColumnIndex As Object = Nothing) As Object
            Get
                Return Cell(RowIndex, ColumnIndex)
            End Get
            Set(value As Object)
                Cell(RowIndex, ColumnIndex).Value = value
            End Set
        End Property

        ''' <summary>Compared with a value, a range compares its value, as Excel's Range does through its default member (.Cells(r, c) = 0).</summary>
        Public Shared Operator =(range As Range, value As Object) As Object
            Return Microsoft.VisualBasic.CompilerServices.Operators.CompareObjectEqual(range.Value, value, False)
        End Operator

        Public Shared Operator <>(range As Range, value As Object) As Object
            Return Microsoft.VisualBasic.CompilerServices.Operators.CompareObjectNotEqual(range.Value, value, False)
        End Operator

        ''' <summary>The top-left cell's value (Nothing when empty); setting it fills every cell of the range.</summary>
        Public Property Value As Object
            Get
                Return _sheet.GetValue(_row, _column)
            End Get
            Set(value As Object)
                For r As Integer = _row To _lastRow
                    For c As Integer = _column To _lastColumn
                        _sheet.SetValue(r, c, value)
                    Next
                Next
            End Set
        End Property

        ''' <summary>The same cells, counted by rows.</summary>
        Public ReadOnly Property Rows As Range
            Get
                Return New Range(_sheet, _row, _column, _lastRow, _lastColumn) With {._countBy = 1}
            End Get
        End Property

        ''' <summary>The same cells, counted by columns.</summary>
        Public ReadOnly Property Columns As Range
            Get
                Return New Range(_sheet, _row, _column, _lastRow, _lastColumn) With {._countBy = 2}
            End Get
        End Property

        ' 0: Count counts cells, 1: rows, 2: columns.
        Private _countBy As Integer

        Public ReadOnly Property Count As Integer
            Get
                Dim rows As Integer = _lastRow - _row + 1
                Dim columns As Integer = _lastColumn - _column + 1
                If _countBy = 1 Then Return rows
                If _countBy = 2 Then Return columns
                Return rows * columns
            End Get
        End Property

        ''' <summary>Copies the values of this range to Destination, starting at its top-left cell.</summary>
        Public Function Copy(Optional Destination As Object = Nothing) As Object
            Dim target As Range = CType(Destination, Range)
            For r As Integer = _row To _lastRow
                For c As Integer = _column To _lastColumn
                    target.Worksheet.SetValue(target.Row + r - _row, target.Column + c - _column, _sheet.GetValue(r, c))
                Next
            Next
            Return True
        End Function

        Private Function Cell(rowIndex As Object, columnIndex As Object) As Range
            Dim r, c As Integer
            If columnIndex Is Nothing Then
                Dim width As Integer = _lastColumn - _column + 1
                Dim n As Integer = CInt(rowIndex) - 1
                r = _row + n \ width
                c = _column + n Mod width
            Else
                r = _row + CInt(rowIndex) - 1
                c = _column + If(TypeOf columnIndex Is String, ColumnNumber(CStr(columnIndex)), CInt(columnIndex)) - 1
            End If
            Return New Range(_sheet, r, c, r, c)
        End Function

        Friend Shared Function Parse(sheet As Worksheet, address As String) As Range
            Dim parts() As String = address.Replace("$", "").Split(":"c)
            Dim first() As Integer = ParseCell(parts(0))
            Dim last() As Integer = If(parts.Length > 1, ParseCell(parts(1)), first)
            Return New Range(sheet, first(0), first(1), last(0), last(1))
        End Function

        Private Shared Function ParseCell(a1 As String) As Integer()
            Dim i As Integer = 0
            While i < a1.Length AndAlso Char.IsLetter(a1(i))
                i += 1
            End While
            Return {CInt(a1.Substring(i)), ColumnNumber(a1.Substring(0, i))}
        End Function

        Private Shared Function ColumnNumber(letters As String) As Integer
            Dim n As Integer = 0
            For Each ch As Char In letters.ToUpperInvariant()
                n = n * 26 + (AscW(ch) - AscW("A"c) + 1)
            Next
            Return n
        End Function

        ''' <summary>The A1-style address of a cell.</summary>
        Friend Shared Function Address(row As Integer, column As Integer) As String
            Dim letters As String = ""
            Dim n As Integer = column
            While n > 0
                letters = ChrW(AscW("A"c) + (n - 1) Mod 26) & letters
                n = (n - 1) \ 26
            End While
            Return letters & row
        End Function

    End Class

End Namespace
