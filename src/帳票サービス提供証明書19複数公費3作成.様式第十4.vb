' Fills the first worksheet of an existing per-client Excel workbook with the rows of the form's
' DataGridView2 and with month totals read from the 様式第十 table, then, on Excel 12 or later, saves
' it back under the same name. The method first queries the table by month and number through OLE
' DB and closes the connection, then opens the workbook in a new hidden Excel instance. Three
' nested passes write each grid row, mostly one character per cell, onto three page blocks 58 rows
' apart, and later passes overwrite parts of what earlier ones wrote, so their order matters. The
' totals from the first result row, the page count and the page numbers follow, and the Finally
' block releases the Excel objects and quits the instance.
Imports Microsoft.Office.Interop

Partial Module 帳票サービス提供証明書19複数公費3作成

    '---------------------------------
    '　【様式第十4】
    '---------------------------------
    Public Sub 様式第十4()

        '---------------------------------
        '入力ファイルオープン
        '---------------------------------
        Dim con As System.Data.OleDb.OleDbConnection
        ' The adapter owns the SELECT command built from SQL1 and con; its Fill copies the result
        ' into dt1, which stays usable after the connection is closed below.
        Dim ad1 As System.Data.OleDb.OleDbDataAdapter
        Dim dt1 As System.Data.DataTable
        ' The Jet 4.0 OLE DB provider exists only for 32-bit processes, so this connection opens
        ' only when the program runs as 32-bit. The database path is fixed.
        con = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & _
                  "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' Open runs before the Try block and before any Excel object exists, so a missing database
        ' file or provider throws here without starting Excel and leaves nothing for the Finally
        ' block to release.
        con.Open()

        ' SQL1 selects every column, but only サービス単位数合計 and 公費対象単位数合計 from the first row are read
        ' below; the grid, not this query, supplies the per-line values written to the sheet.
        Dim SQL1 As String
        ' OLE DB binds ? markers by position, not by name. The two AddWithValue calls below must
        ' stay in the same order as the markers.
        SQL1 = "SELECT * FROM 様式第十 WHERE 実施年月=? AND 整理番号 =?"

        ' Parameters are added to the adapter's SelectCommand, which is the command Fill later
        ' executes; the names given to AddWithValue are only labels for the ? markers.
        ad1 = New System.Data.OleDb.OleDbDataAdapter(SQL1, con)
        ' AddWithValue takes its type from the value, so the month goes in as the combo box's
        ' text, a String, with no conversion on this side.
        ad1.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val reads leading digits only, so text that doesn't start with a digit becomes 0.
        ad1.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))

        ' A fresh table is made on each call, so no rows from an earlier run can reach the totals
        ' written later.
        dt1 = New System.Data.DataTable
        ' Later steps read only the first returned row, for the month totals, so the totals step
        ' needs at least one row.
        ad1.Fill(dt1)
        ' After this close, the rest of the method reads only dt1 and the form's controls, so no
        ' database connection is held while Excel runs.
        con.Close()
        '---------------------------------

        Const 行position As Integer = 58

        ' This starts a new Excel instance, so the workbook opened below is its only one.
        Dim ExcelApp As New Excel.Application
        ' Each Excel object is kept in its own variable so the Finally block can hand it to
        ' MRComObject separately; the Cells ranges used in the With block are not stored in
        ' variables.
        Dim ExcelBooks As Excel.Workbooks
        Dim ExcelBook As Excel.Workbook
        Dim ExcelSheets As Excel.Sheets
        Dim ExcelSheet1 As Excel.Worksheet
        ' The Try starts after ExcelApp exists, so the Finally block quits this instance whether
        ' opening the book, writing a cell or saving throws.
        Try

        ' The name is built from the 氏名 and cbo実施年月 text exactly as typed, so together they must
        ' form a valid file name and match the workbook already in Documents.
        Dim path As String
        ' Opens an existing workbook in Documents, named from the client name and the month.
        ' The file must already exist there or Open fails.
        path = (Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書19複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")

        ExcelBooks = ExcelApp.Workbooks
        ' Open also makes this book the active workbook of the new instance, which the save step
        ' relies on when it calls ActiveWorkbook instead of ExcelBook.
        ExcelBook = ExcelBooks.Open(path)
        ExcelSheets = ExcelBook.Worksheets
        ' Item(1) picks the first sheet by position, not by name, and every cell write in the With
        ' block goes to this one sheet.
        ExcelSheet1 = ExcelSheets.Item(1)

        ' The instance stays hidden, so the cell writes happen without a visible Excel window.
        ExcelApp.Visible = False

        ExcelApp.Visible = False

        ' Inside this block .Cells(row, column) uses 1-based numbers on the first sheet, and
        ' assigning a value replaces whatever the template cell held, including with an empty
        ' string.
        With ExcelSheet1
            '---------------------------------
            'マルチページ作成
            '---------------------------------

            For j As Integer = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1

                ' 行position is the page height in rows. Page k starts 58*(k-1) rows below page
                ' one, so row 23 + j reappears as 81 + j and 139 + j. Each grid row is written to
                ' the same place on all three pages.
                For k As Integer = 1 To 3

                    ' The sheet row is 23 + j + 58 × (k − 1), so grid row 0 lands on row 23 of
                    ' page one, and grid row 2 on page three lands on 23 + 2 + 116 = 141. Column 6
                    ' takes grid cell 1 whole, without splitting it into characters.
                    .Cells(23 + j + (行position) * (k - 1), 6) = 提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(1).Value
                    ' Expects a six-character value, one character per cell from column 35 to
                    ' column 50, three columns apart.
                    .Cells(23 + j + (行position) * (k - 1), 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(2).Value, 1)
                    ' With fewer than six characters, Mid past the end returns an empty string
                    ' while Right still returns the last character, so "1234" writes 1, 2, 3, 4,
                    ' blank, 4 across columns 35 to 50.
                    .Cells(23 + j + (行position) * (k - 1), 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(2).Value, 2, 1)
                    .Cells(23 + j + (行position) * (k - 1), 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(2).Value, 3, 1)
                    .Cells(23 + j + (行position) * (k - 1), 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(2).Value, 4, 1)
                    .Cells(23 + j + (行position) * (k - 1), 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(2).Value, 5, 1)
                    .Cells(23 + j + (行position) * (k - 1), 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(2).Value, 1)

                    ' Right-aligns a value of 2 to 4 characters in columns 53–62, leaving the
                    ' leading cells blank. For example, "123" gives blank, 1, 2, 3. Any other
                    ' length writes nothing to these cells.
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(3).Value) = 4 Then
                        ' The three length tests on cell 3 compare the same value, so at most one
                        ' matches; they are separate Ifs rather than an ElseIf chain, tried in the
                        ' order 4, 3, 2.
                        .Cells(23 + j + (行position) * (k - 1), 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(3).Value, 1)
                        .Cells(23 + j + (行position) * (k - 1), 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(3).Value, 2, 1)
                        .Cells(23 + j + (行position) * (k - 1), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(3).Value, 3, 1)
                        .Cells(23 + j + (行position) * (k - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(3).Value, 1)
                    End If
                    ' Writing "" to column 53 clears any character the template or an earlier
                    ' write left there, so a shorter value does not sit beside a stale leading
                    ' digit.
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(3).Value) = 3 Then
                        .Cells(23 + j + (行position) * (k - 1), 53) = ""
                        .Cells(23 + j + (行position) * (k - 1), 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(3).Value, 1)
                        .Cells(23 + j + (行position) * (k - 1), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(3).Value, 2, 1)
                        .Cells(23 + j + (行position) * (k - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(3).Value, 1)
                    End If
                    ' For "12", columns 53 and 56 are cleared and columns 59 and 62 get 1 and 2.
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(3).Value) = 2 Then
                        .Cells(23 + j + (行position) * (k - 1), 53) = ""
                        .Cells(23 + j + (行position) * (k - 1), 56) = ""
                        .Cells(23 + j + (行position) * (k - 1), 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(3).Value, 1)
                        .Cells(23 + j + (行position) * (k - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(3).Value, 1)
                    End If

                    ' Columns 65–86 take the page offset, like the rest of the line. The later
                    ' passes blank these same columns on pages two and three.
                    If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(4).Value) = False Then

                        ' Holds up to two characters, right-aligned in columns 65 and 68.
                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(4).Value) = 2 Then
                            ' For "12" this writes 1 and 2. For "7" only column 68 gets 7 and
                            ' column 65 keeps whatever it held, unlike the cell 6 field further
                            ' on, which clears its left cell.
                            .Cells(23 + j + (行position) * (k - 1), 65) = Left(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(4).Value, 1)
                            .Cells(23 + j + (行position) * (k - 1), 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(4).Value, 1)
                        End If
                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(4).Value) = 1 Then
                            .Cells(23 + j + (行position) * (k - 1), 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(4).Value, 1)
                        End If
                    Else
                        ' Only DBNull reaches this Else; an empty string takes the length branches
                        ' above and, matching neither, writes nothing to columns 65 and 68.
                        .Cells(23 + j + (行position) * (k - 1), 65) = ""
                        .Cells(23 + j + (行position) * (k - 1), 68) = ""
                    End If

                    ' Cell 5 follows the same split: DBNull blanks all six cells, otherwise the
                    ' length decides how many leading cells are cleared before the characters are
                    ' placed.
                    If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(5).Value) = False Then

                        ' Holds 2 to 6 characters, right-aligned in columns 71–86. For example,
                        ' "1234" gives blank, blank, 1, 2, 3, 4.
                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(5).Value) = 6 Then
                            ' Comparing the character with 0 converts it to a number, so the value
                            ' must be digits only. IIf evaluates both arms before choosing.
                            .Cells(23 + j + (行position) * (k - 1), 71) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(5).Value, 1))
                            ' Columns 74 to 86 take characters 2 to 6 as they are, so only the
                            ' leading character is tested for zero; "012345" gives blank, 1, 2, 3,
                            ' 4, 5 and "100000" keeps all its zeros.
                            .Cells(23 + j + (行position) * (k - 1), 74) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(5).Value, 2, 1)
                            .Cells(23 + j + (行position) * (k - 1), 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(5).Value, 3, 1)
                            .Cells(23 + j + (行position) * (k - 1), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(5).Value, 4, 1)
                            .Cells(23 + j + (行position) * (k - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(5).Value, 5, 1)
                            .Cells(23 + j + (行position) * (k - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(5).Value, 1)
                        End If

                        ' The five-character case has no zero test, so "01234" writes blank in
                        ' column 71 and then 0, 1, 2, 3, 4, while six- and three-character values
                        ' blank a leading 0.
                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(5).Value) = 5 Then
                            .Cells(23 + j + (行position) * (k - 1), 71) = ""
                            .Cells(23 + j + (行position) * (k - 1), 74) = Left(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(5).Value, 1)
                            .Cells(23 + j + (行position) * (k - 1), 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(5).Value, 2, 1)
                            .Cells(23 + j + (行position) * (k - 1), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(5).Value, 3, 1)
                            .Cells(23 + j + (行position) * (k - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(5).Value, 4, 1)
                            .Cells(23 + j + (行position) * (k - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(5).Value, 1)
                        End If

                        ' For "1234", columns 71 and 74 are cleared and 1, 2, 3, 4 go to columns
                        ' 77 to 86.
                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(5).Value) = 4 Then
                            .Cells(23 + j + (行position) * (k - 1), 71) = ""
                            .Cells(23 + j + (行position) * (k - 1), 74) = ""
                            .Cells(23 + j + (行position) * (k - 1), 77) = Left(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(5).Value, 1)
                            .Cells(23 + j + (行position) * (k - 1), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(5).Value, 2, 1)
                            .Cells(23 + j + (行position) * (k - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(5).Value, 3, 1)
                            .Cells(23 + j + (行position) * (k - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(5).Value, 1)
                        End If

                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(5).Value) = 3 Then
                            .Cells(23 + j + (行position) * (k - 1), 71) = ""
                            .Cells(23 + j + (行position) * (k - 1), 74) = ""
                            .Cells(23 + j + (行position) * (k - 1), 77) = ""
                            ' The zero test compares the first character with 0, so "045" writes
                            ' blank, 4, 5 in columns 80 to 86 after columns 71 to 77 are cleared.
                            .Cells(23 + j + (行position) * (k - 1), 80) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(5).Value, 1))
                            .Cells(23 + j + (行position) * (k - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(5).Value, 2, 1)
                            .Cells(23 + j + (行position) * (k - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(5).Value, 1)
                        End If

                        ' A two-character value is written as it is, with no zero test, so "07"
                        ' shows 0 in column 83 and 7 in column 86.
                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(5).Value) = 2 Then
                            .Cells(23 + j + (行position) * (k - 1), 71) = ""
                            .Cells(23 + j + (行position) * (k - 1), 74) = ""
                            .Cells(23 + j + (行position) * (k - 1), 77) = ""
                            .Cells(23 + j + (行position) * (k - 1), 80) = ""
                            .Cells(23 + j + (行position) * (k - 1), 83) = Left(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(5).Value, 1)
                            .Cells(23 + j + (行position) * (k - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(5).Value, 1)
                        End If

                    Else
                        ' DBNull clears all six cells, so no digits from the template or an
                        ' earlier write remain in this field.
                        .Cells(23 + j + (行position) * (k - 1), 71) = ""
                        .Cells(23 + j + (行position) * (k - 1), 74) = ""
                        .Cells(23 + j + (行position) * (k - 1), 77) = ""
                        .Cells(23 + j + (行position) * (k - 1), 80) = ""
                        .Cells(23 + j + (行position) * (k - 1), 83) = ""
                        .Cells(23 + j + (行position) * (k - 1), 86) = ""
                    End If

                    ' Cell 6 mirrors the cell 4 field in columns 89 and 92, but here a
                    ' one-character value also clears column 89, so "7" gives blank, 7.
                    If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(6).Value) = False Then

                        ' Holds up to two characters, right-aligned in columns 89 and 92.
                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(6).Value) = 2 Then
                            .Cells(23 + j + (行position) * (k - 1), 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(6).Value, 1)
                            .Cells(23 + j + (行position) * (k - 1), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(6).Value, 1)
                        End If

                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(6).Value) = 1 Then
                            .Cells(23 + j + (行position) * (k - 1), 89) = ""
                            .Cells(23 + j + (行position) * (k - 1), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(6).Value, 1)
                        End If

                    Else
                        ' DBNull clears both cells of this field.
                        .Cells(23 + j + (行position) * (k - 1), 89) = ""
                        .Cells(23 + j + (行position) * (k - 1), 92) = ""
                    End If


                    ' Cell 7 is spread over five cells; DBNull clears them all, while an empty
                    ' value or one of six or more characters matches no branch and writes nothing.
                    If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value) = False Then

                        ' Holds 1 to 5 characters, right-aligned in columns 95–107. For example,
                        ' "345" gives blank, blank, 3, 4, 5.
                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value) = 5 Then
                            ' A five-character value fills every cell with no zero test, so
                            ' "01234" shows a leading 0 in column 95.
                            .Cells(23 + j + (行position) * (k - 1), 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 1)
                            .Cells(23 + j + (行position) * (k - 1), 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 2, 1)
                            .Cells(23 + j + (行position) * (k - 1), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 3, 1)
                            .Cells(23 + j + (行position) * (k - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 4, 1)
                            .Cells(23 + j + (行position) * (k - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 1)
                        End If

                        ' For "1234", column 95 is cleared and 1, 2, 3, 4 go to columns 98 to 107.
                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value) = 4 Then
                            .Cells(23 + j + (行position) * (k - 1), 95) = ""
                            .Cells(23 + j + (行position) * (k - 1), 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 1)
                            .Cells(23 + j + (行position) * (k - 1), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 2, 1)
                            .Cells(23 + j + (行position) * (k - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 3, 1)
                            .Cells(23 + j + (行position) * (k - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 1)
                        End If

                        ' For "345", columns 95 and 98 are cleared and 3, 4, 5 go to columns 101,
                        ' 104 and 107.
                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value) = 3 Then
                            .Cells(23 + j + (行position) * (k - 1), 95) = ""
                            .Cells(23 + j + (行position) * (k - 1), 98) = ""
                            .Cells(23 + j + (行position) * (k - 1), 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 1)
                            .Cells(23 + j + (行position) * (k - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 2, 1)
                            .Cells(23 + j + (行position) * (k - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 1)
                        End If

                        ' For "12", columns 95 to 101 are cleared and 1 and 2 go to columns 104
                        ' and 107.
                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value) = 2 Then
                            .Cells(23 + j + (行position) * (k - 1), 95) = ""
                            .Cells(23 + j + (行position) * (k - 1), 98) = ""
                            .Cells(23 + j + (行position) * (k - 1), 101) = ""
                            .Cells(23 + j + (行position) * (k - 1), 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 1)
                            .Cells(23 + j + (行position) * (k - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 1)
                        End If

                        ' Column 107 is the only cell of the five that can hold a digit in this
                        ' case; for "7", columns 95 to 104 are cleared and 7 goes to column 107.
                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value) = 1 Then
                            .Cells(23 + j + (行position) * (k - 1), 95) = ""
                            .Cells(23 + j + (行position) * (k - 1), 98) = ""
                            .Cells(23 + j + (行position) * (k - 1), 101) = ""
                            .Cells(23 + j + (行position) * (k - 1), 104) = ""
                            ' A single "0" leaves the whole field blank instead of showing 0.
                            .Cells(23 + j + (行position) * (k - 1), 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 1))
                        End If

                    Else
                        ' DBNull clears all five cells of the field.
                        .Cells(23 + j + (行position) * (k - 1), 95) = ""
                        .Cells(23 + j + (行position) * (k - 1), 98) = ""
                        .Cells(23 + j + (行position) * (k - 1), 101) = ""
                        .Cells(23 + j + (行position) * (k - 1), 104) = ""
                        .Cells(23 + j + (行position) * (k - 1), 107) = ""
                    End If

                    ' Column 110 takes the grid value as it is, or a blank for DBNull.
                    .Cells(23 + j + (行position) * (k - 1), 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(10).Value)

                Next
            Next

            ' The second pass starts at row 81, the first row of page two. Where it reaches rows
            ' the first pass already wrote, it writes the same grid values, so the overlap changes
            ' nothing.
            For j As Integer = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1

                ' This pass uses base row 81, so for j = 0 the three k values reach rows 81, 139
                ' and 197; the first pass already wrote rows 81 and 139 from the same grid row.
                For k As Integer = 1 To 3

                    ' Columns 6 to 62 and 89 to 110 follow the same rules as in the first pass;
                    ' only the base row differs, so a change to one field's layout has to be made
                    ' in all three passes.
                    .Cells(81 + j + (行position) * (k - 1), 6) = 提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(1).Value
                    .Cells(81 + j + (行position) * (k - 1), 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(2).Value, 1)
                    .Cells(81 + j + (行position) * (k - 1), 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(2).Value, 2, 1)
                    .Cells(81 + j + (行position) * (k - 1), 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(2).Value, 3, 1)
                    .Cells(81 + j + (行position) * (k - 1), 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(2).Value, 4, 1)
                    .Cells(81 + j + (行position) * (k - 1), 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(2).Value, 5, 1)
                    .Cells(81 + j + (行position) * (k - 1), 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(2).Value, 1)

                    ' Cell 3 keeps the first-pass order of length tests and cleared cells, so
                    ' "123" again writes blank, 1, 2, 3 in columns 53 to 62.
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(3).Value) = 4 Then
                        .Cells(81 + j + (行position) * (k - 1), 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(3).Value, 1)
                        .Cells(81 + j + (行position) * (k - 1), 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(3).Value, 2, 1)
                        .Cells(81 + j + (行position) * (k - 1), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(3).Value, 3, 1)
                        .Cells(81 + j + (行position) * (k - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(3).Value, 1)
                    End If
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(3).Value) = 3 Then
                        .Cells(81 + j + (行position) * (k - 1), 53) = ""
                        .Cells(81 + j + (行position) * (k - 1), 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(3).Value, 1)
                        .Cells(81 + j + (行position) * (k - 1), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(3).Value, 2, 1)
                        .Cells(81 + j + (行position) * (k - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(3).Value, 1)
                    End If
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(3).Value) = 2 Then
                        .Cells(81 + j + (行position) * (k - 1), 53) = ""
                        .Cells(81 + j + (行position) * (k - 1), 56) = ""
                        .Cells(81 + j + (行position) * (k - 1), 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(3).Value, 1)
                        .Cells(81 + j + (行position) * (k - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(3).Value, 1)
                    End If

                    ' Page two's copy of columns 65–86 is always blanked and never takes grid
                    ' values.
                    .Cells(81 + j, 65) = ""
                    ' These blanks use 81 + j with no page offset, so each k clears the same
                    ' page-two row. Because this pass runs after the first, they replace the cell
                    ' 4 and cell 5 values the first pass wrote to that row with k = 2; for grid
                    ' row 0 that is row 81.
                    .Cells(81 + j, 68) = ""
                    .Cells(81 + j, 71) = ""
                    .Cells(81 + j, 74) = ""
                    .Cells(81 + j, 77) = ""
                    .Cells(81 + j, 80) = ""
                    .Cells(81 + j, 83) = ""
                    .Cells(81 + j, 86) = ""

                    ' Cells 6 and 7 keep their first-pass rules here, so page two shows the same
                    ' values in columns 89 to 107 as page one.
                    If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(6).Value) = False Then

                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(6).Value) = 2 Then
                            .Cells(81 + j + (行position) * (k - 1), 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(6).Value, 1)
                            .Cells(81 + j + (行position) * (k - 1), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(6).Value, 1)
                        End If

                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(6).Value) = 1 Then
                            .Cells(81 + j + (行position) * (k - 1), 89) = ""
                            .Cells(81 + j + (行position) * (k - 1), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(6).Value, 1)
                        End If

                    Else
                        .Cells(81 + j + (行position) * (k - 1), 89) = ""
                        .Cells(81 + j + (行position) * (k - 1), 92) = ""
                    End If

                    If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value) = False Then

                        ' A five-character value writes all five cells with no zero test, exactly
                        ' as on page one.
                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value) = 5 Then
                            .Cells(81 + j + (行position) * (k - 1), 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 1)
                            .Cells(81 + j + (行position) * (k - 1), 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 2, 1)
                            .Cells(81 + j + (行position) * (k - 1), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 3, 1)
                            .Cells(81 + j + (行position) * (k - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 4, 1)
                            .Cells(81 + j + (行position) * (k - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 1)
                        End If

                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value) = 4 Then
                            .Cells(81 + j + (行position) * (k - 1), 95) = ""
                            .Cells(81 + j + (行position) * (k - 1), 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 1)
                            .Cells(81 + j + (行position) * (k - 1), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 2, 1)
                            .Cells(81 + j + (行position) * (k - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 3, 1)
                            .Cells(81 + j + (行position) * (k - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 1)
                        End If

                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value) = 3 Then
                            .Cells(81 + j + (行position) * (k - 1), 95) = ""
                            .Cells(81 + j + (行position) * (k - 1), 98) = ""
                            .Cells(81 + j + (行position) * (k - 1), 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 1)
                            .Cells(81 + j + (行position) * (k - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 2, 1)
                            .Cells(81 + j + (行position) * (k - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 1)
                        End If

                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value) = 2 Then
                            .Cells(81 + j + (行position) * (k - 1), 95) = ""
                            .Cells(81 + j + (行position) * (k - 1), 98) = ""
                            .Cells(81 + j + (行position) * (k - 1), 101) = ""
                            .Cells(81 + j + (行position) * (k - 1), 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 1)
                            .Cells(81 + j + (行position) * (k - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 1)
                        End If

                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value) = 1 Then
                            .Cells(81 + j + (行position) * (k - 1), 95) = ""
                            .Cells(81 + j + (行position) * (k - 1), 98) = ""
                            .Cells(81 + j + (行position) * (k - 1), 101) = ""
                            .Cells(81 + j + (行position) * (k - 1), 104) = ""
                            ' The single-character zero test matches the first pass, so a lone 0
                            ' is blanked on this page just as on page one.
                            .Cells(81 + j + (行position) * (k - 1), 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 1))
                        End If

                    Else
                        .Cells(81 + j + (行position) * (k - 1), 95) = ""
                        .Cells(81 + j + (行position) * (k - 1), 98) = ""
                        .Cells(81 + j + (行position) * (k - 1), 101) = ""
                        .Cells(81 + j + (行position) * (k - 1), 104) = ""
                        .Cells(81 + j + (行position) * (k - 1), 107) = ""
                    End If

                    ' Column 110 gets grid cell 10 or a blank, as on page one.
                    .Cells(81 + j + (行position) * (k - 1), 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(10).Value)

                Next
            Next

            ' The third pass starts at row 139, the first row of page three, and mirrors the
            ' second pass.
            For j As Integer = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1

                ' This pass uses base row 139, so for j = 0 the k values reach rows 139, 197 and
                ' 255.
                For k As Integer = 1 To 3

                    ' Row 139 + j was already written by the first pass with k = 3 and by the
                    ' second with k = 2; this pass writes the same grid values to it again in
                    ' these columns.
                    .Cells(139 + j + (行position) * (k - 1), 6) = 提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(1).Value
                    .Cells(139 + j + (行position) * (k - 1), 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(2).Value, 1)
                    .Cells(139 + j + (行position) * (k - 1), 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(2).Value, 2, 1)
                    .Cells(139 + j + (行position) * (k - 1), 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(2).Value, 3, 1)
                    .Cells(139 + j + (行position) * (k - 1), 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(2).Value, 4, 1)
                    .Cells(139 + j + (行position) * (k - 1), 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(2).Value, 5, 1)
                    .Cells(139 + j + (行position) * (k - 1), 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(2).Value, 1)

                    ' Page three repeats the cell 3 layout: a value of 2 to 4 characters is
                    ' right-aligned in columns 53 to 62, and any other length leaves them
                    ' untouched.
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(3).Value) = 4 Then
                        .Cells(139 + j + (行position) * (k - 1), 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(3).Value, 1)
                        .Cells(139 + j + (行position) * (k - 1), 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(3).Value, 2, 1)
                        .Cells(139 + j + (行position) * (k - 1), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(3).Value, 3, 1)
                        .Cells(139 + j + (行position) * (k - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(3).Value, 1)
                    End If
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(3).Value) = 3 Then
                        .Cells(139 + j + (行position) * (k - 1), 53) = ""
                        .Cells(139 + j + (行position) * (k - 1), 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(3).Value, 1)
                        .Cells(139 + j + (行position) * (k - 1), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(3).Value, 2, 1)
                        .Cells(139 + j + (行position) * (k - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(3).Value, 1)
                    End If
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(3).Value) = 2 Then
                        .Cells(139 + j + (行position) * (k - 1), 53) = ""
                        .Cells(139 + j + (行position) * (k - 1), 56) = ""
                        .Cells(139 + j + (行position) * (k - 1), 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(3).Value, 1)
                        .Cells(139 + j + (行position) * (k - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(3).Value, 1)
                    End If

                    ' Page three's copy of columns 65–86 is always blanked, as on page two.
                    .Cells(139 + j, 65) = ""
                    ' Because this pass runs last, these blanks replace the cell 4 and cell 5
                    ' values the first pass wrote to row 139 + j; moving this pass before the
                    ' first would bring those values back on page three.
                    .Cells(139 + j, 68) = ""
                    .Cells(139 + j, 71) = ""
                    .Cells(139 + j, 74) = ""
                    .Cells(139 + j, 77) = ""
                    .Cells(139 + j, 80) = ""
                    .Cells(139 + j, 83) = ""
                    .Cells(139 + j, 86) = ""

                    If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(6).Value) = False Then

                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(6).Value) = 2 Then
                            .Cells(139 + j + (行position) * (k - 1), 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(6).Value, 1)
                            .Cells(139 + j + (行position) * (k - 1), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(6).Value, 1)
                        End If

                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(6).Value) = 1 Then
                            .Cells(139 + j + (行position) * (k - 1), 89) = ""
                            .Cells(139 + j + (行position) * (k - 1), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(6).Value, 1)
                        End If

                    Else
                        .Cells(139 + j + (行position) * (k - 1), 89) = ""
                        .Cells(139 + j + (行position) * (k - 1), 92) = ""
                    End If

                    If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value) = False Then

                        ' Columns 95 to 107 on page three follow the same five-cell rules, so
                        ' "345" again gives blank, blank, 3, 4, 5.
                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value) = 5 Then
                            .Cells(139 + j + (行position) * (k - 1), 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 1)
                            .Cells(139 + j + (行position) * (k - 1), 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 2, 1)
                            .Cells(139 + j + (行position) * (k - 1), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 3, 1)
                            .Cells(139 + j + (行position) * (k - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 4, 1)
                            .Cells(139 + j + (行position) * (k - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 1)
                        End If

                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value) = 4 Then
                            .Cells(139 + j + (行position) * (k - 1), 95) = ""
                            .Cells(139 + j + (行position) * (k - 1), 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 1)
                            .Cells(139 + j + (行position) * (k - 1), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 2, 1)
                            .Cells(139 + j + (行position) * (k - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 3, 1)
                            .Cells(139 + j + (行position) * (k - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 1)
                        End If

                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value) = 3 Then
                            .Cells(139 + j + (行position) * (k - 1), 95) = ""
                            .Cells(139 + j + (行position) * (k - 1), 98) = ""
                            .Cells(139 + j + (行position) * (k - 1), 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 1)
                            .Cells(139 + j + (行position) * (k - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 2, 1)
                            .Cells(139 + j + (行position) * (k - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 1)
                        End If

                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value) = 2 Then
                            .Cells(139 + j + (行position) * (k - 1), 95) = ""
                            .Cells(139 + j + (行position) * (k - 1), 98) = ""
                            .Cells(139 + j + (行position) * (k - 1), 101) = ""
                            .Cells(139 + j + (行position) * (k - 1), 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 1)
                            .Cells(139 + j + (行position) * (k - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 1)
                        End If

                        If Len(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value) = 1 Then
                            .Cells(139 + j + (行position) * (k - 1), 95) = ""
                            .Cells(139 + j + (行position) * (k - 1), 98) = ""
                            .Cells(139 + j + (行position) * (k - 1), 101) = ""
                            .Cells(139 + j + (行position) * (k - 1), 104) = ""
                            .Cells(139 + j + (行position) * (k - 1), 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value, 1))
                        End If

                    Else
                        .Cells(139 + j + (行position) * (k - 1), 95) = ""
                        .Cells(139 + j + (行position) * (k - 1), 98) = ""
                        .Cells(139 + j + (行position) * (k - 1), 101) = ""
                        .Cells(139 + j + (行position) * (k - 1), 104) = ""
                        .Cells(139 + j + (行position) * (k - 1), 107) = ""
                    End If

                    ' Column 110 on page three gets grid cell 10 or a blank, like the other pages.
                    .Cells(139 + j + (行position) * (k - 1), 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(10).Value)

                Next
            Next

            '------------------
            '単位数
            '------------------
            .Cells(31 + 行position * (1 - 1), 71) = IIf(Len(dt1(0)("サービス単位数合計").ToString) = 6, Left(dt1(0)("サービス単位数合計").ToString, 1), "")
            ' Month totals go on page one only, on row 31. サービス単位数合計 is right-aligned across six
            ' cells, columns 71 to 86. For example, 1234 gives blank, blank, 1, 2, 3, 4. The ones
            ' digit is always written, so a zero total shows 0.
            .Cells(31 + 行position * (1 - 1), 74) = IIf(Len(dt1(0)("サービス単位数合計").ToString) = 6, Mid(dt1(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(dt1(0)("サービス単位数合計").ToString) = 5, Left(dt1(0)("サービス単位数合計").ToString, 1), ""))
            ' Each nested IIf tries the lengths from longest to shortest, and column 77 ends up
            ' with the fourth digit from the right; for 1234 that is 1, and for 123 every test
            ' fails and the cell is blank.
            .Cells(31 + 行position * (1 - 1), 77) = IIf(Len(dt1(0)("サービス単位数合計").ToString) = 6, Mid(dt1(0)("サービス単位数合計").ToString, 3, 1), IIf(Len(dt1(0)("サービス単位数合計").ToString) = 5, Mid(dt1(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(dt1(0)("サービス単位数合計").ToString) = 4, Left(dt1(0)("サービス単位数合計").ToString, 1), "")))
            ' Column 80 holds the third digit from the right, the hundreds; 1234 gives 2 and 12
            ' gives a blank.
            .Cells(31 + 行position * (1 - 1), 80) = IIf(Len(dt1(0)("サービス単位数合計").ToString) = 6, Mid(dt1(0)("サービス単位数合計").ToString, 4, 1), IIf(Len(dt1(0)("サービス単位数合計").ToString) = 5, Mid(dt1(0)("サービス単位数合計").ToString, 3, 1), IIf(Len(dt1(0)("サービス単位数合計").ToString) = 4, Mid(dt1(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(dt1(0)("サービス単位数合計").ToString) = 3, Left(dt1(0)("サービス単位数合計").ToString, 1), ""))))
            ' Column 83 holds the tens digit; for a one-digit total every length test fails and
            ' the cell is blank.
            .Cells(31 + 行position * (1 - 1), 83) = IIf(Len(dt1(0)("サービス単位数合計").ToString) = 6, Mid(dt1(0)("サービス単位数合計").ToString, 5, 1), IIf(Len(dt1(0)("サービス単位数合計").ToString) = 5, Mid(dt1(0)("サービス単位数合計").ToString, 4, 1), IIf(Len(dt1(0)("サービス単位数合計").ToString) = 4, Mid(dt1(0)("サービス単位数合計").ToString, 3, 1), IIf(Len(dt1(0)("サービス単位数合計").ToString) = 3, Mid(dt1(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(dt1(0)("サービス単位数合計").ToString) = 2, Left(dt1(0)("サービス単位数合計").ToString, 1), "")))))
            ' Column 86 takes the last character with no length test. DBNull.ToString gives an
            ' empty string, so a null total fails every length test and leaves all six cells
            ' blank; a total of seven or more digits matches no length and fills only this cell.
            .Cells(31 + 行position * (1 - 1), 86) = Right(dt1(0)("サービス単位数合計").ToString, 1)
            ' 公費対象単位数合計 is right-aligned across five cells, columns 95 to 107, in the same way.
            ' For example, 52 gives blank, blank, blank, 5, 2.
            .Cells(31 + 行position * (1 - 1), 95) = IIf(Len(dt1(0)("公費対象単位数合計").ToString) = 5, Left(dt1(0)("公費対象単位数合計").ToString, 1), "")
            ' Each column of 公費対象単位数合計 is picked the same way, counted from the right: 1234 leaves
            ' column 95 blank and writes 1, 2, 3, 4 to columns 98 to 107.
            .Cells(31 + 行position * (1 - 1), 98) = IIf(Len(dt1(0)("公費対象単位数合計").ToString) = 5, Mid(dt1(0)("公費対象単位数合計").ToString, 2, 1), IIf(Len(dt1(0)("公費対象単位数合計").ToString) = 4, Left(dt1(0)("公費対象単位数合計").ToString, 1), ""))
            ' Column 101 holds the hundreds digit, so 52 falls through every length test to a
            ' blank.
            .Cells(31 + 行position * (1 - 1), 101) = IIf(Len(dt1(0)("公費対象単位数合計").ToString) = 5, Mid(dt1(0)("公費対象単位数合計").ToString, 3, 1), IIf(Len(dt1(0)("公費対象単位数合計").ToString) = 4, Mid(dt1(0)("公費対象単位数合計").ToString, 2, 1), IIf(Len(dt1(0)("公費対象単位数合計").ToString) = 3, Left(dt1(0)("公費対象単位数合計").ToString, 1), "")))
            ' Column 104 holds the tens digit; for 52 the length-2 test picks 5.
            .Cells(31 + 行position * (1 - 1), 104) = IIf(Len(dt1(0)("公費対象単位数合計").ToString) = 5, Mid(dt1(0)("公費対象単位数合計").ToString, 4, 1), IIf(Len(dt1(0)("公費対象単位数合計").ToString) = 4, Mid(dt1(0)("公費対象単位数合計").ToString, 3, 1), IIf(Len(dt1(0)("公費対象単位数合計").ToString) = 3, Mid(dt1(0)("公費対象単位数合計").ToString, 2, 1), IIf(Len(dt1(0)("公費対象単位数合計").ToString) = 2, Left(dt1(0)("公費対象単位数合計").ToString, 1), ""))))
            ' A total of 0 leaves all five cells blank, because a one-digit value already leaves
            ' the four higher cells blank.
            .Cells(31 + 行position * (1 - 1), 107) = IIf(dt1(0)("公費対象単位数合計").ToString = 0, "", Right(dt1(0)("公費対象単位数合計").ToString, 1))

            '----------------------------
            'ページ作成回数の取得、追加
            '----------------------------
            .Cells(行position, 115) = 3
            ' The last row of each page (58, 116, 174) holds the page count in column 115, set to
            ' 3 just above, and that page's number in column 130. The count stays 3 however many
            ' grid rows there are.
            .Cells(行position, 130) = 1

            ' Page two's last row is 58 × 2 = 116; it gets the same count of 3 and the page number
            ' 2.
            .Cells(行position * 2, 115) = 3
            .Cells(行position * 2, 130) = 2

            ' Page three ends at 58 × 3 = 174, the last row these page markers reach; it gets the
            ' count 3 and the page number 3.
            .Cells(行position * 3, 115) = 3
            .Cells(行position * 3, 130) = 3

            提供サービス_実績フォロー.ToolStripProgressBar1.Value = 100
        End With

        '上書き保存
        ExcelApp.DisplayAlerts = False

        ' Version is a string, and comparing it with 12 converts it to a number. Only Excel 12 and
        ' later reach SaveAs.
        If ExcelApp.Version >= 12 Then
            'Excel2007など
            Dim path1 As String = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & _
            "\サービス提供証明書19複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' With alerts off, a file of the same name in Documents is replaced without a prompt.
            ' ActiveWorkbook is the book opened above, the only one in this instance.
            ExcelApp.ActiveWorkbook.SaveAs(path1)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' Close(True) saves any remaining changes to the file SaveAs just wrote.
            ExcelApp.ActiveWorkbook.Close(True)
        End If

        ' Alerts are turned back on before Quit.
        ExcelApp.DisplayAlerts = True

        Finally
        ' The sheet, the sheets collection, the book and the books collection go to MRComObject
        ' innermost first, before Quit. The application object goes last, after Quit.
        MRComObject(ExcelSheet1, False)
        MRComObject(ExcelSheets, False)
        MRComObject(ExcelBook, False)
        MRComObject(ExcelBooks, False)

        ' Alerts are switched off again because Finally also runs when an error skipped the
        ' earlier reset; with alerts off, Quit closes any unsaved book without a prompt, which is
        ' what happens when Version is below 12 or a write failed.
        ExcelApp.DisplayAlerts = False
        ExcelApp.Quit()
        ' ExcelApp is released last because Quit above is still a call on this object.
        MRComObject(ExcelApp, False)
        End Try

    End Sub
End Module
