' Takes the user name, month, 整理番号 and the rows of DataGridView2 from the 提供サービス_実績フォロー form, runs
' a 様式第九 query against the Access database, and writes the grid into a workbook that must already
' exist in Documents under that name and month. Three loops run in a fixed order and write the
' grid into blocks that begin at rows 23, 84 and 145, 61 rows apart. The first two loops also
' write into the next block, so there the later loop's values are what remain. Most boxed fields
' are split one character per cell, right-aligned, with shorter values blanking the leading boxes.
' After the page counts are set, the book is saved back over the file it came from, and the Excel
' objects are handed to MRComObject around Quit.
Partial Module 帳票様式第九複数公費3作成
    ''' <summary>
    ''' Fills the first worksheet of the statement template with the service grid on three pages,
    ''' each with an insurance section and a public-expense section. It then sets the page numbers
    ''' and saves the result to Documents under the user's name and month.
    ''' </summary>
    Public Sub 様式第九4()
        Dim conn1 As OleDb.OleDbConnection            '複数公費（様式第九）作
        Dim dadp1 As OleDb.OleDbDataAdapter
        Dim dt1 As DataTable

        'Excelオブジェクトを作成
        Dim MyApp As Microsoft.Office.Interop.Excel.Application = New Microsoft.Office.Interop.Excel.Application()

        ' Workbooks is held in its own variable so it can be released at the end with the other
        ' Excel objects.
        Dim MyBooks As Microsoft.Office.Interop.Excel.Workbooks = MyApp.Workbooks

        'ブックを開く
        Dim MyBook As Microsoft.Office.Interop.Excel.Workbook = MyBooks.Open(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\施設サービス介護給付費明細書（様式第九複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx", , False)

        ' The book was opened with its ReadOnly argument set to False, so SaveAs near the end can
        ' write back to the same path. The Sheets collection gets its own variable for the same
        ' reason as Workbooks. Its Item index starts at 1, so Item(1) on the next line is the
        ' leftmost worksheet, whatever it is named.
        Dim MySheets As Microsoft.Office.Interop.Excel.Sheets = MyBook.Worksheets
        '利用者基本（様式第一）シートを選択
        Dim MySheet As Microsoft.Office.Interop.Excel.Worksheet = CType(MySheets.Item(1), Microsoft.Office.Interop.Excel.Worksheet)    '基本情報

        '終了メッセージ表示のため不可視とする
        MyApp.Visible = False

        MyApp.Visible = False '起動中のExcel画面を非表示

        '★複数公費（様式第九）作成
        conn1 = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The Jet 4.0 OLE DB provider is available only to 32-bit processes, and the database file
        ' must exist at this fixed path. If Open throws, the method stops with Excel already
        ' started and the workbook open.
        conn1.Open()
        ' Val reads only the leading digits of 整理番号, and empty text gives 0.
        dadp1 = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第九 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), conn1)
        ' OleDb binds parameters by position, so this value fills the single ? and its name is not
        ' matched.
        dadp1.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        dt1 = New DataTable
        ' Fill builds the table's columns from the query result and adds one row for each record
        ' whose 実施年月 equals the month text and whose 整理番号 equals the numeric value. When nothing
        ' matches, the table is left empty and no error is raised.
        dadp1.Fill(dt1)
        ' Because the connection was opened explicitly before Fill, Fill leaves it open, so this
        ' Close is what ends it. The adapter is not used again after this point.
        conn1.Close()

        ' Inside this block every .Cells call addresses the first worksheet by one-based row and
        ' column numbers, so column 6 is F, column 35 is AI and column 110 is DF. The grid's cell
        ' indexes are zero-based. Cells(1) is the date, Cells(2) 事業所番号, Cells(3) 事業所名_1, Cells(4)
        ' 算定加算_1, Cells(5) サービス種類_1, Cells(6) 実日数, Cells(7) 計画単位数, and Cells(10) is the 公費給付対象単位数
        ' value. Cells(0), Cells(8) and Cells(9) are not read.
        With MySheet

            ' One iteration per grid row. The inner loop writes each row twice: on page one, then
            ' on page two, which the next loop writes again with the same values.
            For i As Integer = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1     ' 行数分、繰り返す
                ' Each pass ends by writing column 110 with the raw grid value, not split into
                ' boxes, or with an empty string when the value is DBNull. When RowCount is 0 the
                ' outer loop runs from 0 to −1 and writes nothing. The page counts are still set
                ' and the book is still saved.
                For j As Integer = 1 To 2   '1回目　保険　2回目　公費

                    ' Row is the block start plus the grid index, and the second pass (j = 2)
                    ' lands one page (61 rows) lower. For example, grid row i = 2 goes to row 25 on
                    ' the first pass and row 86 on the second.
                    .Cells(23 + i + (61 * (j - 1)), 6).Value = 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(1).Value         '日付

                    ' Six boxes, one every third column. Only a six-character value maps one
                    ' character per box, because the last box always takes the final character
                    ' whatever the length.
                    .Cells(23 + i + (61 * (j - 1)), 35).Value = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)          '事業所番号
                    ' Mid returns an empty string when its start lies past the end of the value,
                    ' so a short number leaves its middle boxes empty while the last box repeats
                    ' the final character. For example, "12345" gives 1, 2, 3, 4, 5, 5. A
                    ' ten-digit "1234567890" gives 1, 2, 3, 4, 5, 0, and digits six to nine are
                    ' not shown.
                    .Cells(23 + i + (61 * (j - 1)), 38).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 2, 1)
                    .Cells(23 + i + (61 * (j - 1)), 41).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 3, 1)
                    .Cells(23 + i + (61 * (j - 1)), 44).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 4, 1)
                    .Cells(23 + i + (61 * (j - 1)), 47).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 5, 1)
                    ' Left and Right both read a one-character value, so "7" prints 7, then four
                    ' empty boxes, then 7 again.
                    .Cells(23 + i + (61 * (j - 1)), 50).Value = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)

                    ' 事業所名_1 is right-aligned into four boxes, and shorter values blank the
                    ' leading boxes. A length of 0, 1 or more than 4 matches no branch and leaves
                    ' the four boxes as they were.
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value) = 4 Then                                           '事業所名_1
                        ' Four characters fill all four boxes in order, so "abcd" gives a, b, c,
                        ' d.
                        .Cells(23 + i + (61 * (j - 1)), 53).Value = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                        .Cells(23 + i + (61 * (j - 1)), 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                        .Cells(23 + i + (61 * (j - 1)), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 3, 1)
                        .Cells(23 + i + (61 * (j - 1)), 62) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    End If

                    ' Each length test is a separate If rather than ElseIf, but at most one can
                    ' match because each checks a different length. The three-character case
                    ' blanks the first box, so "abc" gives blank, a, b, c.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 3 Then
                        .Cells(23 + i + (61 * (j - 1)), 53).Value = ""
                        .Cells(23 + i + (61 * (j - 1)), 56) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                        .Cells(23 + i + (61 * (j - 1)), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                        .Cells(23 + i + (61 * (j - 1)), 62) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    End If

                    ' Two characters blank the first two boxes, so "ab" gives blank, blank, a, b.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 2 Then
                        .Cells(23 + i + (61 * (j - 1)), 53).Value = ""
                        .Cells(23 + i + (61 * (j - 1)), 56) = ""
                        .Cells(23 + i + (61 * (j - 1)), 59).Value = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                        .Cells(23 + i + (61 * (j - 1)), 62) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    End If


                    ' IsDBNull catches database nulls only. A cell holding Nothing passes this
                    ' test, and Len of its CStr result is 0, so neither length branch runs and
                    ' both boxes keep their previous contents.
                    If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value) = False Then
                        ' A two-digit value such as "12" puts 1 in column 65 and 2 in column 68.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value)) = 2 Then                                                '算定加算_1
                            ' These fields take the 61-row offset, so the second pass's rows
                            ' receive them too.
                            .Cells(23 + i + (61 * (j - 1)), 65).Value = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value, 1)
                            .Cells(23 + i + (61 * (j - 1)), 68).Value = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value, 1)
                        End If
                        ' A one-digit value fills only the right box, and column 65 is not
                        ' written.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value)) = 1 Then
                            .Cells(23 + i + (61 * (j - 1)), 68).Value = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value, 1)
                        End If
                    Else
                        ' With no value both boxes are blanked.
                        .Cells(23 + i + (61 * (j - 1)), 65).Value = ""
                        .Cells(23 + i + (61 * (j - 1)), 68).Value = ""
                    End If


                    ' サービス種類 uses the same DBNull guard as 算定加算 before any CStr call, so a
                    ' database null reaches the Else branch rather than a length test.
                    If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value) = False Then            'サービス種類_1
                        ' Lengths of 1, or 7 and more, fall through all five length tests and
                        ' leave columns 71 to 86 as they were.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 6 Then
                            ' Six boxes, right-aligned. A zero in the first digit prints
                            ' as a blank box, so "012340" gives blank, 1, 2, 3, 4, 0.
                            .Cells(23 + i + (61 * (j - 1)), 71).Value = IIf(Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1) = 0, "", Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1))
                            .Cells(23 + i + (61 * (j - 1)), 74).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                            .Cells(23 + i + (61 * (j - 1)), 77).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 3, 1)
                            .Cells(23 + i + (61 * (j - 1)), 80).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 4, 1)
                            .Cells(23 + i + (61 * (j - 1)), 83).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 5, 1)
                            .Cells(23 + i + (61 * (j - 1)), 86).Value = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                        End If
                        ' Five characters fill boxes two to six and blank the first, so "12345"
                        ' gives blank, 1, 2, 3, 4, 5.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 5 Then
                            .Cells(23 + i + (61 * (j - 1)), 71).Value = ""
                            .Cells(23 + i + (61 * (j - 1)), 74).Value = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                            .Cells(23 + i + (61 * (j - 1)), 77).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                            .Cells(23 + i + (61 * (j - 1)), 80).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 3, 1)
                            .Cells(23 + i + (61 * (j - 1)), 83).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 4, 1)
                            .Cells(23 + i + (61 * (j - 1)), 86).Value = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                        End If
                        ' Four characters blank the first two boxes, so "1234" gives blank, blank,
                        ' 1, 2, 3, 4. Unlike the six- and three-character cases, a leading zero is
                        ' printed here, as it is for five characters.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 4 Then
                            .Cells(23 + i + (61 * (j - 1)), 71).Value = ""
                            .Cells(23 + i + (61 * (j - 1)), 74).Value = ""
                            .Cells(23 + i + (61 * (j - 1)), 77).Value = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                            .Cells(23 + i + (61 * (j - 1)), 80).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                            .Cells(23 + i + (61 * (j - 1)), 83).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 3, 1)
                            .Cells(23 + i + (61 * (j - 1)), 86).Value = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 3 Then
                            .Cells(23 + i + (61 * (j - 1)), 71).Value = ""
                            .Cells(23 + i + (61 * (j - 1)), 74).Value = ""
                            .Cells(23 + i + (61 * (j - 1)), 77).Value = ""
                            ' With three characters a leading zero is also shown blank.
                            ' "105" prints 1, 0, 5, and "100" prints 1, 0, 0.
                            .Cells(23 + i + (61 * (j - 1)), 80).Value = IIf(Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1) = 0, "", Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1))
                            .Cells(23 + i + (61 * (j - 1)), 83).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                            .Cells(23 + i + (61 * (j - 1)), 86).Value = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                        End If
                        ' Two characters fill only the last two boxes, so "12" gives four blanks,
                        ' then 1, 2.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 2 Then
                            .Cells(23 + i + (61 * (j - 1)), 71).Value = ""
                            .Cells(23 + i + (61 * (j - 1)), 74).Value = ""
                            .Cells(23 + i + (61 * (j - 1)), 77).Value = ""
                            .Cells(23 + i + (61 * (j - 1)), 80).Value = ""
                            .Cells(23 + i + (61 * (j - 1)), 83).Value = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                            .Cells(23 + i + (61 * (j - 1)), 86).Value = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                        End If
                    Else
                        ' A DBNull サービス種類 blanks all six boxes, which also clears anything the
                        ' template or an earlier write left in them.
                        .Cells(23 + i + (61 * (j - 1)), 71).Value = ""
                        .Cells(23 + i + (61 * (j - 1)), 74).Value = ""
                        .Cells(23 + i + (61 * (j - 1)), 77).Value = ""
                        .Cells(23 + i + (61 * (j - 1)), 80).Value = ""
                        .Cells(23 + i + (61 * (j - 1)), 83).Value = ""
                        .Cells(23 + i + (61 * (j - 1)), 86).Value = ""
                    End If


                    '実日数1
                    If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value) = False Then
                        ' Two boxes. A one-digit count goes in the right box with the left one
                        ' blanked, so 7 gives blank, 7. Any other length leaves both boxes
                        ' unchanged.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 2 Then
                            ' Multiplication binds before addition, so 23 + i + 61 * (j − 1) gives
                            ' the same row as the parenthesised form used above.
                            .Cells(23 + i + 61 * (j - 1), 89).Value = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                            .Cells(23 + i + 61 * (j - 1), 92).Value = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 1 Then
                            .Cells(23 + i + 61 * (j - 1), 89).Value = ""
                            .Cells(23 + i + 61 * (j - 1), 92).Value = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                        End If
                    Else
                        ' A DBNull 実日数 clears both boxes, whatever the template held there.
                        .Cells(23 + i + 61 * (j - 1), 89).Value = ""
                        .Cells(23 + i + 61 * (j - 1), 92).Value = ""
                    End If

                    '計画単位数1
                    If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value) = False Then
                        ' Five boxes, right-aligned, so the ones digit always lands in column 107
                        ' and "850" gives blank, blank, 8, 5, 0. A value longer than five
                        ' characters matches no branch and leaves the boxes unchanged.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 5 Then
                            .Cells(23 + i + 61 * (j - 1), 95).Value = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                            .Cells(23 + i + 61 * (j - 1), 98).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                            .Cells(23 + i + 61 * (j - 1), 101).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                            .Cells(23 + i + 61 * (j - 1), 104).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 4, 1)
                            .Cells(23 + i + 61 * (j - 1), 107).Value = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        End If
                        ' Four digits blank only the first box, so "1234" gives blank, 1, 2, 3, 4.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 4 Then
                            .Cells(23 + i + 61 * (j - 1), 95).Value = ""
                            .Cells(23 + i + 61 * (j - 1), 98).Value = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                            .Cells(23 + i + 61 * (j - 1), 101).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                            .Cells(23 + i + 61 * (j - 1), 104).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                            .Cells(23 + i + 61 * (j - 1), 107).Value = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 3 Then
                            .Cells(23 + i + 61 * (j - 1), 95).Value = ""
                            .Cells(23 + i + 61 * (j - 1), 98).Value = ""
                            .Cells(23 + i + 61 * (j - 1), 101).Value = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                            .Cells(23 + i + 61 * (j - 1), 104).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                            .Cells(23 + i + 61 * (j - 1), 107).Value = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        End If
                        ' Two digits leave three leading blanks, so "85" gives blank, blank,
                        ' blank, 8, 5.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 2 Then
                            .Cells(23 + i + 61 * (j - 1), 95).Value = ""
                            .Cells(23 + i + 61 * (j - 1), 98).Value = ""
                            .Cells(23 + i + 61 * (j - 1), 101).Value = ""
                            .Cells(23 + i + 61 * (j - 1), 104).Value = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                            .Cells(23 + i + 61 * (j - 1), 107).Value = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        End If
                        ' One digit fills only column 107, so "7" gives four blanks, then 7.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 1 Then
                            .Cells(23 + i + 61 * (j - 1), 95).Value = ""
                            .Cells(23 + i + 61 * (j - 1), 98).Value = ""
                            .Cells(23 + i + 61 * (j - 1), 101).Value = ""
                            .Cells(23 + i + 61 * (j - 1), 104).Value = ""
                            ' A single "0" prints as an all-blank field.
                            .Cells(23 + i + 61 * (j - 1), 107).Value =
                                IIf(Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) = 0, "", Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1))
                        End If
                    Else
                        ' A DBNull 計画単位数 blanks all five boxes.
                        .Cells(23 + i + 61 * (j - 1), 95).Value = ""
                        .Cells(23 + i + 61 * (j - 1), 98).Value = ""
                        .Cells(23 + i + 61 * (j - 1), 101).Value = ""
                        .Cells(23 + i + 61 * (j - 1), 104).Value = ""
                        .Cells(23 + i + 61 * (j - 1), 107).Value = ""
                    End If

                    '公費給付対象単位数

                    .Cells(23 + i + 61 * (j - 1), 110).Value = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value)


                Next

            Next


            ' The same grid is written again onto page two. This loop runs after the first one, so
            ' wherever a row written by both coincides, the page-two values are the ones left.
            For i As Integer = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1     ' 行数分、繰り返す
                For j As Integer = 1 To 2   '1回目　保険　2回目　公費

                    ' Page two starts 61 rows below page one, and its second pass again adds
                    ' 61, onto page three. For example, i = 0 writes rows 84 and 145.
                    .Cells(84 + i + (61 * (j - 1)), 6).Value = 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(1).Value         '日付

                    ' Page two's 事業所番号 boxes are written twice for each grid row, first by the
                    ' first loop's second pass and again here. Both writes put the same characters
                    ' in the same cells, so "12345" again gives 1, 2, 3, 4, 5, 5.
                    .Cells(84 + i + (61 * (j - 1)), 35).Value = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)          '事業所番号
                    .Cells(84 + i + (61 * (j - 1)), 38).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 2, 1)
                    .Cells(84 + i + (61 * (j - 1)), 41).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 3, 1)
                    .Cells(84 + i + (61 * (j - 1)), 44).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 4, 1)
                    .Cells(84 + i + (61 * (j - 1)), 47).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 5, 1)
                    .Cells(84 + i + (61 * (j - 1)), 50).Value = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)

                    ' Len here receives the cell value without CStr. For a string value the result
                    ' equals that of the CStr form used in the next two tests, so the same branch
                    ' is chosen as on page one.
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value) = 4 Then                                           '事業所名_1
                        .Cells(84 + i + (61 * (j - 1)), 53).Value = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                        .Cells(84 + i + (61 * (j - 1)), 56).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                        .Cells(84 + i + (61 * (j - 1)), 59).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 3, 1)
                        .Cells(84 + i + (61 * (j - 1)), 62).Value = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 3 Then
                        .Cells(84 + i + (61 * (j - 1)), 53).Value = ""
                        .Cells(84 + i + (61 * (j - 1)), 56).Value = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                        .Cells(84 + i + (61 * (j - 1)), 59).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                        .Cells(84 + i + (61 * (j - 1)), 62).Value = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 2 Then
                        .Cells(84 + i + (61 * (j - 1)), 53).Value = ""
                        .Cells(84 + i + (61 * (j - 1)), 56).Value = ""
                        .Cells(84 + i + (61 * (j - 1)), 59).Value = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                        .Cells(84 + i + (61 * (j - 1)), 62).Value = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    End If

                    ' On pages two and three the 算定加算 and サービス種類 boxes are always blanked for each
                    ' grid row, so only the first page shows them.
                    .Cells(84 + i, 65).Value = ""
                    ' These blanks use 84 + i with no 61 × (j − 1) term, so both passes clear the
                    ' same page-two row, and the second pass leaves page three's boxes alone. Any
                    ' 算定加算 or サービス種類 value that the first loop's second pass put in columns 65 to
                    ' 86 on page two is erased here.
                    .Cells(84 + i, 68).Value = ""
                    .Cells(84 + i, 71).Value = ""
                    .Cells(84 + i, 74).Value = ""
                    .Cells(84 + i, 77).Value = ""
                    .Cells(84 + i, 80).Value = ""
                    .Cells(84 + i, 83).Value = ""
                    .Cells(84 + i, 86).Value = ""

                    '実日数1
                    If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value) = False Then
                        ' Page two's 実日数 boxes follow the same length rules as page one's, so a
                        ' count of 7 gives blank, 7. DBNull clears both boxes, and any other
                        ' length leaves them as they were.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 2 Then
                            .Cells(84 + i + 61 * (j - 1), 89).Value = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                            .Cells(84 + i + 61 * (j - 1), 92).Value = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 1 Then
                            .Cells(84 + i + 61 * (j - 1), 89).Value = ""
                            .Cells(84 + i + 61 * (j - 1), 92).Value = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                        End If
                    Else
                        .Cells(84 + i + 61 * (j - 1), 89).Value = ""
                        .Cells(84 + i + 61 * (j - 1), 92).Value = ""
                    End If

                    '計画単位数1
                    If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value) = False Then
                        ' The same right alignment holds on page two, so 1200 gives blank, 1, 2,
                        ' 0, 0, which matches page one.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 5 Then
                            .Cells(84 + i + 61 * (j - 1), 95).Value = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                            .Cells(84 + i + 61 * (j - 1), 98).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                            .Cells(84 + i + 61 * (j - 1), 101).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                            .Cells(84 + i + 61 * (j - 1), 104).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 4, 1)
                            .Cells(84 + i + 61 * (j - 1), 107).Value = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 4 Then
                            .Cells(84 + i + 61 * (j - 1), 95).Value = ""
                            .Cells(84 + i + 61 * (j - 1), 98).Value = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                            .Cells(84 + i + 61 * (j - 1), 101).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                            .Cells(84 + i + 61 * (j - 1), 104).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                            .Cells(84 + i + 61 * (j - 1), 107).Value = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 3 Then
                            .Cells(84 + i + 61 * (j - 1), 95).Value = ""
                            .Cells(84 + i + 61 * (j - 1), 98).Value = ""
                            .Cells(84 + i + 61 * (j - 1), 101).Value = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                            .Cells(84 + i + 61 * (j - 1), 104).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                            .Cells(84 + i + 61 * (j - 1), 107).Value = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 2 Then
                            .Cells(84 + i + 61 * (j - 1), 95).Value = ""
                            .Cells(84 + i + 61 * (j - 1), 98).Value = ""
                            .Cells(84 + i + 61 * (j - 1), 101).Value = ""
                            .Cells(84 + i + 61 * (j - 1), 104).Value = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                            .Cells(84 + i + 61 * (j - 1), 107).Value = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 1 Then
                            .Cells(84 + i + 61 * (j - 1), 95).Value = ""
                            .Cells(84 + i + 61 * (j - 1), 98).Value = ""
                            .Cells(84 + i + 61 * (j - 1), 101).Value = ""
                            .Cells(84 + i + 61 * (j - 1), 104).Value = ""
                            ' The same zero rule as on page one applies, so a 計画単位数 of 0 prints as
                            ' five empty boxes on every page.
                            .Cells(84 + i + 61 * (j - 1), 107).Value =
                                IIf(Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) = 0, "", Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1))
                        End If
                    Else
                        .Cells(84 + i + 61 * (j - 1), 95).Value = ""
                        .Cells(84 + i + 61 * (j - 1), 98).Value = ""
                        .Cells(84 + i + 61 * (j - 1), 101).Value = ""
                        .Cells(84 + i + 61 * (j - 1), 104).Value = ""
                        .Cells(84 + i + 61 * (j - 1), 107).Value = ""
                    End If

                    '公費給付対象単位数

                    .Cells(84 + i + 61 * (j - 1), 110).Value = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value)

                Next
            Next

            ' Third copy of the grid. It runs last, so it wins over any page-three row the
            ' second pass above also wrote. No page follows it, so it makes one pass only.
            For i As Integer = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1     ' 行数分、繰り返す
                ' With j fixed at 1 the 61 × (j − 1) term is 0, so every row index in this loop is
                ' simply 145 + i.
                For j As Integer = 1 To 1   '1回目　保険　2回目　公費

                    ' Page three starts at row 145, another 61 rows down, so i = 0 writes row 145.
                    .Cells(145 + i + (61 * (j - 1)), 6).Value = 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(1).Value         '日付

                    ' Page three's date, 事業所番号 and 事業所名 cells were already filled by the second
                    ' loop's second pass. This loop writes the same grid values into them again.
                    .Cells(145 + i + (61 * (j - 1)), 35).Value = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)          '事業所番号
                    .Cells(145 + i + (61 * (j - 1)), 38).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 2, 1)
                    .Cells(145 + i + (61 * (j - 1)), 41).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 3, 1)
                    .Cells(145 + i + (61 * (j - 1)), 44).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 4, 1)
                    .Cells(145 + i + (61 * (j - 1)), 47).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 5, 1)
                    .Cells(145 + i + (61 * (j - 1)), 50).Value = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)

                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value) = 4 Then                                           '事業所名_1
                        .Cells(145 + i + (61 * (j - 1)), 53).Value = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                        .Cells(145 + i + (61 * (j - 1)), 56).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                        .Cells(145 + i + (61 * (j - 1)), 59).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 3, 1)
                        .Cells(145 + i + (61 * (j - 1)), 62).Value = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 3 Then
                        .Cells(145 + i + (61 * (j - 1)), 53).Value = ""
                        .Cells(145 + i + (61 * (j - 1)), 56).Value = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                        .Cells(145 + i + (61 * (j - 1)), 59).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                        .Cells(145 + i + (61 * (j - 1)), 62).Value = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 2 Then
                        .Cells(145 + i + (61 * (j - 1)), 53).Value = ""
                        .Cells(145 + i + (61 * (j - 1)), 56).Value = ""
                        .Cells(145 + i + (61 * (j - 1)), 59).Value = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                        .Cells(145 + i + (61 * (j - 1)), 62).Value = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    End If

                    ' As on page two, these blanks take no j term. A grid row's 算定加算 and サービス種類
                    ' boxes on page three therefore end blank, whatever the template held in
                    ' columns 65 to 86.
                    .Cells(145 + i, 65).Value = ""
                    .Cells(145 + i, 68).Value = ""
                    .Cells(145 + i, 71).Value = ""
                    .Cells(145 + i, 74).Value = ""
                    .Cells(145 + i, 77).Value = ""
                    .Cells(145 + i, 80).Value = ""
                    .Cells(145 + i, 83).Value = ""
                    .Cells(145 + i, 86).Value = ""

                    '実日数1
                    If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value) = False Then
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 2 Then
                            .Cells(145 + i + 61 * (j - 1), 89).Value = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                            .Cells(145 + i + 61 * (j - 1), 92).Value = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 1 Then
                            .Cells(145 + i + 61 * (j - 1), 89).Value = ""
                            .Cells(145 + i + 61 * (j - 1), 92).Value = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                        End If
                    Else
                        .Cells(145 + i + 61 * (j - 1), 89).Value = ""
                        .Cells(145 + i + 61 * (j - 1), 92).Value = ""
                    End If

                    '計画単位数1
                    If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value) = False Then
                        ' On page three "12345" fills all five boxes as 1, 2, 3, 4, 5, the widest
                        ' value any branch accepts.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 5 Then
                            .Cells(145 + i + 61 * (j - 1), 95).Value = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                            .Cells(145 + i + 61 * (j - 1), 98).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                            .Cells(145 + i + 61 * (j - 1), 101).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                            .Cells(145 + i + 61 * (j - 1), 104).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 4, 1)
                            .Cells(145 + i + 61 * (j - 1), 107).Value = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 4 Then
                            .Cells(145 + i + 61 * (j - 1), 95).Value = ""
                            .Cells(145 + i + 61 * (j - 1), 98).Value = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                            .Cells(145 + i + 61 * (j - 1), 101).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                            .Cells(145 + i + 61 * (j - 1), 104).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                            .Cells(145 + i + 61 * (j - 1), 107).Value = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 3 Then
                            .Cells(145 + i + 61 * (j - 1), 95).Value = ""
                            .Cells(145 + i + 61 * (j - 1), 98).Value = ""
                            .Cells(145 + i + 61 * (j - 1), 101).Value = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                            .Cells(145 + i + 61 * (j - 1), 104).Value = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                            .Cells(145 + i + 61 * (j - 1), 107).Value = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 2 Then
                            .Cells(145 + i + 61 * (j - 1), 95).Value = ""
                            .Cells(145 + i + 61 * (j - 1), 98).Value = ""
                            .Cells(145 + i + 61 * (j - 1), 101).Value = ""
                            .Cells(145 + i + 61 * (j - 1), 104).Value = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                            .Cells(145 + i + 61 * (j - 1), 107).Value = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 1 Then
                            .Cells(145 + i + 61 * (j - 1), 95).Value = ""
                            .Cells(145 + i + 61 * (j - 1), 98).Value = ""
                            .Cells(145 + i + 61 * (j - 1), 101).Value = ""
                            .Cells(145 + i + 61 * (j - 1), 104).Value = ""
                            .Cells(145 + i + 61 * (j - 1), 107).Value =
                                IIf(Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) = 0, "", Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1))
                        End If
                    Else
                        .Cells(145 + i + 61 * (j - 1), 95).Value = ""
                        .Cells(145 + i + 61 * (j - 1), 98).Value = ""
                        .Cells(145 + i + 61 * (j - 1), 101).Value = ""
                        .Cells(145 + i + 61 * (j - 1), 104).Value = ""
                        .Cells(145 + i + 61 * (j - 1), 107).Value = ""
                    End If

                    '公費給付対象単位数

                    .Cells(145 + i + 61 * (j - 1), 110).Value = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value)

                Next
            Next


            '枚数

            .Cells(61, 115).Value = 3
            ' The page-count cells sit 38 rows below each block start. Column 115 holds the total
            ' of 3 and column 130 holds this page's number.
            .Cells(61, 130).Value = 1

            ' Page two's count cells lie 61 rows below page one's, which matches the block
            ' spacing: 61 + 61 = 122, and 122 + 61 = 183 for page three. Column 115 is DK and
            ' column 130 is DZ. The total stays 3 whatever RowCount is.
            .Cells(122, 115).Value = 3
            .Cells(122, 130).Value = 2

            .Cells(183, 115).Value = 3           '3枚目は合計とする
            .Cells(183, 130).Value = 3


        End With

        ' Excelの終了
        'アラートを非表示にする
        '「ファイルを上書きしますか？」というメッセージの表示を消す
        MyApp.DisplayAlerts = False
        'ExcelVer.12以上は「xlsx」として保存
        If MyApp.Version >= 12 Then
            ' The book is saved only when Excel reports version 12 or later. Otherwise it is neither
            ' saved nor closed before Quit. The saved name is the one the book was opened under, and
            ' Close(True) saves to it again.
            Dim FilePath As String =
            System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) &
             "\施設サービス介護給付費明細書（様式第九複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            'ブックを保存する
            MyApp.ActiveWorkbook.SaveAs(FilePath)
            '現在の状態を「標準」にする（処理が終わっても砂時計に見える場合の対処）
            提供サービス_実績フォロー.Cursor = Cursors.Default
            'ブックを閉じる
            MyApp.ActiveWorkbook.Close(True)
        End If
        'アラートを再表示する
        MyApp.DisplayAlerts = True

        'MRComObjectの解放（必須）
        MRComObject(MySheet, False)
        ' Objects are released child before parent: sheet, sheets, book, then books.
        MRComObject(MySheets, False)
        MRComObject(MyBook, False)
        MRComObject(MyBooks, False)

        'Excel本体終了
        MyApp.Quit()
        ' The application is released last, after Quit, once every object obtained from it has
        ' been released.
        MRComObject(MyApp, False)
    End Sub

End Module
