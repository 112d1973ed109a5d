' Copies one service-detail grid from the follow-up screen into the first worksheet of an existing
' per-recipient, per-month Excel workbook, and then saves that workbook. The workbook path is
' built from the screen's name and month text. Each grid row is spread across fixed columns in two
' blocks of the sheet, one character per cell. Shorter numbers are right-aligned, and a leading
' zero is blanked in some fields. A Try/Finally makes sure Excel is told to quit whether or not
' the filling succeeds.
Imports Microsoft.Office.Interop

Partial Module 帳票様式第二複数公費2作成

    ''' <summary>
    ''' Fills the first worksheet of the per-recipient, per-month workbook from the rows of
    ''' DataGridView2, then saves it back under the user's documents folder. The workbook must
    ''' already exist at the Documents path built from the name and month text, or Open throws.
    ''' </summary>
    Public Sub 様式第二複数公費3()

        ' These hold the database objects used to read the 様式第二 rows for the selected month and
        ' 整理番号.
        Dim myCon As OleDb.OleDbConnection
        Dim myDA As OleDb.OleDbDataAdapter
        Dim myDT As DataTable

        ' Excel is started before the Try. The Finally block can therefore always reach it, but if
        ' starting Excel fails, the Finally block does not run.
        Dim exobj As New Excel.Application   'Excelオブジェクト
        Try
        Dim workBook As Excel.Workbook       'Excelワークブック
        Dim book As String   'ブック名
        Dim workBooks As Excel.Workbooks       'Excelワークブック

        'エクセルファイル
        workBooks = exobj.Workbooks
        ' The same path is built again before saving, so the file is saved back under the same
        ' name. If the name or month text changes while this runs, the two paths would differ.
        book = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第二複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The third argument is ReadOnly, and False opens the workbook so it can be written. The
        ' second argument, UpdateLinks, is left at Excel's default.
        workBook = workBooks.Open(book, , False)

        'シート情報
        Dim workSheets As Excel.Sheets
        workSheets = workBook.Worksheets
        Dim workSheet As Excel.Worksheet
        ' The sheet is chosen by position, so whatever sheet is first in the workbook receives the
        ' data, whatever its name.
        workSheet = CType(workSheets.Item(1), Excel.Worksheet)

        'Excelを表示せず、エクセルを操作する
        exobj.Visible = False


        'Application（Excel）を非表示にする場合
        exobj.Visible = False

        'データベースとの接続作成
        myCon = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        'データベースオープン
        myCon.Open()

        'データ取り出し設定
        myDA = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第二 WHERE 実施年月=? AND 整理番号 =?", myCon)
        ' OleDb binds ? placeholders by position, not by name. The two AddWithValue calls must
        ' therefore stay in the same order as the placeholders in the SQL.
        myDA.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val turns the text into a number. Empty or non-numeric text gives 0, so the query then
        ' looks for 整理番号 0.
        myDA.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
        'オブジェクト作成
        myDT = New DataTable
        'DataTableに返す（データリーダーに該当）
        myDA.Fill(myDT)
        ' After Fill, the DataTable holds the rows, so the connection is not needed for the rest
        ' of the method.
        myCon.Close()

        'エクセル操作開始（データベースから格納開始）
        With workSheet

            ' Each grid row r maps to one sheet row in each block. With zero grid rows nothing is
            ' written, but the workbook is still saved.
            For r = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1

                ' rtn = 1 writes the upper block at row 26 + r and rtn = 2 writes the same values
                ' 64 rows lower, at 90 + r.
                For rtn = 1 To 2

                    ' The row formula is 26 + r + 64 × (rtn − 1). For example, r = 3 gives row 29
                    ' when rtn = 1 and row 93 when rtn = 2. Grid cell 1 goes whole into column 6.
                    .Cells(26 + r + (64 * (rtn - 1)), 6) = 提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(1).Value

                    ' Grid cell 2 is split one character per column, across columns 35 to 50 in
                    ' steps of 3. This layout is written for six-character values. Right always
                    ' takes the last character, so a five-character value "12345" puts 5 in both
                    ' column 47 and column 50.
                    .Cells(26 + r + (64 * (rtn - 1)), 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(2).Value, 1)
                    .Cells(26 + r + (64 * (rtn - 1)), 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(2).Value, 2, 1)
                    .Cells(26 + r + (64 * (rtn - 1)), 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(2).Value, 3, 1)
                    .Cells(26 + r + (64 * (rtn - 1)), 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(2).Value, 4, 1)
                    .Cells(26 + r + (64 * (rtn - 1)), 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(2).Value, 5, 1)
                    .Cells(26 + r + (64 * (rtn - 1)), 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(2).Value, 1)

                    ' Grid cell 3 is right-aligned into columns 53, 56, 59 and 62. For example,
                    ' "123" gives blank, 1, 2, 3. Any length other than 2, 3 or 4 leaves these
                    ' four cells as they were in the workbook.
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value) = 4 Then
                        .Cells(26 + r + (64 * (rtn - 1)), 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value, 1)
                        .Cells(26 + r + (64 * (rtn - 1)), 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value, 2, 1)
                        .Cells(26 + r + (64 * (rtn - 1)), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value, 3, 1)
                        .Cells(26 + r + (64 * (rtn - 1)), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value, 1)
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value)) = 3 Then
                        .Cells(26 + r + (64 * (rtn - 1)), 53) = ""
                        .Cells(26 + r + (64 * (rtn - 1)), 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value, 1)
                        .Cells(26 + r + (64 * (rtn - 1)), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value, 2, 1)
                        .Cells(26 + r + (64 * (rtn - 1)), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value, 1)
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value)) = 2 Then
                        .Cells(26 + r + (64 * (rtn - 1)), 53) = ""
                        .Cells(26 + r + (64 * (rtn - 1)), 56) = ""
                        .Cells(26 + r + (64 * (rtn - 1)), 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value, 1)
                        .Cells(26 + r + (64 * (rtn - 1)), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value, 1)
                    End If

                    ' Grid cell 4 goes into columns 65 and 68. A one-character value such as "7"
                    ' writes only column 68 and does not clear column 65. DBNull blanks both
                    ' columns.
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(4).Value) = True Then
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(4).Value)) = 2 Then
                            .Cells(26 + r + (64 * (rtn - 1)), 65) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(4).Value, 1)
                            .Cells(26 + r + (64 * (rtn - 1)), 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(4).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(4).Value)) = 1 Then
                            .Cells(26 + r + (64 * (rtn - 1)), 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(4).Value, 1)
                        End If
                    Else
                        .Cells(26 + r + (64 * (rtn - 1)), 65) = ""
                        .Cells(26 + r + (64 * (rtn - 1)), 68) = ""
                    End If

                    ' Grid cell 5 is right-aligned over six cells, columns 71 to 86. For example,
                    ' "1234" gives blank, blank, 1, 2, 3, 4.
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value) = True Then
                        ' For a six-digit value, a leading "0" is written as blank. For example,
                        ' "012345" gives blank, 1, 2, 3, 4, 5.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value)) = 6 Then
                            .Cells(26 + r + (64 * (rtn - 1)), 71) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1))
                            .Cells(26 + r + (64 * (rtn - 1)), 74) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 2, 1)
                            .Cells(26 + r + (64 * (rtn - 1)), 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 3, 1)
                            .Cells(26 + r + (64 * (rtn - 1)), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 4, 1)
                            .Cells(26 + r + (64 * (rtn - 1)), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 5, 1)
                            .Cells(26 + r + (64 * (rtn - 1)), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1)
                        End If
                        ' Five-, four- and two-digit values keep every digit, including a leading
                        ' 0. Only the six- and three-digit branches blank a leading zero.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value)) = 5 Then
                            .Cells(26 + r + (64 * (rtn - 1)), 71) = ""
                            .Cells(26 + r + (64 * (rtn - 1)), 74) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1)
                            .Cells(26 + r + (64 * (rtn - 1)), 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 2, 1)
                            .Cells(26 + r + (64 * (rtn - 1)), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 3, 1)
                            .Cells(26 + r + (64 * (rtn - 1)), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 4, 1)
                            .Cells(26 + r + (64 * (rtn - 1)), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value)) = 4 Then
                            .Cells(26 + r + (64 * (rtn - 1)), 71) = ""
                            .Cells(26 + r + (64 * (rtn - 1)), 74) = ""
                            .Cells(26 + r + (64 * (rtn - 1)), 77) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1)
                            .Cells(26 + r + (64 * (rtn - 1)), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 2, 1)
                            .Cells(26 + r + (64 * (rtn - 1)), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 3, 1)
                            .Cells(26 + r + (64 * (rtn - 1)), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1)
                        End If
                        ' For a three-digit value, a leading "0" at column 80 is also left blank.
                        ' For example, "050" gives four blanks, then 5 and 0.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value)) = 3 Then
                            .Cells(26 + r + (64 * (rtn - 1)), 71) = ""
                            .Cells(26 + r + (64 * (rtn - 1)), 74) = ""
                            .Cells(26 + r + (64 * (rtn - 1)), 77) = ""
                            .Cells(26 + r + (64 * (rtn - 1)), 80) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1))
                            .Cells(26 + r + (64 * (rtn - 1)), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 2, 1)
                            .Cells(26 + r + (64 * (rtn - 1)), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value)) = 2 Then
                            .Cells(26 + r + (64 * (rtn - 1)), 71) = ""
                            .Cells(26 + r + (64 * (rtn - 1)), 74) = ""
                            .Cells(26 + r + (64 * (rtn - 1)), 77) = ""
                            .Cells(26 + r + (64 * (rtn - 1)), 80) = ""
                            .Cells(26 + r + (64 * (rtn - 1)), 83) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1)
                            .Cells(26 + r + (64 * (rtn - 1)), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1)
                        End If
                    Else
                        ' When grid cell 5 is DBNull, all six columns are cleared. Lengths of 1 or
                        ' of more than 6 match no branch and leave the six columns unchanged.
                        .Cells(26 + r + (64 * (rtn - 1)), 71) = ""
                        .Cells(26 + r + (64 * (rtn - 1)), 74) = ""
                        .Cells(26 + r + (64 * (rtn - 1)), 77) = ""
                        .Cells(26 + r + (64 * (rtn - 1)), 80) = ""
                        .Cells(26 + r + (64 * (rtn - 1)), 83) = ""
                        .Cells(26 + r + (64 * (rtn - 1)), 86) = ""
                    End If

                    ' Grid cell 6 is right-aligned into columns 89 and 92. A one-character value
                    ' "3" gives blank, 3.
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(6).Value) = True Then
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(6).Value)) = 2 Then
                            .Cells(26 + r + (64 * (rtn - 1)), 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(6).Value, 1)
                            .Cells(26 + r + (64 * (rtn - 1)), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(6).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(6).Value)) = 1 Then
                            .Cells(26 + r + (64 * (rtn - 1)), 89) = ""
                            .Cells(26 + r + (64 * (rtn - 1)), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(6).Value, 1)
                        End If
                    Else
                        .Cells(26 + r + (64 * (rtn - 1)), 89) = ""
                        .Cells(26 + r + (64 * (rtn - 1)), 92) = ""
                    End If

                    ' Grid cell 7 is right-aligned over five columns, 95 to 107. For example,
                    ' "250" gives blank, blank, 2, 5, 0.
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value) = True Then
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value)) = 5 Then
                            .Cells(26 + r + (64 * (rtn - 1)), 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1)
                            .Cells(26 + r + (64 * (rtn - 1)), 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 2, 1)
                            .Cells(26 + r + (64 * (rtn - 1)), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 3, 1)
                            .Cells(26 + r + (64 * (rtn - 1)), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 4, 1)
                            .Cells(26 + r + (64 * (rtn - 1)), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value)) = 4 Then
                            .Cells(26 + r + (64 * (rtn - 1)), 95) = ""
                            .Cells(26 + r + (64 * (rtn - 1)), 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1)
                            .Cells(26 + r + (64 * (rtn - 1)), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 2, 1)
                            .Cells(26 + r + (64 * (rtn - 1)), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 3, 1)
                            .Cells(26 + r + (64 * (rtn - 1)), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value)) = 3 Then
                            .Cells(26 + r + (64 * (rtn - 1)), 95) = ""
                            .Cells(26 + r + (64 * (rtn - 1)), 98) = ""
                            .Cells(26 + r + (64 * (rtn - 1)), 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1)
                            .Cells(26 + r + (64 * (rtn - 1)), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 2, 1)
                            .Cells(26 + r + (64 * (rtn - 1)), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value)) = 2 Then
                            .Cells(26 + r + (64 * (rtn - 1)), 95) = ""
                            .Cells(26 + r + (64 * (rtn - 1)), 98) = ""
                            .Cells(26 + r + (64 * (rtn - 1)), 101) = ""
                            .Cells(26 + r + (64 * (rtn - 1)), 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1)
                            .Cells(26 + r + (64 * (rtn - 1)), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value)) = 1 Then
                            .Cells(26 + r + (64 * (rtn - 1)), 95) = ""
                            .Cells(26 + r + (64 * (rtn - 1)), 98) = ""
                            .Cells(26 + r + (64 * (rtn - 1)), 101) = ""
                            .Cells(26 + r + (64 * (rtn - 1)), 104) = ""
                            ' A single "0" is written as blank, so a zero amount leaves the whole
                            ' five-column field empty.
                            .Cells(26 + r + (64 * (rtn - 1)), 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1))
                        End If
                    Else
                        .Cells(26 + r + (64 * (rtn - 1)), 95) = ""
                        .Cells(26 + r + (64 * (rtn - 1)), 98) = ""
                        .Cells(26 + r + (64 * (rtn - 1)), 101) = ""
                        .Cells(26 + r + (64 * (rtn - 1)), 104) = ""
                        .Cells(26 + r + (64 * (rtn - 1)), 107) = ""
                    End If

                    ' Grid cell 10 is written whole into column 110. DBNull becomes an empty
                    ' string, so the cell is cleared rather than left with an old value.
                    .Cells(26 + r + (64 * (rtn - 1)), 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(10).Value) = True, "", 提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(10).Value)

                Next rtn

                ' Like "58*" and Like "81*" match any 公費1負担者番号 that begins with those two digits.
                ' This is read from the 利用者登録 screen, not from the grid.
                If 利用者登録.txt公費1負担者番号.Text Like "58*" Or 利用者登録.txt公費1負担者番号.Text Like "81*" Then

                    ' This inner loop sits inside the loop over r. After each row is written,
                    ' every upper-block row is checked again. The end result is the same as
                    ' checking each row once after all rows are written.
                    For i = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1

                        ' This takes the second character of the grid's サービスコード column. Val gives
                        ' 0 for a non-digit or empty character, so those rows are cleared too.
                        ' Only rows whose second character is 1 keep columns 89 to 107.
                        If Val(Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells("サービスコード").Value, 2, 1)) <> 1 Then
                            ' Only the upper block, rows 26 and below, is cleared here. The lower
                            ' copy at 90 + i keeps the values written above.
                            .Cells(26 + i, 89) = ""
                            .Cells(26 + i, 92) = ""
                            .Cells(26 + i, 95) = ""
                            .Cells(26 + i, 98) = ""
                            .Cells(26 + i, 101) = ""
                            .Cells(26 + i, 104) = ""
                            .Cells(26 + i, 107) = ""
                        End If

                    Next i

                End If

            Next r

        End With


        'ブックを保存する
        exobj.DisplayAlerts = False   '保存時に表示されるダイアログが一時無効になる
        ' Version is a string such as "16.0", which is compared as a number here. When the version
        ' is below 12, the workbook is neither saved nor closed, and Quit discards the changes.
        If exobj.Version >= 12 Then
            'バージョン１２以上の場合
            book = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第二複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' SaveAs writes the .xlsx back to the documents folder, to the file it was opened from.
            exobj.ActiveWorkbook.SaveAs(book)

            ' This closes the workbook with SaveChanges set to True. That writes the file once
            ' more, to the same path used by SaveAs.
            exobj.ActiveWorkbook.Close(SaveChanges:=True)

        End If
        Finally
            ' DisplayAlerts is set again here because an exception before the save step would skip
            ' the earlier assignment. Without it, Quit could show a save prompt for the unsaved
            ' workbook.
            exobj.DisplayAlerts = False
            ' Quit runs on every path through the Try, including after an error, so no hidden
            ' Excel process is left open by this method.
            exobj.Quit()
            ' The Excel application object is passed to MRComObject after Quit, and nothing uses
            ' exobj after this call.
            MRComObject(exobj)
        End Try

    End Sub

End Module
