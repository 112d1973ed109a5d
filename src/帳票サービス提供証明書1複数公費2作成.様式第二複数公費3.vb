' Fills the first worksheet of an existing workbook in the Documents folder from the rows of
' DataGridView2 on 提供サービス_実績フォロー, then saves it back to the same path when Excel's version is 12
' or higher. Each grid row is written twice, once in a block starting at sheet row 26 and again 64
' rows lower. Most grid values are split one character per cell across columns three apart,
' right-aligned by blanking the leading cells a shorter value does not reach. Before filling, a
' Jet database query runs for the form's month and 整理番号. After filling, the unit and amount cells
' of the upper block are cleared for some rows, depending on 利用者登録's 公費1 number and each row's
' service code. Once Excel has started, a Finally block quits it even if a later step throws.
Imports Microsoft.Office.Interop

Partial Module 帳票サービス提供証明書1複数公費2作成

    ''' <summary>
    ''' Takes no arguments and reads 提供サービス_実績フォロー and 利用者登録 directly, so those forms must already
    ''' hold the client name, month, 整理番号 and grid rows to print when this is called.
    ''' </summary>
    Public Sub 様式第二複数公費3()
        Dim ExcelObj As Excel.Application                                           'EXCELアプリケーション
        Dim ExcelBook As Excel.Workbook                                             'EXCELブック
        Dim ExcelBooks As Excel.Workbooks                                           'EXCELブック
        Dim ExcelSheet1 As Excel.Worksheet                                          'EXCELシート
        Dim ExcelSheets As Excel.Sheets                                             'EXCELシート
        Dim strFileName As String ' EXCELブック名
        Dim strFileName2 As String
        ' Grid row index for the clearing pass that runs after the main loop.
        Dim tmp_COUNT As Integer 'カウンタ
        ' Pass number, 1 or 2; pass 1 writes the upper block and pass 2 the block 64 rows below
        ' it.
        Dim tmp_COUNT2 As Integer 'カウンタ
        ' Zero-based grid row index; in the upper block the sheet row is 26 plus this value.
        Dim COUNT1 As Integer '行カウンタ
        Dim pasOle As OleDb.OleDbConnection 'DBAとの接続文字列
        Dim d_Adapter As System.Data.OleDb.OleDbDataAdapter 'データセットとの橋渡
        Dim 交換DT As DataTable 'テーブル

        'エクセルアプリケーションを起動
        ExcelObj = New Excel.Application
        ' Excel is started before Try, so the Finally block quits it even when the workbook or the
        ' database fails to open.
        Try
        'ブックを操作対象にする
        ExcelBooks = ExcelObj.Workbooks
        'シートを操作対象にする
        strFileName = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書1複数公費(" _
                    & 提供サービス_実績フォロー.氏名.Text & "_" _
                    & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The third argument is ReadOnly, so the book opens for writing. The file must already
        ' exist in Documents under the client name and month shown on the form, or Open
        ' throws.
        ExcelBook = ExcelBooks.Open(strFileName, , False)
        ' Item(1) is the first sheet in tab order, and every cell written below goes to this one
        ' sheet.
        ExcelSheets = ExcelBook.Worksheets
        ExcelSheet1 = CType(ExcelSheets.Item(1), Excel.Worksheet)

        'Excelを非表示で立ち上げる
        ExcelObj.Visible = False
        ExcelObj.Visible = False
        ' DB オープン
        pasOle = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The Jet 4.0 OLE DB provider is 32-bit only, so Open succeeds only in a 32-bit process
        ' with the database at this fixed path; a failure here skips straight to Finally.
        pasOle.Open()

        '検索文字列 
        d_Adapter = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第二 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), pasOle)
        ' OleDb parameters bind by position, so this single value fills the one "?" in the query
        ' and its name is not used for matching. 整理番号 is instead put into the text through Val,
        ' which reads a leading number, giving 0 for empty text.
        d_Adapter.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        交換DT = New DataTable
        ' Fill leaves an already-open connection open, so the connection stays usable until it is
        ' closed after the sheet is saved.
        d_Adapter.Fill(交換DT)

        ' Inside this block, 26 is the first sheet row for grid data and 64 is the gap between the
        ' two copies; grid row 3 on pass 2 lands on row 26 + 3 + 64 = 93.
        With ExcelSheet1
            'Excelシート
            For COUNT1 = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1
                ' Both passes read the same grid row, so the two blocks receive identical values;
                ' only the clearing step after this loop treats them differently.
                For tmp_COUNT2 = 1 To 2   '複数公費用に変更
                    'サービスコード
                    .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 6) = _
                     提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(1).Value   '提供番号
                    '伝送給付費 利用率
                    '当月利用分      
                    .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 35) = _
                     Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(2).Value, 1)                        '１文字目
                    ' Cells(2) is spread left-aligned over columns 35 to 50, and column 50 always
                    ' takes the last character through Right, so "1234" gives 1, 2, 3, 4, blank,
                    ' 4.
                    .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 38) = _
                     Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(2).Value, 2, 1)                       '２文字目
                    .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 41) = _
                     Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(2).Value, 3, 1)                       '３文字目
                    .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 44) = _
                     Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(2).Value, 4, 1)                       '４文字目
                    .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 47) = _
                     Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(2).Value, 5, 1)                       '５文字目
                    .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 50) = _
                     Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(2).Value, 1)                       '６文字目
                    '他サービス分
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(3).Value) = 4 Then
                        ' Cells(3) is right-aligned into columns 53, 56, 59 and 62; this branch
                        ' takes four characters and the next two take three and two. Any other
                        ' length, including empty, writes nothing, so those four cells keep the
                        ' workbook's existing content.
                        .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 53) = _
                         Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(3).Value, 1)                        '１文字目
                        .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 56) = _
                         Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(3).Value, 2, 1)                       '２文字目
                        .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 59) = _
                         Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(3).Value, 3, 1)                       '３文字目
                        .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 62) = _
                         Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(3).Value, 1)                       '４文字目
                    End If

                    ' "123" leaves 53 blank and writes 1, 2 and 3 into 56, 59 and 62.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(3).Value)) = 3 Then
                        .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 53) = ""                          '他１文字目
                        .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 56) = _
                         Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(3).Value, 1)         '他２文字目
                        .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 59) = _
                         Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(3).Value, 2, 1)                       '他３文字目
                        .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 62) = _
                         Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(3).Value, 1)                        '他４文字目
                    End If

                    ' "45" blanks 53 and 56 and writes 4 and 5 into 59 and 62.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(3).Value)) = 2 Then '空
                        .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 53) = ""                          '他１文字目
                        .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 56) = ""
                        .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 59) = _
                         Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(3).Value, 1)         '他３文字目
                        .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 62) = _
                         Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(3).Value, 1)                        '他４文字目
                    End If

                    '自立度判定
                    If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(4).Value) = False Then  'Dbnullじゃない時
                        ' Columns 65 and 68, and the service-content columns 71 to 86 below, take
                        ' the 64-row offset, so each pass writes its own block. A one-character
                        ' value fills 68 alone and leaves 65 untouched, while DBNull clears both.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1 + 0).Cells(4).Value)) = 2 Then
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 65) = _
                             Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(4).Value, 1)          '１文字目
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 68) = _
                             Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(4).Value, 1)                      '２文字目
                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(4).Value)) = 1 Then
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 68) = _
                            Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(4).Value, 1)                      '２文字目
                        End If

                    Else
                        ' DBNull blanks both columns, whereas a non-null value longer than two
                        ' characters writes nothing to either.
                        .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 65) = ""                           '１文字目
                        .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 68) = ""                           '２文字目
                    End If

                    'サービス内容
                    If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(5).Value) = False Then   'Dbnullじゃない時
                        ' Cells(5) is right-aligned over six columns, 71 to 86 in steps of three,
                        ' and each branch below blanks the leading columns its length does not
                        ' reach. A length of one or above six writes nothing, leaving all six
                        ' cells as they were.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(5).Value)) = 6 Then '空
                            ' A leading "0" in a six-character value is written as a
                            ' blank. The character is compared numerically with 0, so a character
                            ' that is not a number here makes the comparison throw. IIf evaluates
                            ' both branches either way.
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 71).Value = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(5).Value, 1) = 0, "", Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(5).Value, 1))  '１文字目
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 74) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(5).Value, 2, 1)     '２文字目
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 77) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(5).Value, 3, 1)          '３文字目
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 80) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(5).Value, 4, 1)
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 83) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(5).Value, 5, 1)
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 86).Value = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(5).Value, 1)  '６文字目
                        End If

                        ' "12345" blanks 71 and writes 1 to 5 into 74 through 86; unlike the six-
                        ' and three-character cases, a leading "0" is written as it stands.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(5).Value)) = 5 Then
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 71) = ""
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 74) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(5).Value, 1)     '１文字目
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 77) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(5).Value, 2, 1)     '２文字目
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 80) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(5).Value, 3, 1)          '３文字目
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 83) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(5).Value, 4, 1)
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 86) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(5).Value, 1)
                        End If

                        ' Four characters start at column 77 after blanking 71 and 74.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(5).Value)) = 4 Then
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 71) = ""
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 74) = ""
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 77) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(5).Value, 1)     '１文字目
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 80) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(5).Value, 2, 1)
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 83) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(5).Value, 3, 1)
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 86) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(5).Value, 1)
                        End If

                        ' Three characters start at column 80 after blanking 71 to 77.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(5).Value)) = 3 Then
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 71) = ""
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 74) = ""
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 77) = ""
                            ' In a three-character value the same rule blanks a first "0";
                            ' "050" writes 5 and 0 into columns 83 and 86.
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 80).Value = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(5).Value, 1) = 0, "", Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(5).Value, 1))  '１文字目
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 83) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(5).Value, 2, 1)     '２文字目
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 86).Value = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(5).Value, 1)
                        End If

                        ' Two characters land in 83 and 86 with the four columns before them
                        ' blanked.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(5).Value)) = 2 Then '空
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 71) = ""
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 74) = ""
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 77) = ""
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 80) = ""
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 83) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(5).Value, 1)     '１文字目
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 86) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(5).Value, 1)
                        End If

                    Else
                        ' DBNull blanks all six columns, unlike a value of unmatched length, which
                        ' leaves them untouched.
                        .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 71) = ""
                        .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 74) = ""
                        .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 77) = ""
                        .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 80) = ""
                        .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 83) = ""
                        .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 86) = ""
                    End If


                    '費用基本単位
                    If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(6).Value) = False Then   'Dbnullじゃない時
                        ' Cells(6) is right-aligned into columns 89 and 92; this branch writes
                        ' both characters of a two-character value.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(6).Value)) = 2 Then
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 89) = _
                                Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(6).Value, 1)          '２文字目
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 92) = _
                                Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(6).Value, 1)                      '３文字目
                        End If

                        ' One character goes to column 92 with 89 blanked; a value longer than two
                        ' characters writes neither column.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(6).Value)) = 1 Then
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 89) = ""                          '他１文字目
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 92) = _
                            Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(6).Value, 1)                      '３文字目
                        End If

                    Else
                        ' DBNull blanks both unit columns.
                        .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 89) = ""                           '２文字目
                        .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 92) = ""                           '３文字目
                    End If

                    '金額
                    If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(7).Value) = False Then   'Dbnullじゃない時
                        ' Cells(7) is right-aligned into five columns, 95 to 107 in steps of
                        ' three; this branch fills all five, and a value longer than five
                        ' characters matches no branch and writes nothing.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(7).Value)) = 5 Then
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 95) = _
                             Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(7).Value, 1)
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 98) = _
                             Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(7).Value, 2, 1)
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 101) = _
                             Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(7).Value, 3, 1)
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 104) = _
                             Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(7).Value, 4, 1)
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 107) = _
                             Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(7).Value, 1)
                        End If

                        ' "1200" blanks 95 and writes 1, 2, 0 and 0 into 98 through 107.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(7).Value)) = 4 Then
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 95) = ""                          '他１文字目
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 98) = _
                             Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(7).Value, 1)
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 101) = _
                             Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(7).Value, 2, 1)
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 104) = _
                             Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(7).Value, 3, 1)
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 107) = _
                             Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(7).Value, 1)
                        End If

                        ' "350" blanks 95 and 98 and writes 3, 5 and 0 into 101, 104 and 107.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(7).Value)) = 3 Then
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 95) = ""                          '他１文字目
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 98) = ""                          '他２文字目
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 101) = _
                             Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(7).Value, 1)
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 104) = _
                             Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(7).Value, 2, 1)
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 107) = _
                             Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(7).Value, 1)
                        End If

                        ' Two characters fill 104 and 107 after blanking 95 to 101.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(7).Value)) = 2 Then '空
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 95) = ""                          '他１文字目
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 98) = ""
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 101) = ""
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 104) = _
                             Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(7).Value, 1)
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 107) = _
                             Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(7).Value, 1)
                        End If

                        ' A single "0" is written as a blank in column 107 too, so a zero amount
                        ' shows as five empty cells; the character is compared with 0 numerically,
                        ' as in the service-content case.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(7).Value)) = 1 Then '空
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 95) = ""                          '他１文字目
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 98) = ""
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 101) = ""
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 104) = ""
                            .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 107).Value = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(7).Value, 1) = 0, "", Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(7).Value, 1))
                        End If

                    Else
                        ' DBNull blanks all five amount columns.
                        .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 95) = ""                          '他１文字目
                        .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 98) = ""
                        .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 101) = ""
                        .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 104) = ""
                        .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 107) = ""
                    End If

                    '公費対象サービスコード
                    .Cells(26 + COUNT1 + (64 * (tmp_COUNT2 - 1)), 110).Value = Microsoft.VisualBasic.IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(10).Value) = True, "", 提供サービス_実績フォロー.DataGridView2.Rows(COUNT1).Cells(10).Value)

                Next
            Next

            ' Runs after both blocks are filled, so it overrides unit and amount cells just
            ' written. Like "58*" and "81*" match text that begins with 58 or 81, and Or evaluates
            ' both tests.
            If (利用者登録.txt公費1負担者番号.Text Like "58*") Or (利用者登録.txt公費1負担者番号.Text Like "81*") Then
                ' Rows are addressed as 26 plus the grid index with no 64-row offset, so only the
                ' upper block is cleared here and the lower block keeps its unit and amount
                ' values.
                For tmp_COUNT = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1
                    ' A row keeps columns 89 to 107 only when Val of the service code's second
                    ' character is 1; a second character of 2, a letter (Val gives 0) or a code
                    ' shorter than two characters (Mid gives "" and Val gives 0) clears them.
                    If (Val(Mid(提供サービス_実績フォロー.DataGridView2.Rows(tmp_COUNT).Cells("サービスコード").Value, 2, 1)) = 1) = False Then
                        .Cells(26 + tmp_COUNT, 89) = ""
                        .Cells(26 + tmp_COUNT, 92) = ""
                        .Cells(26 + tmp_COUNT, 95) = ""
                        .Cells(26 + tmp_COUNT, 98) = ""
                        .Cells(26 + tmp_COUNT, 101) = ""
                        .Cells(26 + tmp_COUNT, 104) = ""
                        .Cells(26 + tmp_COUNT, 107) = ""
                    End If
                Next
            End If

        End With

        ' With alerts off, SaveAs can overwrite the existing file at the same path without Excel
        ' stopping to ask for confirmation.
        ExcelObj.DisplayAlerts = False

        ' Application.Version returns text, which is converted for the numeric comparison with 12.
        ' Below 12 nothing is saved, the changes are lost when Finally quits Excel, and the form's
        ' cursor, which is reset only inside this branch, stays unchanged.
        If ExcelObj.Version >= 12 Then
            'strFileName2 は第二のEXCEL名 --- 変数指定
            strFileName2 = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) _
                     & "\サービス提供証明書1複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' ActiveWorkbook is the book opened above, the only one this new Excel instance opens.
            ' It is saved back to the Documents folder under the same file name.
            ExcelObj.ActiveWorkbook.SaveAs(strFileName2)
            提供サービス_実績フォロー.Cursor = System.Windows.Forms.Cursors.Default
            ' SaveAs has already written the book to its path, so saving on close writes there
            ' again.
            ExcelObj.ActiveWorkbook.Close(SaveChanges:=True)
        End If
        ' Alerts are restored and the connection closed only on the path without an exception; the
        ' Finally block below deals with Excel alone.
        ExcelObj.DisplayAlerts = True
        pasOle.Close()
        Finally
            ' Alerts go off again so that Quit does not stop to ask about a book that an exception
            ' or an older Excel version left open with unsaved changes.
            ExcelObj.DisplayAlerts = False
            ExcelObj.Quit()
            ' Called only after Quit has returned, so Excel has already been told to close when
            ' the application object is handed over.
            MRComObject(ExcelObj)
        End Try

    End Sub
End Module
