' Stand-in for Excel workbooks (see Application.vb). A workbook lives in memory; Save and SaveAs
' write it as plain UTF-8 text, one line per sheet, per non-empty cell and per shape:
'   <sheet>                                          a sheet, in tab order
'   <sheet> TAB <address> TAB <value>                a cell (A1 style); \t \n \r \\ escaped
'   <sheet> TAB Shape TAB <type> TAB <left> TAB <top> TAB <width> TAB <height> TAB <name> TAB <visible>
' Open reads that form back; a .csv file is read and written as comma-separated Shift_JIS text,
' as Excel does on a Japanese system. C:\... paths land under ./C:/... of the current folder.
Imports System.Globalization
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text

Namespace Microsoft.Office.Interop.Excel

    Public Class _Workbook

        Private ReadOnly _app As Application
        Private ReadOnly _sheets As Sheets
        Private _name As String
        Private _fullName As String

        Friend Sub New(app As Application, name As String, fullName As String)
            _app = app
            _name = name
            _fullName = fullName
            _sheets = New Sheets()
        End Sub

        Public ReadOnly Property Application As Application
            Get
                Return _app
            End Get
        End Property

        Public ReadOnly Property Name As String
            Get
                Return _name
            End Get
        End Property

        Public ReadOnly Property FullName As String
            Get
                Return _fullName
            End Get
        End Property

        Public ReadOnly Property Sheets As Sheets
            Get
                Return _sheets
            End Get
        End Property

        Public ReadOnly Property Worksheets As Sheets
            Get
                Return _sheets
            End Get
        End Property

        Public ReadOnly Property ActiveSheet As Worksheet
            Get
                Return _sheets.Active
            End Get
        End Property

        ''' <summary>Saves to the workbook's file; one never saved goes to Documents as Name.xlsx.</summary>
        Public Sub Save()
            If _fullName Is Nothing Then _fullName = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), _name & ".xlsx")
            Write(_fullName, If(IsCsv(_fullName), XlFileFormat.xlCSV, XlFileFormat.xlOpenXMLWorkbook))
        End Sub

        Public Sub SaveAs(Optional Filename As Object = Nothing, Optional FileFormat As Object = Nothing,
                          Optional Password As Object = Nothing, Optional WriteResPassword As Object = Nothing,
                          Optional ReadOnlyRecommended As Object = Nothing, Optional CreateBackup As Object = Nothing,
                          Optional AccessMode As XlSaveAsAccessMode = XlSaveAsAccessMode.xlNoChange,
                          Optional ConflictResolution As Object = Nothing, Optional AddToMru As Object = Nothing,
                          Optional TextCodepage As Object = Nothing, Optional TextVisualLayout As Object = Nothing,
                          Optional Local As Object = Nothing)
            Dim format As XlFileFormat = XlFileFormat.xlOpenXMLWorkbook
            ' Any format other than xlCSV, including xlExcel8 and xlExcel9795, writes the same
            ' tab-separated text here, unlike Excel, which writes each format's own file layout;
            ' Password and the other options are ignored.
            If IsNumeric(FileFormat) Then format = CType(CInt(FileFormat), XlFileFormat)
            Dim path As String = CStr(Filename)
            ' Excel adds the format's extension to a name that has none.
            If format = XlFileFormat.xlCSV AndAlso IO.Path.GetExtension(path.Replace("\", "/")) = "" Then path &= ".csv"
            ' Only xlCSV gets an extension added above, so a bare name saved in another format
            ' stays bare, though Excel adds that format's extension; an existing file is also
            ' overwritten without the prompt Excel shows while DisplayAlerts is True.
            Write(path, format)
            _fullName = path
            _name = IO.Path.GetFileName(path.Replace("\", "/"))
        End Sub

        ''' <summary>
        ''' Prints nothing: appends a line (workbook name, TAB, copies) to PrintOut.log in the
        ''' workbook's folder (Documents for a workbook never saved), so a run can be checked.
        ''' </summary>
        Public Sub PrintOut(Optional From As Object = Nothing, Optional [To] As Object = Nothing, Optional Copies As Object = Nothing,
                            Optional Preview As Object = Nothing, Optional ActivePrinter As Object = Nothing,
                            Optional PrintToFile As Object = Nothing, Optional Collate As Object = Nothing,
                            Optional PrToFileName As Object = Nothing, Optional IgnorePrintAreas As Object = Nothing)
            Dim folder As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
            If _fullName IsNot Nothing Then folder = IO.Path.GetDirectoryName(MapPath(_fullName))
            Dim count As Integer = If(IsNumeric(Copies), CInt(Copies), 1)
            IO.File.AppendAllText(IO.Path.Combine(folder, "PrintOut.log"), _name & vbTab & count & vbLf, New UTF8Encoding(False))
        End Sub

        ''' <summary>Closes the workbook, saving it first when SaveChanges is True.</summary>
        Public Sub Close(Optional SaveChanges As Object = Nothing, Optional Filename As Object = Nothing,
                         Optional RouteWorkbook As Object = Nothing)
            If Filename IsNot Nothing AndAlso CStr(Filename) <> "" Then _fullName = CStr(Filename)
            ' With SaveChanges omitted the workbook closes unsaved, unlike Excel, which asks
            ' whether to save a changed workbook while DisplayAlerts is True.
            If SaveChanges IsNot Nothing AndAlso CBool(SaveChanges) Then Save()
            _app.Workbooks.Remove(CType(Me, Workbook))
        End Sub

        Private Sub Write(path As String, format As XlFileFormat)
            Dim file As String = MapPath(path)
            If format = XlFileFormat.xlCSV Then
                WriteCsv(file)
                Return
            End If
            Dim text As New StringBuilder()
            For Each sheet As Worksheet In _sheets
                text.Append(sheet.Name).Append(vbLf)
                For Each cell As KeyValuePair(Of Long, Object) In sheet.SortedCells()
                    text.Append(sheet.Name).Append(vbTab).Append(Range.Address(Worksheet.RowOf(cell.Key), Worksheet.ColumnOf(cell.Key))) _
                        .Append(vbTab).Append(Escape(ValueText(cell.Value))).Append(vbLf)
                Next
                For Each shape As Shape In sheet.Shapes
                    text.Append(sheet.Name).Append(vbTab).Append("Shape").Append(vbTab).Append(CInt(shape.AutoShapeType)) _
                        .Append(vbTab).Append(Number(shape.Left)).Append(vbTab).Append(Number(shape.Top)) _
                        .Append(vbTab).Append(Number(shape.Width)).Append(vbTab).Append(Number(shape.Height)) _
                        .Append(vbTab).Append(Escape(If(shape.Name, ""))).Append(vbTab).Append(If(shape.Visible = Core.MsoTriState.msoFalse, "FALSE", "TRUE")).Append(vbLf)
                Next
            Next
            IO.File.WriteAllText(file, text.ToString(), New UTF8Encoding(False))
        End Sub

        ''' <summary>The active sheet's used cells as comma-separated lines (xlCSV writes one sheet).</summary>
        Private Sub WriteCsv(file As String)
            Dim sheet As Worksheet = _sheets.Active
            Dim lines As New List(Of String)
            Dim used As Range = sheet.UsedRange
            If sheet.SortedCells().Count > 0 Then
                For r As Integer = used.Row To used.Row + used.Rows.Count - 1
                    Dim fields As New List(Of String)
                    For c As Integer = 1 To used.Column + used.Columns.Count - 1
                        Dim t As String = ValueText(sheet.GetValue(r, c))
                        If t.IndexOfAny({","c, """"c, ChrW(10), ChrW(13)}) >= 0 Then t = """" & t.Replace("""", """""") & """"
                        fields.Add(t)
                    Next
                    lines.Add(String.Join(",", fields))
                Next
            End If
            IO.File.WriteAllText(file, String.Join(vbCrLf, lines) & If(lines.Count > 0, vbCrLf, ""), ShiftJis())
        End Sub

        '''
        ''' Reads a workbook file. A template (.xltx) opens, as in Excel, as a new unsaved workbook
        ''' based on it, so saving never overwrites the template.
        '''
        Friend Shared Function Load(app As Application, path As String, editable As Boolean) As Workbook
            Dim file As String = MapPath(path)
            If Not IO.File.Exists(file) Then
                Throw New COMException("'" & path & "' が見つかりません。", &H800A03EC)
            End If
            Dim book As New Workbook(app, IO.Path.GetFileName(file), path)
            If Not editable AndAlso file.EndsWith(".xltx", StringComparison.OrdinalIgnoreCase) Then
                book = New Workbook(app, IO.Path.GetFileNameWithoutExtension(file) & "1", Nothing)
            End If
            If IsCsv(file) Then
                Dim sheet As Worksheet = book.Sheets.AddSheet(IO.Path.GetFileNameWithoutExtension(file))
                Dim r As Integer = 0
                For Each line As String In IO.File.ReadAllLines(file, ShiftJis())
                    r += 1
                    Dim c As Integer = 0
                    For Each field As String In SplitCsv(line)
                        c += 1
                        ' Each field is kept as a string, unlike Excel, which turns fields such as
                        ' 123 or a date into numbers and dates when it opens a CSV file.
                        sheet.SetValue(r, c, field)
                    Next
                Next
                Return book
            End If
            For Each line As String In IO.File.ReadAllLines(file, Encoding.UTF8)
                If line = "" Then Continue For
                Dim f() As String = line.Split(ChrW(9))
                Dim sheet As Worksheet = book.Sheets.Find(f(0))
                If sheet Is Nothing Then sheet = book.Sheets.AddSheet(f(0))
                If f.Length >= 7 AndAlso f(1) = "Shape" Then
                    Dim shape As Shape = sheet.Shapes.AddShape(CType(CInt(f(2)), Core.MsoAutoShapeType), CSng(Val(f(3))), CSng(Val(f(4))), CSng(Val(f(5))), CSng(Val(f(6))))
                    If f.Length >= 8 Then shape.Name = Unescape(f(7))
                    If f.Length >= 9 AndAlso f(8) = "FALSE" Then shape.Visible = Core.MsoTriState.msoFalse
                ElseIf f.Length >= 3 Then
                    Dim cell As Range = sheet.Range(f(1))
                    sheet.SetValue(cell.Row, cell.Column, Unescape(f(2)))
                End If
            Next
            If book.Sheets.Count = 0 Then book.Sheets.AddSheet("Sheet1")
            Return book
        End Function

        ''' <summary>
        ''' A Windows path as this machine holds it: C:\a\b becomes ./C:/a/b under the current folder
        ''' (as MONO_IOMAP=all maps it), other backslashes become slashes.
        ''' </summary>
        Friend Shared Function MapPath(path As String) As String
            If IO.Path.DirectorySeparatorChar = "\"c Then Return path
            Dim p As String = path.Replace("\", "/")
            If p.Length >= 2 AndAlso Char.IsLetter(p(0)) AndAlso p(1) = ":"c Then
                p = IO.Path.Combine(Environment.CurrentDirectory, p)
            End If
            Return p
        End Function

        Private Shared Function IsCsv(path As String) As Boolean
            Return path IsNot Nothing AndAlso path.EndsWith(".csv", StringComparison.OrdinalIgnoreCase)
        End Function

        Private Shared Function ShiftJis() As Encoding
            Return Encoding.GetEncoding("shift_jis")
        End Function

        Private Shared Function SplitCsv(line As String) As List(Of String)
            Dim fields As New List(Of String)
            Dim field As New StringBuilder()
            Dim quoted As Boolean = False
            Dim i As Integer = 0
            While i < line.Length
                Dim ch As Char = line(i)
                If quoted Then
                    If ch = """"c AndAlso i + 1 < line.Length AndAlso line(i + 1) = """"c Then
                        field.Append(ch)
                        i += 1
                    ElseIf ch = """"c Then
                        quoted = False
                    Else
                        field.Append(ch)
                    End If
                ElseIf ch = """"c Then
                    quoted = True
                ElseIf ch = ","c Then
                    fields.Add(field.ToString())
                    field.Clear()
                Else
                    field.Append(ch)
                End If
                i += 1
            End While
            fields.Add(field.ToString())
            Return fields
        End Function

        Friend Shared Function ValueText(value As Object) As String
            If value Is Nothing Then Return ""
            If TypeOf value Is Double Then Return Number(CDbl(value))
            If TypeOf value Is Date Then
                Dim d As Date = CDate(value)
                Return d.ToString(If(d.TimeOfDay = TimeSpan.Zero, "yyyy/MM/dd", "yyyy/MM/dd HH:mm:ss"), CultureInfo.InvariantCulture)
            End If
            If TypeOf value Is Boolean Then Return If(CBool(value), "TRUE", "FALSE")
            Return value.ToString()
        End Function

        Private Shared Function Number(value As Double) As String
            Return value.ToString("R", CultureInfo.InvariantCulture)
        End Function

        Private Shared Function Escape(s As String) As String
            Return s.Replace("\", "\\").Replace(vbTab, "\t").Replace(vbCr, "\r").Replace(vbLf, "\n")
        End Function

        Private Shared Function Unescape(s As String) As String
            Dim sb As New StringBuilder()
            Dim i As Integer = 0
            While i < s.Length
                If s(i) = "\"c AndAlso i + 1 < s.Length Then
                    i += 1
                    Select Case s(i)
                        Case "t"c : sb.Append(vbTab)
                        Case "r"c : sb.Append(vbCr)
                        Case "n"c : sb.Append(vbLf)
                        Case Else : sb.Append(s(i))
                    End Select
                Else
                    sb.Append(s(i))
                End If
                i += 1
            End While
            Return sb.ToString()
        End Function

    End Class

    Public Class Workbook
        Inherits _Workbook

        Friend Sub New(app As Application, name As String, fullName As String)
            MyBase.New(app, name, fullName)
        End Sub

    End Class

    ''' <summary>The sheets of a workbook, in tab order.</summary>
    Public Class Sheets
        Implements IEnumerable

        Private ReadOnly _list As New List(Of Worksheet)

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        ''' <summary>A sheet by position (1-based) or by name.</summary>
        Default Public ReadOnly Property Item(Index As Object) As Worksheet
            Get
                If TypeOf Index Is String Then
                    Dim sheet As Worksheet = Find(CStr(Index))
                    If sheet Is Nothing Then Throw New COMException("インデックスが有効範囲にありません。", &H8002000B)
                    Return sheet
                End If
                ' An integer out of range throws ArgumentOutOfRangeException from the list, unlike
                ' Excel, which raises a COMException for a bad index.
                Return _list(CInt(Index) - 1)
            End Get
        End Property

        Friend ReadOnly Property Active As Worksheet
            Get
                If _list.Count = 0 Then Return Nothing
                ' Active is always the first sheet, unlike Excel, where the active sheet is the
                ' one last activated or the one active when the file was saved.
                Return _list(0)
            End Get
        End Property

        Friend Function AddSheet(name As String) As Worksheet
            Dim sheet As New Worksheet(name)
            _list.Add(sheet)
            Return sheet
        End Function

        Friend Function Find(name As String) As Worksheet
            Return _list.FirstOrDefault(Function(s) String.Equals(s.Name, name, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function

    End Class

End Namespace
