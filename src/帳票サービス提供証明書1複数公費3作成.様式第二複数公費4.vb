' Writes a recipient's monthly figures into the first worksheet of an existing workbook in the
' Documents folder and saves it back under the same name. Two sources feed it: the rows of
' DataGridView2 on 提供サービス_実績フォロー, each written to sheet row 90 plus its index, and the first
' record of 様式第二, selected by month and record number from the Jet database and written into three
' copies of a block 64 rows apart. Most numbers are split into one character per cell and
' right-aligned, so the units digit always lands in a fixed column and unused leading places are
' blank. The query runs before both kinds of loop, but only the block loops read its table, while
' the grid loop needs only the form. The Excel instance is created just before the Try, and the
' Finally block quits it whether or not a step inside fails.
Imports Microsoft.Office.Interop
Imports System.Data.OleDb  'ACCESS用

Partial Module 帳票サービス提供証明書1複数公費3作成

    ''' <summary>
    ''' Takes no arguments and returns nothing: all input comes from controls on 提供サービス_実績フォロー, and
    ''' the result is the saved workbook. Before it is called, 氏名 and cbo実施年月 must name a workbook
    ''' that already exists in Documents, txt整理番号 and cbo実施年月 must select at least one record in
    ''' 様式第二, and every row of DataGridView2 must have at least eleven cells, because index 10 is
    ''' read. Exceptions are not caught here; they reach the caller after the Finally block has shut
    ''' Excel down.
    ''' </summary>
    Public Sub 様式第二複数公費4()

        ' Connection to the Access database file. It is opened inside the Try and closed near the
        ' end of the normal path, just before the Finally block.
        Dim cn As OleDbConnection
        ' Adapter for the single SELECT on 様式第二. Its command carries one positional parameter, for
        ' 実施年月.
        Dim da As OleDbDataAdapter
        ' Filled once by da.Fill. Only its first row is read, by the six loops that follow the
        ' grid loop, and any further matching rows are ignored.
        Dim ds1 As DataTable

        '【Excelオブジェクト】
        Dim ExcelApp As Excel.Application       'アプリケーション
        ' Workbook collection of the new instance. Open is called on it once, so the instance
        ' holds only the one book.
        Dim ExcelBooks As Excel.Workbooks       'ブック群
        Dim ExcelBook As Excel.Workbook         'ブック
        ' The book's worksheet collection, used only to fetch the first sheet.
        Dim ExcelSheets As Excel.Sheets         'シート群
        ' Every cell write in this method goes through this reference. It is set to Nothing once
        ' the writing is done, before the save.
        Dim ExcelSheet1 As Excel.Worksheet      'シート

        ' Built twice from the same pieces: first as the path to open, then again as the SaveAs
        ' target.
        Dim strFullPath As String
        ' This is the sheet row that receives DataGridView2 row 0. Grid row i lands on row 90 + i,
        ' so the fifth grid row (i = 4) goes to row 94. The grid columns below are spaced three
        ' sheet columns apart, one digit per cell.
        Const kijun As Integer = 90
        ' In the grid loop it runs from 0 to RowCount - 1 and selects both the grid row and the
        ' sheet row. In the six later loops it runs from 1 to 3 and selects the block, whose rows
        ' are offset by 64 * (i - 1), so i = 2 adds 64 rows.
        Dim i As Integer

        ' Each call starts its own Excel instance and keeps it hidden while the cells are filled.
        ExcelApp = New Excel.Application
        ' The Try begins only after the Excel instance exists, so the Finally block always has an
        ' application to quit. There is no Catch: a failure anywhere below, such as a missing
        ' workbook, an unavailable database or an empty query result, still reaches the caller
        ' once Excel has been shut down.
        Try
        ExcelBooks = ExcelApp.Workbooks

        ' The workbook to fill is found by recipient name and month. The saved copy in Documents
        ' reuses this same file name.
        strFullPath = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書1複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The third argument is ReadOnly = False. The workbook must already exist in Documents with
        ' this exact name, or Open fails.
        ExcelBook = ExcelBooks.Open(strFullPath, , False)
        ' Item(1) picks the first sheet by its position in the tab order, whatever that sheet is
        ' named.
        ExcelSheets = ExcelBook.Worksheets
        ExcelSheet1 = ExcelSheets.Item(1)

        ' An instance started through automation has no visible window, and keeping Visible False
        ' means the user sees nothing while the cells are written.
        ExcelApp.Visible = False

        ExcelApp.Visible = False

        'ACCESSに接続 オブジェクト作成
        cn = New OleDbConnection _
                ("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" _
                & "C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The Jet 4.0 OLE DB provider exists only as a 32-bit component, so Open succeeds only
        ' when the process runs as 32-bit. The database path is fixed in the connection string.
        cn.Open()

        'レコードを抽出
        da = New OleDbDataAdapter("SELECT * FROM 様式第二" _
                                    & " WHERE 実施年月=?" _
                                    & " AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
        ' OLE DB binds parameters by position, not by name. This value fills the single ? for
        ' 実施年月, so any parameter added later must follow the order of the ? marks in the SQL. 整理番号
        ' is not a parameter: Val turns the text box into a number before it is joined into the
        ' SQL. Empty or non-numeric text becomes 0, and text with leading digits such as "12a"
        ' becomes 12.
        da.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        'データテーブルに代入
        ds1 = New DataTable()
        ' Fill copies each matching record into ds1 as a DataRow and leaves the already open
        ' connection open. When nothing matches, the table has no rows; the grid loop still runs,
        ' but the first ds1(0) read in the block loop below fails.
        da.Fill(ds1)

        '******  事業所の控えに加算の状況を表示 ******

        '算定日
        For i = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1

            ' Cell 1 is copied as it is into column 6, without splitting.
            ExcelSheet1.Cells(kijun + i, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(1).Value

            ' Cell 2 is written as six characters, one per column, from 35 to 50 with a step of 3.
            ' For "123456", column 35 gets 1 and column 50 gets 6. There is no length check. Mid
            ' beyond the end of the text gives "", and Right always takes the last character.
            ExcelSheet1.Cells(kijun + i, 35) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)
            ExcelSheet1.Cells(kijun + i, 38) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 2, 1)
            ExcelSheet1.Cells(kijun + i, 41) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 3, 1)
            ExcelSheet1.Cells(kijun + i, 44) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 4, 1)
            ExcelSheet1.Cells(kijun + i, 47) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 5, 1)
            ' Right takes the last character whatever the length, so a shorter value repeats it.
            ' For "123", columns 35, 38 and 41 get 1, 2 and 3, columns 44 and 47 get "", and
            ' column 50 gets 3. Cells 2 and 3 are not checked with IsDBNull, so they must hold a
            ' value; a DBNull cannot be converted to the String these functions take.
            ExcelSheet1.Cells(kijun + i, 50) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)

            '開始
            If (Microsoft.VisualBasic.Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value) = 4) Then
                ' The three length tests are separate Ifs, but a value has only one length, so at
                ' most one of them writes. For "1203", columns 53 to 62 get 1, 2, 0 and 3. A value
                ' of one character, or of five or more, matches none of them, and columns 53 to 62
                ' keep what the workbook already held.
                ExcelSheet1.Cells(kijun + i, 53) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                ExcelSheet1.Cells(kijun + i, 56) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                ExcelSheet1.Cells(kijun + i, 59) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 3, 1)
                ExcelSheet1.Cells(kijun + i, 62) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
            End If
            ' Three digits, for example "930": column 53 is blanked and columns 56, 59 and 62 get
            ' 9, 3 and 0.
            If Microsoft.VisualBasic.Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 3 Then
                ExcelSheet1.Cells(kijun + i, 53) = ""
                ExcelSheet1.Cells(kijun + i, 56) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                ExcelSheet1.Cells(kijun + i, 59) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                ExcelSheet1.Cells(kijun + i, 62) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
            End If
            ' Two digits, for example "45": columns 53 and 56 are blanked and columns 59 and 62
            ' get 4 and 5.
            If Microsoft.VisualBasic.Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 2 Then
                ExcelSheet1.Cells(kijun + i, 53) = ""
                ExcelSheet1.Cells(kijun + i, 56) = ""
                ExcelSheet1.Cells(kijun + i, 59) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                ExcelSheet1.Cells(kijun + i, 62) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
            End If

            '終了
            If (Not (IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value))) Then
                ' The end value is one or two digits: the tens go to column 65 and the units to
                ' column 68. A null cell blanks both columns.
                If Microsoft.VisualBasic.Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value)) = 2 Then
                    ' For "12", column 65 gets 1 and column 68 gets 2. A non-null value of three
                    ' or more characters matches neither length test, so both columns keep their
                    ' workbook contents.
                    ExcelSheet1.Cells(kijun + i, 65) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value, 1)
                    ExcelSheet1.Cells(kijun + i, 68) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value, 1)
                End If
                ' A single digit is written only to column 68. Column 65 is not written in this
                ' case and keeps what it already holds.
                If Microsoft.VisualBasic.Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value)) = 1 Then
                    ExcelSheet1.Cells(kijun + i, 68) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value, 1)
                End If
            Else
                ExcelSheet1.Cells(kijun + i, 65) = ""
                ExcelSheet1.Cells(kijun + i, 68) = ""
            End If

            ' Cell 5 is right-aligned into six columns, 71 to 86, so that column 86 holds the last
            ' digit. Lengths 2 to 6 are handled. Any other length of non-null text leaves the six
            ' cells as they are, and a null cell blanks them all.
            If (Not (IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value))) Then
                If Microsoft.VisualBasic.Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 6 Then
                    ' The first character is compared with the number 0, so a value such as
                    ' "012345" leaves column 71 blank and puts 1 to 5 in columns 74 to 86, while
                    ' "512345" puts 5 in column 71. The comparison converts that character to a
                    ' number, so a first character that is not numeric raises an exception here.
                    ExcelSheet1.Cells(kijun + i, 71).Value = IIf(Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1) = 0, "", Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1))
                    ExcelSheet1.Cells(kijun + i, 74) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                    ExcelSheet1.Cells(kijun + i, 77) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 3, 1)
                    ExcelSheet1.Cells(kijun + i, 80) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 4, 1)
                    ExcelSheet1.Cells(kijun + i, 83) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 5, 1)
                    ' Some lines set Value and others assign to Cells(row, column) directly. Both
                    ' forms store the text in that cell, so they give the same sheet.
                    ExcelSheet1.Cells(kijun + i, 86).Value = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                End If
                ' For five digits such as "12345", column 71 is blanked and columns 74 to 86 get
                ' 1, 2, 3, 4 and 5.
                If Microsoft.VisualBasic.Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 5 Then
                    ExcelSheet1.Cells(kijun + i, 71) = ""
                    ExcelSheet1.Cells(kijun + i, 74) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                    ExcelSheet1.Cells(kijun + i, 77) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                    ExcelSheet1.Cells(kijun + i, 80) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 3, 1)
                    ExcelSheet1.Cells(kijun + i, 83) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 4, 1)
                    ExcelSheet1.Cells(kijun + i, 86) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                End If
                ' For four digits such as "2500", columns 71 and 74 are blanked and columns 77 to
                ' 86 get 2, 5, 0 and 0.
                If Microsoft.VisualBasic.Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 4 Then
                    ExcelSheet1.Cells(kijun + i, 71) = ""
                    ExcelSheet1.Cells(kijun + i, 74) = ""
                    ExcelSheet1.Cells(kijun + i, 77) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                    ExcelSheet1.Cells(kijun + i, 80) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                    ExcelSheet1.Cells(kijun + i, 83) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 3, 1)
                    ExcelSheet1.Cells(kijun + i, 86) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                End If
                ' For "307", columns 71 to 77 are blanked and columns 80, 83 and 86 get 3, 0 and
                ' 7. A leading zero, as in "045", is tested in column 80 the same way as in column
                ' 71 of the six-digit case, and leaves that box empty.
                If Microsoft.VisualBasic.Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 3 Then
                    ExcelSheet1.Cells(kijun + i, 71) = ""
                    ExcelSheet1.Cells(kijun + i, 74) = ""
                    ExcelSheet1.Cells(kijun + i, 77) = ""
                    ExcelSheet1.Cells(kijun + i, 80).Value = IIf(Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1) = 0, "", Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1))
                    ExcelSheet1.Cells(kijun + i, 83) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                    ExcelSheet1.Cells(kijun + i, 86).Value = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                End If
                ' For two digits such as "60", the first four columns are blanked and columns 83
                ' and 86 get 6 and 0.
                If Microsoft.VisualBasic.Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 2 Then
                    ExcelSheet1.Cells(kijun + i, 71) = ""
                    ExcelSheet1.Cells(kijun + i, 74) = ""
                    ExcelSheet1.Cells(kijun + i, 77) = ""
                    ExcelSheet1.Cells(kijun + i, 80) = ""
                    ExcelSheet1.Cells(kijun + i, 83) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                    ExcelSheet1.Cells(kijun + i, 86) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                End If
            Else
                ExcelSheet1.Cells(kijun + i, 71) = ""
                ExcelSheet1.Cells(kijun + i, 74) = ""
                ExcelSheet1.Cells(kijun + i, 77) = ""
                ExcelSheet1.Cells(kijun + i, 80) = ""
                ExcelSheet1.Cells(kijun + i, 83) = ""
                ExcelSheet1.Cells(kijun + i, 86) = ""
            End If
            ' Cell 6 is one or two digits written to columns 89 and 92. A single digit blanks
            ' column 89, and a null cell blanks both columns.
            If (Not (IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value))) Then
                If Microsoft.VisualBasic.Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 2 Then
                    ' For "27", column 89 gets 2 and column 92 gets 7. A non-null value of three
                    ' or more characters matches neither test and writes neither column.
                    ExcelSheet1.Cells(kijun + i, 89) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                    ExcelSheet1.Cells(kijun + i, 92) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                End If
                If Microsoft.VisualBasic.Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 1 Then
                    ExcelSheet1.Cells(kijun + i, 89) = ""
                    ExcelSheet1.Cells(kijun + i, 92) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                End If
            Else
                ExcelSheet1.Cells(kijun + i, 89) = ""
                ExcelSheet1.Cells(kijun + i, 92) = ""
            End If
            ' Cell 7 is right-aligned into five columns, 95 to 107. For "1234", column 95 is
            ' blanked and columns 98 to 107 get 1, 2, 3 and 4. Values longer than five characters
            ' leave the five cells as they are.
            If (Not (IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value))) Then
                If Microsoft.VisualBasic.Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 5 Then
                    ' For "10000", columns 95 to 107 get 1, 0, 0, 0 and 0. Unlike cell 5, the
                    ' leading character here is written even when it is 0.
                    ExcelSheet1.Cells(kijun + i, 95) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    ExcelSheet1.Cells(kijun + i, 98) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                    ExcelSheet1.Cells(kijun + i, 101) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                    ExcelSheet1.Cells(kijun + i, 104) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 4, 1)
                    ExcelSheet1.Cells(kijun + i, 107) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                End If
                If Microsoft.VisualBasic.Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 4 Then
                    ExcelSheet1.Cells(kijun + i, 95) = ""
                    ExcelSheet1.Cells(kijun + i, 98) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    ExcelSheet1.Cells(kijun + i, 101) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                    ExcelSheet1.Cells(kijun + i, 104) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                    ExcelSheet1.Cells(kijun + i, 107) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                End If
                ' For "905", columns 95 and 98 are blanked and columns 101, 104 and 107 get 9, 0
                ' and 5.
                If Microsoft.VisualBasic.Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 3 Then
                    ExcelSheet1.Cells(kijun + i, 95) = ""
                    ExcelSheet1.Cells(kijun + i, 98) = ""
                    ExcelSheet1.Cells(kijun + i, 101) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    ExcelSheet1.Cells(kijun + i, 104) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                    ExcelSheet1.Cells(kijun + i, 107) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                End If
                ' For "70", columns 95 to 101 are blanked and columns 104 and 107 get 7 and 0.
                If Microsoft.VisualBasic.Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 2 Then
                    ExcelSheet1.Cells(kijun + i, 95) = ""
                    ExcelSheet1.Cells(kijun + i, 98) = ""
                    ExcelSheet1.Cells(kijun + i, 101) = ""
                    ExcelSheet1.Cells(kijun + i, 104) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    ExcelSheet1.Cells(kijun + i, 107) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                End If
                If Microsoft.VisualBasic.Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 1 Then
                    ExcelSheet1.Cells(kijun + i, 95) = ""
                    ExcelSheet1.Cells(kijun + i, 98) = ""
                    ExcelSheet1.Cells(kijun + i, 101) = ""
                    ExcelSheet1.Cells(kijun + i, 104) = ""
                    ' Right of a one-character value is that character. It is compared with 0 as a
                    ' number, so "0" gives five empty boxes while "7" puts 7 in column 107; a
                    ' non-numeric character cannot be converted for that comparison and raises an
                    ' exception.
                    ExcelSheet1.Cells(kijun + i, 107).Value = IIf(Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) = 0, "", Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1))
                End If
            Else
                ' A null in cell 7 blanks all five columns, which is the same sheet result as a
                ' single 0.
                ExcelSheet1.Cells(kijun + i, 95) = ""
                ExcelSheet1.Cells(kijun + i, 98) = ""
                ExcelSheet1.Cells(kijun + i, 101) = ""
                ExcelSheet1.Cells(kijun + i, 104) = ""
                ExcelSheet1.Cells(kijun + i, 107) = ""
            End If
            ' Cell 8 is copied whole into column 110, and a null becomes an empty cell.
            ExcelSheet1.Cells(kijun + i, 110).Value = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value)

            '******************************************************************************************

        Next


        '様式（居宅サービス計画）
        '種類　25 29 49 53 73 77 97 101

        For i = 1 To 3
            ' Precondition: the query returns at least one row. ds1(0) throws when the table is
            ' empty, and only the first row is read when there are several. Each of the three
            ' passes writes the same record into a copy of the form 64 rows further down. For i =
            ' 1, 2 and 3 the type row is 41, 105 and 169. The other rows follow the same offset:
            ' days at 42/106/170, planned units at 43/107/171, limit-managed units at 44/108/172,
            ' and benefit units at 48/112/176.
            If Not (IsDBNull(ds1(0)("サービス種類1").ToString)) Then
                ' The code is split into two cells, first and last character. ToString of a null
                ' column gives an empty string, so Left and Right both give "" and the two cells
                ' receive empty text.
                ExcelSheet1.Cells(41 + (64 * (i - 1)), 25) = Microsoft.VisualBasic.Left(ds1(0)("サービス種類1").ToString, 1)
                ' A two-character code such as "15" puts 1 in column 25 and 5 in column 29. A
                ' one-character code appears in both columns, because Left and Right of a single
                ' character both return it.
                ExcelSheet1.Cells(41 + (64 * (i - 1)), 29) = Microsoft.VisualBasic.Right(ds1(0)("サービス種類1").ToString, 1)
            Else
                ExcelSheet1.Cells(41 + (64 * (i - 1)), 25) = ""
                ExcelSheet1.Cells(41 + (64 * (i - 1)), 29) = ""
            End If
            ' Types 2, 3 and 4 repeat the same split at columns 49/53, 73/77 and 97/101, each pair
            ' 24 columns right of the previous one.
            If Not (IsDBNull(ds1(0)("サービス種類2").ToString)) Then
                ExcelSheet1.Cells(41 + (64 * (i - 1)), 49) = Microsoft.VisualBasic.Left(ds1(0)("サービス種類2").ToString, 1)
                ExcelSheet1.Cells(41 + (64 * (i - 1)), 53) = Microsoft.VisualBasic.Right(ds1(0)("サービス種類2").ToString, 1)
            Else
                ExcelSheet1.Cells(41 + (64 * (i - 1)), 49) = ""
                ExcelSheet1.Cells(41 + (64 * (i - 1)), 53) = ""
            End If
            If Not (IsDBNull(ds1(0)("サービス種類3").ToString)) Then
                ExcelSheet1.Cells(41 + (64 * (i - 1)), 73) = Microsoft.VisualBasic.Left(ds1(0)("サービス種類3").ToString, 1)
                ExcelSheet1.Cells(41 + (64 * (i - 1)), 77) = Microsoft.VisualBasic.Right(ds1(0)("サービス種類3").ToString, 1)
            Else
                ExcelSheet1.Cells(41 + (64 * (i - 1)), 73) = ""
                ExcelSheet1.Cells(41 + (64 * (i - 1)), 77) = ""
            End If
            If Not (IsDBNull(ds1(0)("サービス種類4").ToString)) Then
                ExcelSheet1.Cells(41 + (64 * (i - 1)), 97) = Microsoft.VisualBasic.Left(ds1(0)("サービス種類4").ToString, 1)
                ExcelSheet1.Cells(41 + (64 * (i - 1)), 101) = Microsoft.VisualBasic.Right(ds1(0)("サービス種類4").ToString, 1)
            Else
                ExcelSheet1.Cells(41 + (64 * (i - 1)), 97) = ""
                ExcelSheet1.Cells(41 + (64 * (i - 1)), 101) = ""
            End If
            If Not (IsDBNull(ds1(0)("名称1").ToString)) Then
                ' Only type 1 takes its name from 名称1. The names for types 2 to 4 come from the
                ' code list that follows.
                ExcelSheet1.Cells(41 + (64 * (i - 1)), 33) = ds1(0)("名称1").ToString
            Else
                ExcelSheet1.Cells(41 + (64 * (i - 1)), 33) = ""
            End If
            ' Val reads the column text as a number (an empty, unused type matches none).
            ' Only codes 12 to 17 and 31 have a name. Any other code leaves column 57 (81 and 105
            ' for types 3 and 4) as it is in the workbook.
            If Val(ds1(0)("サービス種類2").ToString) = 12 Then ExcelSheet1.Cells(41 + (64 * (i - 1)), 57) = "訪問入浴介護"
            ' Each of these 21 lines is an independent If, and Val gives one number per column, so
            ' at most one name per type is written. Val skips spaces and stops at the first
            ' character that is not part of a number, so " 13" and "013" both match 13.
            If Val(ds1(0)("サービス種類2").ToString) = 13 Then ExcelSheet1.Cells(41 + (64 * (i - 1)), 57) = "訪問看護"
            If Val(ds1(0)("サービス種類2").ToString) = 14 Then ExcelSheet1.Cells(41 + (64 * (i - 1)), 57) = "訪問リハビリ"
            If Val(ds1(0)("サービス種類2").ToString) = 15 Then ExcelSheet1.Cells(41 + (64 * (i - 1)), 57) = "通所介護"
            If Val(ds1(0)("サービス種類2").ToString) = 16 Then ExcelSheet1.Cells(41 + (64 * (i - 1)), 57) = "通所リハビリ"
            If Val(ds1(0)("サービス種類2").ToString) = 17 Then ExcelSheet1.Cells(41 + (64 * (i - 1)), 57) = "福祉用具貸与"
            If Val(ds1(0)("サービス種類2").ToString) = 31 Then ExcelSheet1.Cells(41 + (64 * (i - 1)), 57) = "居宅療養管理指導"
            If Val(ds1(0)("サービス種類3").ToString) = 12 Then ExcelSheet1.Cells(41 + (64 * (i - 1)), 81) = "訪問入浴介護"
            If Val(ds1(0)("サービス種類3").ToString) = 13 Then ExcelSheet1.Cells(41 + (64 * (i - 1)), 81) = "訪問看護"
            If Val(ds1(0)("サービス種類3").ToString) = 14 Then ExcelSheet1.Cells(41 + (64 * (i - 1)), 81) = "訪問リハビリ"
            If Val(ds1(0)("サービス種類3").ToString) = 15 Then ExcelSheet1.Cells(41 + (64 * (i - 1)), 81) = "通所介護"
            If Val(ds1(0)("サービス種類3").ToString) = 16 Then ExcelSheet1.Cells(41 + (64 * (i - 1)), 81) = "通所リハビリ"
            If Val(ds1(0)("サービス種類3").ToString) = 17 Then ExcelSheet1.Cells(41 + (64 * (i - 1)), 81) = "福祉用具貸与"
            If Val(ds1(0)("サービス種類3").ToString) = 31 Then ExcelSheet1.Cells(41 + (64 * (i - 1)), 81) = "居宅療養管理指導"
            If Val(ds1(0)("サービス種類4").ToString) = 12 Then ExcelSheet1.Cells(41 + (64 * (i - 1)), 105) = "訪問入浴介護"
            If Val(ds1(0)("サービス種類4").ToString) = 13 Then ExcelSheet1.Cells(41 + (64 * (i - 1)), 105) = "訪問看護"
            If Val(ds1(0)("サービス種類4").ToString) = 14 Then ExcelSheet1.Cells(41 + (64 * (i - 1)), 105) = "訪問リハビリ"
            If Val(ds1(0)("サービス種類4").ToString) = 15 Then ExcelSheet1.Cells(41 + (64 * (i - 1)), 105) = "通所介護"
            If Val(ds1(0)("サービス種類4").ToString) = 16 Then ExcelSheet1.Cells(41 + (64 * (i - 1)), 105) = "通所リハビリ"
            If Val(ds1(0)("サービス種類4").ToString) = 17 Then ExcelSheet1.Cells(41 + (64 * (i - 1)), 105) = "福祉用具貸与"
            If Val(ds1(0)("サービス種類4").ToString) = 31 Then ExcelSheet1.Cells(41 + (64 * (i - 1)), 105) = "居宅療養管理指導"
        Next

        ' Day counts for the four types go to row 42 of each block. This loop and the ones after
        ' it each repeat the same three-block pass for one kind of figure, so the blocks are
        ' filled one row kind at a time rather than one block at a time.
        For i = 1 To 3
            If Not (IsDBNull(ds1(0)("サービス実日数1").ToString)) Then
                ' A day count goes to a tens cell and a units cell; a one-digit count leaves the
                ' tens cell blank.
                ExcelSheet1.Cells(42 + (64 * (i - 1)), 25) = IIf(Len(ds1(0)("サービス実日数1").ToString) = 2, Microsoft.VisualBasic.Left(ds1(0)("サービス実日数1").ToString, 1), "")
                ' For "7", column 25 gets "" and column 29 gets 7; for "21", they get 2 and 1. A
                ' count of three characters such as "100" leaves column 25 blank and puts only its
                ' last character, 0, in column 29.
                ExcelSheet1.Cells(42 + (64 * (i - 1)), 29) = Microsoft.VisualBasic.Right(ds1(0)("サービス実日数1").ToString, 1)
            Else
                ExcelSheet1.Cells(42 + (64 * (i - 1)), 25) = ""
                ExcelSheet1.Cells(42 + (64 * (i - 1)), 29) = ""
            End If
            ' Types 2 to 4 repeat the tens and units split at columns 49/53, 73/77 and 97/101, the
            ' same pairs used by the service type codes in row 41.
            If Not (IsDBNull(ds1(0)("サービス実日数2").ToString)) Then
                ExcelSheet1.Cells(42 + (64 * (i - 1)), 49) = IIf(Len(ds1(0)("サービス実日数2").ToString) = 2, Microsoft.VisualBasic.Left(ds1(0)("サービス実日数2").ToString, 1), "")
                ExcelSheet1.Cells(42 + (64 * (i - 1)), 53) = Microsoft.VisualBasic.Right(ds1(0)("サービス実日数2").ToString, 1)
            Else
                ExcelSheet1.Cells(42 + (64 * (i - 1)), 49) = ""
                ExcelSheet1.Cells(42 + (64 * (i - 1)), 53) = ""
            End If
            If Not (IsDBNull(ds1(0)("サービス実日数3").ToString)) Then
                ExcelSheet1.Cells(42 + (64 * (i - 1)), 73) = IIf(Len(ds1(0)("サービス実日数3").ToString) = 2, Microsoft.VisualBasic.Left(ds1(0)("サービス実日数3").ToString, 1), "")
                ExcelSheet1.Cells(42 + (64 * (i - 1)), 77) = Microsoft.VisualBasic.Right(ds1(0)("サービス実日数3").ToString, 1)
            Else
                ExcelSheet1.Cells(42 + (64 * (i - 1)), 73) = ""
                ExcelSheet1.Cells(42 + (64 * (i - 1)), 77) = ""
            End If
            If Not (IsDBNull(ds1(0)("サービス実日数4").ToString)) Then
                ExcelSheet1.Cells(42 + (64 * (i - 1)), 97) = IIf(Len(ds1(0)("サービス実日数4").ToString) = 2, Microsoft.VisualBasic.Left(ds1(0)("サービス実日数4").ToString, 1), "")
                ExcelSheet1.Cells(42 + (64 * (i - 1)), 101) = Microsoft.VisualBasic.Right(ds1(0)("サービス実日数4").ToString, 1)
            Else
                ExcelSheet1.Cells(42 + (64 * (i - 1)), 97) = ""
                ExcelSheet1.Cells(42 + (64 * (i - 1)), 101) = ""
            End If
        Next

        ' Planned units go to row 43 of each block. Type 1 uses explicit length blocks, while
        ' types 2 to 4 below use nested IIf expressions; both give the same right-aligned layout
        ' for lengths 1 to 6.
        For i = 1 To 3
            ' Type 1 is right-aligned so that column 45 always holds the units digit. For "1234",
            ' columns 25 and 29 get "" and columns 33, 37, 41 and 45 get 1, 2, 3 and 4. Lengths 1
            ' to 6 are handled. A longer value leaves all six cells of this row as they are.
            If Not (IsDBNull(ds1(0)("計画単位数1").ToString)) Then
                ' For "123456", columns 25 to 45 get 1 to 6 in order, four columns apart.
                If Microsoft.VisualBasic.Len(ds1(0)("計画単位数1").ToString) = 6 Then
                    ExcelSheet1.Cells(43 + (64 * (i - 1)), 25) = Microsoft.VisualBasic.Left(ds1(0)("計画単位数1").ToString, 1)
                    ExcelSheet1.Cells(43 + (64 * (i - 1)), 29) = Microsoft.VisualBasic.Mid(ds1(0)("計画単位数1").ToString, 2, 1)
                    ExcelSheet1.Cells(43 + (64 * (i - 1)), 33) = Microsoft.VisualBasic.Mid(ds1(0)("計画単位数1").ToString, 3, 1)
                    ExcelSheet1.Cells(43 + (64 * (i - 1)), 37) = Microsoft.VisualBasic.Mid(ds1(0)("計画単位数1").ToString, 4, 1)
                    ExcelSheet1.Cells(43 + (64 * (i - 1)), 41) = Microsoft.VisualBasic.Mid(ds1(0)("計画単位数1").ToString, 5, 1)
                    ExcelSheet1.Cells(43 + (64 * (i - 1)), 45) = Microsoft.VisualBasic.Right(ds1(0)("計画単位数1").ToString, 1)
                End If
                If Microsoft.VisualBasic.Len(ds1(0)("計画単位数1").ToString) = 5 Then
                    ExcelSheet1.Cells(43 + (64 * (i - 1)), 25) = ""
                    ExcelSheet1.Cells(43 + (64 * (i - 1)), 29) = Microsoft.VisualBasic.Left(ds1(0)("計画単位数1").ToString, 1)
                    ExcelSheet1.Cells(43 + (64 * (i - 1)), 33) = Microsoft.VisualBasic.Mid(ds1(0)("計画単位数1").ToString, 2, 1)
                    ExcelSheet1.Cells(43 + (64 * (i - 1)), 37) = Microsoft.VisualBasic.Mid(ds1(0)("計画単位数1").ToString, 3, 1)
                    ExcelSheet1.Cells(43 + (64 * (i - 1)), 41) = Microsoft.VisualBasic.Mid(ds1(0)("計画単位数1").ToString, 4, 1)
                    ExcelSheet1.Cells(43 + (64 * (i - 1)), 45) = Microsoft.VisualBasic.Right(ds1(0)("計画単位数1").ToString, 1)
                End If
                If Microsoft.VisualBasic.Len(ds1(0)("計画単位数1").ToString) = 4 Then
                    ExcelSheet1.Cells(43 + (64 * (i - 1)), 25) = ""
                    ExcelSheet1.Cells(43 + (64 * (i - 1)), 29) = ""
                    ExcelSheet1.Cells(43 + (64 * (i - 1)), 33) = Microsoft.VisualBasic.Left(ds1(0)("計画単位数1").ToString, 1)
                    ExcelSheet1.Cells(43 + (64 * (i - 1)), 37) = Microsoft.VisualBasic.Mid(ds1(0)("計画単位数1").ToString, 2, 1)
                    ExcelSheet1.Cells(43 + (64 * (i - 1)), 41) = Microsoft.VisualBasic.Mid(ds1(0)("計画単位数1").ToString, 3, 1)
                    ExcelSheet1.Cells(43 + (64 * (i - 1)), 45) = Microsoft.VisualBasic.Right(ds1(0)("計画単位数1").ToString, 1)
                End If
                If Microsoft.VisualBasic.Len(ds1(0)("計画単位数1").ToString) = 3 Then
                    ExcelSheet1.Cells(43 + (64 * (i - 1)), 25) = ""
                    ExcelSheet1.Cells(43 + (64 * (i - 1)), 29) = ""
                    ExcelSheet1.Cells(43 + (64 * (i - 1)), 33) = ""
                    ExcelSheet1.Cells(43 + (64 * (i - 1)), 37) = Microsoft.VisualBasic.Left(ds1(0)("計画単位数1").ToString, 1)
                    ExcelSheet1.Cells(43 + (64 * (i - 1)), 41) = Microsoft.VisualBasic.Mid(ds1(0)("計画単位数1").ToString, 2, 1)
                    ExcelSheet1.Cells(43 + (64 * (i - 1)), 45) = Microsoft.VisualBasic.Right(ds1(0)("計画単位数1").ToString, 1)
                End If
                ' Lengths 0 to 2 land here, including a null column, whose ToString is "". "7"
                ' gives "" in column 41 and 7 in column 45, "42" gives 4 and 2, and an empty
                ' string leaves all six columns empty.
                If Microsoft.VisualBasic.Len(ds1(0)("計画単位数1").ToString) < 3 Then
                    ExcelSheet1.Cells(43 + (64 * (i - 1)), 25) = ""
                    ExcelSheet1.Cells(43 + (64 * (i - 1)), 29) = ""
                    ExcelSheet1.Cells(43 + (64 * (i - 1)), 33) = ""
                    ExcelSheet1.Cells(43 + (64 * (i - 1)), 37) = ""
                    ExcelSheet1.Cells(43 + (64 * (i - 1)), 41) = IIf(Microsoft.VisualBasic.Len(ds1(0)("計画単位数1").ToString) = 2, Microsoft.VisualBasic.Left(ds1(0)("計画単位数1").ToString, 1), "")
                    ExcelSheet1.Cells(43 + (64 * (i - 1)), 45) = Microsoft.VisualBasic.Right(ds1(0)("計画単位数1").ToString, 1)
                End If
            End If
            ' Types 2 to 4 use the nested IIf form, so unlike type 1 they also cover values of one
            ' or two digits.
            If Not (IsDBNull(ds1(0)("計画単位数2").ToString)) Then
                ' Each cell picks the digit for its place value according to the length of the
                ' text, and gets "" when the value has no digit in that place. Column 69 always
                ' takes the last character. For "2500", columns 49 and 53 get "", and 57, 61, 65
                ' and 69 get 2, 5, 0 and 0. A one-character value blanks 49 to 65 and writes it to
                ' 69. Text longer than six characters writes only the last character. A null
                ' column gives "" everywhere.
                ExcelSheet1.Cells(43 + (64 * (i - 1)), 49).Value = IIf(Len(ds1(0)("計画単位数2").ToString) = 6, Microsoft.VisualBasic.Left(ds1(0)("計画単位数2").ToString, 1), "")
                ' IIf evaluates both of its value arguments every time, so each Left and Mid here
                ' runs even when its length does not match. On short text they return "" rather
                ' than failing, so the unused branches do no harm.
                ExcelSheet1.Cells(43 + (64 * (i - 1)), 53).Value = IIf(Len(ds1(0)("計画単位数2").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0)("計画単位数2").ToString, 2, 1), IIf(Len(ds1(0)("計画単位数2").ToString) = 5, Microsoft.VisualBasic.Left(ds1(0)("計画単位数2").ToString, 1), ""))
                ExcelSheet1.Cells(43 + (64 * (i - 1)), 57).Value = IIf(Len(ds1(0)("計画単位数2").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0)("計画単位数2").ToString, 3, 1), IIf(Len(ds1(0)("計画単位数2").ToString) = 5, Microsoft.VisualBasic.Mid(ds1(0)("計画単位数2").ToString, 2, 1), IIf(Len(ds1(0)("計画単位数2").ToString) = 4, Microsoft.VisualBasic.Left(ds1(0)("計画単位数2").ToString, 1), "")))
                ExcelSheet1.Cells(43 + (64 * (i - 1)), 61).Value = IIf(Len(ds1(0)("計画単位数2").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0)("計画単位数2").ToString, 4, 1), IIf(Len(ds1(0)("計画単位数2").ToString) = 5, Microsoft.VisualBasic.Mid(ds1(0)("計画単位数2").ToString, 3, 1), IIf(Len(ds1(0)("計画単位数2").ToString) = 4, Microsoft.VisualBasic.Mid(ds1(0)("計画単位数2").ToString, 2, 1), IIf(Len(ds1(0)("計画単位数2").ToString) = 3, Microsoft.VisualBasic.Left(ds1(0)("計画単位数2").ToString, 1), ""))))
                ExcelSheet1.Cells(43 + (64 * (i - 1)), 65).Value = IIf(Len(ds1(0)("計画単位数2").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0)("計画単位数2").ToString, 5, 1), IIf(Len(ds1(0)("計画単位数2").ToString) = 5, Microsoft.VisualBasic.Mid(ds1(0)("計画単位数2").ToString, 4, 1), IIf(Len(ds1(0)("計画単位数2").ToString) = 4, Microsoft.VisualBasic.Mid(ds1(0)("計画単位数2").ToString, 3, 1), IIf(Len(ds1(0)("計画単位数2").ToString) = 3, Microsoft.VisualBasic.Mid(ds1(0)("計画単位数2").ToString, 2, 1), IIf(Len(ds1(0)("計画単位数2").ToString) = 2, Microsoft.VisualBasic.Left(ds1(0)("計画単位数2").ToString, 1), "")))))

                ' Column 69 is written whatever the length, so a null column, whose ToString is
                ' "", leaves it and the five cells before it empty.
                ExcelSheet1.Cells(43 + (64 * (i - 1)), 69) = Microsoft.VisualBasic.Right(ds1(0)("計画単位数2").ToString, 1)
            End If
            ' Type 3 fills columns 73 to 93 and type 4 columns 97 to 117, each 24 columns right of
            ' the previous type with four columns between digits. For "4321" in type 3, columns 73
            ' and 77 get "" and columns 81 to 93 get 4, 3, 2 and 1.
            If Not (IsDBNull(ds1(0)("計画単位数3").ToString)) Then
                ExcelSheet1.Cells(43 + (64 * (i - 1)), 73).Value = IIf(Len(ds1(0)("計画単位数3").ToString) = 6, Microsoft.VisualBasic.Left(ds1(0)("計画単位数3").ToString, 1), "")
                ExcelSheet1.Cells(43 + (64 * (i - 1)), 77).Value = IIf(Len(ds1(0)("計画単位数3").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0)("計画単位数3").ToString, 2, 1), IIf(Len(ds1(0)("計画単位数3").ToString) = 5, Microsoft.VisualBasic.Left(ds1(0)("計画単位数3").ToString, 1), ""))
                ExcelSheet1.Cells(43 + (64 * (i - 1)), 81).Value = IIf(Len(ds1(0)("計画単位数3").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0)("計画単位数3").ToString, 3, 1), IIf(Len(ds1(0)("計画単位数3").ToString) = 5, Microsoft.VisualBasic.Mid(ds1(0)("計画単位数3").ToString, 2, 1), IIf(Len(ds1(0)("計画単位数3").ToString) = 4, Microsoft.VisualBasic.Left(ds1(0)("計画単位数3").ToString, 1), "")))
                ExcelSheet1.Cells(43 + (64 * (i - 1)), 85).Value = IIf(Len(ds1(0)("計画単位数3").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0)("計画単位数3").ToString, 4, 1), IIf(Len(ds1(0)("計画単位数3").ToString) = 5, Microsoft.VisualBasic.Mid(ds1(0)("計画単位数3").ToString, 3, 1), IIf(Len(ds1(0)("計画単位数3").ToString) = 4, Microsoft.VisualBasic.Mid(ds1(0)("計画単位数3").ToString, 2, 1), IIf(Len(ds1(0)("計画単位数3").ToString) = 3, Microsoft.VisualBasic.Left(ds1(0)("計画単位数3").ToString, 1), ""))))
                ExcelSheet1.Cells(43 + (64 * (i - 1)), 89).Value = IIf(Len(ds1(0)("計画単位数3").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0)("計画単位数3").ToString, 5, 1), IIf(Len(ds1(0)("計画単位数3").ToString) = 5, Microsoft.VisualBasic.Mid(ds1(0)("計画単位数3").ToString, 4, 1), IIf(Len(ds1(0)("計画単位数3").ToString) = 4, Microsoft.VisualBasic.Mid(ds1(0)("計画単位数3").ToString, 3, 1), IIf(Len(ds1(0)("計画単位数3").ToString) = 3, Microsoft.VisualBasic.Mid(ds1(0)("計画単位数3").ToString, 2, 1), IIf(Len(ds1(0)("計画単位数3").ToString) = 2, Microsoft.VisualBasic.Left(ds1(0)("計画単位数3").ToString, 1), "")))))

                ExcelSheet1.Cells(43 + (64 * (i - 1)), 93) = Microsoft.VisualBasic.Right(ds1(0)("計画単位数3").ToString, 1)
            End If
            ' For "12" in type 4, columns 97 to 109 get "", column 113 gets 1 and column 117 gets
            ' 2.
            If Not (IsDBNull(ds1(0)("計画単位数4").ToString)) Then
                ExcelSheet1.Cells(43 + (64 * (i - 1)), 97).Value = IIf(Len(ds1(0)("計画単位数4").ToString) = 6, Microsoft.VisualBasic.Left(ds1(0)("計画単位数4").ToString, 1), "")
                ExcelSheet1.Cells(43 + (64 * (i - 1)), 101).Value = IIf(Len(ds1(0)("計画単位数4").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0)("計画単位数4").ToString, 2, 1), IIf(Len(ds1(0)("計画単位数4").ToString) = 5, Microsoft.VisualBasic.Left(ds1(0)("計画単位数4").ToString, 1), ""))
                ExcelSheet1.Cells(43 + (64 * (i - 1)), 105).Value = IIf(Len(ds1(0)("計画単位数4").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0)("計画単位数4").ToString, 3, 1), IIf(Len(ds1(0)("計画単位数4").ToString) = 5, Microsoft.VisualBasic.Mid(ds1(0)("計画単位数4").ToString, 2, 1), IIf(Len(ds1(0)("計画単位数4").ToString) = 4, Microsoft.VisualBasic.Left(ds1(0)("計画単位数4").ToString, 1), "")))
                ExcelSheet1.Cells(43 + (64 * (i - 1)), 109).Value = IIf(Len(ds1(0)("計画単位数4").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0)("計画単位数4").ToString, 4, 1), IIf(Len(ds1(0)("計画単位数4").ToString) = 5, Microsoft.VisualBasic.Mid(ds1(0)("計画単位数4").ToString, 3, 1), IIf(Len(ds1(0)("計画単位数4").ToString) = 4, Microsoft.VisualBasic.Mid(ds1(0)("計画単位数4").ToString, 2, 1), IIf(Len(ds1(0)("計画単位数4").ToString) = 3, Microsoft.VisualBasic.Left(ds1(0)("計画単位数4").ToString, 1), ""))))
                ExcelSheet1.Cells(43 + (64 * (i - 1)), 113).Value = IIf(Len(ds1(0)("計画単位数4").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0)("計画単位数4").ToString, 5, 1), IIf(Len(ds1(0)("計画単位数4").ToString) = 5, Microsoft.VisualBasic.Mid(ds1(0)("計画単位数4").ToString, 4, 1), IIf(Len(ds1(0)("計画単位数4").ToString) = 4, Microsoft.VisualBasic.Mid(ds1(0)("計画単位数4").ToString, 3, 1), IIf(Len(ds1(0)("計画単位数4").ToString) = 3, Microsoft.VisualBasic.Mid(ds1(0)("計画単位数4").ToString, 2, 1), IIf(Len(ds1(0)("計画単位数4").ToString) = 2, Microsoft.VisualBasic.Left(ds1(0)("計画単位数4").ToString, 1), "")))))

                ExcelSheet1.Cells(43 + (64 * (i - 1)), 117) = Microsoft.VisualBasic.Right(ds1(0)("計画単位数4").ToString, 1)
            End If
        Next

        For i = 1 To 3
            ' This row follows the same layout as the planned units, in row 44. Type 1 again
            ' handles lengths 1 to 6 and otherwise leaves its six cells unchanged. For
            ' "98765", column 25 gets "" and columns 29 to 45 get 9, 8, 7, 6 and 5.
            If Not (IsDBNull(ds1(0)("限度額管理対象単位数1").ToString)) Then
                ' For "123456", columns 25 to 45 get 1 to 6. This block and the four after it
                ' match the ones for row 43, with only the column name and the row changed.
                If Microsoft.VisualBasic.Len(ds1(0)("限度額管理対象単位数1").ToString) = 6 Then
                    ExcelSheet1.Cells(44 + (64 * (i - 1)), 25) = Microsoft.VisualBasic.Left(ds1(0)("限度額管理対象単位数1").ToString, 1)
                    ExcelSheet1.Cells(44 + (64 * (i - 1)), 29) = Microsoft.VisualBasic.Mid(ds1(0)("限度額管理対象単位数1").ToString, 2, 1)
                    ExcelSheet1.Cells(44 + (64 * (i - 1)), 33) = Microsoft.VisualBasic.Mid(ds1(0)("限度額管理対象単位数1").ToString, 3, 1)
                    ExcelSheet1.Cells(44 + (64 * (i - 1)), 37) = Microsoft.VisualBasic.Mid(ds1(0)("限度額管理対象単位数1").ToString, 4, 1)
                    ExcelSheet1.Cells(44 + (64 * (i - 1)), 41) = Microsoft.VisualBasic.Mid(ds1(0)("限度額管理対象単位数1").ToString, 5, 1)
                    ExcelSheet1.Cells(44 + (64 * (i - 1)), 45) = Microsoft.VisualBasic.Right(ds1(0)("限度額管理対象単位数1").ToString, 1)
                End If
                If Microsoft.VisualBasic.Len(ds1(0)("限度額管理対象単位数1").ToString) = 5 Then
                    ExcelSheet1.Cells(44 + (64 * (i - 1)), 25) = ""
                    ExcelSheet1.Cells(44 + (64 * (i - 1)), 29) = Microsoft.VisualBasic.Left(ds1(0)("限度額管理対象単位数1").ToString, 1)
                    ExcelSheet1.Cells(44 + (64 * (i - 1)), 33) = Microsoft.VisualBasic.Mid(ds1(0)("限度額管理対象単位数1").ToString, 2, 1)
                    ExcelSheet1.Cells(44 + (64 * (i - 1)), 37) = Microsoft.VisualBasic.Mid(ds1(0)("限度額管理対象単位数1").ToString, 3, 1)
                    ExcelSheet1.Cells(44 + (64 * (i - 1)), 41) = Microsoft.VisualBasic.Mid(ds1(0)("限度額管理対象単位数1").ToString, 4, 1)
                    ExcelSheet1.Cells(44 + (64 * (i - 1)), 45) = Microsoft.VisualBasic.Right(ds1(0)("限度額管理対象単位数1").ToString, 1)
                End If
                If Microsoft.VisualBasic.Len(ds1(0)("限度額管理対象単位数1").ToString) = 4 Then
                    ExcelSheet1.Cells(44 + (64 * (i - 1)), 25) = ""
                    ExcelSheet1.Cells(44 + (64 * (i - 1)), 29) = ""
                    ExcelSheet1.Cells(44 + (64 * (i - 1)), 33) = Microsoft.VisualBasic.Left(ds1(0)("限度額管理対象単位数1").ToString, 1)
                    ExcelSheet1.Cells(44 + (64 * (i - 1)), 37) = Microsoft.VisualBasic.Mid(ds1(0)("限度額管理対象単位数1").ToString, 2, 1)
                    ExcelSheet1.Cells(44 + (64 * (i - 1)), 41) = Microsoft.VisualBasic.Mid(ds1(0)("限度額管理対象単位数1").ToString, 3, 1)
                    ExcelSheet1.Cells(44 + (64 * (i - 1)), 45) = Microsoft.VisualBasic.Right(ds1(0)("限度額管理対象単位数1").ToString, 1)
                End If
                If Microsoft.VisualBasic.Len(ds1(0)("限度額管理対象単位数1").ToString) = 3 Then
                    ExcelSheet1.Cells(44 + (64 * (i - 1)), 25) = ""
                    ExcelSheet1.Cells(44 + (64 * (i - 1)), 29) = ""
                    ExcelSheet1.Cells(44 + (64 * (i - 1)), 33) = ""
                    ExcelSheet1.Cells(44 + (64 * (i - 1)), 37) = Microsoft.VisualBasic.Left(ds1(0)("限度額管理対象単位数1").ToString, 1)
                    ExcelSheet1.Cells(44 + (64 * (i - 1)), 41) = Microsoft.VisualBasic.Mid(ds1(0)("限度額管理対象単位数1").ToString, 2, 1)
                    ExcelSheet1.Cells(44 + (64 * (i - 1)), 45) = Microsoft.VisualBasic.Right(ds1(0)("限度額管理対象単位数1").ToString, 1)
                End If
                ' A null column also reaches this branch, because its ToString is "" and a length
                ' of 0 is below 3; all six cells then become empty.
                If Microsoft.VisualBasic.Len(ds1(0)("限度額管理対象単位数1").ToString) < 3 Then
                    ExcelSheet1.Cells(44 + (64 * (i - 1)), 25) = ""
                    ExcelSheet1.Cells(44 + (64 * (i - 1)), 29) = ""
                    ExcelSheet1.Cells(44 + (64 * (i - 1)), 33) = ""
                    ExcelSheet1.Cells(44 + (64 * (i - 1)), 37) = ""
                    ExcelSheet1.Cells(44 + (64 * (i - 1)), 41) = IIf(Microsoft.VisualBasic.Len(ds1(0)("限度額管理対象単位数1").ToString) = 2, Microsoft.VisualBasic.Left(ds1(0)("限度額管理対象単位数1").ToString, 1), "")
                    ExcelSheet1.Cells(44 + (64 * (i - 1)), 45) = Microsoft.VisualBasic.Right(ds1(0)("限度額管理対象単位数1").ToString, 1)
                End If
            End If
            ' This uses the same nested selection as the planned units for type 2. Column 69
            ' always receives the last character, and the five cells before it are filled from the
            ' right.
            If Not (IsDBNull(ds1(0)("限度額管理対象単位数2").ToString)) Then

                ' For "300", columns 49 to 57 get "" and columns 61, 65 and 69 get 3, 0 and 0.
                ExcelSheet1.Cells(44 + (64 * (i - 1)), 49).Value = IIf(Len(ds1(0)("限度額管理対象単位数2").ToString) = 6, Microsoft.VisualBasic.Left(ds1(0)("限度額管理対象単位数2").ToString, 1), "")
                ExcelSheet1.Cells(44 + (64 * (i - 1)), 53).Value = IIf(Len(ds1(0)("限度額管理対象単位数2").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0)("限度額管理対象単位数2").ToString, 2, 1), IIf(Len(ds1(0)("限度額管理対象単位数2").ToString) = 5, Microsoft.VisualBasic.Left(ds1(0)("限度額管理対象単位数2").ToString, 1), ""))
                ExcelSheet1.Cells(44 + (64 * (i - 1)), 57).Value = IIf(Len(ds1(0)("限度額管理対象単位数2").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0)("限度額管理対象単位数2").ToString, 3, 1), IIf(Len(ds1(0)("限度額管理対象単位数2").ToString) = 5, Microsoft.VisualBasic.Mid(ds1(0)("限度額管理対象単位数2").ToString, 2, 1), IIf(Len(ds1(0)("限度額管理対象単位数2").ToString) = 4, Microsoft.VisualBasic.Left(ds1(0)("限度額管理対象単位数2").ToString, 1), "")))
                ExcelSheet1.Cells(44 + (64 * (i - 1)), 61).Value = IIf(Len(ds1(0)("限度額管理対象単位数2").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0)("限度額管理対象単位数2").ToString, 4, 1), IIf(Len(ds1(0)("限度額管理対象単位数2").ToString) = 5, Microsoft.VisualBasic.Mid(ds1(0)("限度額管理対象単位数2").ToString, 3, 1), IIf(Len(ds1(0)("限度額管理対象単位数2").ToString) = 4, Microsoft.VisualBasic.Mid(ds1(0)("限度額管理対象単位数2").ToString, 2, 1), IIf(Len(ds1(0)("限度額管理対象単位数2").ToString) = 3, Microsoft.VisualBasic.Left(ds1(0)("限度額管理対象単位数2").ToString, 1), ""))))
                ExcelSheet1.Cells(44 + (64 * (i - 1)), 65).Value = IIf(Len(ds1(0)("限度額管理対象単位数2").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0)("限度額管理対象単位数2").ToString, 5, 1), IIf(Len(ds1(0)("限度額管理対象単位数2").ToString) = 5, Microsoft.VisualBasic.Mid(ds1(0)("限度額管理対象単位数2").ToString, 4, 1), IIf(Len(ds1(0)("限度額管理対象単位数2").ToString) = 4, Microsoft.VisualBasic.Mid(ds1(0)("限度額管理対象単位数2").ToString, 3, 1), IIf(Len(ds1(0)("限度額管理対象単位数2").ToString) = 3, Microsoft.VisualBasic.Mid(ds1(0)("限度額管理対象単位数2").ToString, 2, 1), IIf(Len(ds1(0)("限度額管理対象単位数2").ToString) = 2, Microsoft.VisualBasic.Left(ds1(0)("限度額管理対象単位数2").ToString, 1), "")))))
                ExcelSheet1.Cells(44 + (64 * (i - 1)), 69) = Microsoft.VisualBasic.Right(ds1(0)("限度額管理対象単位数2").ToString, 1)
            End If
            ' Type 3 writes columns 73 to 93 of row 44. For "56789", column 73 gets "" and columns
            ' 77 to 93 get 5, 6, 7, 8 and 9.
            If Not (IsDBNull(ds1(0)("限度額管理対象単位数3").ToString)) Then
                ExcelSheet1.Cells(44 + (64 * (i - 1)), 73).Value = IIf(Len(ds1(0)("限度額管理対象単位数3").ToString) = 6, Microsoft.VisualBasic.Left(ds1(0)("限度額管理対象単位数3").ToString, 1), "")
                ExcelSheet1.Cells(44 + (64 * (i - 1)), 77).Value = IIf(Len(ds1(0)("限度額管理対象単位数3").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0)("限度額管理対象単位数3").ToString, 2, 1), IIf(Len(ds1(0)("限度額管理対象単位数3").ToString) = 5, Microsoft.VisualBasic.Left(ds1(0)("限度額管理対象単位数3").ToString, 1), ""))
                ExcelSheet1.Cells(44 + (64 * (i - 1)), 81).Value = IIf(Len(ds1(0)("限度額管理対象単位数3").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0)("限度額管理対象単位数3").ToString, 3, 1), IIf(Len(ds1(0)("限度額管理対象単位数3").ToString) = 5, Microsoft.VisualBasic.Mid(ds1(0)("限度額管理対象単位数3").ToString, 2, 1), IIf(Len(ds1(0)("限度額管理対象単位数3").ToString) = 4, Microsoft.VisualBasic.Left(ds1(0)("限度額管理対象単位数3").ToString, 1), "")))
                ExcelSheet1.Cells(44 + (64 * (i - 1)), 85).Value = IIf(Len(ds1(0)("限度額管理対象単位数3").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0)("限度額管理対象単位数3").ToString, 4, 1), IIf(Len(ds1(0)("限度額管理対象単位数3").ToString) = 5, Microsoft.VisualBasic.Mid(ds1(0)("限度額管理対象単位数3").ToString, 3, 1), IIf(Len(ds1(0)("限度額管理対象単位数3").ToString) = 4, Microsoft.VisualBasic.Mid(ds1(0)("限度額管理対象単位数3").ToString, 2, 1), IIf(Len(ds1(0)("限度額管理対象単位数3").ToString) = 3, Microsoft.VisualBasic.Left(ds1(0)("限度額管理対象単位数3").ToString, 1), ""))))
                ExcelSheet1.Cells(44 + (64 * (i - 1)), 89).Value = IIf(Len(ds1(0)("限度額管理対象単位数3").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0)("限度額管理対象単位数3").ToString, 5, 1), IIf(Len(ds1(0)("限度額管理対象単位数3").ToString) = 5, Microsoft.VisualBasic.Mid(ds1(0)("限度額管理対象単位数3").ToString, 4, 1), IIf(Len(ds1(0)("限度額管理対象単位数3").ToString) = 4, Microsoft.VisualBasic.Mid(ds1(0)("限度額管理対象単位数3").ToString, 3, 1), IIf(Len(ds1(0)("限度額管理対象単位数3").ToString) = 3, Microsoft.VisualBasic.Mid(ds1(0)("限度額管理対象単位数3").ToString, 2, 1), IIf(Len(ds1(0)("限度額管理対象単位数3").ToString) = 2, Microsoft.VisualBasic.Left(ds1(0)("限度額管理対象単位数3").ToString, 1), "")))))
                ExcelSheet1.Cells(44 + (64 * (i - 1)), 93) = Microsoft.VisualBasic.Right(ds1(0)("限度額管理対象単位数3").ToString, 1)
            End If
            ' Type 4 writes columns 97 to 117 of row 44. For "9", columns 97 to 113 get "" and
            ' column 117 gets 9.
            If Not (IsDBNull(ds1(0)("限度額管理対象単位数4").ToString)) Then
                ExcelSheet1.Cells(44 + (64 * (i - 1)), 97).Value = IIf(Len(ds1(0)("限度額管理対象単位数4").ToString) = 6, Microsoft.VisualBasic.Left(ds1(0)("限度額管理対象単位数4").ToString, 1), "")
                ExcelSheet1.Cells(44 + (64 * (i - 1)), 101).Value = IIf(Len(ds1(0)("限度額管理対象単位数4").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0)("限度額管理対象単位数4").ToString, 2, 1), IIf(Len(ds1(0)("限度額管理対象単位数4").ToString) = 5, Microsoft.VisualBasic.Left(ds1(0)("限度額管理対象単位数4").ToString, 1), ""))
                ExcelSheet1.Cells(44 + (64 * (i - 1)), 105).Value = IIf(Len(ds1(0)("限度額管理対象単位数4").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0)("限度額管理対象単位数4").ToString, 3, 1), IIf(Len(ds1(0)("限度額管理対象単位数4").ToString) = 5, Microsoft.VisualBasic.Mid(ds1(0)("限度額管理対象単位数4").ToString, 2, 1), IIf(Len(ds1(0)("限度額管理対象単位数4").ToString) = 4, Microsoft.VisualBasic.Left(ds1(0)("限度額管理対象単位数4").ToString, 1), "")))
                ExcelSheet1.Cells(44 + (64 * (i - 1)), 109).Value = IIf(Len(ds1(0)("限度額管理対象単位数4").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0)("限度額管理対象単位数4").ToString, 4, 1), IIf(Len(ds1(0)("限度額管理対象単位数4").ToString) = 5, Microsoft.VisualBasic.Mid(ds1(0)("限度額管理対象単位数4").ToString, 3, 1), IIf(Len(ds1(0)("限度額管理対象単位数4").ToString) = 4, Microsoft.VisualBasic.Mid(ds1(0)("限度額管理対象単位数4").ToString, 2, 1), IIf(Len(ds1(0)("限度額管理対象単位数4").ToString) = 3, Microsoft.VisualBasic.Left(ds1(0)("限度額管理対象単位数4").ToString, 1), ""))))
                ExcelSheet1.Cells(44 + (64 * (i - 1)), 113).Value = IIf(Len(ds1(0)("限度額管理対象単位数4").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0)("限度額管理対象単位数4").ToString, 5, 1), IIf(Len(ds1(0)("限度額管理対象単位数4").ToString) = 5, Microsoft.VisualBasic.Mid(ds1(0)("限度額管理対象単位数4").ToString, 4, 1), IIf(Len(ds1(0)("限度額管理対象単位数4").ToString) = 4, Microsoft.VisualBasic.Mid(ds1(0)("限度額管理対象単位数4").ToString, 3, 1), IIf(Len(ds1(0)("限度額管理対象単位数4").ToString) = 3, Microsoft.VisualBasic.Mid(ds1(0)("限度額管理対象単位数4").ToString, 2, 1), IIf(Len(ds1(0)("限度額管理対象単位数4").ToString) = 2, Microsoft.VisualBasic.Left(ds1(0)("限度額管理対象単位数4").ToString, 1), "")))))
                ExcelSheet1.Cells(44 + (64 * (i - 1)), 117) = Microsoft.VisualBasic.Right(ds1(0)("限度額管理対象単位数4").ToString, 1)
            End If
        Next

        ' Benefit units go to row 48 of each block. This loop writes types 1 and 2, and the next
        ' loop writes types 3 and 4.
        For i = 1 To 3
            ' Benefit units for all four types use the nested IIf form, so type 1 here also
            ' accepts one- and two-digit values, unlike rows 43 and 44. For "800", columns 25, 29
            ' and 33 get "" and columns 37, 41 and 45 get 8, 0 and 0.
            If Not (IsDBNull(ds1(0)("給付単位数1").ToString)) Then
                ' For "123456", columns 25 to 45 get 1 to 6. A value longer than six characters
                ' writes "" to columns 25 to 41 and only its last character to column 45.
                ExcelSheet1.Cells(48 + (64 * (i - 1)), 25).Value = IIf(Len(ds1(0)("給付単位数1").ToString) = 6, Microsoft.VisualBasic.Left(ds1(0)("給付単位数1").ToString, 1), "")
                ExcelSheet1.Cells(48 + (64 * (i - 1)), 29).Value = IIf(Len(ds1(0)("給付単位数1").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0)("給付単位数1").ToString, 2, 1), IIf(Len(ds1(0)("給付単位数1").ToString) = 5, Microsoft.VisualBasic.Left(ds1(0)("給付単位数1").ToString, 1), ""))
                ExcelSheet1.Cells(48 + (64 * (i - 1)), 33).Value = IIf(Len(ds1(0)("給付単位数1").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0)("給付単位数1").ToString, 3, 1), IIf(Len(ds1(0)("給付単位数1").ToString) = 5, Microsoft.VisualBasic.Mid(ds1(0)("給付単位数1").ToString, 2, 1), IIf(Len(ds1(0)("給付単位数1").ToString) = 4, Microsoft.VisualBasic.Left(ds1(0)("給付単位数1").ToString, 1), "")))
                ExcelSheet1.Cells(48 + (64 * (i - 1)), 37).Value = IIf(Len(ds1(0)("給付単位数1").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0)("給付単位数1").ToString, 4, 1), IIf(Len(ds1(0)("給付単位数1").ToString) = 5, Microsoft.VisualBasic.Mid(ds1(0)("給付単位数1").ToString, 3, 1), IIf(Len(ds1(0)("給付単位数1").ToString) = 4, Microsoft.VisualBasic.Mid(ds1(0)("給付単位数1").ToString, 2, 1), IIf(Len(ds1(0)("給付単位数1").ToString) = 3, Microsoft.VisualBasic.Left(ds1(0)("給付単位数1").ToString, 1), ""))))
                ExcelSheet1.Cells(48 + (64 * (i - 1)), 41).Value = IIf(Len(ds1(0)("給付単位数1").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0)("給付単位数1").ToString, 5, 1), IIf(Len(ds1(0)("給付単位数1").ToString) = 5, Microsoft.VisualBasic.Mid(ds1(0)("給付単位数1").ToString, 4, 1), IIf(Len(ds1(0)("給付単位数1").ToString) = 4, Microsoft.VisualBasic.Mid(ds1(0)("給付単位数1").ToString, 3, 1), IIf(Len(ds1(0)("給付単位数1").ToString) = 3, Microsoft.VisualBasic.Mid(ds1(0)("給付単位数1").ToString, 2, 1), IIf(Len(ds1(0)("給付単位数1").ToString) = 2, Microsoft.VisualBasic.Left(ds1(0)("給付単位数1").ToString, 1), "")))))
                ExcelSheet1.Cells(48 + (64 * (i - 1)), 45) = Microsoft.VisualBasic.Right(ds1(0)("給付単位数1").ToString, 1)
            End If
            ' Type 2 fills columns 49 to 69 of row 48. For "60000", column 49 gets "" and columns
            ' 53 to 69 get 6, 0, 0, 0 and 0.
            If Not (IsDBNull(ds1(0)("給付単位数2").ToString)) Then
                ExcelSheet1.Cells(48 + (64 * (i - 1)), 49).Value = IIf(Len(ds1(0)("給付単位数2").ToString) = 6, Microsoft.VisualBasic.Left(ds1(0)("給付単位数2").ToString, 1), "")
                ExcelSheet1.Cells(48 + (64 * (i - 1)), 53).Value = IIf(Len(ds1(0)("給付単位数2").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0)("給付単位数2").ToString, 2, 1), IIf(Len(ds1(0)("給付単位数2").ToString) = 5, Microsoft.VisualBasic.Left(ds1(0)("給付単位数2").ToString, 1), ""))
                ExcelSheet1.Cells(48 + (64 * (i - 1)), 57).Value = IIf(Len(ds1(0)("給付単位数2").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0)("給付単位数2").ToString, 3, 1), IIf(Len(ds1(0)("給付単位数2").ToString) = 5, Microsoft.VisualBasic.Mid(ds1(0)("給付単位数2").ToString, 2, 1), IIf(Len(ds1(0)("給付単位数2").ToString) = 4, Microsoft.VisualBasic.Left(ds1(0)("給付単位数2").ToString, 1), "")))
                ExcelSheet1.Cells(48 + (64 * (i - 1)), 61).Value = IIf(Len(ds1(0)("給付単位数2").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0)("給付単位数2").ToString, 4, 1), IIf(Len(ds1(0)("給付単位数2").ToString) = 5, Microsoft.VisualBasic.Mid(ds1(0)("給付単位数2").ToString, 3, 1), IIf(Len(ds1(0)("給付単位数2").ToString) = 4, Microsoft.VisualBasic.Mid(ds1(0)("給付単位数2").ToString, 2, 1), IIf(Len(ds1(0)("給付単位数2").ToString) = 3, Microsoft.VisualBasic.Left(ds1(0)("給付単位数2").ToString, 1), ""))))
                ExcelSheet1.Cells(48 + (64 * (i - 1)), 65).Value = IIf(Len(ds1(0)("給付単位数2").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0)("給付単位数2").ToString, 5, 1), IIf(Len(ds1(0)("給付単位数2").ToString) = 5, Microsoft.VisualBasic.Mid(ds1(0)("給付単位数2").ToString, 4, 1), IIf(Len(ds1(0)("給付単位数2").ToString) = 4, Microsoft.VisualBasic.Mid(ds1(0)("給付単位数2").ToString, 3, 1), IIf(Len(ds1(0)("給付単位数2").ToString) = 3, Microsoft.VisualBasic.Mid(ds1(0)("給付単位数2").ToString, 2, 1), IIf(Len(ds1(0)("給付単位数2").ToString) = 2, Microsoft.VisualBasic.Left(ds1(0)("給付単位数2").ToString, 1), "")))))
                ExcelSheet1.Cells(48 + (64 * (i - 1)), 69) = Microsoft.VisualBasic.Right(ds1(0)("給付単位数2").ToString, 1)
            End If
        Next

        ' Types 3 and 4 run in a second loop. Each pass writes only its own block and its own
        ' columns, so the split gives the same cells as one loop would.
        For i = 1 To 3
            If Not (IsDBNull(ds1(0)("給付単位数3").ToString)) Then
                ' For "2500" in type 3, columns 73 and 77 get "" and columns 81, 85, 89 and 93 get
                ' 2, 5, 0 and 0.
                ExcelSheet1.Cells(48 + (64 * (i - 1)), 73).Value = IIf(Len(ds1(0)("給付単位数3").ToString) = 6, Microsoft.VisualBasic.Left(ds1(0)("給付単位数3").ToString, 1), "")
                ExcelSheet1.Cells(48 + (64 * (i - 1)), 77).Value = IIf(Len(ds1(0)("給付単位数3").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0)("給付単位数3").ToString, 2, 1), IIf(Len(ds1(0)("給付単位数3").ToString) = 5, Microsoft.VisualBasic.Left(ds1(0)("給付単位数3").ToString, 1), ""))
                ExcelSheet1.Cells(48 + (64 * (i - 1)), 81).Value = IIf(Len(ds1(0)("給付単位数3").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0)("給付単位数3").ToString, 3, 1), IIf(Len(ds1(0)("給付単位数3").ToString) = 5, Microsoft.VisualBasic.Mid(ds1(0)("給付単位数3").ToString, 2, 1), IIf(Len(ds1(0)("給付単位数3").ToString) = 4, Microsoft.VisualBasic.Left(ds1(0)("給付単位数3").ToString, 1), "")))
                ExcelSheet1.Cells(48 + (64 * (i - 1)), 85).Value = IIf(Len(ds1(0)("給付単位数3").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0)("給付単位数3").ToString, 4, 1), IIf(Len(ds1(0)("給付単位数3").ToString) = 5, Microsoft.VisualBasic.Mid(ds1(0)("給付単位数3").ToString, 3, 1), IIf(Len(ds1(0)("給付単位数3").ToString) = 4, Microsoft.VisualBasic.Mid(ds1(0)("給付単位数3").ToString, 2, 1), IIf(Len(ds1(0)("給付単位数3").ToString) = 3, Microsoft.VisualBasic.Left(ds1(0)("給付単位数3").ToString, 1), ""))))
                ExcelSheet1.Cells(48 + (64 * (i - 1)), 89).Value = IIf(Len(ds1(0)("給付単位数3").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0)("給付単位数3").ToString, 5, 1), IIf(Len(ds1(0)("給付単位数3").ToString) = 5, Microsoft.VisualBasic.Mid(ds1(0)("給付単位数3").ToString, 4, 1), IIf(Len(ds1(0)("給付単位数3").ToString) = 4, Microsoft.VisualBasic.Mid(ds1(0)("給付単位数3").ToString, 3, 1), IIf(Len(ds1(0)("給付単位数3").ToString) = 3, Microsoft.VisualBasic.Mid(ds1(0)("給付単位数3").ToString, 2, 1), IIf(Len(ds1(0)("給付単位数3").ToString) = 2, Microsoft.VisualBasic.Left(ds1(0)("給付単位数3").ToString, 1), "")))))
                ExcelSheet1.Cells(48 + (64 * (i - 1)), 93) = Microsoft.VisualBasic.Right(ds1(0)("給付単位数3").ToString, 1)
            End If
            If Not (IsDBNull(ds1(0)("給付単位数4").ToString)) Then
                ' Type 4 fills columns 97 to 117. For "75", columns 97 to 109 get "", column 113
                ' gets 7 and column 117 gets 5.
                ExcelSheet1.Cells(48 + (64 * (i - 1)), 97).Value = IIf(Len(ds1(0)("給付単位数4").ToString) = 6, Microsoft.VisualBasic.Left(ds1(0)("給付単位数4").ToString, 1), "")
                ExcelSheet1.Cells(48 + (64 * (i - 1)), 101).Value = IIf(Len(ds1(0)("給付単位数4").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0)("給付単位数4").ToString, 2, 1), IIf(Len(ds1(0)("給付単位数4").ToString) = 5, Microsoft.VisualBasic.Left(ds1(0)("給付単位数4").ToString, 1), ""))
                ExcelSheet1.Cells(48 + (64 * (i - 1)), 105).Value = IIf(Len(ds1(0)("給付単位数4").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0)("給付単位数4").ToString, 3, 1), IIf(Len(ds1(0)("給付単位数4").ToString) = 5, Microsoft.VisualBasic.Mid(ds1(0)("給付単位数4").ToString, 2, 1), IIf(Len(ds1(0)("給付単位数4").ToString) = 4, Microsoft.VisualBasic.Left(ds1(0)("給付単位数4").ToString, 1), "")))
                ExcelSheet1.Cells(48 + (64 * (i - 1)), 109).Value = IIf(Len(ds1(0)("給付単位数4").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0)("給付単位数4").ToString, 4, 1), IIf(Len(ds1(0)("給付単位数4").ToString) = 5, Microsoft.VisualBasic.Mid(ds1(0)("給付単位数4").ToString, 3, 1), IIf(Len(ds1(0)("給付単位数4").ToString) = 4, Microsoft.VisualBasic.Mid(ds1(0)("給付単位数4").ToString, 2, 1), IIf(Len(ds1(0)("給付単位数4").ToString) = 3, Microsoft.VisualBasic.Left(ds1(0)("給付単位数4").ToString, 1), ""))))
                ExcelSheet1.Cells(48 + (64 * (i - 1)), 113).Value = IIf(Len(ds1(0)("給付単位数4").ToString) = 6, Microsoft.VisualBasic.Mid(ds1(0)("給付単位数4").ToString, 5, 1), IIf(Len(ds1(0)("給付単位数4").ToString) = 5, Microsoft.VisualBasic.Mid(ds1(0)("給付単位数4").ToString, 4, 1), IIf(Len(ds1(0)("給付単位数4").ToString) = 4, Microsoft.VisualBasic.Mid(ds1(0)("給付単位数4").ToString, 3, 1), IIf(Len(ds1(0)("給付単位数4").ToString) = 3, Microsoft.VisualBasic.Mid(ds1(0)("給付単位数4").ToString, 2, 1), IIf(Len(ds1(0)("給付単位数4").ToString) = 2, Microsoft.VisualBasic.Left(ds1(0)("給付単位数4").ToString, 1), "")))))
                ExcelSheet1.Cells(48 + (64 * (i - 1)), 117) = Microsoft.VisualBasic.Right(ds1(0)("給付単位数4").ToString, 1)
            End If
        Next

        ' This only drops the variable's reference. The sheet stays part of the open book, and the
        ' save below works through ExcelApp.ActiveWorkbook, not through ExcelSheet1 or ExcelBook.
        ExcelSheet1 = Nothing

        ' With alerts off, SaveAs replaces a file of the same name in Documents without asking.
        ' Alerts are turned back on at the end of the method.
        ExcelApp.DisplayAlerts = False

        ' Application.Version is text such as "14.0", and here it is compared as a number. Version
        ' 12 is Excel 2007, the first release that writes the .xlsx format this file name ends in.
        ' On an earlier version the book is neither saved nor closed by this method.
        If ExcelApp.Version >= 12 Then
            ' SpecialFolder.MyDocuments and SpecialFolder.Personal are the same enumeration value,
            ' so this rebuilds exactly the path the workbook was opened from, and SaveAs writes
            ' over the opened file.
            strFullPath = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\サービス提供証明書1複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

            ' This Excel instance opens only the workbook above, so ActiveWorkbook is that book.
            ' After SaveAs the book belongs to the Documents path, so the Close(True) below saves
            ' there again.
            ExcelApp.ActiveWorkbook.SaveAs(strFullPath)
            'SaveAsメソッドの引数は省略可

            提供サービス_実績フォロー.Cursor = Cursors.Default

            'ブックがアクティブのときはCloseメソッドの引数は省略可
            ExcelApp.ActiveWorkbook.Close(True)
        End If

        ' This restores the prompt setting that was turned off before saving.
        ExcelApp.DisplayAlerts = True
        ' Fill already copied the records into ds1, so nothing here needs the connection any more.
        ' This Close is reached only when every step above has finished.
        cn.Close()
        Finally
            ' Alerts are turned off again before Quit, so any workbook still open and unsaved, as
            ' when Version is below 12 or a step above failed, is discarded without a save prompt.
            ' Quit then ends the instance created before the Try.
            ExcelApp.DisplayAlerts = False
            ExcelApp.Quit()
            MRComObject(ExcelApp)
        End Try

    End Sub

End Module
