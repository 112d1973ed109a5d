' Stand-in for the Excel host program (Microsoft.Office.Interop.Excel), written for VALLATO from
' its callers: plain classes instead of COM objects, holding workbooks in memory and on disk as
' plain text (see Workbook.vb). Only the members the program calls are here.
Imports System.Diagnostics
Imports System.Runtime.InteropServices

Namespace Microsoft.Office.Interop.Excel

    ''' <summary>Excel itself; CreateObject("Excel.Application") finds it by its ProgId.</summary>
    <ProgId("Excel.Application")>
    Public Class Application

        Private ReadOnly _workbooks As Workbooks

        Public Sub New()
            _workbooks = New Workbooks(Me)
        End Sub

        Public ReadOnly Property Workbooks As Workbooks
            Get
                Return _workbooks
            End Get
        End Property

        ''' <summary>The workbook opened or added last and still open.</summary>
        Public ReadOnly Property ActiveWorkbook As Workbook
            Get
                Return _workbooks.Last()
            End Get
        End Property

        Public ReadOnly Property ActiveSheet As Worksheet
            Get
                Dim book As Workbook = ActiveWorkbook
                If book Is Nothing Then Return Nothing
                Return book.ActiveSheet
            End Get
        End Property

        ''' <summary>Nothing is shown: the stand-in has no window.</summary>
        Public Property Visible As Boolean

        Public Property DisplayAlerts As Boolean = True

        ''' <summary>Answers as Excel 2016 does, so callers save in the .xlsx branch.</summary>
        Public ReadOnly Property Version As String
            Get
                Return "16.0"
            End Get
        End Property

        ''' <summary>Closes every workbook without saving.</summary>
        Public Sub Quit()
            _workbooks.Close()
        End Sub

        ''' <summary>The katakana reading of Text, from Debian's kakasi (kanji and hiragana to katakana).</summary>
        Public Function GetPhonetic(Optional Text As Object = Nothing) As String
            Dim start As New ProcessStartInfo("kakasi", "-JK -HK -i utf8 -o utf8")
            start.UseShellExecute = False
            start.RedirectStandardInput = True
            start.RedirectStandardOutput = True
            start.StandardOutputEncoding = New System.Text.UTF8Encoding(False)
            Using p As Process = Process.Start(start)
                Dim input As New System.IO.StreamWriter(p.StandardInput.BaseStream, New System.Text.UTF8Encoding(False))
                input.Write(CStr(Text))
                input.Close()
                ' Its output ends when kakasi exits; no WaitForExit, which on Mono waits for the finalizer
                ' thread to reap the child (the tests hold that thread while a screen is open).
                Dim reading As String = p.StandardOutput.ReadToEnd()
                Return reading.TrimEnd(ChrW(13), ChrW(10))
            End Using
        End Function

    End Class

    ''' <summary>The open workbooks of one Application.</summary>
    Public Class Workbooks

        Private ReadOnly _app As Application
        Private ReadOnly _books As New List(Of Workbook)

        Friend Sub New(app As Application)
            _app = app
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _books.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(Index As Object) As Workbook
            Get
                If TypeOf Index Is String Then
                    Return _books.First(Function(b) String.Equals(b.Name, CStr(Index), StringComparison.OrdinalIgnoreCase))
                End If
                Return _books(CInt(Index) - 1)
            End Get
        End Property

        ''' <summary>Opens a workbook file; a missing file fails as Excel does, with a COMException.</summary>
        Public Function Open(Filename As String, Optional UpdateLinks As Object = Nothing, Optional [ReadOnly] As Object = Nothing,
                             Optional Format As Object = Nothing, Optional Password As Object = Nothing,
                             Optional WriteResPassword As Object = Nothing, Optional IgnoreReadOnlyRecommended As Object = Nothing,
                             Optional Origin As Object = Nothing, Optional Delimiter As Object = Nothing,
                             Optional Editable As Object = Nothing, Optional Notify As Object = Nothing,
                             Optional Converter As Object = Nothing, Optional AddToMru As Object = Nothing,
                             Optional Local As Object = Nothing, Optional CorruptLoad As Object = Nothing) As Workbook
            Dim book As Workbook = Workbook.Load(_app, Filename, TypeOf Editable Is Boolean AndAlso CBool(Editable))
            _books.Add(book)
            Return book
        End Function

        ''' <summary>A new workbook with one empty sheet.</summary>
        Public Function Add(Optional Template As Object = Nothing) As Workbook
            Dim book As New Workbook(_app, "Book" & (_books.Count + 1), Nothing)
            book.Sheets.AddSheet("Sheet1")
            _books.Add(book)
            Return book
        End Function

        Public Sub Close()
            For Each book As Workbook In _books.ToArray()
                book.Close(False)
            Next
        End Sub

        Friend Function Last() As Workbook
            If _books.Count = 0 Then Return Nothing
            Return _books(_books.Count - 1)
        End Function

        Friend Sub Remove(book As Workbook)
            _books.Remove(book)
        End Sub

    End Class

End Namespace
