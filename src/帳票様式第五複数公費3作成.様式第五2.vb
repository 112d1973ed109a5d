' Opens a claim-statement workbook already stored in the user's Documents folder, reads one 様式第五
' row from an Access database for the client and month chosen on 提供サービス_実績フォロー, and writes that
' row into three identical blocks on the workbook's first sheet before saving it back under the
' same name. Control runs straight through 様式第五2: start a hidden Excel instance, open the
' workbook, fill a DataTable, copy fields into cells, save, and finally quit Excel and hand the
' four interop variables to MRComObject. Summary amounts are split one character per cell into
' fixed, right-aligned boxes, while the detail lines are written whole. Inputs come only from
' controls on the 提供サービス_実績フォロー and 利用者登録 forms, so both must already hold the current client's
' values when the method runs.
Imports Excel = Microsoft.Office.Interop.Excel

Partial Module 帳票様式第五複数公費3作成

    ''' <summary>
    ''' Fills the three copies of the multiple-public-fund claim statement for the client and month
    ''' chosen on 提供サービス_実績フォロー, then saves the workbook to the Documents folder. Each copy sits 61
    ''' rows below the previous one, so copy i uses base row + 61 * (i - 1): row 43 becomes 43, 104
    ''' and 165.
    ''' </summary>
    Public Sub 様式第五2()
        ' Excel is started here, before the Try, so if the instance cannot be created no cleanup
        ' runs and nothing has been opened. Each call starts its own Excel instance, which the
        ' Finally block quits at the end.
        Dim XlsApp As New Excel.Application   'Excelアプリケーション変数の宣言
        Dim XLSBook As Excel.Workbook   'ブック
        ' The sheet stays Nothing until the workbook has been opened, and the Finally block hands
        ' it to MRComObject in either state.
        Dim XLSSheet As Excel.Worksheet = Nothing   'ワークシート
        ' The Workbooks collection is kept in its own variable so that the Finally block can pass
        ' this reference to MRComObject along with the others.
        Dim XLSBookList As Excel.Workbooks '⇒オープンしているすべてのエクセルブック
        ' strPath is built twice from the same pieces, once to open and once to save, so both
        ' point at the same file in the Documents folder.
        Dim strPath As String           'パス

        ' There is no Catch. Any failure, from a missing workbook to an empty query result,
        ' reaches the caller only after the Finally block has quit Excel.
        Try
        ' Open is called on this collection, so the opened workbook joins it and, having just been
        ' opened, becomes the active workbook that the save step later uses.
        XLSBookList = XlsApp.Workbooks

        'エクセルブックをオープン
        strPath = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第五複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The third argument is ReadOnly, so passing False opens the workbook for editing. The
        ' file is read from Documents under the same name pattern used when saving, so it has
        ' to exist there first.
        XLSBook = XLSBookList.Open(strPath, , False)
        ' Every cell written below goes to the first worksheet, so the three copies must stay on
        ' that one sheet.
        XLSSheet = XLSBook.Worksheets.Item(1)
        ' The instance stays hidden while the cells are written. An Excel instance created through
        ' interop is not shown unless Visible is set to True.
        XlsApp.Visible = False

        XlsApp.Visible = False
        ' The connection string names the Jet 4.0 provider and a fixed .mdb path, so the database
        ' file must exist at exactly that location. The Jet 4.0 provider is available only to
        ' 32-bit processes, so the program has to run as 32-bit for this connection to open.
        Dim cn As OleDb.OleDbConnection = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The connection is opened before Fill. A DataAdapter leaves a connection in the state it
        ' found it, so Fill does not close it, and the Finally below has to close it.
        cn.Open()
        ' Val turns the 整理番号 text into a number before it is joined into the SQL. Text that does
        ' not start with digits becomes 0.
        Dim ad As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第五 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
        ' OleDb matches ? placeholders by position, not by name. This value binds to 実施年月 only
        ' because it is the one parameter added.
        ad.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Fill builds the table's columns from the query result. Every column name read through
        ' dt(0).Item below must therefore exist in the 様式第五 table, or an ArgumentException is
        ' raised at the line that reads it.
        Dim dt As New DataTable
        ' Only dt(0) is read below. If several rows match, the rest are ignored. If no row
        ' matches, the first dt(0) access raises an exception before anything is saved.
        Try
            ' The inner Try has no Catch. It only makes sure the connection is closed whether or
            ' not Fill succeeds, and a Fill error still travels out through the outer Finally.
            ad.Fill(dt)
        Finally
            ' After this point only the in-memory table is read, so the rest of the method runs
            ' with the database closed.
            cn.Close()
        End Try

        ' The loops below write disjoint sets of cells, so their order does not change the result.
        ' The only exceptions are cells that are written and then cleared again within the same
        ' loop.
        With XLSSheet
            '事業所及び所在地
            For i = 1 To 3
                ' Facility name goes to row 20, column 21 of each copy.
                .Cells(20 + (61 * (i - 1)), 21) = IIf(IsDBNull(dt(0).Item("居宅サービス計画事業所名称").ToString), "", dt(0).Item("居宅サービス計画事業所名称").ToString)
                If Not IsDBNull(dt(0).Item("入所年月日").ToString) Then
                    ' Characters 2, 3, 5, 6, 8 and the last one go to six digit boxes, four
                    ' columns apart in pairs. Characters 1, 4 and 7 are never written, so the
                    ' stored text has to keep that layout.
                    .Cells(18 + (61 * (i - 1)), 109) = Mid(dt(0).Item("入所年月日").ToString, 2, 1)
                    .Cells(18 + (61 * (i - 1)), 113) = Mid(dt(0).Item("入所年月日").ToString, 3, 1)
                    .Cells(18 + (61 * (i - 1)), 121) = Mid(dt(0).Item("入所年月日").ToString, 5, 1)
                    .Cells(18 + (61 * (i - 1)), 125) = Mid(dt(0).Item("入所年月日").ToString, 6, 1)
                    .Cells(18 + (61 * (i - 1)), 133) = Mid(dt(0).Item("入所年月日").ToString, 8, 1)
                    .Cells(18 + (61 * (i - 1)), 137) = Right(dt(0).Item("入所年月日").ToString, 1)
                End If
            Next
            ' Departure dates land on rows 19, 80 and 141 of the three copies. This loop is
            ' independent of the admission loop, so either date can be filled while the other text
            ' is empty.
            For i = 1 To 3
                If Not IsDBNull(dt(0).Item("退所年月日").ToString) Then
                    ' Same character positions as the admission date, one row lower.
                    .Cells(19 + (61 * (i - 1)), 109) = Mid(dt(0).Item("退所年月日").ToString, 2, 1)
                    .Cells(19 + (61 * (i - 1)), 113) = Mid(dt(0).Item("退所年月日").ToString, 3, 1)
                    .Cells(19 + (61 * (i - 1)), 121) = Mid(dt(0).Item("退所年月日").ToString, 5, 1)
                    .Cells(19 + (61 * (i - 1)), 125) = Mid(dt(0).Item("退所年月日").ToString, 6, 1)
                    .Cells(19 + (61 * (i - 1)), 133) = Mid(dt(0).Item("退所年月日").ToString, 8, 1)
                    .Cells(19 + (61 * (i - 1)), 137) = Right(dt(0).Item("退所年月日").ToString, 1)
                End If
            Next

            For i = 1 To 3
                If Not IsDBNull(dt(0).Item("短期入所実日数").ToString) Then
                    ' Two boxes, right-aligned. "7" leaves column 137 empty and puts 7 in column
                    ' 141. "12" gives 1 and 2. A value longer than two characters writes only its
                    ' last character.
                    .Cells(20 + (61 * (i - 1)), 137) = IIf(Len(dt(0).Item("短期入所実日数").ToString) = 2, Left(dt(0).Item("短期入所実日数").ToString, 1), "")
                    ' For an empty value Len is 0 and Right returns an empty string, so both day
                    ' boxes are written blank.
                    .Cells(20 + (61 * (i - 1)), 141) = Right(dt(0).Item("短期入所実日数").ToString, 1)
                End If
            Next

            '計画単位数
            For i = 1 To 3
                If Not IsDBNull(dt(0).Item("計画単位数").ToString) Then
                    ' Six digit boxes at columns 25 to 50, five apart, right-aligned by length.
                    ' For "1234", columns 25 and 30 stay empty and 35, 40, 45, 50 get 1, 2, 3, 4.
                    ' A value longer than six characters fills only column 50 with its last digit.
                    ' The same scheme is repeated for every six-box amount below.
                    .Cells(43 + (61 * (i - 1)), 25) = IIf(Len(dt(0).Item("計画単位数").ToString) = 6, Left(dt(0).Item("計画単位数").ToString, 1), "")
                    ' For a five-character value such as 12345, the Len = 5 branches apply: column
                    ' 25 stays blank and columns 30, 35, 40, 45 and 50 receive 1, 2, 3, 4 and 5.
                    ' IIf evaluates every branch, but Mid with a start past the end returns an
                    ' empty string rather than failing, so short text raises no error.
                    .Cells(43 + (61 * (i - 1)), 30) = IIf(Len(dt(0).Item("計画単位数").ToString) = 6, Mid(dt(0).Item("計画単位数").ToString, 2, 1), IIf(Len(dt(0).Item("計画単位数").ToString) = 5, Left(dt(0).Item("計画単位数").ToString, 1), ""))
                    ' Each IIf nests one level deeper as the box moves right, because a box
                    ' further right is filled for more lengths. Column 35 takes a character for
                    ' lengths 6, 5 and 4, while column 30 takes one only for 6 and 5.
                    .Cells(43 + (61 * (i - 1)), 35) = IIf(Len(dt(0).Item("計画単位数").ToString) = 6, Mid(dt(0).Item("計画単位数").ToString, 3, 1), IIf(Len(dt(0).Item("計画単位数").ToString) = 5, Mid(dt(0).Item("計画単位数").ToString, 2, 1), IIf(Len(dt(0).Item("計画単位数").ToString) = 4, Left(dt(0).Item("計画単位数").ToString, 1), "")))
                    .Cells(43 + (61 * (i - 1)), 40) = IIf(Len(dt(0).Item("計画単位数").ToString) = 6, Mid(dt(0).Item("計画単位数").ToString, 4, 1), IIf(Len(dt(0).Item("計画単位数").ToString) = 5, Mid(dt(0).Item("計画単位数").ToString, 3, 1), IIf(Len(dt(0).Item("計画単位数").ToString) = 4, Mid(dt(0).Item("計画単位数").ToString, 2, 1), IIf(Len(dt(0).Item("計画単位数").ToString) = 3, Left(dt(0).Item("計画単位数").ToString, 1), ""))))
                    ' Column 45 is the second-to-last box, so it is filled for any length from 2
                    ' to 6. For 12 it gets 1, and column 50 gets 2.
                    .Cells(43 + (61 * (i - 1)), 45) = IIf(Len(dt(0).Item("計画単位数").ToString) = 6, Mid(dt(0).Item("計画単位数").ToString, 5, 1), IIf(Len(dt(0).Item("計画単位数").ToString) = 5, Mid(dt(0).Item("計画単位数").ToString, 4, 1), IIf(Len(dt(0).Item("計画単位数").ToString) = 4, Mid(dt(0).Item("計画単位数").ToString, 3, 1), IIf(Len(dt(0).Item("計画単位数").ToString) = 3, Mid(dt(0).Item("計画単位数").ToString, 2, 1), IIf(Len(dt(0).Item("計画単位数").ToString) = 2, Left(dt(0).Item("計画単位数").ToString, 1), "")))))
                    ' The last box is filled from Right whatever the length, so a one-character
                    ' value such as 7 still appears in column 50, and a zero amount prints as 0
                    ' rather than blank.
                    .Cells(43 + (61 * (i - 1)), 50) = Right(dt(0).Item("計画単位数").ToString, 1)
                End If
            Next

            '限度額管理対象単位数
            For i = 1 To 3
                ' Rows 44, 105 and 166 use the identical six-box split. Only the field name and
                ' the row differ from the block above, so a layout change has to be repeated in
                ' every copy of these expressions.
                If Not IsDBNull(dt(0).Item("限度額管理対象単位数").ToString) Then
                    .Cells(44 + (61 * (i - 1)), 25) = IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 6, Left(dt(0).Item("限度額管理対象単位数").ToString, 1), "")
                    .Cells(44 + (61 * (i - 1)), 30) = IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 6, Mid(dt(0).Item("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 5, Left(dt(0).Item("限度額管理対象単位数").ToString, 1), ""))
                    .Cells(44 + (61 * (i - 1)), 35) = IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 6, Mid(dt(0).Item("限度額管理対象単位数").ToString, 3, 1), IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 5, Mid(dt(0).Item("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 4, Left(dt(0).Item("限度額管理対象単位数").ToString, 1), "")))
                    .Cells(44 + (61 * (i - 1)), 40) = IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 6, Mid(dt(0).Item("限度額管理対象単位数").ToString, 4, 1), IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 5, Mid(dt(0).Item("限度額管理対象単位数").ToString, 3, 1), IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 4, Mid(dt(0).Item("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 3, Left(dt(0).Item("限度額管理対象単位数").ToString, 1), ""))))
                    .Cells(44 + (61 * (i - 1)), 45) = IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 6, Mid(dt(0).Item("限度額管理対象単位数").ToString, 5, 1), IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 5, Mid(dt(0).Item("限度額管理対象単位数").ToString, 4, 1), IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 4, Mid(dt(0).Item("限度額管理対象単位数").ToString, 3, 1), IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 3, Mid(dt(0).Item("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 2, Left(dt(0).Item("限度額管理対象単位数").ToString, 1), "")))))
                    .Cells(44 + (61 * (i - 1)), 50) = Right(dt(0).Item("限度額管理対象単位数").ToString, 1)
                End If
            Next

            '限度額管理対象外単位数
            For i = 1 To 3
                ' Rows 45, 106 and 167 repeat the same split for 限度額管理対象外単位数.
                If Not IsDBNull(dt(0).Item("限度額管理対象外単位数").ToString) Then
                    .Cells(45 + (61 * (i - 1)), 25) = IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 6, Left(dt(0).Item("限度額管理対象外単位数").ToString, 1), "")
                    .Cells(45 + (61 * (i - 1)), 30) = IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 6, Mid(dt(0).Item("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 5, Left(dt(0).Item("限度額管理対象外単位数").ToString, 1), ""))
                    .Cells(45 + (61 * (i - 1)), 35) = IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 6, Mid(dt(0).Item("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 5, Mid(dt(0).Item("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 4, Left(dt(0).Item("限度額管理対象外単位数").ToString, 1), "")))
                    .Cells(45 + (61 * (i - 1)), 40) = IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 6, Mid(dt(0).Item("限度額管理対象外単位数").ToString, 4, 1), IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 5, Mid(dt(0).Item("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 4, Mid(dt(0).Item("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 3, Left(dt(0).Item("限度額管理対象外単位数").ToString, 1), ""))))
                    .Cells(45 + (61 * (i - 1)), 45) = IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 6, Mid(dt(0).Item("限度額管理対象外単位数").ToString, 5, 1), IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 5, Mid(dt(0).Item("限度額管理対象外単位数").ToString, 4, 1), IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 4, Mid(dt(0).Item("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 3, Mid(dt(0).Item("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 2, Left(dt(0).Item("限度額管理対象外単位数").ToString, 1), "")))))
                    .Cells(45 + (61 * (i - 1)), 50) = Right(dt(0).Item("限度額管理対象外単位数").ToString, 1)
                End If
            Next

            '給付単位数合計
            For i = 1 To 3
                ' Row 46 holds two amounts side by side: 給付単位数保険分 in columns 25 to 50 from this
                ' loop, and 給付単位数公費分 in columns 55 to 80 from the next one.
                If Not IsDBNull(dt(0).Item("給付単位数保険分").ToString) Then
                    .Cells(46 + (61 * (i - 1)), 25) = IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 6, Left(dt(0).Item("給付単位数保険分").ToString, 1), "")
                    .Cells(46 + (61 * (i - 1)), 30) = IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 6, Mid(dt(0).Item("給付単位数保険分").ToString, 2, 1), IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 5, Left(dt(0).Item("給付単位数保険分").ToString, 1), ""))
                    .Cells(46 + (61 * (i - 1)), 35) = IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 6, Mid(dt(0).Item("給付単位数保険分").ToString, 3, 1), IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 5, Mid(dt(0).Item("給付単位数保険分").ToString, 2, 1), IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 4, Left(dt(0).Item("給付単位数保険分").ToString, 1), "")))
                    .Cells(46 + (61 * (i - 1)), 40) = IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 6, Mid(dt(0).Item("給付単位数保険分").ToString, 4, 1), IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 5, Mid(dt(0).Item("給付単位数保険分").ToString, 3, 1), IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 4, Mid(dt(0).Item("給付単位数保険分").ToString, 2, 1), IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 3, Left(dt(0).Item("給付単位数保険分").ToString, 1), ""))))
                    .Cells(46 + (61 * (i - 1)), 45) = IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 6, Mid(dt(0).Item("給付単位数保険分").ToString, 5, 1), IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 5, Mid(dt(0).Item("給付単位数保険分").ToString, 4, 1), IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 4, Mid(dt(0).Item("給付単位数保険分").ToString, 3, 1), IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 3, Mid(dt(0).Item("給付単位数保険分").ToString, 2, 1), IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 2, Left(dt(0).Item("給付単位数保険分").ToString, 1), "")))))
                    .Cells(46 + (61 * (i - 1)), 50) = Right(dt(0).Item("給付単位数保険分").ToString, 1)
                End If
            Next

            For i = 1 To 3
                If Not IsDBNull(dt(0).Item("給付単位数公費分").ToString) Then
                    ' The public-fund share uses the same six-box layout on the same row, shifted
                    ' to columns 55 to 80.
                    .Cells(46 + (61 * (i - 1)), 55) = IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 6, Left(dt(0).Item("給付単位数公費分").ToString, 1), "")
                    ' A three-character share such as 250 leaves columns 55, 60 and 65 blank and
                    ' puts 2, 5 and 0 in columns 70, 75 and 80.
                    .Cells(46 + (61 * (i - 1)), 60) = IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 6, Mid(dt(0).Item("給付単位数公費分").ToString, 2, 1), IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 5, Left(dt(0).Item("給付単位数公費分").ToString, 1), ""))
                    .Cells(46 + (61 * (i - 1)), 65) = IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 6, Mid(dt(0).Item("給付単位数公費分").ToString, 3, 1), IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 5, Mid(dt(0).Item("給付単位数公費分").ToString, 2, 1), IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 4, Left(dt(0).Item("給付単位数公費分").ToString, 1), "")))
                    .Cells(46 + (61 * (i - 1)), 70) = IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 6, Mid(dt(0).Item("給付単位数公費分").ToString, 4, 1), IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 5, Mid(dt(0).Item("給付単位数公費分").ToString, 3, 1), IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 4, Mid(dt(0).Item("給付単位数公費分").ToString, 2, 1), IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 3, Left(dt(0).Item("給付単位数公費分").ToString, 1), ""))))
                    .Cells(46 + (61 * (i - 1)), 75) = IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 6, Mid(dt(0).Item("給付単位数公費分").ToString, 5, 1), IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 5, Mid(dt(0).Item("給付単位数公費分").ToString, 4, 1), IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 4, Mid(dt(0).Item("給付単位数公費分").ToString, 3, 1), IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 3, Mid(dt(0).Item("給付単位数公費分").ToString, 2, 1), IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 2, Left(dt(0).Item("給付単位数公費分").ToString, 1), "")))))
                    .Cells(46 + (61 * (i - 1)), 80) = Right(dt(0).Item("給付単位数公費分").ToString, 1)
                End If
            Next

            '単位数単価
            For i = 1 To 3
                ' The unit price is written without any null check. Character 3 is skipped, and
                ' the missing decimal places become 0. For example, "10.84" gives 1, 0, 8, 4 and
                ' "10" gives 1, 0, 0, 0.
                .Cells(47 + (61 * (i - 1)), 25) = Left(dt(0).Item("単位数単価").ToString, 1)
                ' Columns 25 and 30 take the first two characters as they stand, so the layout
                ' expects two digits before the decimal point, as in 10.84. For a value like 9.5,
                ' the point itself would land in column 30.
                .Cells(47 + (61 * (i - 1)), 30) = Mid(dt(0).Item("単位数単価").ToString, 2, 1)
                .Cells(47 + (61 * (i - 1)), 35) = IIf(Len(dt(0).Item("単位数単価").ToString) = 2, 0, Mid(dt(0).Item("単位数単価").ToString, 4, 1))
                ' A four-character value such as 10.8 gives 1, 0, 8 and then 0 here, because only
                ' Len = 4 is replaced with 0. Any other length takes the last character.
                .Cells(47 + (61 * (i - 1)), 40) = IIf(Len(dt(0).Item("単位数単価").ToString) = 4, 0, Right(dt(0).Item("単位数単価").ToString, 1))
            Next

            'サービス利用者負担額(10割に対する1割以外の割合）
            For i = 1 To 3
                ' 保険給付率 is treated as a fraction and scaled by 100 into three boxes. A rate of 1
                ' gives 1, 0, 0. A rate of 0.9 gives blank, 9, 0.
                .Cells(48 + (61 * (i - 1)), 25) = IIf(Val(dt(0).Item("保険給付率").ToString) * 100 = 100, 1, "")
                ' Val reads the rate text as a number, so an empty rate becomes 0 and gives blank,
                ' 0, 0 across the three boxes.
                .Cells(48 + (61 * (i - 1)), 30) = IIf(Val(dt(0).Item("保険給付率").ToString) * 100 < 100, Left(Val(dt(0).Item("保険給付率").ToString) * 100, 1), 0)
                .Cells(48 + (61 * (i - 1)), 35) = Right(Val(dt(0).Item("保険給付率").ToString) * 100, 1)
            Next

            '公費1負担単位
            For j = 1 To 3
                ' Copy j shows the rate of public fund j. It is written only when that fund's
                ' recipient number on 利用者登録 is filled in, so a client with one fund gets a rate on
                ' the first copy only.
                Select Case j
                    Case 1
                        ' Which copy gets a rate depends on the 利用者登録 form, whose three
                        ' recipient-number boxes are read directly. That form must show the same
                        ' client as 提供サービス_実績フォロー, or the copies that receive a rate will follow
                        ' another client's entries.
                        If 利用者登録.txt公費1受給者番号.Text <> "" Then
                            ' Here IsDBNull tests the column value itself, so a null rate leaves
                            ' all three boxes of this copy as they are in the template.
                            If Not IsDBNull(dt(0).Item("公費1給付率")) Then
                                ' Unlike 保険給付率, the public-fund rates are compared with 100
                                ' directly, so they are treated as whole percentages: 100 gives 1,
                                ' 0, 0 and 90 gives blank, 9, 0.
                                .Cells(48 + (61 * (j - 1)), 55) = IIf((dt(0).Item("公費1給付率").ToString) = 100, 1, "")
                                ' The rate text is compared with the number 100, so VB converts
                                ' the text to a number before comparing. Text that is not numeric
                                ' raises an InvalidCastException at this point.
                                .Cells(48 + (61 * (j - 1)), 60) = IIf(dt(0).Item("公費1給付率").ToString < 100, Left(dt(0).Item("公費1給付率").ToString, 1), 0)
                                .Cells(48 + (61 * (j - 1)), 65) = Right(dt(0).Item("公費1給付率").ToString, 1)
                            End If
                        End If
                    ' Copy 2 reads 公費2給付率 and copy 3 reads 公費3給付率, each only when its own
                    ' recipient number is present. An empty 公費2 number with a filled 公費3 number
                    ' therefore leaves copy 2's boxes unchanged but still fills copy 3.
                    Case 2
                        If 利用者登録.txt公費2受給者番号.Text <> "" Then
                            If Not IsDBNull(dt(0).Item("公費2給付率")) Then
                                .Cells(48 + (61 * (j - 1)), 55) = IIf((dt(0).Item("公費2給付率").ToString) = 100, 1, "")
                                .Cells(48 + (61 * (j - 1)), 60) = IIf(dt(0).Item("公費2給付率").ToString < 100, Left(dt(0).Item("公費2給付率").ToString, 1), 0)
                                .Cells(48 + (61 * (j - 1)), 65) = Right(dt(0).Item("公費2給付率").ToString, 1)
                            End If
                        End If
                    Case 3
                        If 利用者登録.txt公費3受給者番号.Text <> "" Then
                            If Not IsDBNull(dt(0).Item("公費3給付率")) Then
                                .Cells(48 + (61 * (j - 1)), 55) = IIf((dt(0).Item("公費3給付率").ToString) = 100, 1, "")
                                .Cells(48 + (61 * (j - 1)), 60) = IIf(dt(0).Item("公費3給付率").ToString < 100, Left(dt(0).Item("公費3給付率").ToString, 1), 0)
                                .Cells(48 + (61 * (j - 1)), 65) = Right(dt(0).Item("公費3給付率").ToString, 1)
                            End If
                        End If
                End Select
            Next
            '保険請求額保険分
            For i = 1 To 3
                ' Rows 49, 110 and 171 pair 保険請求額保険分 in columns 25 to 50 with 保険請求額公費分 in columns
                ' 55 to 80, which the next loop writes.
                If Not IsDBNull(dt(0).Item("保険請求額保険分").ToString) Then
                    .Cells(49 + (61 * (i - 1)), 25) = IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 6, Left(dt(0).Item("保険請求額保険分").ToString, 1), "")
                    .Cells(49 + (61 * (i - 1)), 30) = IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 6, Mid(dt(0).Item("保険請求額保険分").ToString, 2, 1), IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 5, Left(dt(0).Item("保険請求額保険分").ToString, 1), ""))
                    .Cells(49 + (61 * (i - 1)), 35) = IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 6, Mid(dt(0).Item("保険請求額保険分").ToString, 3, 1), IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 5, Mid(dt(0).Item("保険請求額保険分").ToString, 2, 1), IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 4, Left(dt(0).Item("保険請求額保険分").ToString, 1), "")))
                    .Cells(49 + (61 * (i - 1)), 40) = IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 6, Mid(dt(0).Item("保険請求額保険分").ToString, 4, 1), IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 5, Mid(dt(0).Item("保険請求額保険分").ToString, 3, 1), IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 4, Mid(dt(0).Item("保険請求額保険分").ToString, 2, 1), IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 3, Left(dt(0).Item("保険請求額保険分").ToString, 1), ""))))
                    .Cells(49 + (61 * (i - 1)), 45) = IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 6, Mid(dt(0).Item("保険請求額保険分").ToString, 5, 1), IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 5, Mid(dt(0).Item("保険請求額保険分").ToString, 4, 1), IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 4, Mid(dt(0).Item("保険請求額保険分").ToString, 3, 1), IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 3, Mid(dt(0).Item("保険請求額保険分").ToString, 2, 1), IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 2, Left(dt(0).Item("保険請求額保険分").ToString, 1), "")))))
                    .Cells(49 + (61 * (i - 1)), 50) = Right(dt(0).Item("保険請求額保険分").ToString, 1)
                End If
            Next

            '公費２
            For i = 1 To 3
                If Not IsDBNull(dt(0).Item("保険請求額公費分").ToString) Then
                    .Cells(49 + (61 * (i - 1)), 55) = IIf(Len(dt(0).Item("保険請求額公費分").ToString) = 6, Left(dt(0).Item("保険請求額公費分").ToString, 1), "")
                    .Cells(49 + (61 * (i - 1)), 60) = IIf(Len(dt(0).Item("保険請求額公費分").ToString) = 6, Mid(dt(0).Item("保険請求額公費分").ToString, 2, 1), IIf(Len(dt(0).Item("保険請求額公費分").ToString) = 5, Left(dt(0).Item("保険請求額公費分").ToString, 1), ""))
                    .Cells(49 + (61 * (i - 1)), 65) = IIf(Len(dt(0).Item("保険請求額公費分").ToString) = 6, Mid(dt(0).Item("保険請求額公費分").ToString, 3, 1), IIf(Len(dt(0).Item("保険請求額公費分").ToString) = 5, Mid(dt(0).Item("保険請求額公費分").ToString, 2, 1), IIf(Len(dt(0).Item("保険請求額公費分").ToString) = 4, Left(dt(0).Item("保険請求額公費分").ToString, 1), "")))
                    .Cells(49 + (61 * (i - 1)), 70) = IIf(Len(dt(0).Item("保険請求額公費分").ToString) = 6, Mid(dt(0).Item("保険請求額公費分").ToString, 4, 1), IIf(Len(dt(0).Item("保険請求額公費分").ToString) = 5, Mid(dt(0).Item("保険請求額公費分").ToString, 3, 1), IIf(Len(dt(0).Item("保険請求額公費分").ToString) = 4, Mid(dt(0).Item("保険請求額公費分").ToString, 2, 1), IIf(Len(dt(0).Item("保険請求額公費分").ToString) = 3, Left(dt(0).Item("保険請求額公費分").ToString, 1), ""))))
                    .Cells(49 + (61 * (i - 1)), 75) = IIf(Len(dt(0).Item("保険請求額公費分").ToString) = 6, Mid(dt(0).Item("保険請求額公費分").ToString, 5, 1), IIf(Len(dt(0).Item("保険請求額公費分").ToString) = 5, Mid(dt(0).Item("保険請求額公費分").ToString, 4, 1), IIf(Len(dt(0).Item("保険請求額公費分").ToString) = 4, Mid(dt(0).Item("保険請求額公費分").ToString, 3, 1), IIf(Len(dt(0).Item("保険請求額公費分").ToString) = 3, Mid(dt(0).Item("保険請求額公費分").ToString, 2, 1), IIf(Len(dt(0).Item("保険請求額公費分").ToString) = 2, Left(dt(0).Item("保険請求額公費分").ToString, 1), "")))))
                    .Cells(49 + (61 * (i - 1)), 80) = Right(dt(0).Item("保険請求額公費分").ToString, 1)
                End If
            Next

            '利用者請求差額保険分
            For i = 1 To 3
                ' Rows 50, 111 and 172 follow the same pairing: 利用者負担額保険分 on the left from this
                ' loop, and the public-fund share on the right from the loop below.
                If Not IsDBNull(dt(0).Item("利用者負担額保険分").ToString) Then
                    .Cells(50 + (61 * (i - 1)), 25) = IIf(Len(dt(0).Item("利用者負担額保険分").ToString) = 6, Left(dt(0).Item("利用者負担額保険分").ToString, 1), "")
                    .Cells(50 + (61 * (i - 1)), 30) = IIf(Len(dt(0).Item("利用者負担額保険分").ToString) = 6, Mid(dt(0).Item("利用者負担額保険分").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額保険分").ToString) = 5, Left(dt(0).Item("利用者負担額保険分").ToString, 1), ""))
                    .Cells(50 + (61 * (i - 1)), 35) = IIf(Len(dt(0).Item("利用者負担額保険分").ToString) = 6, Mid(dt(0).Item("利用者負担額保険分").ToString, 3, 1), IIf(Len(dt(0).Item("利用者負担額保険分").ToString) = 5, Mid(dt(0).Item("利用者負担額保険分").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額保険分").ToString) = 4, Left(dt(0).Item("利用者負担額保険分").ToString, 1), "")))
                    .Cells(50 + (61 * (i - 1)), 40) = IIf(Len(dt(0).Item("利用者負担額保険分").ToString) = 6, Mid(dt(0).Item("利用者負担額保険分").ToString, 4, 1), IIf(Len(dt(0).Item("利用者負担額保険分").ToString) = 5, Mid(dt(0).Item("利用者負担額保険分").ToString, 3, 1), IIf(Len(dt(0).Item("利用者負担額保険分").ToString) = 4, Mid(dt(0).Item("利用者負担額保険分").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額保険分").ToString) = 3, Left(dt(0).Item("利用者負担額保険分").ToString, 1), ""))))
                    .Cells(50 + (61 * (i - 1)), 45) = IIf(Len(dt(0).Item("利用者負担額保険分").ToString) = 6, Mid(dt(0).Item("利用者負担額保険分").ToString, 5, 1), IIf(Len(dt(0).Item("利用者負担額保険分").ToString) = 5, Mid(dt(0).Item("利用者負担額保険分").ToString, 4, 1), IIf(Len(dt(0).Item("利用者負担額保険分").ToString) = 4, Mid(dt(0).Item("利用者負担額保険分").ToString, 3, 1), IIf(Len(dt(0).Item("利用者負担額保険分").ToString) = 3, Mid(dt(0).Item("利用者負担額保険分").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額保険分").ToString) = 2, Left(dt(0).Item("利用者負担額保険分").ToString, 1), "")))))
                    .Cells(50 + (61 * (i - 1)), 50) = Right(dt(0).Item("利用者負担額保険分").ToString, 1)
                End If
            Next

            For i = 1 To 3
                ' The public-fund user share is laid out per copy. Copy 1 takes the stored
                ' 利用者負担額公費分, copy 2 takes the amount computed below, and copy 3 gets nothing in
                ' these boxes.
                If i = 1 Then
                    If Not IsDBNull(dt(0).Item("利用者負担額公費分").ToString) Then
                        ' With i fixed at 1, the row is 50 and the boxes are columns 55 to 80.
                        ' These are the same six boxes that copy 2 fills on row 111 from c1.
                        .Cells(50 + (61 * (i - 1)), 55) = IIf(Len(dt(0).Item("利用者負担額公費分").ToString) = 6, Left(dt(0).Item("利用者負担額公費分").ToString, 1), "")
                        .Cells(50 + (61 * (i - 1)), 60) = IIf(Len(dt(0).Item("利用者負担額公費分").ToString) = 6, Mid(dt(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額公費分").ToString) = 5, Left(dt(0).Item("利用者負担額公費分").ToString, 1), ""))
                        .Cells(50 + (61 * (i - 1)), 65) = IIf(Len(dt(0).Item("利用者負担額公費分").ToString) = 6, Mid(dt(0).Item("利用者負担額公費分").ToString, 3, 1), IIf(Len(dt(0).Item("利用者負担額公費分").ToString) = 5, Mid(dt(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額公費分").ToString) = 4, Left(dt(0).Item("利用者負担額公費分").ToString, 1), "")))
                        .Cells(50 + (61 * (i - 1)), 70) = IIf(Len(dt(0).Item("利用者負担額公費分").ToString) = 6, Mid(dt(0).Item("利用者負担額公費分").ToString, 4, 1), IIf(Len(dt(0).Item("利用者負担額公費分").ToString) = 5, Mid(dt(0).Item("利用者負担額公費分").ToString, 3, 1), IIf(Len(dt(0).Item("利用者負担額公費分").ToString) = 4, Mid(dt(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額公費分").ToString) = 3, Left(dt(0).Item("利用者負担額公費分").ToString, 1), ""))))
                        .Cells(50 + (61 * (i - 1)), 75) = IIf(Len(dt(0).Item("利用者負担額公費分").ToString) = 6, Mid(dt(0).Item("利用者負担額公費分").ToString, 5, 1), IIf(Len(dt(0).Item("利用者負担額公費分").ToString) = 5, Mid(dt(0).Item("利用者負担額公費分").ToString, 4, 1), IIf(Len(dt(0).Item("利用者負担額公費分").ToString) = 4, Mid(dt(0).Item("利用者負担額公費分").ToString, 3, 1), IIf(Len(dt(0).Item("利用者負担額公費分").ToString) = 3, Mid(dt(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額公費分").ToString) = 2, Left(dt(0).Item("利用者負担額公費分").ToString, 1), "")))))
                        .Cells(50 + (61 * (i - 1)), 80) = Right(dt(0).Item("利用者負担額公費分").ToString, 1)
                    End If
                End If

                If i = 2 Then
                    ' c1 has no initializer, and this block runs only once, for i = 2, so c1 is
                    ' still 0 when it is read on the right-hand side of its own assignment.
                    Dim c1 As Integer
                    ' The amount is derived from the public-fund units, the unit price and the gap
                    ' between the fund 2 rate and the insurance rate, then truncated by Int. For
                    ' example, 1000 units at 10.84 with rates 100 and 0.9 gives 1000 * 10.84 *
                    ' (100 - 90) / 100 = 1084.
                    c1 = Int(Val(dt(0).Item("給付単位数公費分").ToString) * Val(dt(0).Item("単位数単価").ToString) * (Val(dt(0).Item("公費2給付率").ToString) - Val(dt(0).Item("保険給付率").ToString) * 100) / 100) - c1
                    ' Every input to c1 goes through Val, so a null or non-numeric field counts as
                    ' 0 instead of raising an error. If 公費2給付率 is below the scaled insurance rate,
                    ' c1 is negative: -1084 has five characters and fills columns 60 to 80 with -,
                    ' 1, 0, 8 and 4. Int rounds toward negative infinity, so -1083.6 becomes
                    ' -1084.
                    If Not IsDBNull(dt(0).Item("保険請求額公費分").ToString) Then
                        ' c1 goes into the same six boxes as copy 1's stored share, right-aligned
                        ' by the length of its digits.
                        .Cells(50 + (61 * (i - 1)), 55) = IIf(Len(CStr(c1)) = 6, Left(c1, 1), "")
                        ' CStr(c1) gives plain digits with no grouping. A zero result has length
                        ' 1, which leaves columns 55 to 75 blank and puts 0 in column 80.
                        .Cells(50 + (61 * (i - 1)), 60) = IIf(Len(CStr(c1)) = 6, Mid(c1, 2, 1), IIf(Len(CStr(c1)) = 5, Left(c1, 1), ""))
                        .Cells(50 + (61 * (i - 1)), 65) = IIf(Len(CStr(c1)) = 6, Mid(c1, 3, 1), IIf(Len(CStr(c1)) = 5, Mid(c1, 2, 1), IIf(Len(CStr(c1)) = 4, Left(c1, 1), "")))
                        .Cells(50 + (61 * (i - 1)), 70) = IIf(Len(CStr(c1)) = 6, Mid(c1, 4, 1), IIf(Len(CStr(c1)) = 5, Mid(c1, 3, 1), IIf(Len(CStr(c1)) = 4, Mid(c1, 2, 1), IIf(Len(CStr(c1)) = 3, Left(c1, 1), ""))))
                        .Cells(50 + (61 * (i - 1)), 75) = IIf(Len(CStr(c1)) = 6, Mid(c1, 5, 1), IIf(Len(CStr(c1)) = 5, Mid(c1, 4, 1), IIf(Len(CStr(c1)) = 4, Mid(c1, 3, 1), IIf(Len(CStr(c1)) = 3, Mid(c1, 2, 1), IIf(Len(CStr(c1)) = 2, Left(c1, 1), "")))))
                        .Cells(50 + (61 * (i - 1)), 80) = Right(c1, 1)
                    End If
                End If
            Next

            'サービス単位数合計
            For i = 1 To 3
                ' The service unit total uses six boxes three columns apart (71 to 86) on row 31,
                ' filled the same right-aligned way.
                .Cells(31 + (61 * (i - 1)), 71) = IIf(Len(dt(0).Item("サービス単位数合計").ToString) = 6, Left(dt(0).Item("サービス単位数合計").ToString, 1), "")
                ' Here the boxes are three columns apart, so a value of 345 lands in columns 80,
                ' 83 and 86.
                .Cells(31 + (61 * (i - 1)), 74) = IIf(Len(dt(0).Item("サービス単位数合計").ToString) = 6, Mid(dt(0).Item("サービス単位数合計").ToString, 2, 1), IIf(Len(dt(0).Item("サービス単位数合計").ToString) = 5, Left(dt(0).Item("サービス単位数合計").ToString, 1), ""))
                .Cells(31 + (61 * (i - 1)), 77) = IIf(Len(dt(0).Item("サービス単位数合計").ToString) = 6, Mid(dt(0).Item("サービス単位数合計").ToString, 3, 1), IIf(Len(dt(0).Item("サービス単位数合計").ToString) = 5, Mid(dt(0).Item("サービス単位数合計").ToString, 2, 1), IIf(Len(dt(0).Item("サービス単位数合計").ToString) = 4, Left(dt(0).Item("サービス単位数合計").ToString, 1), "")))
                .Cells(31 + (61 * (i - 1)), 80) = IIf(Len(dt(0).Item("サービス単位数合計").ToString) = 6, Mid(dt(0).Item("サービス単位数合計").ToString, 4, 1), IIf(Len(dt(0).Item("サービス単位数合計").ToString) = 5, Mid(dt(0).Item("サービス単位数合計").ToString, 3, 1), IIf(Len(dt(0).Item("サービス単位数合計").ToString) = 4, Mid(dt(0).Item("サービス単位数合計").ToString, 2, 1), IIf(Len(dt(0).Item("サービス単位数合計").ToString) = 3, Left(dt(0).Item("サービス単位数合計").ToString, 1), ""))))
                .Cells(31 + (61 * (i - 1)), 83) = IIf(Len(dt(0).Item("サービス単位数合計").ToString) = 6, Mid(dt(0).Item("サービス単位数合計").ToString, 5, 1), IIf(Len(dt(0).Item("サービス単位数合計").ToString) = 5, Mid(dt(0).Item("サービス単位数合計").ToString, 4, 1), IIf(Len(dt(0).Item("サービス単位数合計").ToString) = 4, Mid(dt(0).Item("サービス単位数合計").ToString, 3, 1), IIf(Len(dt(0).Item("サービス単位数合計").ToString) = 3, Mid(dt(0).Item("サービス単位数合計").ToString, 2, 1), IIf(Len(dt(0).Item("サービス単位数合計").ToString) = 2, Left(dt(0).Item("サービス単位数合計").ToString, 1), "")))))
                ' This loop has no null test. DBNull.ToString returns an empty string, so a null
                ' total leaves all six boxes blank.
                .Cells(31 + (61 * (i - 1)), 86) = Right(dt(0).Item("サービス単位数合計").ToString, 1)
            Next

            For i = 1 To 3
                ' The public-fund unit total has only five boxes (95 to 107). A value with six or
                ' more digits puts just its last digit in column 107.
                .Cells(31 + (61 * (i - 1)), 95) = IIf(Len(dt(0).Item("公費対象単位数合計").ToString) = 5, Left(dt(0).Item("公費対象単位数合計").ToString, 1), "")
                ' For a four-digit total such as 1200, column 95 is blank and columns 98, 101, 104
                ' and 107 get 1, 2, 0 and 0.
                .Cells(31 + (61 * (i - 1)), 98) = IIf(Len(dt(0).Item("公費対象単位数合計").ToString) = 5, Mid(dt(0).Item("公費対象単位数合計").ToString, 2, 1), IIf(Len(dt(0).Item("公費対象単位数合計").ToString) = 4, Left(dt(0).Item("公費対象単位数合計").ToString, 1), ""))
                .Cells(31 + (61 * (i - 1)), 101) = IIf(Len(dt(0).Item("公費対象単位数合計").ToString) = 5, Mid(dt(0).Item("公費対象単位数合計").ToString, 3, 1), IIf(Len(dt(0).Item("公費対象単位数合計").ToString) = 4, Mid(dt(0).Item("公費対象単位数合計").ToString, 2, 1), IIf(Len(dt(0).Item("公費対象単位数合計").ToString) = 3, Left(dt(0).Item("公費対象単位数合計").ToString, 1), "")))
                .Cells(31 + (61 * (i - 1)), 104) = IIf(Len(dt(0).Item("公費対象単位数合計").ToString) = 5, Mid(dt(0).Item("公費対象単位数合計").ToString, 4, 1), IIf(Len(dt(0).Item("公費対象単位数合計").ToString) = 4, Mid(dt(0).Item("公費対象単位数合計").ToString, 3, 1), IIf(Len(dt(0).Item("公費対象単位数合計").ToString) = 3, Mid(dt(0).Item("公費対象単位数合計").ToString, 2, 1), IIf(Len(dt(0).Item("公費対象単位数合計").ToString) = 2, Left(dt(0).Item("公費対象単位数合計").ToString, 1), ""))))
                .Cells(31 + (61 * (i - 1)), 107) = Right(dt(0).Item("公費対象単位数合計").ToString, 1)
                ' A zero total first writes "0" into column 107, and then all five boxes are
                ' cleared so the line prints empty. The comparison converts the text to a number,
                ' so non-numeric text raises an exception here.
                If Not IsDBNull(dt(0).Item("公費対象単位数合計")) AndAlso dt(0).Item("公費対象単位数合計").ToString = 0 Then
                    .Cells(31 + (61 * (i - 1)), 95) = ""
                    .Cells(31 + (61 * (i - 1)), 98) = ""
                    .Cells(31 + (61 * (i - 1)), 101) = ""
                    .Cells(31 + (61 * (i - 1)), 104) = ""
                    .Cells(31 + (61 * (i - 1)), 107) = ""
                End If
            Next

            '傷病名
            For i = 1 To 3
                ' Rows 35 to 39 of each copy hold up to five detail lines. Line n reads the fields
                ' ending in n.
                .Cells(33 + (61 * (i - 1)), 20) = IIf(IsDBNull(dt(0).Item("傷病名").ToString), "", dt(0).Item("傷病名").ToString)
                ' IIf evaluates both branches, so each field is read twice, and the chosen result
                ' reaches Excel as a String. Excel treats a string assigned to a cell like typed
                ' input, so a code with leading zeros keeps them only if the template cell is
                ' formatted as text.
                .Cells(35 + (61 * (i - 1)), 6) = IIf(IsDBNull(dt(0).Item("識別番号1").ToString), "", dt(0).Item("識別番号1").ToString)
                .Cells(36 + (61 * (i - 1)), 6) = IIf(IsDBNull(dt(0).Item("識別番号2").ToString), "", dt(0).Item("識別番号2").ToString)
                .Cells(37 + (61 * (i - 1)), 6) = IIf(IsDBNull(dt(0).Item("識別番号3").ToString), "", dt(0).Item("識別番号3").ToString)
                .Cells(38 + (61 * (i - 1)), 6) = IIf(IsDBNull(dt(0).Item("識別番号4").ToString), "", dt(0).Item("識別番号4").ToString)
                .Cells(39 + (61 * (i - 1)), 6) = IIf(IsDBNull(dt(0).Item("識別番号5").ToString), "", dt(0).Item("識別番号5").ToString)
                ' Contents 1 to 5 share column 20 with 傷病名, which sits two rows above the first
                ' detail line, on row 33 against row 35.
                .Cells(35 + (61 * (i - 1)), 20) = IIf(IsDBNull(dt(0).Item("内容1").ToString), "", dt(0).Item("内容1").ToString)
                .Cells(36 + (61 * (i - 1)), 20) = IIf(IsDBNull(dt(0).Item("内容2").ToString), "", dt(0).Item("内容2").ToString)
                .Cells(37 + (61 * (i - 1)), 20) = IIf(IsDBNull(dt(0).Item("内容3").ToString), "", dt(0).Item("内容3").ToString)
                .Cells(38 + (61 * (i - 1)), 20) = IIf(IsDBNull(dt(0).Item("内容4").ToString), "", dt(0).Item("内容4").ToString)
                .Cells(39 + (61 * (i - 1)), 20) = IIf(IsDBNull(dt(0).Item("内容5").ToString), "", dt(0).Item("内容5").ToString)

                .Cells(35 + (61 * (i - 1)), 48) = IIf(IsDBNull(dt(0).Item("単位数1").ToString), "", dt(0).Item("単位数1").ToString)
                .Cells(36 + (61 * (i - 1)), 48) = IIf(IsDBNull(dt(0).Item("単位数2").ToString), "", dt(0).Item("単位数2").ToString)
                .Cells(37 + (61 * (i - 1)), 48) = IIf(IsDBNull(dt(0).Item("単位数3").ToString), "", dt(0).Item("単位数3").ToString)
                .Cells(38 + (61 * (i - 1)), 48) = IIf(IsDBNull(dt(0).Item("単位数4").ToString), "", dt(0).Item("単位数4").ToString)
                .Cells(39 + (61 * (i - 1)), 48) = IIf(IsDBNull(dt(0).Item("単位数5").ToString), "", dt(0).Item("単位数5").ToString)
                ' Zero unit counts are cleared after being written, so the line shows an empty box
                ' instead of 0. The 回数 fields get no such clearing and print 0 as is.
                If Not IsDBNull(dt(0).Item("単位数1")) AndAlso dt(0).Item("単位数1").ToString = 0 Then .Cells(35 + (61 * (i - 1)), 48) = ""
                ' Each of these tests compares the text with 0, so VB converts it to a number
                ' first, and a non-numeric 単位数 raises an exception. A null value is skipped
                ' because IsDBNull is applied to the raw column.
                If Not IsDBNull(dt(0).Item("単位数2")) AndAlso dt(0).Item("単位数2").ToString = 0 Then .Cells(36 + (61 * (i - 1)), 48) = ""
                If Not IsDBNull(dt(0).Item("単位数3")) AndAlso dt(0).Item("単位数3").ToString = 0 Then .Cells(37 + (61 * (i - 1)), 48) = ""
                If Not IsDBNull(dt(0).Item("単位数4")) AndAlso dt(0).Item("単位数4").ToString = 0 Then .Cells(38 + (61 * (i - 1)), 48) = ""
                If Not IsDBNull(dt(0).Item("単位数5")) AndAlso dt(0).Item("単位数5").ToString = 0 Then .Cells(39 + (61 * (i - 1)), 48) = ""

                .Cells(35 + (61 * (i - 1)), 56) = IIf(IsDBNull(dt(0).Item("回数1").ToString), "", dt(0).Item("回数1").ToString)
                ' 回数 values go into column 56 whole, one per detail row, without being split into
                ' boxes.
                .Cells(36 + (61 * (i - 1)), 56) = IIf(IsDBNull(dt(0).Item("回数2").ToString), "", dt(0).Item("回数2").ToString)
                .Cells(37 + (61 * (i - 1)), 56) = IIf(IsDBNull(dt(0).Item("回数3").ToString), "", dt(0).Item("回数3").ToString)
                .Cells(38 + (61 * (i - 1)), 56) = IIf(IsDBNull(dt(0).Item("回数4").ToString), "", dt(0).Item("回数4").ToString)
                .Cells(39 + (61 * (i - 1)), 56) = IIf(IsDBNull(dt(0).Item("回数5").ToString), "", dt(0).Item("回数5").ToString)

                .Cells(35 + (61 * (i - 1)), 62) = IIf(IsDBNull(dt(0).Item("保険分単位数1").ToString), "", dt(0).Item("保険分単位数1").ToString)
                ' Column 62 holds the insurance units of each detail line, on the same row as that
                ' line's content in column 20.
                .Cells(36 + (61 * (i - 1)), 62) = IIf(IsDBNull(dt(0).Item("保険分単位数2").ToString), "", dt(0).Item("保険分単位数2").ToString)
                .Cells(37 + (61 * (i - 1)), 62) = IIf(IsDBNull(dt(0).Item("保険分単位数3").ToString), "", dt(0).Item("保険分単位数3").ToString)
                .Cells(38 + (61 * (i - 1)), 62) = IIf(IsDBNull(dt(0).Item("保険分単位数4").ToString), "", dt(0).Item("保険分単位数4").ToString)
                .Cells(39 + (61 * (i - 1)), 62) = IIf(IsDBNull(dt(0).Item("保険分単位数5").ToString), "", dt(0).Item("保険分単位数5").ToString)
                ' Insurance unit counts follow the same zero-clearing as the unit counts above.
                If Not IsDBNull(dt(0).Item("保険分単位数1")) AndAlso dt(0).Item("保険分単位数1").ToString = 0 Then .Cells(35 + (61 * (i - 1)), 62) = ""
                If Not IsDBNull(dt(0).Item("保険分単位数2")) AndAlso dt(0).Item("保険分単位数2").ToString = 0 Then .Cells(36 + (61 * (i - 1)), 62) = ""
                If Not IsDBNull(dt(0).Item("保険分単位数3")) AndAlso dt(0).Item("保険分単位数3").ToString = 0 Then .Cells(37 + (61 * (i - 1)), 62) = ""
                If Not IsDBNull(dt(0).Item("保険分単位数4")) AndAlso dt(0).Item("保険分単位数4").ToString = 0 Then .Cells(38 + (61 * (i - 1)), 62) = ""
                If Not IsDBNull(dt(0).Item("保険分単位数5")) AndAlso dt(0).Item("保険分単位数5").ToString = 0 Then .Cells(39 + (61 * (i - 1)), 62) = ""
            Next

        End With


        ' With alerts off, SaveAs overwrites a statement already saved under the same name without
        ' asking, and Close does not prompt.
        XlsApp.DisplayAlerts = False '警告メッセージを非表示にする
        'Excel2007以降で実行された場合
        If XlsApp.Version >= 12 Then
            ' The saved name matches the opened name but goes to the user's Documents folder. One
            ' statement is kept per client and month, and reruns replace it.
            strPath = _
                Environment.GetFolderPath(Environment.SpecialFolder.Personal) _
                 & "\居宅サービス介護給付費明細書（様式第五複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' ActiveWorkbook is the workbook opened above, because Open makes the opened book
            ' active in this hidden instance. xlOpenXMLWorkbook writes a macro-free .xlsx, which
            ' matches the extension in strPath, and xlNoChange keeps the access mode. Version is
            ' returned as text and converted to a number for the comparison. Because this save and
            ' the close both sit inside the version check, an Excel older than 12 skips them, and
            ' the Quit in the Finally block then discards the filled cells without a prompt.
            XlsApp.ActiveWorkbook.SaveAs(strPath, Excel.XlFileFormat.xlOpenXMLWorkbook, , , , , Excel.XlSaveAsAccessMode.xlNoChange)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' True saves any pending changes before closing the workbook.
            XlsApp.ActiveWorkbook.Close(True)
        End If

        ' DisplayAlerts belongs to the Excel instance, so it is turned back on here.
        XlsApp.DisplayAlerts = True '警告メッセージを再表示する

        Finally
            ' Alerts are switched off again because this block also runs after an exception, when
            ' the workbook may still be open with unsaved changes. With alerts off, Quit closes it
            ' without asking, and those changes are lost.
            XlsApp.DisplayAlerts = False
            ' Quit closes the Excel instance that was started at the top of the method.
            XlsApp.Quit()
            ' The four interop variables are handed to MRComObject from the innermost object
            ' outward: the sheet, the book, the Workbooks collection, and then the application.
            MRComObject(XLSSheet)
            MRComObject(XLSBook)
            MRComObject(XLSBookList)
            MRComObject(XlsApp)
        End Try

    End Sub

End Module
