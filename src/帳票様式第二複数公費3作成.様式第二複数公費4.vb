' Fills a fixed-layout statement workbook cell by cell, one digit or character per cell,
' right-aligned by length, with blanks written where a value is shorter than its field. Data
' reaches one worksheet by two paths: the rows of DataGridView2 become detail rows from sheet row
' 90 down, and the first row of a single 様式第二 query feeds a header block that is written three
' times, 64 rows apart. The steps run in a fixed order: start Excel and open the workbook, read
' the database and close the connection, write the cells, then save. The Finally block quits Excel
' whether or not a step threw. Option Strict Off is required, because passing Object cell values
' to Left, Mid and Right, the string-to-number comparisons and the version check all rely on
' implicit conversion.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports Microsoft.Office.Interop ' CreateObject("Excel.Application")の場合は不要

Partial Module 帳票様式第二複数公費3作成


    ''' <summary>
    ''' Opens the statement workbook for the person and month shown on 提供サービス_実績フォロー and fills its
    ''' first sheet. The service detail rows come from DataGridView2, and the header blocks come
    ''' from the 様式第二 record for that month and 整理番号. The result is saved under the same file name
    ''' in the Documents folder. All inputs are read directly from that form's controls, so its
    ''' values decide the file name, the query and the rows written.
    ''' </summary>
    Public Sub 様式第二複数公費4()
        ' Opened only for the one SELECT below and closed right after Fill, so no database
        ' connection is held while Excel is being written to. It is created after the workbook is
        ' opened, so a missing workbook file fails before the database is touched.
        Dim cn As OleDbConnection
        ' Carries the parameterized SELECT. It is used once, to fill ds, and because it gets the
        ' connection at construction, Fill runs on the connection already opened here.
        Dim da As OleDbDataAdapter
        ' Holds every row the query returns, but the writing code reads only the first, through
        ' ds(0). Every header value is taken from that row by column name, so if a 様式第二 column is
        ' renamed, the read that names it throws.
        Dim ds As DataTable
        ' The Excel instance used by this method. The Finally block turns its alerts off, quits it
        ' and passes it to MRComObject, so once the Try has been entered, every path ends with
        ' Quit called on it.
        Dim xlApp As Excel.Application
        Dim xlBook As Excel.Workbook
        Dim xlBooks As Excel.Workbooks
        ' Both 氏名 and cbo実施年月 are inserted into the path unchanged, so characters that a file name
        ' cannot contain make the Open call fail before any other work is done.
        Dim Fname As String
        Dim xlSheet As Excel.Worksheet
        Dim xlSheets As Excel.Sheets
        ' i walks the grid rows; h, j, k, l, m and n each walk the three header copies.
        Dim i As Integer
        Dim h As Integer
        Dim j As Integer
        Dim k As Integer
        Dim l As Integer
        Dim m As Integer
        Dim n As Integer
        ' Assigned only inside the version check before saving, so when Excel reports a version
        ' below 12 it stays unset and no SaveAs takes place.
        Dim myPath As String

        ' Starts Excel through COM interop for this call. It sits before the Try, so if Excel
        ' cannot be started the exception leaves at once and the Finally block, which uses xlApp,
        ' does not run.
        xlApp = New Excel.Application
        ' There is no Catch, so any exception from opening, querying or writing passes to the
        ' caller after the Finally block has quit Excel. SaveAs is the last real step, so a
        ' failure anywhere before it leaves the workbook on disk as it was.
        Try
        xlBooks = xlApp.Workbooks
        ' The workbook must already exist at this path, or Open throws. The name is built from 氏名
        ' and cbo実施年月, the same pattern as myPath below, so the file read and the file saved share
        ' one name.
        Fname = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第二複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The third argument is ReadOnly = False, so the book is opened for writing.
        xlBook = xlBooks.Open(Fname, , False)
        ' Item(1) below picks the leftmost worksheet by position, not by name, so the sheet order
        ' in the template decides which sheet receives all the data.
        xlSheets = xlBook.Worksheets
        ' Only the first worksheet is written.
        xlSheet = xlSheets.Item(1)
        '非表示にする
        xlApp.Visible = False

        'Bookを開く
        With xlApp
            '非表示にする
            .Visible = False
        End With

        ' The Jet 4.0 OLE DB provider is only available to 32-bit processes, so the program must
        ' run as x86 to open this database.
        cn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The .mdb path is fixed in the connection string, so the database must be at exactly that
        ' location. Otherwise Open throws, and the Finally block quits Excel without saving
        ' anything.
        cn.Open()

        ' OLE DB with Jet uses positional ? markers, and the names given to AddWithValue are
        ' ignored. The two parameters must be added in the same order as the markers: 実施年月 first,
        ' then 整理番号.
        da = New OleDbDataAdapter("SELECT * FROM 様式第二 WHERE 実施年月=? AND 整理番号 =?", cn)
        ' The month is sent as its display text in a String parameter. The same cbo実施年月.Text also
        ' forms the workbook file name, so the record queried and the file written come from the
        ' same text.
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val returns a Double taken from the leading numeric part of the text. For example, "12a"
        ' gives 12, and an empty box gives 0, so the query then looks for 整理番号 = 0.
        da.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))

        ' A new DataTable is made on each call, so rows from an earlier run never mix with this
        ' one.
        ds = New DataTable
        ' Every read of ds(0) below assumes the query returned at least one row; with none, the
        ' first read throws. If several rows match, only the first is used.
        da.Fill(ds)
        ' Fill leaves an already-open connection open, so it has to be closed here explicitly.
        ' Everything the rest of the method needs is now in ds, so closing before the Excel writes
        ' loses nothing.
        cn.Close()

        'データの書き込み////////////////////////////////////////////////////////////////
        With xlSheet
            ' Grid row i is written to sheet row 90 + i, and every column in a row is one
            ' character per cell. An empty grid writes no detail rows.
            For i = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1
                ' Column 6 receives the whole value of Cells(1) in one cell, unsplit, unlike every
                ' other detail column. Of each grid row, only Cells 1 to 7 and Cells(10) are read;
                ' Cells(0), Cells(8) and Cells(9) are not used here.
                .Cells(90 + i, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(1).Value
                ' Cells(2) is expected to be exactly six characters, one per cell from column 35
                ' to column 50, three columns apart. For example, "123456" gives 1, 2, 3, 4, 5, 6.
                .Cells(90 + i, 35) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)
                ' Mid counts from 1, so Mid(s, 2, 1) is the second character, and position p lands
                ' in column 32 + 3p. Cells(2) and Cells(3) have no IsDBNull check, unlike Cells(4)
                ' to Cells(7), so a DBNull in either cannot be converted to String and throws
                ' InvalidCastException.
                .Cells(90 + i, 38) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 2, 1)
                .Cells(90 + i, 41) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 3, 1)
                .Cells(90 + i, 44) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 4, 1)
                .Cells(90 + i, 47) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 5, 1)
                ' Right(s, 1) takes the last character, which for the expected six-character value
                ' is the sixth, written to column 50.
                .Cells(90 + i, 50) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)
                ' Cells(3) is right-aligned into four cells, columns 53, 56, 59 and 62, and
                ' leading positions are blanked for shorter values. For example, "250" gives "",
                ' 2, 5, 0. Lengths other than two to four write nothing, so these cells keep their
                ' template content.
                If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value) = 4 Then
                    ' Four characters fill all four cells in order; for example "1250" gives 1, 2,
                    ' 5, 0 in columns 53, 56, 59 and 62. The length tests are separate If blocks
                    ' rather than ElseIf, and since a value has only one length, at most one of
                    ' them writes.
                    .Cells(90 + i, 53) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    .Cells(90 + i, 56) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                    .Cells(90 + i, 59) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 3, 1)
                    .Cells(90 + i, 62) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                End If
                ' Three characters move one cell to the right. The blank in column 53 is written
                ' explicitly, so content already in that cell, from the template or a previous
                ' save of this file, does not remain.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 3 Then
                    .Cells(90 + i, 53) = ""
                    .Cells(90 + i, 56) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    .Cells(90 + i, 59) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                    .Cells(90 + i, 62) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                End If
                ' Two characters fill only the last two cells; for example "45" writes "", "", 4,
                ' 5 in columns 53 to 62.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 2 Then
                    .Cells(90 + i, 53) = ""
                    .Cells(90 + i, 56) = ""
                    .Cells(90 + i, 59) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    .Cells(90 + i, 62) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                End If
                ' Unlike Cells(3), this column checks for DBNull first and blanks both of its
                ' cells on null. A value of Nothing is not DBNull: CStr gives Nothing, whose Len
                ' is 0, so neither length branch runs and both cells keep their content.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value) Then
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value)) = 2 Then
                        ' Two characters are split across columns 65 and 68; for example "12"
                        ' gives 1 and 2.
                        .Cells(90 + i, 65) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value, 1)
                        .Cells(90 + i, 68) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value, 1)
                    End If
                    ' A one-character value writes only column 68; column 65 keeps whatever it
                    ' already held.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value)) = 1 Then
                        .Cells(90 + i, 68) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value, 1)
                    End If
                Else
                    ' A DBNull field clears both cells, so a null value shows as empty on the form
                    ' instead of leaving older content.
                    .Cells(90 + i, 65) = ""
                    .Cells(90 + i, 68) = ""
                End If
                ' Cells(5) is right-aligned into six cells, columns 71 to 86, three columns apart.
                ' A null value blanks all six. Lengths other than two to six write nothing.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value) Then
                    ' Six characters fill every cell from column 71 to 86, three columns apart. Of
                    ' these six, only the first goes through the zero test.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 6 Then
                        ' Left(...) = 0 compares a one-character string with a number, so the
                        ' character is converted numerically and a non-digit there throws
                        ' InvalidCastException. In the six- and three-character branches a 0 in
                        ' the first position is written as blank. For example, "010250"
                        ' gives "", 1, 0, 2, 5, 0.
                        .Cells(90 + i, 71) = IIf(Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1) = 0, "", Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1))
                        ' Mid positions 2 to 5 go to columns 74, 77, 80 and 83, so position p
                        ' lands in column 68 + 3p; for example position 4 goes to 68 + 12 = 80.
                        .Cells(90 + i, 74) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                        .Cells(90 + i, 77) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 3, 1)
                        .Cells(90 + i, 80) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 4, 1)
                        .Cells(90 + i, 83) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 5, 1)
                        .Cells(90 + i, 86) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                    End If
                    ' Five characters start one cell to the right, in column 74, after a blank in
                    ' 71; for example "10250" gives "", 1, 0, 2, 5, 0.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 5 Then
                        .Cells(90 + i, 71) = ""
                        .Cells(90 + i, 74) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                        .Cells(90 + i, 77) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                        .Cells(90 + i, 80) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 3, 1)
                        .Cells(90 + i, 83) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 4, 1)
                        .Cells(90 + i, 86) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                    End If
                    ' Four characters take columns 77 to 86 after two blanks; for example "1250"
                    ' writes "", "", 1, 2, 5, 0.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 4 Then
                        .Cells(90 + i, 71) = ""
                        .Cells(90 + i, 74) = ""
                        .Cells(90 + i, 77) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                        .Cells(90 + i, 80) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                        .Cells(90 + i, 83) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 3, 1)
                        .Cells(90 + i, 86) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                    End If
                    ' Three characters take columns 80 to 86, and the first one goes through the
                    ' zero test, so "075" writes four blanks followed by 7 and 5.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 3 Then
                        .Cells(90 + i, 71) = ""
                        .Cells(90 + i, 74) = ""
                        .Cells(90 + i, 77) = ""
                        .Cells(90 + i, 80) = IIf(Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1) = 0, "", Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1))
                        .Cells(90 + i, 83) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                        .Cells(90 + i, 86) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                    End If
                    ' Two characters go to the last two cells, 83 and 86, after four blanks; for
                    ' example "50" writes "", "", "", "", 5, 0.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 2 Then
                        .Cells(90 + i, 71) = ""
                        .Cells(90 + i, 74) = ""
                        .Cells(90 + i, 77) = ""
                        .Cells(90 + i, 80) = ""
                        .Cells(90 + i, 83) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                        .Cells(90 + i, 86) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                    End If
                Else
                    .Cells(90 + i, 71) = ""
                    .Cells(90 + i, 74) = ""
                    .Cells(90 + i, 77) = ""
                    .Cells(90 + i, 80) = ""
                    .Cells(90 + i, 83) = ""
                    .Cells(90 + i, 86) = ""
                End If
                ' Cells(6) goes into two cells, columns 89 and 92. A single character is placed in
                ' column 92 with column 89 blanked.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value) Then
                    ' Two characters fill columns 89 and 92; for example "12" gives 1 and 2.
                    ' Values of three or more characters match neither branch, so both cells keep
                    ' whatever they held.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 2 Then
                        .Cells(90 + i, 89) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                        .Cells(90 + i, 92) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 1 Then
                        .Cells(90 + i, 89) = ""
                        .Cells(90 + i, 92) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                    End If
                Else
                    .Cells(90 + i, 89) = ""
                    .Cells(90 + i, 92) = ""
                End If
                ' Cells(7) is right-aligned into five cells, columns 95 to 107. For example, "830"
                ' gives "", "", 8, 3, 0. A null value blanks all five.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value) Then
                    ' Five characters fill columns 95, 98, 101, 104 and 107 directly, position p
                    ' going to column 92 + 3p; for example "12345" gives 1, 2, 3, 4, 5. Each
                    ' shorter length below blanks the leading cells it does not use, so for
                    ' lengths one to five the last character always lands in column 107.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 5 Then
                        .Cells(90 + i, 95) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(90 + i, 98) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(90 + i, 101) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                        .Cells(90 + i, 104) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 4, 1)
                        .Cells(90 + i, 107) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    ' Four characters leave column 95 blank; for example "4830" writes "", 4, 8,
                    ' 3, 0.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 4 Then
                        .Cells(90 + i, 95) = ""
                        .Cells(90 + i, 98) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(90 + i, 101) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(90 + i, 104) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                        .Cells(90 + i, 107) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 3 Then
                        .Cells(90 + i, 95) = ""
                        .Cells(90 + i, 98) = ""
                        .Cells(90 + i, 101) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(90 + i, 104) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(90 + i, 107) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    ' Two characters fill columns 104 and 107 after three blanks; for example "45"
                    ' writes "", "", "", 4, 5.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 2 Then
                        .Cells(90 + i, 95) = ""
                        .Cells(90 + i, 98) = ""
                        .Cells(90 + i, 101) = ""
                        .Cells(90 + i, 104) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(90 + i, 107) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    ' One character goes to column 107 alone, and all four leading cells are
                    ' blanked; for example "7" writes four blanks and then 7.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 1 Then
                        .Cells(90 + i, 95) = ""
                        .Cells(90 + i, 98) = ""
                        .Cells(90 + i, 101) = ""
                        .Cells(90 + i, 104) = ""
                        ' A one-character value of 0 is written as blank, so zero shows as an
                        ' empty row rather than a digit. A non-digit here throws on the numeric
                        ' comparison.
                        .Cells(90 + i, 107) = IIf(Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) = 0, "", Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1))
                    End If
                Else
                    ' A DBNull field clears all five cells, so this group never keeps older
                    ' content for a null field.
                    .Cells(90 + i, 95) = ""
                    .Cells(90 + i, 98) = ""
                    .Cells(90 + i, 101) = ""
                    .Cells(90 + i, 104) = ""
                    .Cells(90 + i, 107) = ""
                End If
                ' A null value becomes an empty cell, and any other value is written as-is. IIf
                ' evaluates both branches, which is harmless here because reading Value does not
                ' throw.
                .Cells(90 + i, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value)
            Next i


            ''--------サービス種類--------'
            '計画
            For h = 1 To 3
                ' A null field reaches this point as an empty string, because DBNull.ToString
                ' gives "". Left and Right then write empty text into both cells. The two-digit
                ' code is split into columns 25 and 29; for example, "13" gives 1 and 3.
                If Not IsDBNull(ds(0)("サービス種類1").ToString) Then
                    ' h selects one of three copies of the header block: 41 + 64 × (h − 1) gives
                    ' rows 41, 105 and 169, and every header row below uses the same 64-row step.
                    ' The column pairs 25/29, 49/53, 73/77 and 97/101 hold サービス種類1 to 4, each
                    ' block 24 columns to the right of the one before.
                    .Cells(41 + 64 * (h - 1), 25) = Microsoft.VisualBasic.Left(ds(0)("サービス種類1").ToString, 1)
                    .Cells(41 + 64 * (h - 1), 29) = Microsoft.VisualBasic.Right(ds(0)("サービス種類1").ToString, 1)
                Else
                    .Cells(41 + 64 * (h - 1), 25) = ""
                    .Cells(41 + 64 * (h - 1), 29) = ""
                End If
                If Not IsDBNull(ds(0)("サービス種類2").ToString) Then
                    .Cells(41 + 64 * (h - 1), 49) = Microsoft.VisualBasic.Left(ds(0)("サービス種類2").ToString, 1)
                    .Cells(41 + 64 * (h - 1), 53) = Microsoft.VisualBasic.Right(ds(0)("サービス種類2").ToString, 1)
                Else
                    .Cells(41 + 64 * (h - 1), 49) = ""
                    .Cells(41 + 64 * (h - 1), 53) = ""
                End If
                If Not IsDBNull(ds(0)("サービス種類3").ToString) Then
                    .Cells(41 + 64 * (h - 1), 73) = Microsoft.VisualBasic.Left(ds(0)("サービス種類3").ToString, 1)
                    .Cells(41 + 64 * (h - 1), 77) = Microsoft.VisualBasic.Right(ds(0)("サービス種類3").ToString, 1)
                Else
                    .Cells(41 + 64 * (h - 1), 73) = ""
                    .Cells(41 + 64 * (h - 1), 77) = ""
                End If
                If Not IsDBNull(ds(0)("サービス種類4").ToString) Then
                    .Cells(41 + 64 * (h - 1), 97) = Microsoft.VisualBasic.Left(ds(0)("サービス種類4").ToString, 1)
                    .Cells(41 + 64 * (h - 1), 101) = Microsoft.VisualBasic.Right(ds(0)("サービス種類4").ToString, 1)
                Else
                    .Cells(41 + 64 * (h - 1), 97) = ""
                    .Cells(41 + 64 * (h - 1), 101) = ""
                End If
                ' 名称1 goes whole into column 33, eight columns right of the first code cell at 25.
                ' The labels for kinds 2 to 4 sit at the same offset: 57 = 49 + 8, 81 = 73 + 8 and
                ' 105 = 97 + 8.
                If Not IsDBNull(ds(0)("名称1").ToString) Then .Cells(41 + 64 * (h - 1), 33) = ds(0)("名称1").ToString Else .Cells(41 + 64 * (h - 1), 33) = ""

                ' Val reads サービス種類2 as a number, so "13" and "013" both match 13, and an empty
                ' (unused) kind matches none. A code not in this
                ' list leaves column 57 with whatever the template held. Columns 81 and 105 below
                ' follow the same rule. Column 33 gets its name from 名称1 instead of a code.
                If Val(ds(0)("サービス種類2").ToString) = 12 Then .Cells(41 + 64 * (h - 1), 57) = "訪問入浴介護"
                ' Each kind is tested against every listed code, even after one matches. The codes
                ' are all different, so at most one test per kind succeeds, and its label cell is
                ' written once per copy. Val keeps decimals, so "13.5" gives 13.5 and matches
                ' nothing.
                If Val(ds(0)("サービス種類2").ToString) = 13 Then .Cells(41 + 64 * (h - 1), 57) = "訪問看護"
                If Val(ds(0)("サービス種類2").ToString) = 14 Then .Cells(41 + 64 * (h - 1), 57) = "訪問リハビリ"
                If Val(ds(0)("サービス種類2").ToString) = 15 Then .Cells(41 + 64 * (h - 1), 57) = "通所介護"
                If Val(ds(0)("サービス種類2").ToString) = 16 Then .Cells(41 + 64 * (h - 1), 57) = "通所リハビリ"
                If Val(ds(0)("サービス種類2").ToString) = 17 Then .Cells(41 + 64 * (h - 1), 57) = "福祉用具貸与"
                If Val(ds(0)("サービス種類2").ToString) = 31 Then .Cells(41 + 64 * (h - 1), 57) = "居宅療養管理指導"
                ' サービス種類3 uses the same seven codes and labels as kind 2, written to column 81 in
                ' the row of the current copy.
                If Val(ds(0)("サービス種類3").ToString) = 12 Then .Cells(41 + 64 * (h - 1), 81) = "訪問入浴介護"
                If Val(ds(0)("サービス種類3").ToString) = 13 Then .Cells(41 + 64 * (h - 1), 81) = "訪問看護"
                If Val(ds(0)("サービス種類3").ToString) = 14 Then .Cells(41 + 64 * (h - 1), 81) = "訪問リハビリ"
                If Val(ds(0)("サービス種類3").ToString) = 15 Then .Cells(41 + 64 * (h - 1), 81) = "通所介護"
                If Val(ds(0)("サービス種類3").ToString) = 16 Then .Cells(41 + 64 * (h - 1), 81) = "通所リハビリ"
                If Val(ds(0)("サービス種類3").ToString) = 17 Then .Cells(41 + 64 * (h - 1), 81) = "福祉用具貸与"
                If Val(ds(0)("サービス種類3").ToString) = 31 Then .Cells(41 + 64 * (h - 1), 81) = "居宅療養管理指導"
                ' サービス種類4 ends the list. Column 105 is the rightmost label cell, eight columns
                ' right of its code pair at 97 and 101.
                If Val(ds(0)("サービス種類4").ToString) = 12 Then .Cells(41 + 64 * (h - 1), 105) = "訪問入浴介護"
                If Val(ds(0)("サービス種類4").ToString) = 13 Then .Cells(41 + 64 * (h - 1), 105) = "訪問看護"
                If Val(ds(0)("サービス種類4").ToString) = 14 Then .Cells(41 + 64 * (h - 1), 105) = "訪問リハビリ"
                If Val(ds(0)("サービス種類4").ToString) = 15 Then .Cells(41 + 64 * (h - 1), 105) = "通所介護"
                If Val(ds(0)("サービス種類4").ToString) = 16 Then .Cells(41 + 64 * (h - 1), 105) = "通所リハビリ"
                If Val(ds(0)("サービス種類4").ToString) = 17 Then .Cells(41 + 64 * (h - 1), 105) = "福祉用具貸与"
                If Val(ds(0)("サービス種類4").ToString) = 31 Then .Cells(41 + 64 * (h - 1), 105) = "居宅療養管理指導"

            Next h
            'サービス
            For j = 1 To 3
                ' Each day count is split into a tens cell and a units cell; for example, "12"
                ' gives 1 and 2, and "8" leaves the tens cell blank.
                If Not IsDBNull(ds(0)("サービス実日数1").ToString) Then
                    ' Rows 42, 106 and 170 hold the day counts, one row below the kinds. "8" has
                    ' length 1, so the tens cell is blank and the units cell gets 8. An empty
                    ' string from a null field has length 0 and blanks both cells, because Right
                    ' of "" is "".
                    .Cells(42 + 64 * (j - 1), 25) = IIf(Len(ds(0)("サービス実日数1").ToString) = 2, Microsoft.VisualBasic.Left(ds(0)("サービス実日数1").ToString, 1), "")
                    .Cells(42 + 64 * (j - 1), 29) = Microsoft.VisualBasic.Right(ds(0)("サービス実日数1").ToString, 1)
                Else
                    .Cells(42 + 64 * (j - 1), 25) = ""
                    .Cells(42 + 64 * (j - 1), 29) = ""
                End If
                If Not IsDBNull(ds(0)("サービス実日数2").ToString) Then
                    .Cells(42 + 64 * (j - 1), 49) = IIf(Len(ds(0)("サービス実日数2").ToString) = 2, Microsoft.VisualBasic.Left(ds(0)("サービス実日数2").ToString, 1), "")
                    .Cells(42 + 64 * (j - 1), 53) = Microsoft.VisualBasic.Right(ds(0)("サービス実日数2").ToString, 1)
                Else
                    .Cells(42 + 64 * (j - 1), 49) = ""
                    .Cells(42 + 64 * (j - 1), 53) = ""
                End If
                If Not IsDBNull(ds(0)("サービス実日数3").ToString) Then
                    .Cells(42 + 64 * (j - 1), 73) = IIf(Len(ds(0)("サービス実日数3").ToString) = 2, Microsoft.VisualBasic.Left(ds(0)("サービス実日数3").ToString, 1), "")
                    .Cells(42 + 64 * (j - 1), 77) = Microsoft.VisualBasic.Right(ds(0)("サービス実日数3").ToString, 1)
                Else
                    .Cells(42 + 64 * (j - 1), 73) = ""
                    .Cells(42 + 64 * (j - 1), 77) = ""
                End If
                ' Day counts 2 to 4 use the pairs 49/53, 73/77 and 97/101, the same columns as the
                ' kind codes in the row above.
                If Not IsDBNull(ds(0)("サービス実日数4").ToString) Then
                    .Cells(42 + 64 * (j - 1), 97) = IIf(Len(ds(0)("サービス実日数4").ToString) = 2, Microsoft.VisualBasic.Left(ds(0)("サービス実日数4").ToString, 1), "")
                    .Cells(42 + 64 * (j - 1), 101) = Microsoft.VisualBasic.Right(ds(0)("サービス実日数4").ToString, 1)
                Else
                    .Cells(42 + 64 * (j - 1), 97) = ""
                    .Cells(42 + 64 * (j - 1), 101) = ""
                End If
            Next j

            '計画単位数
            For k = 1 To 3
                ' 計画単位数1 is right-aligned into six cells, columns 25 to 45, four columns apart,
                ' with a branch per length. For example, "1250" gives "", "", 1, 2, 5, 0. One or
                ' two characters fill only the last cell or last two cells, as columns 2 to 4 do.
                If Not IsDBNull(ds(0)("計画単位数1").ToString) Then
                    ' The 計画単位数 row sits at rows 43, 107 and 171. Six characters fill all six
                    ' cells, position p going to column 21 + 4p; for example "123456" gives 1 to 6
                    ' in columns 25, 29, 33, 37, 41 and 45. Lengths above six match no branch, so
                    ' these cells keep their content.
                    If Len(ds(0)("計画単位数1").ToString) = 6 Then
                        .Cells(43 + 64 * (k - 1), 25) = Microsoft.VisualBasic.Left(ds(0)("計画単位数1").ToString, 1)
                        .Cells(43 + 64 * (k - 1), 29) = Microsoft.VisualBasic.Mid(ds(0)("計画単位数1").ToString, 2, 1)
                        .Cells(43 + 64 * (k - 1), 33) = Microsoft.VisualBasic.Mid(ds(0)("計画単位数1").ToString, 3, 1)
                        .Cells(43 + 64 * (k - 1), 37) = Microsoft.VisualBasic.Mid(ds(0)("計画単位数1").ToString, 4, 1)
                        .Cells(43 + 64 * (k - 1), 41) = Microsoft.VisualBasic.Mid(ds(0)("計画単位数1").ToString, 5, 1)
                        .Cells(43 + 64 * (k - 1), 45) = Microsoft.VisualBasic.Right(ds(0)("計画単位数1").ToString, 1)
                    End If
                    ' Five characters blank column 25 and start at 29; for example "12345" gives
                    ' "", 1, 2, 3, 4, 5.
                    If Len(ds(0)("計画単位数1").ToString) = 5 Then
                        .Cells(43 + 64 * (k - 1), 25) = ""
                        .Cells(43 + 64 * (k - 1), 29) = Microsoft.VisualBasic.Left(ds(0)("計画単位数1").ToString, 1)
                        .Cells(43 + 64 * (k - 1), 33) = Microsoft.VisualBasic.Mid(ds(0)("計画単位数1").ToString, 2, 1)
                        .Cells(43 + 64 * (k - 1), 37) = Microsoft.VisualBasic.Mid(ds(0)("計画単位数1").ToString, 3, 1)
                        .Cells(43 + 64 * (k - 1), 41) = Microsoft.VisualBasic.Mid(ds(0)("計画単位数1").ToString, 4, 1)
                        .Cells(43 + 64 * (k - 1), 45) = Microsoft.VisualBasic.Right(ds(0)("計画単位数1").ToString, 1)
                    End If
                    ' Four characters blank columns 25 and 29; for example "9000" gives "", "", 9,
                    ' 0, 0, 0.
                    If Len(ds(0)("計画単位数1").ToString) = 4 Then
                        .Cells(43 + 64 * (k - 1), 25) = ""
                        .Cells(43 + 64 * (k - 1), 29) = ""
                        .Cells(43 + 64 * (k - 1), 33) = Microsoft.VisualBasic.Left(ds(0)("計画単位数1").ToString, 1)
                        .Cells(43 + 64 * (k - 1), 37) = Microsoft.VisualBasic.Mid(ds(0)("計画単位数1").ToString, 2, 1)
                        .Cells(43 + 64 * (k - 1), 41) = Microsoft.VisualBasic.Mid(ds(0)("計画単位数1").ToString, 3, 1)
                        .Cells(43 + 64 * (k - 1), 45) = Microsoft.VisualBasic.Right(ds(0)("計画単位数1").ToString, 1)
                    End If
                    ' Three characters blank the first three cells; for example "250" gives "",
                    ' "", "", 2, 5, 0.
                    If Len(ds(0)("計画単位数1").ToString) = 3 Then
                        .Cells(43 + 64 * (k - 1), 25) = ""
                        .Cells(43 + 64 * (k - 1), 29) = ""
                        .Cells(43 + 64 * (k - 1), 33) = ""
                        .Cells(43 + 64 * (k - 1), 37) = Microsoft.VisualBasic.Left(ds(0)("計画単位数1").ToString, 1)
                        .Cells(43 + 64 * (k - 1), 41) = Microsoft.VisualBasic.Mid(ds(0)("計画単位数1").ToString, 2, 1)
                        .Cells(43 + 64 * (k - 1), 45) = Microsoft.VisualBasic.Right(ds(0)("計画単位数1").ToString, 1)
                    End If
                    ' This branch takes lengths 0, 1 and 2. An empty string, which is what a null
                    ' field becomes, blanks all six cells: column 41 gets "" because the length is
                    ' not 2, and Right of "" is "".
                    If Len(ds(0)("計画単位数1").ToString) < 3 Then
                        .Cells(43 + 64 * (k - 1), 25) = ""
                        .Cells(43 + 64 * (k - 1), 29) = ""
                        .Cells(43 + 64 * (k - 1), 33) = ""
                        .Cells(43 + 64 * (k - 1), 37) = ""
                        .Cells(43 + 64 * (k - 1), 41) = IIf(Len(ds(0)("計画単位数1").ToString) = 2, Microsoft.VisualBasic.Left(ds(0)("計画単位数1").ToString, 1), "")
                        .Cells(43 + 64 * (k - 1), 45) = Microsoft.VisualBasic.Right(ds(0)("計画単位数1").ToString, 1)
                    End If
                End If
                ' This is the chained-IIf form of the same right alignment into columns 49 to 69,
                ' four columns apart. IIf evaluates every argument, so all the Left and Mid calls
                ' run whatever the length. Mid with a start past the end returns "", so nothing
                ' throws. Example: "4321" gives "", "", 4, 3, 2, 1. As in the column-1 block
                ' above, values of one or two characters set only the last cell or last two cells.
                If Not IsDBNull(ds(0)("計画単位数2").ToString) Then
                    ' Each IIf chain tests the length from six down and picks the character that
                    ' right-aligns the value; for example "12345" gives "", 1, 2, 3, 4, 5 across
                    ' columns 49 to 69. Column 49 is filled only for six characters.
                    .Cells(43 + 64 * (k - 1), 49) = IIf(Len(ds(0)("計画単位数2").ToString) = 6, Microsoft.VisualBasic.Left(ds(0)("計画単位数2").ToString, 1), "")
                    ' Column 53 is filled for five or six characters only, with the first
                    ' character of five or the second of six.
                    .Cells(43 + 64 * (k - 1), 53) = IIf(Len(ds(0)("計画単位数2").ToString) = 6, Microsoft.VisualBasic.Mid(ds(0)("計画単位数2").ToString, 2, 1), IIf(Len(ds(0)("計画単位数2").ToString) = 5, Microsoft.VisualBasic.Left(ds(0)("計画単位数2").ToString, 1), ""))
                    .Cells(43 + 64 * (k - 1), 57) = IIf(Len(ds(0)("計画単位数2").ToString) = 6, Microsoft.VisualBasic.Mid(ds(0)("計画単位数2").ToString, 3, 1), IIf(Len(ds(0)("計画単位数2").ToString) = 5, Microsoft.VisualBasic.Mid(ds(0)("計画単位数2").ToString, 2, 1), IIf(Len(ds(0)("計画単位数2").ToString) = 4, Microsoft.VisualBasic.Left(ds(0)("計画単位数2").ToString, 1), "")))
                    ' Column 61 is third from the right. It takes position 4 of six, 3 of five, 2
                    ' of four or 1 of three characters, and is blank for shorter values.
                    .Cells(43 + 64 * (k - 1), 61) = IIf(Len(ds(0)("計画単位数2").ToString) = 6, Microsoft.VisualBasic.Mid(ds(0)("計画単位数2").ToString, 4, 1), IIf(Len(ds(0)("計画単位数2").ToString) = 5, Microsoft.VisualBasic.Mid(ds(0)("計画単位数2").ToString, 3, 1), IIf(Len(ds(0)("計画単位数2").ToString) = 4, Microsoft.VisualBasic.Mid(ds(0)("計画単位数2").ToString, 2, 1), IIf(Len(ds(0)("計画単位数2").ToString) = 3, Microsoft.VisualBasic.Left(ds(0)("計画単位数2").ToString, 1), "")))) '2014/8/12修正
                    .Cells(43 + 64 * (k - 1), 65) = IIf(Len(ds(0)("計画単位数2").ToString) = 6, Microsoft.VisualBasic.Mid(ds(0)("計画単位数2").ToString, 5, 1), IIf(Len(ds(0)("計画単位数2").ToString) = 5, Microsoft.VisualBasic.Mid(ds(0)("計画単位数2").ToString, 4, 1), IIf(Len(ds(0)("計画単位数2").ToString) = 4, Microsoft.VisualBasic.Mid(ds(0)("計画単位数2").ToString, 3, 1), IIf(Len(ds(0)("計画単位数2").ToString) = 3, Microsoft.VisualBasic.Mid(ds(0)("計画単位数2").ToString, 2, 1), IIf(Len(ds(0)("計画単位数2").ToString) = 2, Microsoft.VisualBasic.Left(ds(0)("計画単位数2").ToString, 1), ""))))) '2014/8/25修正
                    ' Column 69 takes the last character for every length, with no IIf, so it is
                    ' blank only when the value is empty.
                    .Cells(43 + 64 * (k - 1), 69) = Microsoft.VisualBasic.Right(ds(0)("計画単位数2").ToString, 1)
                End If
                ' Column 3 repeats the same chain at columns 73 to 93, 24 columns to the right of
                ' column 2.
                If Not IsDBNull(ds(0)("計画単位数3").ToString) Then
                    .Cells(43 + 64 * (k - 1), 73) = IIf(Len(ds(0)("計画単位数3").ToString) = 6, Microsoft.VisualBasic.Left(ds(0)("計画単位数3").ToString, 1), "")
                    .Cells(43 + 64 * (k - 1), 77) = IIf(Len(ds(0)("計画単位数3").ToString) = 6, Microsoft.VisualBasic.Mid(ds(0)("計画単位数3").ToString, 2, 1), IIf(Len(ds(0)("計画単位数3").ToString) = 5, Microsoft.VisualBasic.Left(ds(0)("計画単位数3").ToString, 1), ""))
                    .Cells(43 + 64 * (k - 1), 81) = IIf(Len(ds(0)("計画単位数3").ToString) = 6, Microsoft.VisualBasic.Mid(ds(0)("計画単位数3").ToString, 3, 1), IIf(Len(ds(0)("計画単位数3").ToString) = 5, Microsoft.VisualBasic.Mid(ds(0)("計画単位数3").ToString, 2, 1), IIf(Len(ds(0)("計画単位数3").ToString) = 4, Microsoft.VisualBasic.Left(ds(0)("計画単位数3").ToString, 1), "")))
                    .Cells(43 + 64 * (k - 1), 85) = IIf(Len(ds(0)("計画単位数3").ToString) = 6, Microsoft.VisualBasic.Mid(ds(0)("計画単位数3").ToString, 4, 1), IIf(Len(ds(0)("計画単位数3").ToString) = 5, Microsoft.VisualBasic.Mid(ds(0)("計画単位数3").ToString, 3, 1), IIf(Len(ds(0)("計画単位数3").ToString) = 4, Microsoft.VisualBasic.Mid(ds(0)("計画単位数3").ToString, 2, 1), IIf(Len(ds(0)("計画単位数3").ToString) = 3, Microsoft.VisualBasic.Left(ds(0)("計画単位数3").ToString, 1), "")))) '2014/8/12修正
                    .Cells(43 + 64 * (k - 1), 89) = IIf(Len(ds(0)("計画単位数3").ToString) = 6, Microsoft.VisualBasic.Mid(ds(0)("計画単位数3").ToString, 5, 1), IIf(Len(ds(0)("計画単位数3").ToString) = 5, Microsoft.VisualBasic.Mid(ds(0)("計画単位数3").ToString, 4, 1), IIf(Len(ds(0)("計画単位数3").ToString) = 4, Microsoft.VisualBasic.Mid(ds(0)("計画単位数3").ToString, 3, 1), IIf(Len(ds(0)("計画単位数3").ToString) = 3, Microsoft.VisualBasic.Mid(ds(0)("計画単位数3").ToString, 2, 1), IIf(Len(ds(0)("計画単位数3").ToString) = 2, Microsoft.VisualBasic.Left(ds(0)("計画単位数3").ToString, 1), ""))))) '2014/8/25修正
                    .Cells(43 + 64 * (k - 1), 93) = Microsoft.VisualBasic.Right(ds(0)("計画単位数3").ToString, 1)
                End If
                ' Column 4 uses columns 97 to 117; for example "830" gives "", "", "", 8, 3, 0
                ' there.
                If Not IsDBNull(ds(0)("計画単位数4").ToString) Then
                    .Cells(43 + 64 * (k - 1), 97) = IIf(Len(ds(0)("計画単位数4").ToString) = 6, Microsoft.VisualBasic.Left(ds(0)("計画単位数4").ToString, 1), "")
                    .Cells(43 + 64 * (k - 1), 101) = IIf(Len(ds(0)("計画単位数4").ToString) = 6, Microsoft.VisualBasic.Mid(ds(0)("計画単位数4").ToString, 2, 1), IIf(Len(ds(0)("計画単位数4").ToString) = 5, Microsoft.VisualBasic.Left(ds(0)("計画単位数4").ToString, 1), ""))
                    .Cells(43 + 64 * (k - 1), 105) = IIf(Len(ds(0)("計画単位数4").ToString) = 6, Microsoft.VisualBasic.Mid(ds(0)("計画単位数4").ToString, 3, 1), IIf(Len(ds(0)("計画単位数4").ToString) = 5, Microsoft.VisualBasic.Mid(ds(0)("計画単位数4").ToString, 2, 1), IIf(Len(ds(0)("計画単位数4").ToString) = 4, Microsoft.VisualBasic.Left(ds(0)("計画単位数4").ToString, 1), "")))
                    .Cells(43 + 64 * (k - 1), 109) = IIf(Len(ds(0)("計画単位数4").ToString) = 6, Microsoft.VisualBasic.Mid(ds(0)("計画単位数4").ToString, 4, 1), IIf(Len(ds(0)("計画単位数4").ToString) = 5, Microsoft.VisualBasic.Mid(ds(0)("計画単位数4").ToString, 3, 1), IIf(Len(ds(0)("計画単位数4").ToString) = 4, Microsoft.VisualBasic.Mid(ds(0)("計画単位数4").ToString, 2, 1), IIf(Len(ds(0)("計画単位数4").ToString) = 3, Microsoft.VisualBasic.Left(ds(0)("計画単位数4").ToString, 1), "")))) '2014/8/12修正
                    .Cells(43 + 64 * (k - 1), 113) = IIf(Len(ds(0)("計画単位数4").ToString) = 6, Microsoft.VisualBasic.Mid(ds(0)("計画単位数4").ToString, 5, 1), IIf(Len(ds(0)("計画単位数4").ToString) = 5, Microsoft.VisualBasic.Mid(ds(0)("計画単位数4").ToString, 4, 1), IIf(Len(ds(0)("計画単位数4").ToString) = 4, Microsoft.VisualBasic.Mid(ds(0)("計画単位数4").ToString, 3, 1), IIf(Len(ds(0)("計画単位数4").ToString) = 3, Microsoft.VisualBasic.Mid(ds(0)("計画単位数4").ToString, 2, 1), IIf(Len(ds(0)("計画単位数4").ToString) = 2, Microsoft.VisualBasic.Left(ds(0)("計画単位数4").ToString, 1), ""))))) '2014/8/25修正)
                    .Cells(43 + 64 * (k - 1), 117) = Microsoft.VisualBasic.Right(ds(0)("計画単位数4").ToString, 1)
                End If
            Next k

            ''-----限度額管理対象単位数------'
            For l = 1 To 3
                ' 限度額管理対象単位数 uses the same layout and the same length rules as the 計画単位数 row, one
                ' row lower at 44. All four columns take lengths one to six.
                If Not IsDBNull(ds(0)("限度額管理対象単位数1").ToString) Then
                    ' The 限度額管理対象単位数 row sits at rows 44, 108 and 172. As in the row above, the
                    ' first column uses separate length branches; for example "100000" gives 1, 0,
                    ' 0, 0, 0, 0 in columns 25 to 45.
                    If Len(ds(0)("限度額管理対象単位数1").ToString) = 6 Then
                        .Cells(44 + 64 * (l - 1), 25) = Microsoft.VisualBasic.Left(ds(0)("限度額管理対象単位数1").ToString, 1)
                        .Cells(44 + 64 * (l - 1), 29) = Microsoft.VisualBasic.Mid(ds(0)("限度額管理対象単位数1").ToString, 2, 1)
                        .Cells(44 + 64 * (l - 1), 33) = Microsoft.VisualBasic.Mid(ds(0)("限度額管理対象単位数1").ToString, 3, 1)
                        .Cells(44 + 64 * (l - 1), 37) = Microsoft.VisualBasic.Mid(ds(0)("限度額管理対象単位数1").ToString, 4, 1)
                        .Cells(44 + 64 * (l - 1), 41) = Microsoft.VisualBasic.Mid(ds(0)("限度額管理対象単位数1").ToString, 5, 1)
                        .Cells(44 + 64 * (l - 1), 45) = Microsoft.VisualBasic.Right(ds(0)("限度額管理対象単位数1").ToString, 1)
                    End If
                    ' Five characters blank column 25; for example "50000" gives "", 5, 0, 0, 0,
                    ' 0.
                    If Len(ds(0)("限度額管理対象単位数1").ToString) = 5 Then
                        .Cells(44 + 64 * (l - 1), 25) = ""
                        .Cells(44 + 64 * (l - 1), 29) = Microsoft.VisualBasic.Left(ds(0)("限度額管理対象単位数1").ToString, 1)
                        .Cells(44 + 64 * (l - 1), 33) = Microsoft.VisualBasic.Mid(ds(0)("限度額管理対象単位数1").ToString, 2, 1)
                        .Cells(44 + 64 * (l - 1), 37) = Microsoft.VisualBasic.Mid(ds(0)("限度額管理対象単位数1").ToString, 3, 1)
                        .Cells(44 + 64 * (l - 1), 41) = Microsoft.VisualBasic.Mid(ds(0)("限度額管理対象単位数1").ToString, 4, 1)
                        .Cells(44 + 64 * (l - 1), 45) = Microsoft.VisualBasic.Right(ds(0)("限度額管理対象単位数1").ToString, 1)
                    End If
                    ' Four characters blank columns 25 and 29; for example "3000" gives "", "", 3,
                    ' 0, 0, 0.
                    If Len(ds(0)("限度額管理対象単位数1").ToString) = 4 Then
                        .Cells(44 + 64 * (l - 1), 25) = ""
                        .Cells(44 + 64 * (l - 1), 29) = ""
                        .Cells(44 + 64 * (l - 1), 33) = Microsoft.VisualBasic.Left(ds(0)("限度額管理対象単位数1").ToString, 1)
                        .Cells(44 + 64 * (l - 1), 37) = Microsoft.VisualBasic.Mid(ds(0)("限度額管理対象単位数1").ToString, 2, 1)
                        .Cells(44 + 64 * (l - 1), 41) = Microsoft.VisualBasic.Mid(ds(0)("限度額管理対象単位数1").ToString, 3, 1)
                        .Cells(44 + 64 * (l - 1), 45) = Microsoft.VisualBasic.Right(ds(0)("限度額管理対象単位数1").ToString, 1)
                    End If
                    ' Three characters blank the first three cells; for example "480" gives "",
                    ' "", "", 4, 8, 0.
                    If Len(ds(0)("限度額管理対象単位数1").ToString) = 3 Then
                        .Cells(44 + 64 * (l - 1), 25) = ""
                        .Cells(44 + 64 * (l - 1), 29) = ""
                        .Cells(44 + 64 * (l - 1), 33) = ""
                        .Cells(44 + 64 * (l - 1), 37) = Microsoft.VisualBasic.Left(ds(0)("限度額管理対象単位数1").ToString, 1)
                        .Cells(44 + 64 * (l - 1), 41) = Microsoft.VisualBasic.Mid(ds(0)("限度額管理対象単位数1").ToString, 2, 1)
                        .Cells(44 + 64 * (l - 1), 45) = Microsoft.VisualBasic.Right(ds(0)("限度額管理対象単位数1").ToString, 1)
                    End If
                    ' Lengths 0 to 2 land here. For example "35" gives four blanks and then 3 and
                    ' 5, because column 41 takes Left only when the length is 2.
                    If Len(ds(0)("限度額管理対象単位数1").ToString) < 3 Then
                        .Cells(44 + 64 * (l - 1), 25) = ""
                        .Cells(44 + 64 * (l - 1), 29) = ""
                        .Cells(44 + 64 * (l - 1), 33) = ""
                        .Cells(44 + 64 * (l - 1), 37) = ""
                        .Cells(44 + 64 * (l - 1), 41) = IIf(Len(ds(0)("限度額管理対象単位数1").ToString) = 2, Microsoft.VisualBasic.Left(ds(0)("限度額管理対象単位数1").ToString, 1), "")
                        .Cells(44 + 64 * (l - 1), 45) = Microsoft.VisualBasic.Right(ds(0)("限度額管理対象単位数1").ToString, 1)
                    End If
                End If
                ' Columns 2 to 4 of this row switch to the chained IIf, at columns 49 to 69, 73 to
                ' 93 and 97 to 117, as in the 計画単位数 row.
                If Not IsDBNull(ds(0)("限度額管理対象単位数2").ToString) Then
                    .Cells(44 + 64 * (l - 1), 49) = IIf(Len(ds(0)("限度額管理対象単位数2").ToString) = 6, Microsoft.VisualBasic.Left(ds(0)("限度額管理対象単位数2").ToString, 1), "")
                    .Cells(44 + 64 * (l - 1), 53) = IIf(Len(ds(0)("限度額管理対象単位数2").ToString) = 6, Microsoft.VisualBasic.Mid(ds(0)("限度額管理対象単位数2").ToString, 2, 1), IIf(Len(ds(0)("限度額管理対象単位数2").ToString) = 5, Microsoft.VisualBasic.Left(ds(0)("限度額管理対象単位数2").ToString, 1), ""))
                    .Cells(44 + 64 * (l - 1), 57) = IIf(Len(ds(0)("限度額管理対象単位数2").ToString) = 6, Microsoft.VisualBasic.Mid(ds(0)("限度額管理対象単位数2").ToString, 3, 1), IIf(Len(ds(0)("限度額管理対象単位数2").ToString) = 5, Microsoft.VisualBasic.Mid(ds(0)("限度額管理対象単位数2").ToString, 2, 1), IIf(Len(ds(0)("限度額管理対象単位数2").ToString) = 4, Microsoft.VisualBasic.Left(ds(0)("限度額管理対象単位数2").ToString, 1), "")))
                    .Cells(44 + 64 * (l - 1), 61) = IIf(Len(ds(0)("限度額管理対象単位数2").ToString) = 6, Microsoft.VisualBasic.Mid(ds(0)("限度額管理対象単位数2").ToString, 4, 1), IIf(Len(ds(0)("限度額管理対象単位数2").ToString) = 5, Microsoft.VisualBasic.Mid(ds(0)("限度額管理対象単位数2").ToString, 3, 1), IIf(Len(ds(0)("限度額管理対象単位数2").ToString) = 4, Microsoft.VisualBasic.Mid(ds(0)("限度額管理対象単位数2").ToString, 2, 1), IIf(Len(ds(0)("限度額管理対象単位数2").ToString) = 3, Microsoft.VisualBasic.Left(ds(0)("限度額管理対象単位数2").ToString, 1), ""))))
                    .Cells(44 + 64 * (l - 1), 65) = IIf(Len(ds(0)("限度額管理対象単位数2").ToString) = 6, Microsoft.VisualBasic.Mid(ds(0)("限度額管理対象単位数2").ToString, 5, 1), IIf(Len(ds(0)("限度額管理対象単位数2").ToString) = 5, Microsoft.VisualBasic.Mid(ds(0)("限度額管理対象単位数2").ToString, 4, 1), IIf(Len(ds(0)("限度額管理対象単位数2").ToString) = 4, Microsoft.VisualBasic.Mid(ds(0)("限度額管理対象単位数2").ToString, 3, 1), IIf(Len(ds(0)("限度額管理対象単位数2").ToString) = 3, Microsoft.VisualBasic.Mid(ds(0)("限度額管理対象単位数2").ToString, 2, 1), IIf(Len(ds(0)("限度額管理対象単位数2").ToString) = 2, Microsoft.VisualBasic.Left(ds(0)("限度額管理対象単位数2").ToString, 1), "")))))
                    .Cells(44 + 64 * (l - 1), 69) = Microsoft.VisualBasic.Right(ds(0)("限度額管理対象単位数2").ToString, 1)
                End If
                If Not IsDBNull(ds(0)("限度額管理対象単位数3").ToString) Then
                    .Cells(44 + 64 * (l - 1), 73) = IIf(Len(ds(0)("限度額管理対象単位数3").ToString) = 6, Microsoft.VisualBasic.Left(ds(0)("限度額管理対象単位数3").ToString, 1), "")
                    .Cells(44 + 64 * (l - 1), 77) = IIf(Len(ds(0)("限度額管理対象単位数3").ToString) = 6, Microsoft.VisualBasic.Mid(ds(0)("限度額管理対象単位数3").ToString, 2, 1), IIf(Len(ds(0)("限度額管理対象単位数3").ToString) = 5, Microsoft.VisualBasic.Left(ds(0)("限度額管理対象単位数3").ToString, 1), ""))
                    .Cells(44 + 64 * (l - 1), 81) = IIf(Len(ds(0)("限度額管理対象単位数3").ToString) = 6, Microsoft.VisualBasic.Mid(ds(0)("限度額管理対象単位数3").ToString, 3, 1), IIf(Len(ds(0)("限度額管理対象単位数3").ToString) = 5, Microsoft.VisualBasic.Mid(ds(0)("限度額管理対象単位数3").ToString, 2, 1), IIf(Len(ds(0)("限度額管理対象単位数3").ToString) = 4, Microsoft.VisualBasic.Left(ds(0)("限度額管理対象単位数3").ToString, 1), "")))
                    .Cells(44 + 64 * (l - 1), 85) = IIf(Len(ds(0)("限度額管理対象単位数3").ToString) = 6, Microsoft.VisualBasic.Mid(ds(0)("限度額管理対象単位数3").ToString, 4, 1), IIf(Len(ds(0)("限度額管理対象単位数3").ToString) = 5, Microsoft.VisualBasic.Mid(ds(0)("限度額管理対象単位数3").ToString, 3, 1), IIf(Len(ds(0)("限度額管理対象単位数3").ToString) = 4, Microsoft.VisualBasic.Mid(ds(0)("限度額管理対象単位数3").ToString, 2, 1), IIf(Len(ds(0)("限度額管理対象単位数3").ToString) = 3, Microsoft.VisualBasic.Left(ds(0)("限度額管理対象単位数3").ToString, 1), ""))))
                    .Cells(44 + 64 * (l - 1), 89) = IIf(Len(ds(0)("限度額管理対象単位数3").ToString) = 6, Microsoft.VisualBasic.Mid(ds(0)("限度額管理対象単位数3").ToString, 5, 1), IIf(Len(ds(0)("限度額管理対象単位数3").ToString) = 5, Microsoft.VisualBasic.Mid(ds(0)("限度額管理対象単位数3").ToString, 4, 1), IIf(Len(ds(0)("限度額管理対象単位数3").ToString) = 4, Microsoft.VisualBasic.Mid(ds(0)("限度額管理対象単位数3").ToString, 3, 1), IIf(Len(ds(0)("限度額管理対象単位数3").ToString) = 3, Microsoft.VisualBasic.Mid(ds(0)("限度額管理対象単位数3").ToString, 2, 1), IIf(Len(ds(0)("限度額管理対象単位数3").ToString) = 2, Microsoft.VisualBasic.Left(ds(0)("限度額管理対象単位数3").ToString, 1), ""))))) '2014/8/25修正
                    .Cells(44 + 64 * (l - 1), 93) = Microsoft.VisualBasic.Right(ds(0)("限度額管理対象単位数3").ToString, 1)
                End If
                ' Column 4 example: "2000" gives "", "", 2, 0, 0, 0 in columns 97 to 117.
                If Not IsDBNull(ds(0)("限度額管理対象単位数4").ToString) Then
                    .Cells(44 + 64 * (l - 1), 97) = IIf(Len(ds(0)("限度額管理対象単位数4").ToString) = 6, Microsoft.VisualBasic.Left(ds(0)("限度額管理対象単位数4").ToString, 1), "")
                    .Cells(44 + 64 * (l - 1), 101) = IIf(Len(ds(0)("限度額管理対象単位数4").ToString) = 6, Microsoft.VisualBasic.Mid(ds(0)("限度額管理対象単位数4").ToString, 2, 1), IIf(Len(ds(0)("限度額管理対象単位数4").ToString) = 5, Microsoft.VisualBasic.Left(ds(0)("限度額管理対象単位数4").ToString, 1), ""))
                    .Cells(44 + 64 * (l - 1), 105) = IIf(Len(ds(0)("限度額管理対象単位数4").ToString) = 6, Microsoft.VisualBasic.Mid(ds(0)("限度額管理対象単位数4").ToString, 3, 1), IIf(Len(ds(0)("限度額管理対象単位数4").ToString) = 5, Microsoft.VisualBasic.Mid(ds(0)("限度額管理対象単位数4").ToString, 2, 1), IIf(Len(ds(0)("限度額管理対象単位数4").ToString) = 4, Microsoft.VisualBasic.Left(ds(0)("限度額管理対象単位数4").ToString, 1), "")))
                    .Cells(44 + 64 * (l - 1), 109) = IIf(Len(ds(0)("限度額管理対象単位数4").ToString) = 6, Microsoft.VisualBasic.Mid(ds(0)("限度額管理対象単位数4").ToString, 4, 1), IIf(Len(ds(0)("限度額管理対象単位数4").ToString) = 5, Microsoft.VisualBasic.Mid(ds(0)("限度額管理対象単位数4").ToString, 3, 1), IIf(Len(ds(0)("限度額管理対象単位数4").ToString) = 4, Microsoft.VisualBasic.Mid(ds(0)("限度額管理対象単位数4").ToString, 2, 1), IIf(Len(ds(0)("限度額管理対象単位数4").ToString) = 3, Microsoft.VisualBasic.Left(ds(0)("限度額管理対象単位数4").ToString, 1), ""))))
                    .Cells(44 + 64 * (l - 1), 113) = IIf(Len(ds(0)("限度額管理対象単位数4").ToString) = 6, Microsoft.VisualBasic.Mid(ds(0)("限度額管理対象単位数4").ToString, 5, 1), IIf(Len(ds(0)("限度額管理対象単位数4").ToString) = 5, Microsoft.VisualBasic.Mid(ds(0)("限度額管理対象単位数4").ToString, 4, 1), IIf(Len(ds(0)("限度額管理対象単位数4").ToString) = 4, Microsoft.VisualBasic.Mid(ds(0)("限度額管理対象単位数4").ToString, 3, 1), IIf(Len(ds(0)("限度額管理対象単位数4").ToString) = 3, Microsoft.VisualBasic.Mid(ds(0)("限度額管理対象単位数4").ToString, 2, 1), IIf(Len(ds(0)("限度額管理対象単位数4").ToString) = 2, Microsoft.VisualBasic.Left(ds(0)("限度額管理対象単位数4").ToString, 1), ""))))) '2014/8/25修正)
                    .Cells(44 + 64 * (l - 1), 117) = Microsoft.VisualBasic.Right(ds(0)("限度額管理対象単位数4").ToString, 1)
                End If
            Next l

            ''---------給付単位数-------'
            For m = 1 To 3
                ' 給付単位数1 uses the chained-IIf form, unlike the first column of the two blocks
                ' above. One- and two-character values therefore also land right-aligned in
                ' columns 25 to 45.
                If Not IsDBNull(ds(0)("給付単位数1").ToString) Then
                    ' The 給付単位数 row sits at rows 48, 112 and 176. The header loops write nothing
                    ' to rows 45 to 47 of any copy. For example "12345" gives "", 1, 2, 3, 4, 5 in
                    ' columns 25 to 45.
                    .Cells(48 + 64 * (m - 1), 25) = IIf(Len(ds(0)("給付単位数1").ToString) = 6, Microsoft.VisualBasic.Left(ds(0)("給付単位数1").ToString, 1), "")
                    ' Column 29 gets the first character of a five-character value or the second
                    ' of a six-character one, and "" otherwise.
                    .Cells(48 + 64 * (m - 1), 29) = IIf(Len(ds(0)("給付単位数1").ToString) = 6, Microsoft.VisualBasic.Mid(ds(0)("給付単位数1").ToString, 2, 1), IIf(Len(ds(0)("給付単位数1").ToString) = 5, Microsoft.VisualBasic.Left(ds(0)("給付単位数1").ToString, 1), ""))
                    .Cells(48 + 64 * (m - 1), 33) = IIf(Len(ds(0)("給付単位数1").ToString) = 6, Microsoft.VisualBasic.Mid(ds(0)("給付単位数1").ToString, 3, 1), IIf(Len(ds(0)("給付単位数1").ToString) = 5, Microsoft.VisualBasic.Mid(ds(0)("給付単位数1").ToString, 2, 1), IIf(Len(ds(0)("給付単位数1").ToString) = 4, Microsoft.VisualBasic.Left(ds(0)("給付単位数1").ToString, 1), ""))) '2014/8/21修正
                    .Cells(48 + 64 * (m - 1), 37) = IIf(Len(ds(0)("給付単位数1").ToString) = 6, Microsoft.VisualBasic.Mid(ds(0)("給付単位数1").ToString, 4, 1), IIf(Len(ds(0)("給付単位数1").ToString) = 5, Microsoft.VisualBasic.Mid(ds(0)("給付単位数1").ToString, 3, 1), IIf(Len(ds(0)("給付単位数1").ToString) = 4, Microsoft.VisualBasic.Mid(ds(0)("給付単位数1").ToString, 2, 1), IIf(Len(ds(0)("給付単位数1").ToString) = 3, Microsoft.VisualBasic.Left(ds(0)("給付単位数1").ToString, 1), ""))))
                    .Cells(48 + 64 * (m - 1), 41) = IIf(Len(ds(0)("給付単位数1").ToString) = 6, Microsoft.VisualBasic.Mid(ds(0)("給付単位数1").ToString, 5, 1), IIf(Len(ds(0)("給付単位数1").ToString) = 5, Microsoft.VisualBasic.Mid(ds(0)("給付単位数1").ToString, 4, 1), IIf(Len(ds(0)("給付単位数1").ToString) = 4, Microsoft.VisualBasic.Mid(ds(0)("給付単位数1").ToString, 3, 1), IIf(Len(ds(0)("給付単位数1").ToString) = 3, Microsoft.VisualBasic.Mid(ds(0)("給付単位数1").ToString, 2, 1), IIf(Len(ds(0)("給付単位数1").ToString) = 2, Microsoft.VisualBasic.Left(ds(0)("給付単位数1").ToString, 1), "")))))
                    ' Column 45 always gets the last character, so a one-character value such as
                    ' "7" writes five blanks and then 7.
                    .Cells(48 + 64 * (m - 1), 45) = Microsoft.VisualBasic.Right(ds(0)("給付単位数1").ToString, 1) '2014/8/12修正
                End If
                ' Column 2 of the row uses columns 49 to 69; for example "300" gives "", "", "",
                ' 3, 0, 0.
                If Not IsDBNull(ds(0)("給付単位数2").ToString) Then
                    .Cells(48 + 64 * (m - 1), 49) = IIf(Len(ds(0)("給付単位数2").ToString) = 6, Microsoft.VisualBasic.Left(ds(0)("給付単位数2").ToString, 1), "")
                    .Cells(48 + 64 * (m - 1), 53) = IIf(Len(ds(0)("給付単位数2").ToString) = 6, Microsoft.VisualBasic.Mid(ds(0)("給付単位数2").ToString, 2, 1), IIf(Len(ds(0)("給付単位数2").ToString) = 5, Microsoft.VisualBasic.Left(ds(0)("給付単位数2").ToString, 1), ""))
                    .Cells(48 + 64 * (m - 1), 57) = IIf(Len(ds(0)("給付単位数2").ToString) = 6, Microsoft.VisualBasic.Mid(ds(0)("給付単位数2").ToString, 3, 1), IIf(Len(ds(0)("給付単位数2").ToString) = 5, Microsoft.VisualBasic.Mid(ds(0)("給付単位数2").ToString, 2, 1), IIf(Len(ds(0)("給付単位数2").ToString) = 4, Microsoft.VisualBasic.Left(ds(0)("給付単位数2").ToString, 1), ""))) '2014/8/21修正
                    .Cells(48 + 64 * (m - 1), 61) = IIf(Len(ds(0)("給付単位数2").ToString) = 6, Microsoft.VisualBasic.Mid(ds(0)("給付単位数2").ToString, 4, 1), IIf(Len(ds(0)("給付単位数2").ToString) = 5, Microsoft.VisualBasic.Mid(ds(0)("給付単位数2").ToString, 3, 1), IIf(Len(ds(0)("給付単位数2").ToString) = 4, Microsoft.VisualBasic.Mid(ds(0)("給付単位数2").ToString, 2, 1), IIf(Len(ds(0)("給付単位数2").ToString) = 3, Microsoft.VisualBasic.Left(ds(0)("給付単位数2").ToString, 1), ""))))
                    .Cells(48 + 64 * (m - 1), 65) = IIf(Len(ds(0)("給付単位数2").ToString) = 6, Microsoft.VisualBasic.Mid(ds(0)("給付単位数2").ToString, 5, 1), IIf(Len(ds(0)("給付単位数2").ToString) = 5, Microsoft.VisualBasic.Mid(ds(0)("給付単位数2").ToString, 4, 1), IIf(Len(ds(0)("給付単位数2").ToString) = 4, Microsoft.VisualBasic.Mid(ds(0)("給付単位数2").ToString, 3, 1), IIf(Len(ds(0)("給付単位数2").ToString) = 3, Microsoft.VisualBasic.Mid(ds(0)("給付単位数2").ToString, 2, 1), IIf(Len(ds(0)("給付単位数2").ToString) = 2, Microsoft.VisualBasic.Left(ds(0)("給付単位数2").ToString, 1), "")))))
                    .Cells(48 + 64 * (m - 1), 69) = Microsoft.VisualBasic.Right(ds(0)("給付単位数2").ToString, 1) '2014/8/12修正
                End If
            Next m

            ' Columns 73 to 117 of the 給付単位数 row are filled in a separate loop over the same three
            ' header copies. The cells do not overlap those of the m loop, so the two loops can
            ' run in either order.
            For n = 1 To 3
                ' Column 3 of row 48 uses columns 73 to 93 with the same chain as the m loop. An
                ' empty string from a null field blanks all six cells.
                If Not IsDBNull(ds(0)("給付単位数3").ToString) Then
                    .Cells(48 + 64 * (n - 1), 73) = IIf(Len(ds(0)("給付単位数3").ToString) = 6, Microsoft.VisualBasic.Left(ds(0)("給付単位数3").ToString, 1), "")
                    .Cells(48 + 64 * (n - 1), 77) = IIf(Len(ds(0)("給付単位数3").ToString) = 6, Microsoft.VisualBasic.Mid(ds(0)("給付単位数3").ToString, 2, 1), IIf(Len(ds(0)("給付単位数3").ToString) = 5, Microsoft.VisualBasic.Left(ds(0)("給付単位数3").ToString, 1), ""))
                    .Cells(48 + 64 * (n - 1), 81) = IIf(Len(ds(0)("給付単位数3").ToString) = 6, Microsoft.VisualBasic.Mid(ds(0)("給付単位数3").ToString, 3, 1), IIf(Len(ds(0)("給付単位数3").ToString) = 5, Microsoft.VisualBasic.Mid(ds(0)("給付単位数3").ToString, 2, 1), IIf(Len(ds(0)("給付単位数3").ToString) = 4, Microsoft.VisualBasic.Left(ds(0)("給付単位数3").ToString, 1), ""))) '2014/8/21修正
                    .Cells(48 + 64 * (n - 1), 85) = IIf(Len(ds(0)("給付単位数3").ToString) = 6, Microsoft.VisualBasic.Mid(ds(0)("給付単位数3").ToString, 4, 1), IIf(Len(ds(0)("給付単位数3").ToString) = 5, Microsoft.VisualBasic.Mid(ds(0)("給付単位数3").ToString, 3, 1), IIf(Len(ds(0)("給付単位数3").ToString) = 4, Microsoft.VisualBasic.Mid(ds(0)("給付単位数3").ToString, 2, 1), IIf(Len(ds(0)("給付単位数3").ToString) = 3, Microsoft.VisualBasic.Left(ds(0)("給付単位数3").ToString, 1), ""))))
                    .Cells(48 + 64 * (n - 1), 89) = IIf(Len(ds(0)("給付単位数3").ToString) = 6, Microsoft.VisualBasic.Mid(ds(0)("給付単位数3").ToString, 5, 1), IIf(Len(ds(0)("給付単位数3").ToString) = 5, Microsoft.VisualBasic.Mid(ds(0)("給付単位数3").ToString, 4, 1), IIf(Len(ds(0)("給付単位数3").ToString) = 4, Microsoft.VisualBasic.Mid(ds(0)("給付単位数3").ToString, 3, 1), IIf(Len(ds(0)("給付単位数3").ToString) = 3, Microsoft.VisualBasic.Mid(ds(0)("給付単位数3").ToString, 2, 1), IIf(Len(ds(0)("給付単位数3").ToString) = 2, Microsoft.VisualBasic.Left(ds(0)("給付単位数3").ToString, 1), "")))))
                    .Cells(48 + 64 * (n - 1), 93) = Microsoft.VisualBasic.Right(ds(0)("給付単位数3").ToString, 1)  '2014/8/12修正
                End If
                ' Column 4 uses columns 97 to 117. This is the last cell group written, and saving
                ' follows right after the With block.
                If Not IsDBNull(ds(0)("給付単位数4").ToString) Then
                    .Cells(48 + 64 * (n - 1), 97) = IIf(Len(ds(0)("給付単位数4").ToString) = 6, Microsoft.VisualBasic.Left(ds(0)("給付単位数4").ToString, 1), "")
                    .Cells(48 + 64 * (n - 1), 101) = IIf(Len(ds(0)("給付単位数4").ToString) = 6, Microsoft.VisualBasic.Mid(ds(0)("給付単位数4").ToString, 2, 1), IIf(Len(ds(0)("給付単位数4").ToString) = 5, Microsoft.VisualBasic.Left(ds(0)("給付単位数4").ToString, 1), ""))
                    .Cells(48 + 64 * (n - 1), 105) = IIf(Len(ds(0)("給付単位数4").ToString) = 6, Microsoft.VisualBasic.Mid(ds(0)("給付単位数4").ToString, 3, 1), IIf(Len(ds(0)("給付単位数4").ToString) = 5, Microsoft.VisualBasic.Mid(ds(0)("給付単位数4").ToString, 2, 1), IIf(Len(ds(0)("給付単位数4").ToString) = 4, Microsoft.VisualBasic.Left(ds(0)("給付単位数4").ToString, 1), ""))) '2014/8/21修正
                    .Cells(48 + 64 * (n - 1), 109) = IIf(Len(ds(0)("給付単位数4").ToString) = 6, Microsoft.VisualBasic.Mid(ds(0)("給付単位数4").ToString, 4, 1), IIf(Len(ds(0)("給付単位数4").ToString) = 5, Microsoft.VisualBasic.Mid(ds(0)("給付単位数4").ToString, 3, 1), IIf(Len(ds(0)("給付単位数4").ToString) = 4, Microsoft.VisualBasic.Mid(ds(0)("給付単位数4").ToString, 2, 1), IIf(Len(ds(0)("給付単位数4").ToString) = 3, Microsoft.VisualBasic.Left(ds(0)("給付単位数4").ToString, 1), ""))))
                    .Cells(48 + 64 * (n - 1), 113) = IIf(Len(ds(0)("給付単位数4").ToString) = 6, Microsoft.VisualBasic.Mid(ds(0)("給付単位数4").ToString, 5, 1), IIf(Len(ds(0)("給付単位数4").ToString) = 5, Microsoft.VisualBasic.Mid(ds(0)("給付単位数4").ToString, 4, 1), IIf(Len(ds(0)("給付単位数4").ToString) = 4, Microsoft.VisualBasic.Mid(ds(0)("給付単位数4").ToString, 3, 1), IIf(Len(ds(0)("給付単位数4").ToString) = 3, Microsoft.VisualBasic.Mid(ds(0)("給付単位数4").ToString, 2, 1), IIf(Len(ds(0)("給付単位数4").ToString) = 2, Microsoft.VisualBasic.Left(ds(0)("給付単位数4").ToString, 1), ""))))) '2014/8/25修正)
                    .Cells(48 + 64 * (n - 1), 117) = Microsoft.VisualBasic.Right(ds(0)("給付単位数4").ToString, 1)  '2014/8/12修正
                End If
            Next n
        End With

        '■Excelへの書き込み処理　終了――――――――――――――――――――――――　▲

        '■保存処理　開始　――――――――――――――――――――――――――――――――　▼
        'ファイルをデスクトップに上書き保存する
        xlApp.DisplayAlerts = False   '上書き保存する時にアラートを表示しない
        ' xlApp.Version is a string such as "12.0". With Option Strict Off it is compared
        ' numerically. Version 12 is the first Excel that writes .xlsx; below it, the save and
        ' close steps are skipped.
        If xlApp.Version >= 12 Then
            ' SpecialFolder.Personal is the user's Documents folder. Keep this file name in step
            ' with Fname.
            myPath = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第二複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' ActiveWorkbook is the book opened above, the only one this instance opened.
            ' DisplayAlerts being off lets SaveAs replace an existing file without a prompt.
            xlApp.ActiveWorkbook.SaveAs(myPath)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' SaveChanges True saves any pending changes to the path just used by SaveAs.
            xlApp.ActiveWorkbook.Close(True)
        End If
        ' Alerts are turned back on only after the save and close have finished.
        xlApp.DisplayAlerts = True    '警告を有効にする
        Finally
            ' Alerts are turned off again because the normal path turned them back on, and an
            ' exception may have skipped both of those lines. With alerts off, Quit closes any
            ' workbook still open without asking to save, so after a failure, or when the version
            ' check skipped the save, the edits are dropped.
            xlApp.DisplayAlerts = False
            ' Quit ends the Excel instance started above. After this, xlApp and the workbook and
            ' sheet objects taken from it must not be used.
            xlApp.Quit()
            ' MRComObject receives only xlApp, and it runs after Quit even when an exception is
            ' propagating.
            MRComObject(xlApp)
        End Try

    End Sub
End Module
