' Fills the amount and remark cells of an existing Excel workbook from one database record and
' saves the workbook again. The workbook is chosen by the person and month shown on the
' 提供サービス_実績フォロー form. The record is the 様式第二 row for that month and 整理番号 in an Access database.
' Four sets of fields, with suffixes 15, 71, 72 and 73, are written one character per cell into
' two blocks of the first worksheet that lie 64 rows apart. The routine then writes fixed values
' at the foot of each block and clears some cells where the sheet holds a "・・・" marker. The
' workbook is saved only when Excel reports version 12 or later, and Finally closes the connection
' and quits Excel whether or not a step fails.
Partial Module 帳票様式第二複数公費2作成
    ''' <summary>
    ''' Takes no arguments and reads 氏名, cbo実施年月 and txt整理番号 from the 提供サービス_実績フォロー form, so those
    ''' controls must already show the wanted person, month and number before the call. Any failure
    ''' is passed back to the caller after Excel and the database connection have been shut down.
    ''' </summary>
    Public Sub 様式第二複数公費7()

        ' Each Excel object the method touches has its own variable, including the intermediate
        ' Workbooks and Sheets collections, so that Finally can hand every one of them to
        ' MRComObject.
        Dim objXLAPP As Microsoft.Office.Interop.Excel.Application
        Dim objWorkBook As Microsoft.Office.Interop.Excel.Workbook
        Dim objWorkBooks As Microsoft.Office.Interop.Excel.Workbooks
        Dim objWorkSheets As Microsoft.Office.Interop.Excel.Sheets
        Dim objWorkSheet As Microsoft.Office.Interop.Excel.Worksheet
        Dim xlFile As String
        Dim strSaveFileName As String
        Dim Cn As OleDb.OleDbConnection
        Dim da As OleDb.OleDbDataAdapter
        ' Holds the query result. Only its first row is ever read.
        Dim dt As DataTable

        ' The Application is created before Try, so objXLAPP is never Nothing when Finally calls
        ' Quit on it. If this creation itself fails, the exception leaves the method before there
        ' is anything to clean up.
        objXLAPP = New Microsoft.Office.Interop.Excel.Application
        Try

        'ファイルを開く
        objWorkBooks = objXLAPP.Workbooks
        ' The workbook is looked up by a name built from the screen's 氏名 and 実施年月 text. A file with
        ' that exact name must already exist in Documents for each user and month, or Open fails
        ' before anything is written.
        xlFile = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第二複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The omitted argument is UpdateLinks and False is ReadOnly, so the workbook opens writable.
        ' SaveAs below writes it back to the same path.
        objWorkBook = objWorkBooks.Open(xlFile, , False)
        objWorkSheets = objWorkBook.Worksheets
        ' The target is the first worksheet by position, not by name, so every write below lands
        ' on whichever sheet comes first in the workbook. Reordering the sheets in the file
        ' changes where the values go.
        objWorkSheet = objWorkSheets(1)

        objXLAPP.Visible = False
        objXLAPP.Visible = False

        'データベース接続文字列
        'レコードセット
        Cn = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The Jet 4.0 OLE DB provider exists only as a 32-bit component, so the process must run
        ' as 32-bit for Open to succeed. The database path is fixed and does not come from the
        ' form.
        Cn.Open()
        ' 実施年月 is passed as a parameter. 整理番号 is put into the SQL text after Val turns the form
        ' text into a number, so "12abc" becomes 12 and text with no leading digits becomes 0.
        ' OleDb binds ? placeholders by position, so the name given to AddWithValue below is not
        ' used, but the order of added parameters matters.
        da = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第二 WHERE 実施年月=? " & "AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), Cn)
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        dt = New DataTable()
        ' Only the first row of the result is used afterwards. If no row matches the month and
        ' number, the first access to dt(0) fails before any cell is written, the workbook is
        ' never saved, and the exception passes through Catch and Finally to the caller.
        da.Fill(dt)
        ' A null 軽減率 is replaced with 0 in the in-memory row only, and nothing is written back to
        ' the database. Every amount cell below compares 軽減率 with 0 after converting its text to a
        ' number. A null or zero rate therefore blanks all amount cells while the 備考 cells are
        ' still written, and non-numeric rate text raises a conversion error.
        If IsDBNull(dt(0).Item("軽減率")) Then dt(0).Item("軽減率") = 0

        'その月の実績のみ入力する
        With objWorkSheet

            ' Each of the four loops writes the same record values twice. i = 1 targets the first
            ' block and i = 2 the block 64 rows lower, here row 59 and then row 123. The later
            ' loops use rows 60, 61 and 62 the same way, one row per numeric suffix of the field
            ' names.
            For i As Integer = 1 To 2
                '受領すべき利用者負担の総額15
                If Not (IsDBNull(dt(0).Item("受領すべき利用者負担の総額15").ToString)) Then
                    ' Each amount is spread right-aligned over six cells that are four columns
                    ' apart, here columns 47 to 67, with one character per cell. The cell at
                    ' position k (1 to 6) takes character k − (6 − length), or stays blank when
                    ' that index is below 1. For "3500" (length 4), columns 47 and 51 are blank
                    ' and columns 55, 59, 63 and 67 get 3, 5, 0 and 0.
                    .Cells(59 + 64 * (i - 1), 47).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("受領すべき利用者負担の総額15").ToString) = 6, Microsoft.VisualBasic.Left(dt(0).Item("受領すべき利用者負担の総額15").ToString, 1), ""))
                    ' IIf evaluates all of its arguments before choosing one, so every Left and
                    ' Mid in these nested expressions runs for any length. They do not fail
                    ' because the Visual Basic string functions return an empty string when the
                    ' start lies past the end. String.Substring in their place would throw for
                    ' short values.
                    .Cells(59 + 64 * (i - 1), 51).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("受領すべき利用者負担の総額15").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("受領すべき利用者負担の総額15").ToString, 2, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額15").ToString) = 5, Microsoft.VisualBasic.Left(dt(0).Item("受領すべき利用者負担の総額15").ToString, 1), "")))
                    .Cells(59 + 64 * (i - 1), 55).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("受領すべき利用者負担の総額15").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("受領すべき利用者負担の総額15").ToString, 3, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額15").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0).Item("受領すべき利用者負担の総額15").ToString, 2, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額15").ToString) = 4, Microsoft.VisualBasic.Left(dt(0).Item("受領すべき利用者負担の総額15").ToString, 1), ""))))
                    .Cells(59 + 64 * (i - 1), 59).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("受領すべき利用者負担の総額15").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("受領すべき利用者負担の総額15").ToString, 4, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額15").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0).Item("受領すべき利用者負担の総額15").ToString, 3, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額15").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0).Item("受領すべき利用者負担の総額15").ToString, 2, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額15").ToString) = 3, Microsoft.VisualBasic.Left(dt(0).Item("受領すべき利用者負担の総額15").ToString, 1), "")))))
                    .Cells(59 + 64 * (i - 1), 63).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("受領すべき利用者負担の総額15").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("受領すべき利用者負担の総額15").ToString, 5, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額15").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0).Item("受領すべき利用者負担の総額15").ToString, 4, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額15").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0).Item("受領すべき利用者負担の総額15").ToString, 3, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額15").ToString) = 3, Microsoft.VisualBasic.Mid(dt(0).Item("受領すべき利用者負担の総額15").ToString, 2, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額15").ToString) = 2, Microsoft.VisualBasic.Left(dt(0).Item("受領すべき利用者負担の総額15").ToString, 1), ""))))))
                    ' The last cell always takes the final character through Right, with no length
                    ' test, so a one-digit value such as "7" shows only here. A value longer than
                    ' six characters matches none of the length tests, which leaves the first five
                    ' cells blank and puts only its last digit here.
                    .Cells(59 + 64 * (i - 1), 67).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", Microsoft.VisualBasic.Right(dt(0).Item("受領すべき利用者負担の総額15").ToString, 1))
                End If
                '軽減額15
                If Not (IsDBNull(dt(0).Item("軽減額15").ToString)) Then
                    ' The second amount of the row uses the same six-cell layout in columns 71 to
                    ' 91 and the same 軽減率 test. A database null becomes an empty string through
                    ' ToString, and an empty string leaves all six cells blank, the Right cell
                    ' included.
                    .Cells(59 + 64 * (i - 1), 71).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("軽減額15").ToString) = 6, Microsoft.VisualBasic.Left(dt(0).Item("軽減額15").ToString, 1), ""))
                    .Cells(59 + 64 * (i - 1), 75).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("軽減額15").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("軽減額15").ToString, 2, 1), IIf(Len(dt(0).Item("軽減額15").ToString) = 5, Microsoft.VisualBasic.Left(dt(0).Item("軽減額15").ToString, 1), "")))
                    .Cells(59 + 64 * (i - 1), 79).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("軽減額15").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("軽減額15").ToString, 3, 1), IIf(Len(dt(0).Item("軽減額15").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0).Item("軽減額15").ToString, 2, 1), IIf(Len(dt(0).Item("軽減額15").ToString) = 4, Microsoft.VisualBasic.Left(dt(0).Item("軽減額15").ToString, 1), ""))))
                    .Cells(59 + 64 * (i - 1), 83).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("軽減額15").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("軽減額15").ToString, 4, 1), IIf(Len(dt(0).Item("軽減額15").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0).Item("軽減額15").ToString, 3, 1), IIf(Len(dt(0).Item("軽減額15").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0).Item("軽減額15").ToString, 2, 1), IIf(Len(dt(0).Item("軽減額15").ToString) = 3, Microsoft.VisualBasic.Left(dt(0).Item("軽減額15").ToString, 1), "")))))
                    .Cells(59 + 64 * (i - 1), 87).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("軽減額15").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("軽減額15").ToString, 5, 1), IIf(Len(dt(0).Item("軽減額15").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0).Item("軽減額15").ToString, 4, 1), IIf(Len(dt(0).Item("軽減額15").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0).Item("軽減額15").ToString, 3, 1), IIf(Len(dt(0).Item("軽減額15").ToString) = 3, Microsoft.VisualBasic.Mid(dt(0).Item("軽減額15").ToString, 2, 1), IIf(Len(dt(0).Item("軽減額15").ToString) = 2, Microsoft.VisualBasic.Left(dt(0).Item("軽減額15").ToString, 1), ""))))))
                    .Cells(59 + 64 * (i - 1), 91).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", Microsoft.VisualBasic.Right(dt(0).Item("軽減額15").ToString, 1))
                End If
                '軽減後利用者負担額15
                If Not (IsDBNull(dt(0).Item("軽減後利用者負担額15").ToString)) Then
                    ' The third amount follows in columns 95 to 115, again six cells four apart.
                    ' With "120000" (length 6), the cells from column 95 to 115 get 1, 2, 0, 0, 0
                    ' and 0.
                    .Cells(59 + 64 * (i - 1), 95).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("軽減後利用者負担額15").ToString) = 6, Microsoft.VisualBasic.Left(dt(0).Item("軽減後利用者負担額15").ToString, 1), ""))
                    .Cells(59 + 64 * (i - 1), 99).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("軽減後利用者負担額15").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("軽減後利用者負担額15").ToString, 2, 1), IIf(Len(dt(0).Item("軽減後利用者負担額15").ToString) = 5, Microsoft.VisualBasic.Left(dt(0).Item("軽減後利用者負担額15").ToString, 1), "")))
                    .Cells(59 + 64 * (i - 1), 103).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("軽減後利用者負担額15").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("軽減後利用者負担額15").ToString, 3, 1), IIf(Len(dt(0).Item("軽減後利用者負担額15").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0).Item("軽減後利用者負担額15").ToString, 2, 1), IIf(Len(dt(0).Item("軽減後利用者負担額15").ToString) = 4, Microsoft.VisualBasic.Left(dt(0).Item("軽減後利用者負担額15").ToString, 1), ""))))
                    .Cells(59 + 64 * (i - 1), 107).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("軽減後利用者負担額15").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("軽減後利用者負担額15").ToString, 4, 1), IIf(Len(dt(0).Item("軽減後利用者負担額15").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0).Item("軽減後利用者負担額15").ToString, 3, 1), IIf(Len(dt(0).Item("軽減後利用者負担額15").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0).Item("軽減後利用者負担額15").ToString, 2, 1), IIf(Len(dt(0).Item("軽減後利用者負担額15").ToString) = 3, Microsoft.VisualBasic.Left(dt(0).Item("軽減後利用者負担額15").ToString, 1), "")))))
                    .Cells(59 + 64 * (i - 1), 111).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("軽減後利用者負担額15").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("軽減後利用者負担額15").ToString, 5, 1), IIf(Len(dt(0).Item("軽減後利用者負担額15").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0).Item("軽減後利用者負担額15").ToString, 4, 1), IIf(Len(dt(0).Item("軽減後利用者負担額15").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0).Item("軽減後利用者負担額15").ToString, 3, 1), IIf(Len(dt(0).Item("軽減後利用者負担額15").ToString) = 3, Microsoft.VisualBasic.Mid(dt(0).Item("軽減後利用者負担額15").ToString, 2, 1), IIf(Len(dt(0).Item("軽減後利用者負担額15").ToString) = 2, Microsoft.VisualBasic.Left(dt(0).Item("軽減後利用者負担額15").ToString, 1), ""))))))
                    .Cells(59 + 64 * (i - 1), 115).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", Microsoft.VisualBasic.Right(dt(0).Item("軽減後利用者負担額15").ToString, 1))
                End If
                ' Column 119 receives the 備考15 text whatever the 軽減率 is. A database null ends up
                ' as an empty cell because ToString of DBNull gives an empty string.
                .Cells(59 + 64 * (i - 1), 119).Value = IIf(IsDBNull(dt(0).Item("備考15").ToString), "", dt(0).Item("備考15").ToString)
            Next

            ' Same layout for the fields ending in 71, written to row 60 and, for i = 2, to row
            ' 124.
            For i As Integer = 1 To 2
                '受領すべき利用者負担の総額71
                If Not (IsDBNull(dt(0).Item("受領すべき利用者負担の総額71").ToString)) Then
                    ' Column 47 is filled only when the value is exactly six characters long. Each
                    ' other cell takes its character from the first length test that matches.
                    .Cells(60 + 64 * (i - 1), 47).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("受領すべき利用者負担の総額71").ToString) = 6, Microsoft.VisualBasic.Left(dt(0).Item("受領すべき利用者負担の総額71").ToString, 1), ""))
                    .Cells(60 + 64 * (i - 1), 51).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("受領すべき利用者負担の総額71").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("受領すべき利用者負担の総額71").ToString, 2, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額71").ToString) = 5, Microsoft.VisualBasic.Left(dt(0).Item("受領すべき利用者負担の総額71").ToString, 1), "")))
                    .Cells(60 + 64 * (i - 1), 55).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("受領すべき利用者負担の総額71").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("受領すべき利用者負担の総額71").ToString, 3, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額71").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0).Item("受領すべき利用者負担の総額71").ToString, 2, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額71").ToString) = 4, Microsoft.VisualBasic.Left(dt(0).Item("受領すべき利用者負担の総額71").ToString, 1), ""))))
                    .Cells(60 + 64 * (i - 1), 59).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("受領すべき利用者負担の総額71").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("受領すべき利用者負担の総額71").ToString, 4, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額71").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0).Item("受領すべき利用者負担の総額71").ToString, 3, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額71").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0).Item("受領すべき利用者負担の総額71").ToString, 2, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額71").ToString) = 3, Microsoft.VisualBasic.Left(dt(0).Item("受領すべき利用者負担の総額71").ToString, 1), "")))))
                    .Cells(60 + 64 * (i - 1), 63).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("受領すべき利用者負担の総額71").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("受領すべき利用者負担の総額71").ToString, 5, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額71").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0).Item("受領すべき利用者負担の総額71").ToString, 4, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額71").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0).Item("受領すべき利用者負担の総額71").ToString, 3, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額71").ToString) = 3, Microsoft.VisualBasic.Mid(dt(0).Item("受領すべき利用者負担の総額71").ToString, 2, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額71").ToString) = 2, Microsoft.VisualBasic.Left(dt(0).Item("受領すべき利用者負担の総額71").ToString, 1), ""))))))
                    .Cells(60 + 64 * (i - 1), 67).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", Microsoft.VisualBasic.Right(dt(0).Item("受領すべき利用者負担の総額71").ToString, 1))
                End If
                '軽減額71
                If Not (IsDBNull(dt(0).Item("軽減額71").ToString)) Then
                    .Cells(60 + 64 * (i - 1), 71).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("軽減額71").ToString) = 6, Microsoft.VisualBasic.Left(dt(0).Item("軽減額71").ToString, 1), ""))
                    .Cells(60 + 64 * (i - 1), 75).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("軽減額71").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("軽減額71").ToString, 2, 1), IIf(Len(dt(0).Item("軽減額71").ToString) = 5, Microsoft.VisualBasic.Left(dt(0).Item("軽減額71").ToString, 1), "")))
                    .Cells(60 + 64 * (i - 1), 79).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("軽減額71").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("軽減額71").ToString, 3, 1), IIf(Len(dt(0).Item("軽減額71").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0).Item("軽減額71").ToString, 2, 1), IIf(Len(dt(0).Item("軽減額71").ToString) = 4, Microsoft.VisualBasic.Left(dt(0).Item("軽減額71").ToString, 1), ""))))
                    .Cells(60 + 64 * (i - 1), 83).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("軽減額71").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("軽減額71").ToString, 4, 1), IIf(Len(dt(0).Item("軽減額71").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0).Item("軽減額71").ToString, 3, 1), IIf(Len(dt(0).Item("軽減額71").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0).Item("軽減額71").ToString, 2, 1), IIf(Len(dt(0).Item("軽減額71").ToString) = 3, Microsoft.VisualBasic.Left(dt(0).Item("軽減額71").ToString, 1), "")))))
                    .Cells(60 + 64 * (i - 1), 87).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("軽減額71").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("軽減額71").ToString, 5, 1), IIf(Len(dt(0).Item("軽減額71").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0).Item("軽減額71").ToString, 4, 1), IIf(Len(dt(0).Item("軽減額71").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0).Item("軽減額71").ToString, 3, 1), IIf(Len(dt(0).Item("軽減額71").ToString) = 3, Microsoft.VisualBasic.Mid(dt(0).Item("軽減額71").ToString, 2, 1), IIf(Len(dt(0).Item("軽減額71").ToString) = 2, Microsoft.VisualBasic.Left(dt(0).Item("軽減額71").ToString, 1), ""))))))
                    .Cells(60 + 64 * (i - 1), 91).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", Microsoft.VisualBasic.Right(dt(0).Item("軽減額71").ToString, 1))
                End If
                '軽減後利用者負担額71
                If Not (IsDBNull(dt(0).Item("軽減後利用者負担額71").ToString)) Then
                    ' Each cell's expression checks 軽減率 again rather than once per row, so the
                    ' rate gates every single character on its own.
                    .Cells(60 + 64 * (i - 1), 95).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("軽減後利用者負担額71").ToString) = 6, Microsoft.VisualBasic.Left(dt(0).Item("軽減後利用者負担額71").ToString, 1), ""))
                    .Cells(60 + 64 * (i - 1), 99).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("軽減後利用者負担額71").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("軽減後利用者負担額71").ToString, 2, 1), IIf(Len(dt(0).Item("軽減後利用者負担額71").ToString) = 5, Microsoft.VisualBasic.Left(dt(0).Item("軽減後利用者負担額71").ToString, 1), "")))
                    .Cells(60 + 64 * (i - 1), 103).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("軽減後利用者負担額71").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("軽減後利用者負担額71").ToString, 3, 1), IIf(Len(dt(0).Item("軽減後利用者負担額71").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0).Item("軽減後利用者負担額71").ToString, 2, 1), IIf(Len(dt(0).Item("軽減後利用者負担額71").ToString) = 4, Microsoft.VisualBasic.Left(dt(0).Item("軽減後利用者負担額71").ToString, 1), ""))))
                    .Cells(60 + 64 * (i - 1), 107).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("軽減後利用者負担額71").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("軽減後利用者負担額71").ToString, 4, 1), IIf(Len(dt(0).Item("軽減後利用者負担額71").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0).Item("軽減後利用者負担額71").ToString, 3, 1), IIf(Len(dt(0).Item("軽減後利用者負担額71").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0).Item("軽減後利用者負担額71").ToString, 2, 1), IIf(Len(dt(0).Item("軽減後利用者負担額71").ToString) = 3, Microsoft.VisualBasic.Left(dt(0).Item("軽減後利用者負担額71").ToString, 1), "")))))
                    .Cells(60 + 64 * (i - 1), 111).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("軽減後利用者負担額71").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("軽減後利用者負担額71").ToString, 5, 1), IIf(Len(dt(0).Item("軽減後利用者負担額71").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0).Item("軽減後利用者負担額71").ToString, 4, 1), IIf(Len(dt(0).Item("軽減後利用者負担額71").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0).Item("軽減後利用者負担額71").ToString, 3, 1), IIf(Len(dt(0).Item("軽減後利用者負担額71").ToString) = 3, Microsoft.VisualBasic.Mid(dt(0).Item("軽減後利用者負担額71").ToString, 2, 1), IIf(Len(dt(0).Item("軽減後利用者負担額71").ToString) = 2, Microsoft.VisualBasic.Left(dt(0).Item("軽減後利用者負担額71").ToString, 1), ""))))))
                    .Cells(60 + 64 * (i - 1), 115).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", Microsoft.VisualBasic.Right(dt(0).Item("軽減後利用者負担額71").ToString, 1))
                End If
                ' Remark text for the 71 fields, in column 119 of rows 60 and 124.
                .Cells(60 + 64 * (i - 1), 119).Value = IIf(IsDBNull(dt(0).Item("備考71").ToString), "", dt(0).Item("備考71").ToString)
            Next

            ' Same layout for the fields ending in 72, written to row 61 and, for i = 2, to row
            ' 125.
            For i As Integer = 1 To 2
                '受領すべき利用者負担の総額72
                If Not (IsDBNull(dt(0).Item("受領すべき利用者負担の総額72").ToString)) Then
                    ' For a five-character value such as "45000", column 47 is blank and columns
                    ' 51 to 67 receive 4, 5, 0, 0 and 0.
                    .Cells(61 + 64 * (i - 1), 47).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("受領すべき利用者負担の総額72").ToString) = 6, Microsoft.VisualBasic.Left(dt(0).Item("受領すべき利用者負担の総額72").ToString, 1), ""))
                    .Cells(61 + 64 * (i - 1), 51).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("受領すべき利用者負担の総額72").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("受領すべき利用者負担の総額72").ToString, 2, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額72").ToString) = 5, Microsoft.VisualBasic.Left(dt(0).Item("受領すべき利用者負担の総額72").ToString, 1), "")))
                    .Cells(61 + 64 * (i - 1), 55).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("受領すべき利用者負担の総額72").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("受領すべき利用者負担の総額72").ToString, 3, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額72").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0).Item("受領すべき利用者負担の総額72").ToString, 2, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額72").ToString) = 4, Microsoft.VisualBasic.Left(dt(0).Item("受領すべき利用者負担の総額72").ToString, 1), ""))))
                    .Cells(61 + 64 * (i - 1), 59).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("受領すべき利用者負担の総額72").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("受領すべき利用者負担の総額72").ToString, 4, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額72").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0).Item("受領すべき利用者負担の総額72").ToString, 3, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額72").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0).Item("受領すべき利用者負担の総額72").ToString, 2, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額72").ToString) = 3, Microsoft.VisualBasic.Left(dt(0).Item("受領すべき利用者負担の総額72").ToString, 1), "")))))
                    .Cells(61 + 64 * (i - 1), 63).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("受領すべき利用者負担の総額72").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("受領すべき利用者負担の総額72").ToString, 5, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額72").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0).Item("受領すべき利用者負担の総額72").ToString, 4, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額72").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0).Item("受領すべき利用者負担の総額72").ToString, 3, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額72").ToString) = 3, Microsoft.VisualBasic.Mid(dt(0).Item("受領すべき利用者負担の総額72").ToString, 2, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額72").ToString) = 2, Microsoft.VisualBasic.Left(dt(0).Item("受領すべき利用者負担の総額72").ToString, 1), ""))))))
                    .Cells(61 + 64 * (i - 1), 67).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", Microsoft.VisualBasic.Right(dt(0).Item("受領すべき利用者負担の総額72").ToString, 1))
                End If
                '軽減額72
                If Not (IsDBNull(dt(0).Item("軽減額72").ToString)) Then
                    ' A two-character amount such as "80" leaves columns 71 to 83 blank, puts 8 in
                    ' column 87 through Left and 0 in column 91 through Right.
                    .Cells(61 + 64 * (i - 1), 71).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("軽減額72").ToString) = 6, Microsoft.VisualBasic.Left(dt(0).Item("軽減額72").ToString, 1), ""))
                    .Cells(61 + 64 * (i - 1), 75).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("軽減額72").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("軽減額72").ToString, 2, 1), IIf(Len(dt(0).Item("軽減額72").ToString) = 5, Microsoft.VisualBasic.Left(dt(0).Item("軽減額72").ToString, 1), "")))
                    .Cells(61 + 64 * (i - 1), 79).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("軽減額72").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("軽減額72").ToString, 3, 1), IIf(Len(dt(0).Item("軽減額72").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0).Item("軽減額72").ToString, 2, 1), IIf(Len(dt(0).Item("軽減額72").ToString) = 4, Microsoft.VisualBasic.Left(dt(0).Item("軽減額72").ToString, 1), ""))))
                    .Cells(61 + 64 * (i - 1), 83).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("軽減額72").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("軽減額72").ToString, 4, 1), IIf(Len(dt(0).Item("軽減額72").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0).Item("軽減額72").ToString, 3, 1), IIf(Len(dt(0).Item("軽減額72").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0).Item("軽減額72").ToString, 2, 1), IIf(Len(dt(0).Item("軽減額72").ToString) = 3, Microsoft.VisualBasic.Left(dt(0).Item("軽減額72").ToString, 1), "")))))
                    .Cells(61 + 64 * (i - 1), 87).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("軽減額72").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("軽減額72").ToString, 5, 1), IIf(Len(dt(0).Item("軽減額72").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0).Item("軽減額72").ToString, 4, 1), IIf(Len(dt(0).Item("軽減額72").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0).Item("軽減額72").ToString, 3, 1), IIf(Len(dt(0).Item("軽減額72").ToString) = 3, Microsoft.VisualBasic.Mid(dt(0).Item("軽減額72").ToString, 2, 1), IIf(Len(dt(0).Item("軽減額72").ToString) = 2, Microsoft.VisualBasic.Left(dt(0).Item("軽減額72").ToString, 1), ""))))))
                    .Cells(61 + 64 * (i - 1), 91).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", Microsoft.VisualBasic.Right(dt(0).Item("軽減額72").ToString, 1))
                End If
                '軽減後利用者負担額72
                If Not (IsDBNull(dt(0).Item("軽減後利用者負担額72").ToString)) Then
                    .Cells(61 + 64 * (i - 1), 95).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("軽減後利用者負担額72").ToString) = 6, Microsoft.VisualBasic.Left(dt(0).Item("軽減後利用者負担額72").ToString, 1), ""))
                    .Cells(61 + 64 * (i - 1), 99).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("軽減後利用者負担額72").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("軽減後利用者負担額72").ToString, 2, 1), IIf(Len(dt(0).Item("軽減後利用者負担額72").ToString) = 5, Microsoft.VisualBasic.Left(dt(0).Item("軽減後利用者負担額72").ToString, 1), "")))
                    .Cells(61 + 64 * (i - 1), 103).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("軽減後利用者負担額72").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("軽減後利用者負担額72").ToString, 3, 1), IIf(Len(dt(0).Item("軽減後利用者負担額72").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0).Item("軽減後利用者負担額72").ToString, 2, 1), IIf(Len(dt(0).Item("軽減後利用者負担額72").ToString) = 4, Microsoft.VisualBasic.Left(dt(0).Item("軽減後利用者負担額72").ToString, 1), ""))))
                    .Cells(61 + 64 * (i - 1), 107).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("軽減後利用者負担額72").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("軽減後利用者負担額72").ToString, 4, 1), IIf(Len(dt(0).Item("軽減後利用者負担額72").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0).Item("軽減後利用者負担額72").ToString, 3, 1), IIf(Len(dt(0).Item("軽減後利用者負担額72").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0).Item("軽減後利用者負担額72").ToString, 2, 1), IIf(Len(dt(0).Item("軽減後利用者負担額72").ToString) = 3, Microsoft.VisualBasic.Left(dt(0).Item("軽減後利用者負担額72").ToString, 1), "")))))
                    .Cells(61 + 64 * (i - 1), 111).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("軽減後利用者負担額72").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("軽減後利用者負担額72").ToString, 5, 1), IIf(Len(dt(0).Item("軽減後利用者負担額72").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0).Item("軽減後利用者負担額72").ToString, 4, 1), IIf(Len(dt(0).Item("軽減後利用者負担額72").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0).Item("軽減後利用者負担額72").ToString, 3, 1), IIf(Len(dt(0).Item("軽減後利用者負担額72").ToString) = 3, Microsoft.VisualBasic.Mid(dt(0).Item("軽減後利用者負担額72").ToString, 2, 1), IIf(Len(dt(0).Item("軽減後利用者負担額72").ToString) = 2, Microsoft.VisualBasic.Left(dt(0).Item("軽減後利用者負担額72").ToString, 1), ""))))))
                    .Cells(61 + 64 * (i - 1), 115).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", Microsoft.VisualBasic.Right(dt(0).Item("軽減後利用者負担額72").ToString, 1))
                End If
                ' Remark text for the 72 fields, in column 119 of rows 61 and 125.
                .Cells(61 + 64 * (i - 1), 119).Value = IIf(IsDBNull(dt(0).Item("備考72").ToString), "", dt(0).Item("備考72").ToString)
            Next

            ' Same layout for the fields ending in 73, written to row 62 and, for i = 2, to row
            ' 126.
            For i As Integer = 1 To 2
                '受領すべき利用者負担の総額73
                If Not (IsDBNull(dt(0).Item("受領すべき利用者負担の総額73").ToString)) Then
                    ' A minus sign counts as a character like any digit, so "-1200" (length 5)
                    ' puts the sign in column 51 and 1, 2, 0 and 0 in columns 55 to 67.
                    .Cells(62 + 64 * (i - 1), 47).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("受領すべき利用者負担の総額73").ToString) = 6, Microsoft.VisualBasic.Left(dt(0).Item("受領すべき利用者負担の総額73").ToString, 1), ""))
                    .Cells(62 + 64 * (i - 1), 51).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("受領すべき利用者負担の総額73").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("受領すべき利用者負担の総額73").ToString, 2, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額73").ToString) = 5, Microsoft.VisualBasic.Left(dt(0).Item("受領すべき利用者負担の総額73").ToString, 1), "")))
                    .Cells(62 + 64 * (i - 1), 55).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("受領すべき利用者負担の総額73").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("受領すべき利用者負担の総額73").ToString, 3, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額73").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0).Item("受領すべき利用者負担の総額73").ToString, 2, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額73").ToString) = 4, Microsoft.VisualBasic.Left(dt(0).Item("受領すべき利用者負担の総額73").ToString, 1), ""))))
                    .Cells(62 + 64 * (i - 1), 59).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("受領すべき利用者負担の総額73").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("受領すべき利用者負担の総額73").ToString, 4, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額73").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0).Item("受領すべき利用者負担の総額73").ToString, 3, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額73").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0).Item("受領すべき利用者負担の総額73").ToString, 2, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額73").ToString) = 3, Microsoft.VisualBasic.Left(dt(0).Item("受領すべき利用者負担の総額73").ToString, 1), "")))))
                    .Cells(62 + 64 * (i - 1), 63).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("受領すべき利用者負担の総額73").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("受領すべき利用者負担の総額73").ToString, 5, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額73").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0).Item("受領すべき利用者負担の総額73").ToString, 4, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額73").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0).Item("受領すべき利用者負担の総額73").ToString, 3, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額73").ToString) = 3, Microsoft.VisualBasic.Mid(dt(0).Item("受領すべき利用者負担の総額73").ToString, 2, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額73").ToString) = 2, Microsoft.VisualBasic.Left(dt(0).Item("受領すべき利用者負担の総額73").ToString, 1), ""))))))
                    .Cells(62 + 64 * (i - 1), 67).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", Microsoft.VisualBasic.Right(dt(0).Item("受領すべき利用者負担の総額73").ToString, 1))
                End If
                '軽減額73
                If Not (IsDBNull(dt(0).Item("軽減額73").ToString)) Then
                    .Cells(62 + 64 * (i - 1), 71).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("軽減額73").ToString) = 6, Microsoft.VisualBasic.Left(dt(0).Item("軽減額73").ToString, 1), ""))
                    .Cells(62 + 64 * (i - 1), 75).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("軽減額73").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("軽減額73").ToString, 2, 1), IIf(Len(dt(0).Item("軽減額73").ToString) = 5, Microsoft.VisualBasic.Left(dt(0).Item("軽減額73").ToString, 1), "")))
                    .Cells(62 + 64 * (i - 1), 79).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("軽減額73").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("軽減額73").ToString, 3, 1), IIf(Len(dt(0).Item("軽減額73").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0).Item("軽減額73").ToString, 2, 1), IIf(Len(dt(0).Item("軽減額73").ToString) = 4, Microsoft.VisualBasic.Left(dt(0).Item("軽減額73").ToString, 1), ""))))
                    .Cells(62 + 64 * (i - 1), 83).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("軽減額73").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("軽減額73").ToString, 4, 1), IIf(Len(dt(0).Item("軽減額73").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0).Item("軽減額73").ToString, 3, 1), IIf(Len(dt(0).Item("軽減額73").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0).Item("軽減額73").ToString, 2, 1), IIf(Len(dt(0).Item("軽減額73").ToString) = 3, Microsoft.VisualBasic.Left(dt(0).Item("軽減額73").ToString, 1), "")))))
                    .Cells(62 + 64 * (i - 1), 87).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("軽減額73").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("軽減額73").ToString, 5, 1), IIf(Len(dt(0).Item("軽減額73").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0).Item("軽減額73").ToString, 4, 1), IIf(Len(dt(0).Item("軽減額73").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0).Item("軽減額73").ToString, 3, 1), IIf(Len(dt(0).Item("軽減額73").ToString) = 3, Microsoft.VisualBasic.Mid(dt(0).Item("軽減額73").ToString, 2, 1), IIf(Len(dt(0).Item("軽減額73").ToString) = 2, Microsoft.VisualBasic.Left(dt(0).Item("軽減額73").ToString, 1), ""))))))
                    .Cells(62 + 64 * (i - 1), 91).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", Microsoft.VisualBasic.Right(dt(0).Item("軽減額73").ToString, 1))
                End If
                '軽減後利用者負担額73
                If Not (IsDBNull(dt(0).Item("軽減後利用者負担額73").ToString)) Then
                    .Cells(62 + 64 * (i - 1), 95).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("軽減後利用者負担額73").ToString) = 6, Microsoft.VisualBasic.Left(dt(0).Item("軽減後利用者負担額73").ToString, 1), ""))
                    .Cells(62 + 64 * (i - 1), 99).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("軽減後利用者負担額73").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("軽減後利用者負担額73").ToString, 2, 1), IIf(Len(dt(0).Item("軽減後利用者負担額73").ToString) = 5, Microsoft.VisualBasic.Left(dt(0).Item("軽減後利用者負担額73").ToString, 1), "")))
                    .Cells(62 + 64 * (i - 1), 103).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("軽減後利用者負担額73").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("軽減後利用者負担額73").ToString, 3, 1), IIf(Len(dt(0).Item("軽減後利用者負担額73").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0).Item("軽減後利用者負担額73").ToString, 2, 1), IIf(Len(dt(0).Item("軽減後利用者負担額73").ToString) = 4, Microsoft.VisualBasic.Left(dt(0).Item("軽減後利用者負担額73").ToString, 1), ""))))
                    .Cells(62 + 64 * (i - 1), 107).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("軽減後利用者負担額73").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("軽減後利用者負担額73").ToString, 4, 1), IIf(Len(dt(0).Item("軽減後利用者負担額73").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0).Item("軽減後利用者負担額73").ToString, 3, 1), IIf(Len(dt(0).Item("軽減後利用者負担額73").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0).Item("軽減後利用者負担額73").ToString, 2, 1), IIf(Len(dt(0).Item("軽減後利用者負担額73").ToString) = 3, Microsoft.VisualBasic.Left(dt(0).Item("軽減後利用者負担額73").ToString, 1), "")))))
                    .Cells(62 + 64 * (i - 1), 111).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", IIf(Len(dt(0).Item("軽減後利用者負担額73").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0).Item("軽減後利用者負担額73").ToString, 5, 1), IIf(Len(dt(0).Item("軽減後利用者負担額73").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0).Item("軽減後利用者負担額73").ToString, 4, 1), IIf(Len(dt(0).Item("軽減後利用者負担額73").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0).Item("軽減後利用者負担額73").ToString, 3, 1), IIf(Len(dt(0).Item("軽減後利用者負担額73").ToString) = 3, Microsoft.VisualBasic.Mid(dt(0).Item("軽減後利用者負担額73").ToString, 2, 1), IIf(Len(dt(0).Item("軽減後利用者負担額73").ToString) = 2, Microsoft.VisualBasic.Left(dt(0).Item("軽減後利用者負担額73").ToString, 1), ""))))))
                    .Cells(62 + 64 * (i - 1), 115).Value = IIf(dt(0).Item("軽減率").ToString = 0, "", Microsoft.VisualBasic.Right(dt(0).Item("軽減後利用者負担額73").ToString, 1))
                End If
                ' Rows 62 and 126 are the last rows filled from the database. The writes that
                ' follow use only fixed values and what the sheet already holds.
                .Cells(62 + 64 * (i - 1), 119).Value = IIf(IsDBNull(dt(0).Item("備考73").ToString), "", dt(0).Item("備考73").ToString)
            Next

            'ここまで

            .Cells(64, 119).Value = 2
            ' Together with the write just before it, this puts fixed numbers in columns 119 and
            ' 132 of rows 64 and 128, the same position in each block. Column 119 gets 2 in both
            ' blocks, and column 132 gets 1 in the first block and 2 in the second. None of these
            ' values depends on the record.
            .Cells(64, 132).Value = 1
            .Cells(128, 119).Value = 2
            .Cells(128, 132).Value = 2
            ' This loop reads content already in each block, at row 41 for i = 1 and row 105 for i
            ' = 2, rather than database values. Its result therefore depends on what the workbook
            ' held when it was opened.
            For i As Integer = 1 To 2
                ' When column 77 of that row holds exactly "・・・", four cells are emptied: column
                ' 81 of the same row, columns 73 and 77 of the next row, and column 93 seven rows
                ' down. An empty cell compares as an empty string, so nothing is cleared for it.
                If .Cells(41 + 64 * (i - 1), 77).Value = "・・・" Then
                    .Cells(41 + 64 * (i - 1), 81).Value = ""
                    .Cells(42 + 64 * (i - 1), 73).Value = ""
                    .Cells(42 + 64 * (i - 1), 77).Value = ""
                    .Cells(48 + 64 * (i - 1), 93).Value = ""

                End If
                ' The same check on column 101 clears a group shifted 24 columns to the right:
                ' columns 105, 97, 101 and 117 at the same row offsets. The two groups are tested
                ' separately, so either, both or neither may be cleared in a block.
                If .Cells(41 + 64 * (i - 1), 101).Value = "・・・" Then
                    .Cells(41 + 64 * (i - 1), 105).Value = ""
                    .Cells(42 + 64 * (i - 1), 97).Value = ""
                    .Cells(42 + 64 * (i - 1), 101).Value = ""
                    .Cells(48 + 64 * (i - 1), 117).Value = ""

                End If

            Next

        End With
        ' Alerts are switched off before saving, so that SaveAs over the existing file and the
        ' Close that follows do not wait on a dialog in the hidden Excel instance.
        objXLAPP.DisplayAlerts = False

        'Excel2007以降で動作されたときは、マクロが埋め込まれないxlsxとして保存しておく
        If objXLAPP.Version >= 12 Then

            '保存するファイル名を生成
            strSaveFileName = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\居宅サービス介護給付費明細書（様式第二複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

            '名前を付けて保存する
            objXLAPP.ActiveWorkbook.SaveAs(strSaveFileName)

            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' This Close, the SaveAs above and the cursor reset only run when Excel reports version
            ' 12 or later. On an older version nothing is saved and the workbook stays open until
            ' Quit. SaveAs has already written the workbook to its Documents path, so
            ' SaveChanges:=True writes there again.
            objXLAPP.ActiveWorkbook.Close(SaveChanges:=True)
        End If
        ' Alerts are switched back on only when no exception occurred. On a failure the Catch
        ' block leaves them off for the Quit in Finally.
        objXLAPP.DisplayAlerts = True
        Catch
            ' Runs for any exception raised inside Try, such as a missing workbook file, a
            ' database error or no matching row. Alerts are switched off so that the Quit in
            ' Finally does not stop on a dialog.
            objXLAPP.DisplayAlerts = False
            ' Throw with no argument rethrows the original exception with its stack trace, so the
            ' caller sees the real cause once Finally has run.
            Throw
        Finally
        ' Cn is still Nothing when the failure happens before the connection is created, for
        ' example when the workbook cannot be opened, and this check keeps Finally from failing on
        ' its own. Disposing also closes the open connection.
        If Cn IsNot Nothing Then Cn.Dispose()

        'オブジェクト変数の解放
        MRComObject(Of Microsoft.Office.Interop.Excel.Worksheet)(objWorkSheet, False)
        ' The references are handed to MRComObject from the worksheet outward to the Workbooks
        ' collection, and the Application last. When Open has failed, these variables are still
        ' Nothing at this point.
        MRComObject(Of Microsoft.Office.Interop.Excel.Sheets)(objWorkSheets, False)
        MRComObject(Of Microsoft.Office.Interop.Excel.Workbook)(objWorkBook, False)
        MRComObject(Of Microsoft.Office.Interop.Excel.Workbooks)(objWorkBooks, False)
        ' Quit runs on the success path and on the failure path alike, as soon as the Application
        ' exists, so the hidden Excel instance is told to close in every case.
        objXLAPP.Quit()
        ' The Application reference goes last because Quit still needs it just before.
        MRComObject(Of Microsoft.Office.Interop.Excel.Application)(objXLAPP, False)
        End Try

    End Sub
End Module
