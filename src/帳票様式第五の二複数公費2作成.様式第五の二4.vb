' Fills the first worksheet of an existing workbook in the user's Documents folder with the rows
' of the form's DataGridView2, then saves the workbook back to the same path. Each grid row is
' written twice, into two blocks 62 sheet rows apart. Numeric codes are split one character per
' cell and right-aligned, so shorter values leave their leading cells blank. The order of work is:
' start a hidden Excel and open the workbook, run one query on the 様式第五 table, write the cells,
' save, then hand every COM reference to MRComObject and quit Excel.
Imports Microsoft.Office.Interop
Imports System.Data.OleDb

Partial Module 帳票様式第五の二複数公費2作成

    ''' <summary>
    ''' Takes no parameters and reads everything from the open form 提供サービス_実績フォロー, so that form's
    ''' grid, name, month and 整理番号 fields must be filled before the call. The only output is the
    ''' saved workbook.
    ''' </summary>
    Sub 様式第五の二4()
        Dim myExcel As Excel.Application
        Dim myBooks As Excel.Workbooks
        Dim myBook As Excel.Workbook
        Dim xlSheets As Excel.Sheets
        Dim xlSheet As Excel.Worksheet
        Dim FileName As String
        Dim SaveFileName As String

        Dim dBConn As OleDb.OleDbConnection
        Dim dbAdapter As OleDbDataAdapter
        Dim sql As String

        'DataSet関連宣言
        Dim dgvrow As Integer
        ' Receives the rows of the query run at 54. The cell-writing loop reads DataGridView2, not
        ' this table.
        Dim MSTtable As DataTable

        ' Selects the block: k = 1 writes rows from 23 down, and k = 2 writes the same values from
        ' row 85 down.
        Dim k As Integer

        'Excel起動
        myExcel = New Excel.Application
        ' The Workbooks collection is kept in its own variable so that it can be passed to
        ' MRComObject separately at 249.
        myBooks = myExcel.Workbooks

        'ワークブックの作成
        FileName = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第五の二複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        'テンプレート複製
        myBook = myBooks.Open(FileName, , False)


        'シートのモジュール変数への設定 
        xlSheets = myBook.Worksheets
        ' Worksheets are indexed from 1, so this is the first sheet in tab order.
        xlSheet = xlSheets.Item(1)

        myExcel.Visible = False

        myExcel.Visible = False

        ' The connection is opened explicitly and closed at 55, right after Fill, so it is held
        ' only for this one query.
        dBConn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        dBConn.Open()

        ' 整理番号 goes through Val, so only its leading numeric part reaches the SQL. For example,
        ' "12a" becomes 12 and an empty box becomes 0. The month is bound as a parameter instead.
        sql = "SELECT * FROM 様式第五 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)


        dbAdapter = New OleDbDataAdapter(sql, dBConn)
        ' OleDb binds ? markers by position, not by name, so the "@実施年月" label is not matched. The
        ' order of added parameters must follow the order of the ? marks.
        dbAdapter.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        MSTtable = New DataTable()

        dbAdapter.Fill(MSTtable)
        dBConn.Close()


        'データテーブルの作成 
        With xlSheet
            'データテーブルの作成 
            For dgvrow = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1
                ' Both passes write identical values, and only the row offset changes.
                For k = 1 To 2 Step 1
                    ' The target row is 23 + dgvrow + 62 * (k - 1). Grid row 0 lands on sheet rows
                    ' 23 and 85, and grid row 3 lands on rows 26 and 88. The first block has rows
                    ' 23 to 84 before it reaches the second block's start.
                    .Cells(23 + dgvrow + 62 * (k - 1), 6) = 提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(1).Value
                    ' Grid cell 2 is split one character per cell across columns 35, 38, 41, 44,
                    ' 47 and 50. Left and Mid take positions 1 to 5, and Right takes the last
                    ' character. So "123456" fills 1 to 6, while "1234" gives 1, 2, 3, 4, "" and
                    ' 4.
                    .Cells(23 + dgvrow + 62 * (k - 1), 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(2).Value, 1)
                    .Cells(23 + dgvrow + 62 * (k - 1), 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(2).Value, 2, 1)
                    .Cells(23 + dgvrow + 62 * (k - 1), 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(2).Value, 3, 1)
                    .Cells(23 + dgvrow + 62 * (k - 1), 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(2).Value, 4, 1)
                    .Cells(23 + dgvrow + 62 * (k - 1), 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(2).Value, 5, 1)
                    .Cells(23 + dgvrow + 62 * (k - 1), 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(2).Value, 1)

                    ' Grid cell 3 is right-aligned into columns 53, 56, 59 and 62. Length 4 fills
                    ' all four, length 3 blanks 53, and length 2 blanks 53 and 56. For example,
                    ' "123" becomes "", 1, 2, 3. Any other length leaves these four cells
                    ' untouched.
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(3).Value) = 4 Then
                        .Cells(23 + dgvrow + 62 * (k - 1), 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(3).Value, 1)
                        .Cells(23 + dgvrow + 62 * (k - 1), 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(3).Value, 2, 1)
                        .Cells(23 + dgvrow + 62 * (k - 1), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(3).Value, 3, 1)
                        .Cells(23 + dgvrow + 62 * (k - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(3).Value, 1)
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(3).Value)) = 3 Then
                        .Cells(23 + dgvrow + 62 * (k - 1), 53) = ""
                        .Cells(23 + dgvrow + 62 * (k - 1), 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(3).Value, 1)
                        .Cells(23 + dgvrow + 62 * (k - 1), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(3).Value, 2, 1)
                        .Cells(23 + dgvrow + 62 * (k - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(3).Value, 1)
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(3).Value)) = 2 Then
                        .Cells(23 + dgvrow + 62 * (k - 1), 53) = ""
                        .Cells(23 + dgvrow + 62 * (k - 1), 56) = ""
                        .Cells(23 + dgvrow + 62 * (k - 1), 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(3).Value, 1)
                        .Cells(23 + dgvrow + 62 * (k - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(3).Value, 1)
                    End If

                    ' Columns 65 to 86 take the 62-row offset, so each pass writes its own block.
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(4).Value) Then
                        ' Grid cell 4 goes into columns 65 and 68. A two-character value is split
                        ' across both.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(4).Value)) = 2 Then
                            .Cells(23 + dgvrow + 62 * (k - 1), 65) = Left(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(4).Value, 1)
                            .Cells(23 + dgvrow + 62 * (k - 1), 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(4).Value, 1)
                        End If
                        ' A one-character value goes to 68 only, and column 65 keeps whatever it
                        ' already held.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(4).Value)) = 1 Then
                            .Cells(23 + dgvrow + 62 * (k - 1), 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(4).Value, 1)
                        End If
                    Else
                        .Cells(23 + dgvrow + 62 * (k - 1), 65) = ""
                        .Cells(23 + dgvrow + 62 * (k - 1), 68) = ""
                    End If

                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(5).Value) Then
                        ' A six-character value whose first character is "0" leaves that
                        ' cell blank, because "0" compares equal to 0. For example, "012340" fills
                        ' only columns 74 to 86.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(5).Value)) = 6 Then
                            ' The comparison with 0 converts the first character to a number
                            ' before testing it.
                            .Cells(23 + dgvrow + 62 * (k - 1), 71) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(5).Value, 1))
                            .Cells(23 + dgvrow + 62 * (k - 1), 74) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(5).Value, 2, 1)
                            .Cells(23 + dgvrow + 62 * (k - 1), 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(5).Value, 3, 1)
                            .Cells(23 + dgvrow + 62 * (k - 1), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(5).Value, 4, 1)
                            .Cells(23 + dgvrow + 62 * (k - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(5).Value, 5, 1)
                            .Cells(23 + dgvrow + 62 * (k - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(5).Value, 1)
                        End If
                        ' Each shorter length blanks one more leading cell, so the last character
                        ' always lands in column 86. For example, "12345" becomes "", 1, 2, 3, 4,
                        ' 5, and "1234" becomes "", "", 1, 2, 3, 4.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(5).Value)) = 5 Then
                            .Cells(23 + dgvrow + 62 * (k - 1), 71) = ""
                            .Cells(23 + dgvrow + 62 * (k - 1), 74) = Left(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(5).Value, 1)
                            .Cells(23 + dgvrow + 62 * (k - 1), 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(5).Value, 2, 1)
                            .Cells(23 + dgvrow + 62 * (k - 1), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(5).Value, 3, 1)
                            .Cells(23 + dgvrow + 62 * (k - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(5).Value, 4, 1)
                            .Cells(23 + dgvrow + 62 * (k - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(5).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(5).Value)) = 4 Then
                            .Cells(23 + dgvrow + 62 * (k - 1), 71) = ""
                            .Cells(23 + dgvrow + 62 * (k - 1), 74) = ""
                            .Cells(23 + dgvrow + 62 * (k - 1), 77) = Left(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(5).Value, 1)
                            .Cells(23 + dgvrow + 62 * (k - 1), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(5).Value, 2, 1)
                            .Cells(23 + dgvrow + 62 * (k - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(5).Value, 3, 1)
                            .Cells(23 + dgvrow + 62 * (k - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(5).Value, 1)
                        End If
                        ' In the three-digit case, a leading "0" is also shown as
                        ' blank. Lengths of 1 or of 7 and more write nothing.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(5).Value)) = 3 Then
                            .Cells(23 + dgvrow + 62 * (k - 1), 71) = ""
                            .Cells(23 + dgvrow + 62 * (k - 1), 74) = ""
                            .Cells(23 + dgvrow + 62 * (k - 1), 77) = ""
                            .Cells(23 + dgvrow + 62 * (k - 1), 80) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(5).Value, 1))
                            .Cells(23 + dgvrow + 62 * (k - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(5).Value, 2, 1)
                            .Cells(23 + dgvrow + 62 * (k - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(5).Value, 1)
                        End If
                        ' For example, "50" gives four blanks, then 5 in column 83 and 0 in column
                        ' 86.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(5).Value)) = 2 Then
                            .Cells(23 + dgvrow + 62 * (k - 1), 71) = ""
                            .Cells(23 + dgvrow + 62 * (k - 1), 74) = ""
                            .Cells(23 + dgvrow + 62 * (k - 1), 77) = ""
                            .Cells(23 + dgvrow + 62 * (k - 1), 80) = ""
                            .Cells(23 + dgvrow + 62 * (k - 1), 83) = Left(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(5).Value, 1)
                            .Cells(23 + dgvrow + 62 * (k - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(5).Value, 1)
                        End If
                    Else
                        ' A DBNull value clears all six cells of this field.
                        .Cells(23 + dgvrow + 62 * (k - 1), 71) = ""
                        .Cells(23 + dgvrow + 62 * (k - 1), 74) = ""
                        .Cells(23 + dgvrow + 62 * (k - 1), 77) = ""
                        .Cells(23 + dgvrow + 62 * (k - 1), 80) = ""
                        .Cells(23 + dgvrow + 62 * (k - 1), 83) = ""
                        .Cells(23 + dgvrow + 62 * (k - 1), 86) = ""
                    End If

                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(6).Value) Then
                        ' Grid cell 6 is right-aligned into columns 89 and 92. For example, "7"
                        ' becomes "" and 7, and "12" becomes 1 and 2.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(6).Value)) = 2 Then
                            .Cells(23 + dgvrow + 62 * (k - 1), 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(6).Value, 1)
                            .Cells(23 + dgvrow + 62 * (k - 1), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(6).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(6).Value)) = 1 Then
                            .Cells(23 + dgvrow + 62 * (k - 1), 89) = ""
                            .Cells(23 + dgvrow + 62 * (k - 1), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(6).Value, 1)
                        End If
                    Else
                        .Cells(23 + dgvrow + 62 * (k - 1), 89) = ""
                        .Cells(23 + dgvrow + 62 * (k - 1), 92) = ""
                    End If

                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(7).Value) Then
                        ' Grid cell 7 is right-aligned into the five columns 95, 98, 101, 104 and
                        ' 107, with the same pattern as grid cell 5. For example, "1234" becomes
                        ' "", 1, 2, 3, 4.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(7).Value)) = 5 Then
                            .Cells(23 + dgvrow + 62 * (k - 1), 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(7).Value, 1)
                            .Cells(23 + dgvrow + 62 * (k - 1), 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(7).Value, 2, 1)
                            .Cells(23 + dgvrow + 62 * (k - 1), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(7).Value, 3, 1)
                            .Cells(23 + dgvrow + 62 * (k - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(7).Value, 4, 1)
                            .Cells(23 + dgvrow + 62 * (k - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(7).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(7).Value)) = 4 Then
                            .Cells(23 + dgvrow + 62 * (k - 1), 95) = ""
                            .Cells(23 + dgvrow + 62 * (k - 1), 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(7).Value, 1)
                            .Cells(23 + dgvrow + 62 * (k - 1), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(7).Value, 2, 1)
                            .Cells(23 + dgvrow + 62 * (k - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(7).Value, 3, 1)
                            .Cells(23 + dgvrow + 62 * (k - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(7).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(7).Value)) = 3 Then
                            .Cells(23 + dgvrow + 62 * (k - 1), 95) = ""
                            .Cells(23 + dgvrow + 62 * (k - 1), 98) = ""
                            .Cells(23 + dgvrow + 62 * (k - 1), 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(7).Value, 1)
                            .Cells(23 + dgvrow + 62 * (k - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(7).Value, 2, 1)
                            .Cells(23 + dgvrow + 62 * (k - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(7).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(7).Value)) = 2 Then
                            .Cells(23 + dgvrow + 62 * (k - 1), 95) = ""
                            .Cells(23 + dgvrow + 62 * (k - 1), 98) = ""
                            .Cells(23 + dgvrow + 62 * (k - 1), 101) = ""
                            .Cells(23 + dgvrow + 62 * (k - 1), 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(7).Value, 1)
                            .Cells(23 + dgvrow + 62 * (k - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(7).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(7).Value)) = 1 Then
                            .Cells(23 + dgvrow + 62 * (k - 1), 95) = ""
                            .Cells(23 + dgvrow + 62 * (k - 1), 98) = ""
                            .Cells(23 + dgvrow + 62 * (k - 1), 101) = ""
                            .Cells(23 + dgvrow + 62 * (k - 1), 104) = ""
                            ' A single-character "0" blanks column 107, so a zero value shows as
                            ' an empty field. Zeros inside longer values are kept, so "10" puts 1
                            ' in column 104 and 0 in column 107.
                            .Cells(23 + dgvrow + 62 * (k - 1), 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(7).Value, 1))
                        End If
                    Else
                        .Cells(23 + dgvrow + 62 * (k - 1), 95) = ""
                        .Cells(23 + dgvrow + 62 * (k - 1), 98) = ""
                        .Cells(23 + dgvrow + 62 * (k - 1), 101) = ""
                        .Cells(23 + dgvrow + 62 * (k - 1), 104) = ""
                        .Cells(23 + dgvrow + 62 * (k - 1), 107) = ""
                    End If
                    ' Grid column 10 is written whole, with no digit split. DBNull becomes an empty
                    ' cell.
                    .Cells(23 + dgvrow + 62 * (k - 1), 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(dgvrow).Cells(10).Value)

                Next
            Next


            ' These fixed values are written once, after the loop. Row 112 is 56 rows below row
            ' 56, not 62. Both rows get 2 in column 127. They differ only in column 136, which
            ' gets 1 at row 56 and 2 at row 112.
            .Cells(56, 127) = 2
            .Cells(56, 136) = 1
            .Cells(112, 127) = 2
            .Cells(112, 136) = 2

        End With

        ' Turning alerts off stops Excel from asking for confirmation when SaveAs replaces the
        ' existing file. Alerts are turned back on at 244.
        myExcel.DisplayAlerts = False

        'バージョンをチェックする
        If CDbl(myExcel.Version) >= 12 Then
            'Excel2007以降の場合
            SaveFileName = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\居宅サービス介護給付費明細書（様式第五の二複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' Saves the active workbook, which is myBook because it is the only workbook opened in
            ' this hidden instance. This happens only when Version is 12 or more. Otherwise no
            ' save or close happens before the Quit at 251.
            myExcel.ActiveWorkbook.SaveAs(SaveFileName)
            提供サービス_実績フォロー.Cursor = System.Windows.Forms.Cursors.Default
            ' Closes the workbook with SaveChanges set to True, right after the SaveAs.
            myExcel.ActiveWorkbook.Close(True)
        End If

        ' Alerts are restored after saving, so the Quit at 251 runs with Excel's default
        ' prompting.
        myExcel.DisplayAlerts = True

        ' References are handed to MRComObject innermost first: sheet, then sheets collection,
        ' then workbook, then Workbooks.
        MRComObject(xlSheet, False)
        MRComObject(xlSheets, False)
        MRComObject(myBook, False)
        MRComObject(myBooks, False)

        myExcel.Quit()
        ' The application reference is passed only after Quit, because Quit is called through that
        ' reference.
        MRComObject(myExcel, False)

    End Sub

End Module
