' Fills an existing service provision certificate workbook in the user's Documents folder with one
' billing record, then saves it back and shuts Excel down. 様式第五2 opens the workbook named after
' the person and month shown on 提供サービス_実績フォロー, reads the matching 様式第五 row from the Access
' database, and writes its values into the first worksheet. The sheet holds three copies of the
' form spaced 61 rows apart, and each Do loop writes its field once per copy; only the
' public-expense rate and the public-expense user charge differ between copies. Numeric amounts
' are split into one character per box, right-aligned. A Try/Finally quits the hidden Excel
' instance even when a step fails.
Imports Microsoft.Office.Interop
Partial Module 帳票サービス提供証明書7複数公費3作成
    '*================================================================================
    '   機能：サービス提供証明書（第2号様式（表面））作成
    '*================================================================================
    Public Sub 様式第五2()
        ' Connection string for the Access database file; the Jet 4.0 OLE DB provider it names
        ' reads .mdb files.
        Dim 接続文字列 As String
        Dim cn As System.Data.OleDb.OleDbConnection = Nothing
        Dim da As System.Data.OleDb.OleDbDataAdapter = Nothing
        ' Holds the query result; every later step reads only its first row, so the query must
        ' return at least one row and any further rows are ignored.
        Dim dtDBtbl As System.Data.DataTable = Nothing

        'Excelオブジェクト
        Dim objExcel_Sheet_Test As Microsoft.Office.Interop.Excel.Application
        Dim objBooks As Microsoft.Office.Interop.Excel.Workbooks
        Dim objBook As Microsoft.Office.Interop.Excel.Workbook
        Dim strFile As String

        Dim objsheets_First As Microsoft.Office.Interop.Excel.Sheets
        Dim objsheet_First As Microsoft.Office.Interop.Excel.Worksheet

        ' Each of the eighteen counters drives one Do loop from 1 to 3, one pass per copy of the
        ' form; a counter value n targets the copy whose rows start 61 * (n - 1) below the first
        ' copy.
        Dim iRow As Integer
        Dim iRow2 As Integer
        Dim iRow3 As Integer
        Dim iRow4 As Integer
        Dim iRow5 As Integer
        Dim iRow6 As Integer
        Dim iRow7 As Integer
        Dim iRow8 As Integer
        Dim iRow9 As Integer
        Dim iRow10 As Integer
        Dim iRow11 As Integer
        Dim iRow12 As Integer
        Dim iRow13 As Integer
        Dim iRow14 As Integer
        Dim iRow15 As Integer
        Dim iRow16 As Integer
        Dim iRow17 As Integer
        Dim iRow18 As Integer

        Dim flag As Boolean

        ' An Integer starts at 0 and is assigned only in the second pass of the public-expense
        ' user-charge loop, so when that assignment subtracts its own value it subtracts 0.
        Dim wk計算単位数 As Integer


        ' Created before the Try, so the Finally block runs only once there is an instance to
        ' quit.
        objExcel_Sheet_Test = New Microsoft.Office.Interop.Excel.Application()
        Try

        objBooks = objExcel_Sheet_Test.Workbooks
        ' The workbook must already exist under this name, built from the person's name and the
        ' month chosen on 提供サービス_実績フォロー; the same name is used again when saving.
        strFile = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書7複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The empty second argument leaves UpdateLinks at its default, and False for ReadOnly
        ' opens the file for writing so it can be saved back in place.
        objBook = objBooks.Open(strFile, , False)
        objsheets_First = objBook.Worksheets
        ' Every cell write below goes to this first worksheet.
        objsheet_First = objsheets_First.Item(1)

        ' Excel stays hidden while the cells are filled.
        objExcel_Sheet_Test.Visible = False

        objExcel_Sheet_Test.Visible = False

        '-----------------------------------------------------------------------------

        接続文字列 = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb"
        ' The connection is needed only for the single Fill below and is closed right after it.
        cn = New System.Data.OleDb.OleDbConnection(接続文字列)
        cn.Open()

        ' 実施年月 is bound through the ? placeholder, while 整理番号 is put into the SQL text after Val,
        ' so an entry such as 12abc becomes 12 and text with no leading digits becomes 0.
        da = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第五 WHERE 実施年月=?" _
                                                         & " AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text) _
                                                         , cn)
        ' OLE DB parameters bind by position, so this value fills the only ? in the query; the
        ' name given here is only a label.
        da.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        dtDBtbl = New DataTable
        ' Copies every matching row into dtDBtbl; because the connection was opened beforehand,
        ' Fill leaves it open, hence the explicit Close next.
        da.Fill(dtDBtbl)
        ' After this, dtDBtbl is an in-memory copy and nothing later touches the database.
        cn.Close()

        With objsheet_First

            ' Worked offset: a field placed on row 20 of the first copy is written at rows 20, 81
            ' and 142 in passes 1, 2 and 3.
            iRow = 1
            Do Until iRow > 3

                ' The planning office name is a single cell, row 20 column 21, in each copy.
                .Cells((20 + 61 * (iRow - 1)), 21) = IIf(IsDBNull(dtDBtbl(0)("居宅サービス計画事業所名称").ToString), "", dtDBtbl(0)("居宅サービス計画事業所名称").ToString)
                flag = Not IsDBNull(dtDBtbl(0)("入所年月日").ToString)

                If flag = True Then
                    ' The admission date text is cut into single characters at positions 2, 3, 5,
                    ' 6 and 8 plus its last character, going to columns 109, 113, 121, 125, 133
                    ' and 137 on row 18; characters 1, 4 and 7 are never written, so the layout
                    ' relies on the stored text keeping fixed positions.
                    .Cells(18 + 61 * (iRow - 1), 109) = (Mid((dtDBtbl(0)("入所年月日").ToString), 2, 1))
                    .Cells(18 + 61 * (iRow - 1), 113) = (Mid((dtDBtbl(0)("入所年月日").ToString), 3, 1))
                    .Cells(18 + 61 * (iRow - 1), 121) = (Mid((dtDBtbl(0)("入所年月日").ToString), 5, 1))
                    .Cells(18 + 61 * (iRow - 1), 125) = (Mid((dtDBtbl(0)("入所年月日").ToString), 6, 1))
                    .Cells(18 + 61 * (iRow - 1), 133) = (Mid((dtDBtbl(0)("入所年月日").ToString), 8, 1))
                    .Cells(18 + 61 * (iRow - 1), 137) = (Right((dtDBtbl(0)("入所年月日").ToString), 1))
                End If

                iRow = iRow + 1
            Loop

            iRow2 = 1
            Do Until iRow2 > 3

                flag = Not IsDBNull(dtDBtbl(0)("退所年月日").ToString)

                If flag = True Then
                    ' The discharge date uses the same character positions and columns as the
                    ' admission date, one row lower on row 19.
                    .Cells(19 + 61 * (iRow2 - 1), 109) = (Mid((dtDBtbl(0)("退所年月日").ToString), 2, 1))
                    .Cells(19 + 61 * (iRow2 - 1), 113) = (Mid((dtDBtbl(0)("退所年月日").ToString), 3, 1))
                    .Cells(19 + 61 * (iRow2 - 1), 121) = (Mid((dtDBtbl(0)("退所年月日").ToString), 5, 1))
                    .Cells(19 + 61 * (iRow2 - 1), 125) = (Mid((dtDBtbl(0)("退所年月日").ToString), 6, 1))
                    .Cells(19 + 61 * (iRow2 - 1), 133) = (Mid((dtDBtbl(0)("退所年月日").ToString), 8, 1))
                    .Cells(19 + 61 * (iRow2 - 1), 137) = (Right((dtDBtbl(0)("退所年月日").ToString), 1))
                End If


                iRow2 = iRow2 + 1

            Loop

            iRow3 = 1
            Do Until iRow3 > 3

                flag = Not IsDBNull(dtDBtbl(0)("短期入所実日数").ToString)

                If flag = True Then
                    ' Two boxes: column 137 gets the first character only when the text is exactly
                    ' two long, and column 141 gets the last one, so 7 prints as blank and 7, and
                    ' 15 as 1 and 5.
                    .Cells(20 + 61 * (iRow3 - 1), 137) = IIf(Len(dtDBtbl(0)("短期入所実日数").ToString) = 2, Left(dtDBtbl(0)("短期入所実日数").ToString, 1), "")
                    .Cells(20 + 61 * (iRow3 - 1), 141) = (Right((dtDBtbl(0)("短期入所実日数").ToString), 1))

                End If

                iRow3 = iRow3 + 1

            Loop


            iRow4 = 1
            Do Until iRow4 > 3

                flag = Not IsDBNull(dtDBtbl(0)("計画単位数").ToString)

                If flag = True Then

                    ' Six boxes in columns 25 to 50, five apart, hold the number right-aligned: a
                    ' text of length L fills the last L boxes and leaves the rest blank. For
                    ' 12345, column 25 is blank and columns 30 to 50 get 1, 2, 3, 4, 5. Text
                    ' longer than six characters matches no length test, so only its last
                    ' character appears, in column 50.
                    .Cells(43 + 61 * (iRow4 - 1), 25) = IIf(Len(dtDBtbl(0)("計画単位数").ToString) = 6, Left(dtDBtbl(0)("計画単位数").ToString, 1), "")
                    .Cells(43 + 61 * (iRow4 - 1), 30) = IIf(Len(dtDBtbl(0)("計画単位数").ToString) = 6, Mid(dtDBtbl(0)("計画単位数").ToString, 2, 1), IIf(Len(dtDBtbl(0)("計画単位数").ToString) = 5, Left(dtDBtbl(0)("計画単位数").ToString, 1), ""))

                    .Cells(43 + 61 * (iRow4 - 1), 35) = IIf(Len(dtDBtbl(0)("計画単位数").ToString) = 6, Mid(dtDBtbl(0)("計画単位数").ToString, 3, 1), IIf(Len(dtDBtbl(0)("計画単位数").ToString) = 5, Mid(dtDBtbl(0)("計画単位数").ToString, 2, 1), IIf(Len(dtDBtbl(0)("計画単位数").ToString) = 4, Left(dtDBtbl(0)("計画単位数").ToString, 1), "")))
                    .Cells(43 + 61 * (iRow4 - 1), 40) = IIf(Len(dtDBtbl(0)("計画単位数").ToString) = 6, Mid(dtDBtbl(0)("計画単位数").ToString, 4, 1), IIf(Len(dtDBtbl(0)("計画単位数").ToString) = 5, Mid(dtDBtbl(0)("計画単位数").ToString, 3, 1), IIf(Len(dtDBtbl(0)("計画単位数").ToString) = 4, Mid(dtDBtbl(0)("計画単位数").ToString, 2, 1), IIf(Len(dtDBtbl(0)("計画単位数").ToString) = 3, Left(dtDBtbl(0)("計画単位数").ToString, 1), ""))))
                    .Cells(43 + 61 * (iRow4 - 1), 45) = IIf(Len(dtDBtbl(0)("計画単位数").ToString) = 6, Mid(dtDBtbl(0)("計画単位数").ToString, 5, 1), IIf(Len(dtDBtbl(0)("計画単位数").ToString) = 5, Mid(dtDBtbl(0)("計画単位数").ToString, 4, 1), IIf(Len(dtDBtbl(0)("計画単位数").ToString) = 4, Mid(dtDBtbl(0)("計画単位数").ToString, 3, 1), IIf(Len(dtDBtbl(0)("計画単位数").ToString) = 3, Mid(dtDBtbl(0)("計画単位数").ToString, 2, 1), IIf(Len(dtDBtbl(0)("計画単位数").ToString) = 2, Left(dtDBtbl(0)("計画単位数").ToString, 1), "")))))
                    ' Right of an empty string is empty, so an empty field leaves all six boxes
                    ' blank.
                    .Cells(43 + 61 * (iRow4 - 1), 50) = (Right((dtDBtbl(0)("計画単位数").ToString), 1))
                End If

                iRow4 = iRow4 + 1

            Loop

            iRow5 = 1
            Do Until iRow5 > 3

                ' Same six-box right-aligned split as the planned units, on row 44.
                flag = Not IsDBNull(dtDBtbl(0)("限度額管理対象単位数").ToString)
                If flag = True Then

                    .Cells(44 + 61 * (iRow5 - 1), 25) = IIf(Len(dtDBtbl(0)("限度額管理対象単位数").ToString) = 6, Left(dtDBtbl(0)("限度額管理対象単位数").ToString, 1), "")
                    .Cells(44 + 61 * (iRow5 - 1), 30) = IIf(Len(dtDBtbl(0)("限度額管理対象単位数").ToString) = 6, Mid(dtDBtbl(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dtDBtbl(0)("限度額管理対象単位数").ToString) = 5, Left(dtDBtbl(0)("限度額管理対象単位数").ToString, 1), ""))

                    .Cells(44 + 61 * (iRow5 - 1), 35) = IIf(Len(dtDBtbl(0)("限度額管理対象単位数").ToString) = 6, Mid(dtDBtbl(0)("限度額管理対象単位数").ToString, 3, 1), IIf(Len(dtDBtbl(0)("限度額管理対象単位数").ToString) = 5, Mid(dtDBtbl(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dtDBtbl(0)("限度額管理対象単位数").ToString) = 4, Left(dtDBtbl(0)("限度額管理対象単位数").ToString, 1), "")))
                    .Cells(44 + 61 * (iRow5 - 1), 40) = IIf(Len(dtDBtbl(0)("限度額管理対象単位数").ToString) = 6, Mid(dtDBtbl(0)("限度額管理対象単位数").ToString, 4, 1), IIf(Len(dtDBtbl(0)("限度額管理対象単位数").ToString) = 5, Mid(dtDBtbl(0)("限度額管理対象単位数").ToString, 3, 1), IIf(Len(dtDBtbl(0)("限度額管理対象単位数").ToString) = 4, Mid(dtDBtbl(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dtDBtbl(0)("限度額管理対象単位数").ToString) = 3, Left(dtDBtbl(0)("限度額管理対象単位数").ToString, 1), ""))))
                    .Cells(44 + 61 * (iRow5 - 1), 45) = IIf(Len(dtDBtbl(0)("限度額管理対象単位数").ToString) = 6, Mid(dtDBtbl(0)("限度額管理対象単位数").ToString, 5, 1), IIf(Len(dtDBtbl(0)("限度額管理対象単位数").ToString) = 5, Mid(dtDBtbl(0)("限度額管理対象単位数").ToString, 4, 1), IIf(Len(dtDBtbl(0)("限度額管理対象単位数").ToString) = 4, Mid(dtDBtbl(0)("限度額管理対象単位数").ToString, 3, 1), IIf(Len(dtDBtbl(0)("限度額管理対象単位数").ToString) = 3, Mid(dtDBtbl(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dtDBtbl(0)("限度額管理対象単位数").ToString) = 2, Left(dtDBtbl(0)("限度額管理対象単位数").ToString, 1), "")))))
                    .Cells(44 + 61 * (iRow5 - 1), 50) = (Right((dtDBtbl(0)("限度額管理対象単位数").ToString), 1))
                End If
                iRow5 = iRow5 + 1

            Loop

            iRow6 = 1
            Do Until iRow6 > 3
                ' Same six-box split, on row 45.
                flag = Not IsDBNull(dtDBtbl(0)("限度額管理対象外単位数").ToString)
                If flag = True Then

                    .Cells(45 + 61 * (iRow6 - 1), 25) = IIf(Len(dtDBtbl(0)("限度額管理対象外単位数").ToString) = 6, Left(dtDBtbl(0)("限度額管理対象外単位数").ToString, 1), "")
                    .Cells(45 + 61 * (iRow6 - 1), 30) = IIf(Len(dtDBtbl(0)("限度額管理対象外単位数").ToString) = 6, Mid(dtDBtbl(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dtDBtbl(0)("限度額管理対象外単位数").ToString) = 5, Left(dtDBtbl(0)("限度額管理対象外単位数").ToString, 1), ""))

                    .Cells(45 + 61 * (iRow6 - 1), 35) = IIf(Len(dtDBtbl(0)("限度額管理対象外単位数").ToString) = 6, Mid(dtDBtbl(0)("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(dtDBtbl(0)("限度額管理対象外単位数").ToString) = 5, Mid(dtDBtbl(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dtDBtbl(0)("限度額管理対象外単位数").ToString) = 4, Left(dtDBtbl(0)("限度額管理対象外単位数").ToString, 1), "")))
                    .Cells(45 + 61 * (iRow6 - 1), 40) = IIf(Len(dtDBtbl(0)("限度額管理対象外単位数").ToString) = 6, Mid(dtDBtbl(0)("限度額管理対象外単位数").ToString, 4, 1), IIf(Len(dtDBtbl(0)("限度額管理対象外単位数").ToString) = 5, Mid(dtDBtbl(0)("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(dtDBtbl(0)("限度額管理対象外単位数").ToString) = 4, Mid(dtDBtbl(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dtDBtbl(0)("限度額管理対象外単位数").ToString) = 3, Left(dtDBtbl(0)("限度額管理対象外単位数").ToString, 1), ""))))
                    .Cells(45 + 61 * (iRow6 - 1), 45) = IIf(Len(dtDBtbl(0)("限度額管理対象外単位数").ToString) = 6, Mid(dtDBtbl(0)("限度額管理対象外単位数").ToString, 5, 1), IIf(Len(dtDBtbl(0)("限度額管理対象外単位数").ToString) = 5, Mid(dtDBtbl(0)("限度額管理対象外単位数").ToString, 4, 1), IIf(Len(dtDBtbl(0)("限度額管理対象外単位数").ToString) = 4, Mid(dtDBtbl(0)("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(dtDBtbl(0)("限度額管理対象外単位数").ToString) = 3, Mid(dtDBtbl(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dtDBtbl(0)("限度額管理対象外単位数").ToString) = 2, Left(dtDBtbl(0)("限度額管理対象外単位数").ToString, 1), "")))))
                    .Cells(45 + 61 * (iRow6 - 1), 50) = (Right((dtDBtbl(0)("限度額管理対象外単位数").ToString), 1))
                End If
                iRow6 = iRow6 + 1

            Loop

            iRow7 = 1
            Do Until iRow7 > 3
                ' Same six-box split, on row 46 in the left half of the form.
                flag = Not IsDBNull(dtDBtbl(0)("給付単位数保険分").ToString)

                If flag = True Then
                    .Cells(46 + 61 * (iRow7 - 1), 25) = IIf(Len(dtDBtbl(0)("給付単位数保険分").ToString) = 6, Left(dtDBtbl(0)("給付単位数保険分").ToString, 1), "")
                    .Cells(46 + 61 * (iRow7 - 1), 30) = IIf(Len(dtDBtbl(0)("給付単位数保険分").ToString) = 6, Mid(dtDBtbl(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(dtDBtbl(0)("給付単位数保険分").ToString) = 5, Left(dtDBtbl(0)("給付単位数保険分").ToString, 1), ""))

                    .Cells(46 + 61 * (iRow7 - 1), 35) = IIf(Len(dtDBtbl(0)("給付単位数保険分").ToString) = 6, Mid(dtDBtbl(0)("給付単位数保険分").ToString, 3, 1), IIf(Len(dtDBtbl(0)("給付単位数保険分").ToString) = 5, Mid(dtDBtbl(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(dtDBtbl(0)("給付単位数保険分").ToString) = 4, Left(dtDBtbl(0)("給付単位数保険分").ToString, 1), "")))
                    .Cells(46 + 61 * (iRow7 - 1), 40) = IIf(Len(dtDBtbl(0)("給付単位数保険分").ToString) = 6, Mid(dtDBtbl(0)("給付単位数保険分").ToString, 4, 1), IIf(Len(dtDBtbl(0)("給付単位数保険分").ToString) = 5, Mid(dtDBtbl(0)("給付単位数保険分").ToString, 3, 1), IIf(Len(dtDBtbl(0)("給付単位数保険分").ToString) = 4, Mid(dtDBtbl(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(dtDBtbl(0)("給付単位数保険分").ToString) = 3, Left(dtDBtbl(0)("給付単位数保険分").ToString, 1), ""))))


                    .Cells(46 + 61 * (iRow7 - 1), 45) = IIf(Len(dtDBtbl(0)("給付単位数保険分").ToString) = 6, Mid(dtDBtbl(0)("給付単位数保険分").ToString, 5, 1), IIf(Len(dtDBtbl(0)("給付単位数保険分").ToString) = 5, Mid(dtDBtbl(0)("給付単位数保険分").ToString, 4, 1), IIf(Len(dtDBtbl(0)("給付単位数保険分").ToString) = 4, Mid(dtDBtbl(0)("給付単位数保険分").ToString, 3, 1), IIf(Len(dtDBtbl(0)("給付単位数保険分").ToString) = 3, Mid(dtDBtbl(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(dtDBtbl(0)("給付単位数保険分").ToString) = 2, Left(dtDBtbl(0)("給付単位数保険分").ToString, 1), "")))))
                    .Cells(46 + 61 * (iRow7 - 1), 50) = (Right((dtDBtbl(0)("給付単位数保険分").ToString), 1))
                End If
                iRow7 = iRow7 + 1

            Loop


            iRow8 = 1
            Do Until iRow8 > 3

                flag = Not IsDBNull(dtDBtbl(0)("給付単位数公費分").ToString)

                If flag = True Then

                    ' The public-expense share goes in the right half of the same row 46, columns
                    ' 55 to 80, with the same right-aligned rule.
                    .Cells(46 + 61 * (iRow8 - 1), 55) = IIf(Len(dtDBtbl(0)("給付単位数公費分").ToString) = 6, Left(dtDBtbl(0)("給付単位数公費分").ToString, 1), "")
                    .Cells(46 + 61 * (iRow8 - 1), 60) = IIf(Len(dtDBtbl(0)("給付単位数公費分").ToString) = 6, Mid(dtDBtbl(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(dtDBtbl(0)("給付単位数公費分").ToString) = 5, Left(dtDBtbl(0)("給付単位数公費分").ToString, 1), ""))

                    .Cells(46 + 61 * (iRow8 - 1), 65) = IIf(Len(dtDBtbl(0)("給付単位数公費分").ToString) = 6, Mid(dtDBtbl(0)("給付単位数公費分").ToString, 3, 1), IIf(Len(dtDBtbl(0)("給付単位数公費分").ToString) = 5, Mid(dtDBtbl(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(dtDBtbl(0)("給付単位数公費分").ToString) = 4, Left(dtDBtbl(0)("給付単位数公費分").ToString, 1), "")))
                    .Cells(46 + 61 * (iRow8 - 1), 70) = IIf(Len(dtDBtbl(0)("給付単位数公費分").ToString) = 6, Mid(dtDBtbl(0)("給付単位数公費分").ToString, 4, 1), IIf(Len(dtDBtbl(0)("給付単位数公費分").ToString) = 5, Mid(dtDBtbl(0)("給付単位数公費分").ToString, 3, 1), IIf(Len(dtDBtbl(0)("給付単位数公費分").ToString) = 4, Mid(dtDBtbl(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(dtDBtbl(0)("給付単位数公費分").ToString) = 3, Left(dtDBtbl(0)("給付単位数公費分").ToString, 1), ""))))
                    .Cells(46 + 61 * (iRow8 - 1), 75) = IIf(Len(dtDBtbl(0)("給付単位数公費分").ToString) = 6, Mid(dtDBtbl(0)("給付単位数公費分").ToString, 5, 1), IIf(Len(dtDBtbl(0)("給付単位数公費分").ToString) = 5, Mid(dtDBtbl(0)("給付単位数公費分").ToString, 4, 1), IIf(Len(dtDBtbl(0)("給付単位数公費分").ToString) = 4, Mid(dtDBtbl(0)("給付単位数公費分").ToString, 3, 1), IIf(Len(dtDBtbl(0)("給付単位数公費分").ToString) = 3, Mid(dtDBtbl(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(dtDBtbl(0)("給付単位数公費分").ToString) = 2, Left(dtDBtbl(0)("給付単位数公費分").ToString, 1), "")))))
                    .Cells(46 + 61 * (iRow8 - 1), 80) = (Right((dtDBtbl(0)("給付単位数公費分").ToString), 1))
                End If
                iRow8 = iRow8 + 1

            Loop

            ' Unit price, row 47: four boxes in columns 25 to 40.
            iRow9 = 1
            Do Until iRow9 > 3
                '======単位数単価======
                .Cells(47 + 61 * (iRow9 - 1), 25) = Left(dtDBtbl(0)("単位数単価").ToString, 1)
                ' Together with the column 25 write above, the boxes take characters 1, 2 and 4
                ' and the last character, so character 3 is never printed; for 10.84 the boxes
                ' read 1, 0, 8, 4.
                .Cells(47 + 61 * (iRow9 - 1), 30) = Mid(dtDBtbl(0)("単位数単価").ToString, 2, 1)
                ' A two-character price such as 10 has no fourth character, so column 35 gets 0
                ' instead; column 40 then takes its last character, here 0.
                .Cells(47 + 61 * (iRow9 - 1), 35) = IIf(Len(dtDBtbl(0)("単位数単価").ToString) = 2, 0, Mid(dtDBtbl(0)("単位数単価").ToString, 4, 1))
                ' A four-character price such as 10.5 gets 0 in the last box, because its last
                ' character already went to column 35; the boxes read 1, 0, 5, 0.
                .Cells(47 + 61 * (iRow9 - 1), 40) = IIf(Len(dtDBtbl(0)("単位数単価").ToString) = 4, 0, Right(dtDBtbl(0)("単位数単価").ToString, 1))
                iRow9 = iRow9 + 1

            Loop


            ' Insurance rate, row 48: three boxes in columns 25 to 35.
            iRow10 = 1
            Do Until iRow10 > 3

                ' The insurance rate text is converted to a number and multiplied by 100 before
                ' every test, so a stored 0.9 is handled as 90; column 25 shows 1 only when the
                ' result is exactly 100.
                .Cells(48 + 61 * (iRow10 - 1), 25) = IIf(dtDBtbl(0)("保険給付率").ToString * 100 = 100, 1, "")
                ' Below 100, column 30 gets the first digit of the scaled rate; at 100 it gets 0.
                ' For 0.9 the three boxes read blank, 9, 0, and for 1 they read 1, 0, 0.
                .Cells(48 + 61 * (iRow10 - 1), 30) = IIf(dtDBtbl(0)("保険給付率").ToString * 100 < 100, Left(dtDBtbl(0)("保険給付率").ToString * 100, 1), 0)
                ' The last box always takes the final digit of the scaled rate, so the three boxes
                ' assume either 100 or a two-digit value.
                .Cells(48 + 61 * (iRow10 - 1), 35) = Right(dtDBtbl(0)("保険給付率").ToString * 100, 1)
                iRow10 = iRow10 + 1

            Loop


            iRow11 = 1
            Do Until iRow11 > 3

                ' Each copy shows a different public-expense rate: pass 1 uses 公費1給付率, pass 2
                ' 公費2給付率 and pass 3 公費3給付率, each written only when the matching recipient number
                ' box on 利用者登録 is not empty and the database field is not null.
                If iRow11 = 1 Then
                    If 利用者登録.txt公費1受給者番号.Text <> "" Then
                        flag = Not IsDBNull(dtDBtbl(0)("公費1給付率"))
                        If flag = True Then

                            ' Public-expense rates are compared with 100 as stored, without the
                            ' scaling applied to the insurance rate, so 100 prints 1, 0, 0 and 90
                            ' prints blank, 9, 0.
                            .Cells(48 + 61 * (iRow11 - 1), 55) = IIf(dtDBtbl(0)("公費1給付率").ToString = 100, 1, "")
                            .Cells(48 + 61 * (iRow11 - 1), 60) = IIf(dtDBtbl(0)("公費1給付率").ToString < 100, Left(dtDBtbl(0)("公費1給付率").ToString, 1), 0)
                            .Cells(48 + 61 * (iRow11 - 1), 65) = Right(dtDBtbl(0)("公費1給付率").ToString, 1)
                        End If
                    End If

                End If
                If iRow11 = 2 Then
                    If 利用者登録.txt公費2受給者番号.Text <> "" Then

                        flag = Not IsDBNull(dtDBtbl(0)("公費2給付率"))

                        If flag = True Then

                            .Cells(48 + 61 * (iRow11 - 1), 55) = IIf(dtDBtbl(0)("公費2給付率").ToString = 100, 1, "")
                            .Cells(48 + 61 * (iRow11 - 1), 60) = IIf(dtDBtbl(0)("公費2給付率").ToString < 100, Left(dtDBtbl(0)("公費2給付率").ToString, 1), 0)
                            .Cells(48 + 61 * (iRow11 - 1), 65) = Right(dtDBtbl(0)("公費2給付率").ToString, 1)
                        End If
                    End If
                End If
                If iRow11 = 3 Then
                    If 利用者登録.txt公費3受給者番号.Text <> "" Then


                        flag = Not IsDBNull(dtDBtbl(0)("公費3給付率"))

                        If flag = True Then

                            .Cells(48 + 61 * (iRow11 - 1), 55) = IIf(dtDBtbl(0)("公費3給付率").ToString = 100, 1, "")
                            .Cells(48 + 61 * (iRow11 - 1), 60) = IIf(dtDBtbl(0)("公費3給付率").ToString < 100, Left(dtDBtbl(0)("公費3給付率").ToString, 1), 0)
                            .Cells(48 + 61 * (iRow11 - 1), 65) = Right(dtDBtbl(0)("公費3給付率").ToString, 1)
                        End If
                    End If
                End If
                iRow11 = iRow11 + 1

            Loop

            iRow12 = 1
            Do Until iRow12 > 3
                ' Insurance claim amount: six-box split on row 49, left half.
                flag = Not IsDBNull(dtDBtbl(0)("保険請求額保険分").ToString)

                If flag = True Then

                    .Cells(49 + 61 * (iRow12 - 1), 25) = IIf(Len(dtDBtbl(0)("保険請求額保険分").ToString) = 6, Left(dtDBtbl(0)("保険請求額保険分").ToString, 1), "")
                    .Cells(49 + 61 * (iRow12 - 1), 30) = IIf(Len(dtDBtbl(0)("保険請求額保険分").ToString) = 6, Mid(dtDBtbl(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(dtDBtbl(0)("保険請求額保険分").ToString) = 5, Left(dtDBtbl(0)("保険請求額保険分").ToString, 1), ""))

                    .Cells(49 + 61 * (iRow12 - 1), 35) = IIf(Len(dtDBtbl(0)("保険請求額保険分").ToString) = 6, Mid(dtDBtbl(0)("保険請求額保険分").ToString, 3, 1), IIf(Len(dtDBtbl(0)("保険請求額保険分").ToString) = 5, Mid(dtDBtbl(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(dtDBtbl(0)("保険請求額保険分").ToString) = 4, Left(dtDBtbl(0)("保険請求額保険分").ToString, 1), "")))
                    .Cells(49 + 61 * (iRow12 - 1), 40) = IIf(Len(dtDBtbl(0)("保険請求額保険分").ToString) = 6, Mid(dtDBtbl(0)("保険請求額保険分").ToString, 4, 1), IIf(Len(dtDBtbl(0)("保険請求額保険分").ToString) = 5, Mid(dtDBtbl(0)("保険請求額保険分").ToString, 3, 1), IIf(Len(dtDBtbl(0)("保険請求額保険分").ToString) = 4, Mid(dtDBtbl(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(dtDBtbl(0)("保険請求額保険分").ToString) = 3, Left(dtDBtbl(0)("保険請求額保険分").ToString, 1), ""))))

                    .Cells(49 + 61 * (iRow12 - 1), 45) = IIf(Len(dtDBtbl(0)("保険請求額保険分").ToString) = 6, Mid(dtDBtbl(0)("保険請求額保険分").ToString, 5, 1), IIf(Len(dtDBtbl(0)("保険請求額保険分").ToString) = 5, Mid(dtDBtbl(0)("保険請求額保険分").ToString, 4, 1), IIf(Len(dtDBtbl(0)("保険請求額保険分").ToString) = 4, Mid(dtDBtbl(0)("保険請求額保険分").ToString, 3, 1), IIf(Len(dtDBtbl(0)("保険請求額保険分").ToString) = 3, Mid(dtDBtbl(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(dtDBtbl(0)("保険請求額保険分").ToString) = 2, Left(dtDBtbl(0)("保険請求額保険分").ToString, 1), "")))))
                    .Cells(49 + 61 * (iRow12 - 1), 50) = (Right((dtDBtbl(0)("保険請求額保険分").ToString), 1))
                End If
                iRow12 = iRow12 + 1

            Loop

            iRow13 = 1
            Do Until iRow13 > 3
                ' Public-expense claim amount: row 49, right half, columns 55 to 80.
                flag = Not IsDBNull(dtDBtbl(0)("保険請求額公費分").ToString)

                If flag = True Then

                    .Cells(49 + 61 * (iRow13 - 1), 55) = IIf(Len(dtDBtbl(0)("保険請求額公費分").ToString) = 6, Left(dtDBtbl(0)("保険請求額公費分").ToString, 1), "")
                    .Cells(49 + 61 * (iRow13 - 1), 60) = IIf(Len(dtDBtbl(0)("保険請求額公費分").ToString) = 6, Mid(dtDBtbl(0)("保険請求額公費分").ToString, 2, 1), IIf(Len(dtDBtbl(0)("保険請求額公費分").ToString) = 5, Left(dtDBtbl(0)("保険請求額公費分").ToString, 1), ""))

                    .Cells(49 + 61 * (iRow13 - 1), 65) = IIf(Len(dtDBtbl(0)("保険請求額公費分").ToString) = 6, Mid(dtDBtbl(0)("保険請求額公費分").ToString, 3, 1), IIf(Len(dtDBtbl(0)("保険請求額公費分").ToString) = 5, Mid(dtDBtbl(0)("保険請求額公費分").ToString, 2, 1), IIf(Len(dtDBtbl(0)("保険請求額公費分").ToString) = 4, Left(dtDBtbl(0)("保険請求額公費分").ToString, 1), "")))
                    .Cells(49 + 61 * (iRow13 - 1), 70) = IIf(Len(dtDBtbl(0)("保険請求額公費分").ToString) = 6, Mid(dtDBtbl(0)("保険請求額公費分").ToString, 4, 1), IIf(Len(dtDBtbl(0)("保険請求額公費分").ToString) = 5, Mid(dtDBtbl(0)("保険請求額公費分").ToString, 3, 1), IIf(Len(dtDBtbl(0)("保険請求額公費分").ToString) = 4, Mid(dtDBtbl(0)("保険請求額公費分").ToString, 2, 1), IIf(Len(dtDBtbl(0)("保険請求額公費分").ToString) = 3, Left(dtDBtbl(0)("保険請求額公費分").ToString, 1), ""))))

                    .Cells(49 + 61 * (iRow13 - 1), 75) = IIf(Len(dtDBtbl(0)("保険請求額公費分").ToString) = 6, Mid(dtDBtbl(0)("保険請求額公費分").ToString, 5, 1), IIf(Len(dtDBtbl(0)("保険請求額公費分").ToString) = 5, Mid(dtDBtbl(0)("保険請求額公費分").ToString, 4, 1), IIf(Len(dtDBtbl(0)("保険請求額公費分").ToString) = 4, Mid(dtDBtbl(0)("保険請求額公費分").ToString, 3, 1), IIf(Len(dtDBtbl(0)("保険請求額公費分").ToString) = 3, Mid(dtDBtbl(0)("保険請求額公費分").ToString, 2, 1), IIf(Len(dtDBtbl(0)("保険請求額公費分").ToString) = 2, Left(dtDBtbl(0)("保険請求額公費分").ToString, 1), "")))))
                    .Cells(49 + 61 * (iRow13 - 1), 80) = (Right((dtDBtbl(0)("保険請求額公費分").ToString), 1))
                End If
                iRow13 = iRow13 + 1

            Loop

            iRow14 = 1
            Do Until iRow14 > 3
                ' User charge under insurance: row 50, left half.
                flag = Not IsDBNull(dtDBtbl(0)("利用者負担額保険分").ToString)

                If flag = True Then

                    .Cells(50 + 61 * (iRow14 - 1), 25) = IIf(Len(dtDBtbl(0)("利用者負担額保険分").ToString) = 6, Left(dtDBtbl(0)("利用者負担額保険分").ToString, 1), "")
                    .Cells(50 + 61 * (iRow14 - 1), 30) = IIf(Len(dtDBtbl(0)("利用者負担額保険分").ToString) = 6, Mid(dtDBtbl(0)("利用者負担額保険分").ToString, 2, 1), IIf(Len(dtDBtbl(0)("利用者負担額保険分").ToString) = 5, Left(dtDBtbl(0)("利用者負担額保険分").ToString, 1), ""))

                    .Cells(50 + 61 * (iRow14 - 1), 35) = IIf(Len(dtDBtbl(0)("利用者負担額保険分").ToString) = 6, Mid(dtDBtbl(0)("利用者負担額保険分").ToString, 3, 1), IIf(Len(dtDBtbl(0)("利用者負担額保険分").ToString) = 5, Mid(dtDBtbl(0)("利用者負担額保険分").ToString, 2, 1), IIf(Len(dtDBtbl(0)("利用者負担額保険分").ToString) = 4, Left(dtDBtbl(0)("利用者負担額保険分").ToString, 1), "")))
                    .Cells(50 + 61 * (iRow14 - 1), 40) = IIf(Len(dtDBtbl(0)("利用者負担額保険分").ToString) = 6, Mid(dtDBtbl(0)("利用者負担額保険分").ToString, 4, 1), IIf(Len(dtDBtbl(0)("利用者負担額保険分").ToString) = 5, Mid(dtDBtbl(0)("利用者負担額保険分").ToString, 3, 1), IIf(Len(dtDBtbl(0)("利用者負担額保険分").ToString) = 4, Mid(dtDBtbl(0)("利用者負担額保険分").ToString, 2, 1), IIf(Len(dtDBtbl(0)("利用者負担額保険分").ToString) = 3, Left(dtDBtbl(0)("利用者負担額保険分").ToString, 1), ""))))

                    .Cells(50 + 61 * (iRow14 - 1), 45) = IIf(Len(dtDBtbl(0)("利用者負担額保険分").ToString) = 6, Mid(dtDBtbl(0)("利用者負担額保険分").ToString, 5, 1), IIf(Len(dtDBtbl(0)("利用者負担額保険分").ToString) = 5, Mid(dtDBtbl(0)("利用者負担額保険分").ToString, 4, 1), IIf(Len(dtDBtbl(0)("利用者負担額保険分").ToString) = 4, Mid(dtDBtbl(0)("利用者負担額保険分").ToString, 3, 1), IIf(Len(dtDBtbl(0)("利用者負担額保険分").ToString) = 3, Mid(dtDBtbl(0)("利用者負担額保険分").ToString, 2, 1), IIf(Len(dtDBtbl(0)("利用者負担額保険分").ToString) = 2, Left(dtDBtbl(0)("利用者負担額保険分").ToString, 1), "")))))
                    .Cells(50 + 61 * (iRow14 - 1), 50) = (Right((dtDBtbl(0)("利用者負担額保険分").ToString), 1))
                End If
                iRow14 = iRow14 + 1

            Loop

            iRow15 = 1
            Do Until iRow15 > 3

                ' The public-expense user charge differs by copy: pass 1 prints the stored
                ' 利用者負担額公費分, pass 2 prints a value computed below, and pass 3 leaves these boxes
                ' untouched.
                If iRow15 = 1 Then
                    flag = Not IsDBNull(dtDBtbl(0)("利用者負担額公費分").ToString)

                    If flag = True Then

                        .Cells(50 + 61 * (iRow15 - 1), 55) = IIf(Len(dtDBtbl(0)("利用者負担額公費分").ToString) = 6, Left(dtDBtbl(0)("利用者負担額公費分").ToString, 1), "")
                        .Cells(50 + 61 * (iRow15 - 1), 60) = IIf(Len(dtDBtbl(0)("利用者負担額公費分").ToString) = 6, Mid(dtDBtbl(0)("利用者負担額公費分").ToString, 2, 1), IIf(Len(dtDBtbl(0)("利用者負担額公費分").ToString) = 5, Left(dtDBtbl(0)("利用者負担額公費分").ToString, 1), ""))

                        .Cells(50 + 61 * (iRow15 - 1), 65) = IIf(Len(dtDBtbl(0)("利用者負担額公費分").ToString) = 6, Mid(dtDBtbl(0)("利用者負担額公費分").ToString, 3, 1), IIf(Len(dtDBtbl(0)("利用者負担額公費分").ToString) = 5, Mid(dtDBtbl(0)("利用者負担額公費分").ToString, 2, 1), IIf(Len(dtDBtbl(0)("利用者負担額公費分").ToString) = 4, Left(dtDBtbl(0)("利用者負担額公費分").ToString, 1), "")))
                        .Cells(50 + 61 * (iRow15 - 1), 70) = IIf(Len(dtDBtbl(0)("利用者負担額公費分").ToString) = 6, Mid(dtDBtbl(0)("利用者負担額公費分").ToString, 4, 1), IIf(Len(dtDBtbl(0)("利用者負担額公費分").ToString) = 5, Mid(dtDBtbl(0)("利用者負担額公費分").ToString, 3, 1), IIf(Len(dtDBtbl(0)("利用者負担額公費分").ToString) = 4, Mid(dtDBtbl(0)("利用者負担額公費分").ToString, 2, 1), IIf(Len(dtDBtbl(0)("利用者負担額公費分").ToString) = 3, Left(dtDBtbl(0)("利用者負担額公費分").ToString, 1), ""))))

                        .Cells(50 + 61 * (iRow15 - 1), 75) = IIf(Len(dtDBtbl(0)("利用者負担額公費分").ToString) = 6, Mid(dtDBtbl(0)("利用者負担額公費分").ToString, 5, 1), IIf(Len(dtDBtbl(0)("利用者負担額公費分").ToString) = 5, Mid(dtDBtbl(0)("利用者負担額公費分").ToString, 4, 1), IIf(Len(dtDBtbl(0)("利用者負担額公費分").ToString) = 4, Mid(dtDBtbl(0)("利用者負担額公費分").ToString, 3, 1), IIf(Len(dtDBtbl(0)("利用者負担額公費分").ToString) = 3, Mid(dtDBtbl(0)("利用者負担額公費分").ToString, 2, 1), IIf(Len(dtDBtbl(0)("利用者負担額公費分").ToString) = 2, Left(dtDBtbl(0)("利用者負担額公費分").ToString, 1), "")))))
                        .Cells(50 + 61 * (iRow15 - 1), 80) = (Right((dtDBtbl(0)("利用者負担額公費分").ToString), 1))
                    End If
                End If

                If iRow15 = 2 Then
                    ' Public-expense units times the unit price times the gap between 公費2給付率 and
                    ' the scaled insurance rate, divided by 100 and rounded down by Int. For 1000
                    ' units, price 10.84, 公費2給付率 100 and 保険給付率 0.9: 1000 × 10.84 × (100 − 90) /
                    ' 100 = 1084. Val turns an empty 公費2給付率 into 0, and the result is stored in an
                    ' Integer.
                    wk計算単位数 = Int(dtDBtbl(0)("給付単位数公費分").ToString * dtDBtbl(0)("単位数単価").ToString * (Val(dtDBtbl(0)("公費2給付率").ToString) - Val(dtDBtbl(0)("保険給付率").ToString * 100)) / 100) - wk計算単位数

                    flag = Not IsDBNull(dtDBtbl(0)("保険請求額公費分").ToString)

                    If flag = True Then

                        ' The computed number is split with the same right-aligned six-box rule
                        ' using its decimal text: 1084 fills columns 65 to 80 with 1, 0, 8, 4 and
                        ' leaves 55 and 60 blank.
                        .Cells(50 + 61 * (iRow15 - 1), 55) = IIf(Len(CStr(wk計算単位数)) = 6, Left(wk計算単位数, 1), "")
                        .Cells(50 + 61 * (iRow15 - 1), 60) = IIf(Len(CStr(wk計算単位数)) = 6, Mid(wk計算単位数, 2, 1), IIf(Len(CStr(wk計算単位数)) = 5, Left(wk計算単位数, 1), ""))

                        .Cells(50 + 61 * (iRow15 - 1), 65) = IIf(Len(CStr(wk計算単位数)) = 6, Mid(wk計算単位数, 3, 1), IIf(Len(CStr(wk計算単位数)) = 5, Mid(wk計算単位数, 2, 1), IIf(Len(CStr(wk計算単位数)) = 4, Left(wk計算単位数, 1), "")))
                        .Cells(50 + 61 * (iRow15 - 1), 70) = IIf(Len(CStr(wk計算単位数)) = 6, Mid(wk計算単位数, 4, 1), IIf(Len(CStr(wk計算単位数)) = 5, Mid(wk計算単位数, 3, 1), IIf(Len(CStr(wk計算単位数)) = 4, Mid(wk計算単位数, 2, 1), IIf(Len(CStr(wk計算単位数)) = 3, Left(wk計算単位数, 1), ""))))

                        .Cells(50 + 61 * (iRow15 - 1), 75) = IIf(Len(CStr(wk計算単位数)) = 6, Mid(wk計算単位数, 5, 1), IIf(Len(CStr(wk計算単位数)) = 5, Mid(wk計算単位数, 4, 1), IIf(Len(CStr(wk計算単位数)) = 4, Mid(wk計算単位数, 3, 1), IIf(Len(CStr(wk計算単位数)) = 3, Mid(wk計算単位数, 2, 1), IIf(Len(CStr(wk計算単位数)) = 2, Left(wk計算単位数, 1), "")))))
                        .Cells(50 + 61 * (iRow15 - 1), 80) = (Right((wk計算単位数), 1))
                    End If

                End If

                iRow15 = iRow15 + 1

            Loop

            iRow16 = 1
            Do Until iRow16 > 3

                ' Service unit total on row 31: six boxes three columns apart, 71 to 86, same
                ' right-aligned rule, written without a null test.
                .Cells(31 + 61 * (iRow16 - 1), 71) = IIf(Len(dtDBtbl(0)("サービス単位数合計").ToString) = 6, Left(dtDBtbl(0)("サービス単位数合計").ToString, 1), "")
                .Cells(31 + 61 * (iRow16 - 1), 74) = IIf(Len(dtDBtbl(0)("サービス単位数合計").ToString) = 6, Mid(dtDBtbl(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(dtDBtbl(0)("サービス単位数合計").ToString) = 5, Left(dtDBtbl(0)("サービス単位数合計").ToString, 1), ""))

                .Cells(31 + 61 * (iRow16 - 1), 77) = IIf(Len(dtDBtbl(0)("サービス単位数合計").ToString) = 6, Mid(dtDBtbl(0)("サービス単位数合計").ToString, 3, 1), IIf(Len(dtDBtbl(0)("サービス単位数合計").ToString) = 5, Mid(dtDBtbl(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(dtDBtbl(0)("サービス単位数合計").ToString) = 4, Left(dtDBtbl(0)("サービス単位数合計").ToString, 1), "")))
                .Cells(31 + 61 * (iRow16 - 1), 80) = IIf(Len(dtDBtbl(0)("サービス単位数合計").ToString) = 6, Mid(dtDBtbl(0)("サービス単位数合計").ToString, 4, 1), IIf(Len(dtDBtbl(0)("サービス単位数合計").ToString) = 5, Mid(dtDBtbl(0)("サービス単位数合計").ToString, 3, 1), IIf(Len(dtDBtbl(0)("サービス単位数合計").ToString) = 4, Mid(dtDBtbl(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(dtDBtbl(0)("サービス単位数合計").ToString) = 3, Left(dtDBtbl(0)("サービス単位数合計").ToString, 1), ""))))

                .Cells(31 + 61 * (iRow16 - 1), 83) = IIf(Len(dtDBtbl(0)("サービス単位数合計").ToString) = 6, Mid(dtDBtbl(0)("サービス単位数合計").ToString, 5, 1), IIf(Len(dtDBtbl(0)("サービス単位数合計").ToString) = 5, Mid(dtDBtbl(0)("サービス単位数合計").ToString, 4, 1), IIf(Len(dtDBtbl(0)("サービス単位数合計").ToString) = 4, Mid(dtDBtbl(0)("サービス単位数合計").ToString, 3, 1), IIf(Len(dtDBtbl(0)("サービス単位数合計").ToString) = 3, Mid(dtDBtbl(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(dtDBtbl(0)("サービス単位数合計").ToString) = 2, Left(dtDBtbl(0)("サービス単位数合計").ToString, 1), "")))))
                .Cells(31 + 61 * (iRow16 - 1), 86) = (Right((dtDBtbl(0)("サービス単位数合計").ToString), 1))
                iRow16 = iRow16 + 1
            Loop

            iRow17 = 1
            Do Until iRow17 > 3
                ' The public-expense unit total has only five boxes, 95 to 107, so its length
                ' tests start at 5; a six-character total shows only its last character.
                .Cells(31 + 61 * (iRow17 - 1), 95) = IIf(Len(dtDBtbl(0)("公費対象単位数合計").ToString) = 5, Left(dtDBtbl(0)("公費対象単位数合計").ToString, 1), "")
                .Cells(31 + 61 * (iRow17 - 1), 98) = IIf(Len(dtDBtbl(0)("公費対象単位数合計").ToString) = 5, Mid(dtDBtbl(0)("公費対象単位数合計").ToString, 2, 1), IIf(Len(dtDBtbl(0)("公費対象単位数合計").ToString) = 4, Left(dtDBtbl(0)("公費対象単位数合計").ToString, 1), ""))

                .Cells(31 + 61 * (iRow17 - 1), 101) = IIf(Len(dtDBtbl(0)("公費対象単位数合計").ToString) = 5, Mid(dtDBtbl(0)("公費対象単位数合計").ToString, 3, 1), IIf(Len(dtDBtbl(0)("公費対象単位数合計").ToString) = 4, Mid(dtDBtbl(0)("公費対象単位数合計").ToString, 2, 1), IIf(Len(dtDBtbl(0)("公費対象単位数合計").ToString) = 3, Left(dtDBtbl(0)("公費対象単位数合計").ToString, 1), "")))
                .Cells(31 + 61 * (iRow17 - 1), 104) = IIf(Len(dtDBtbl(0)("公費対象単位数合計").ToString) = 5, Mid(dtDBtbl(0)("公費対象単位数合計").ToString, 4, 1), IIf(Len(dtDBtbl(0)("公費対象単位数合計").ToString) = 4, Mid(dtDBtbl(0)("公費対象単位数合計").ToString, 3, 1), IIf(Len(dtDBtbl(0)("公費対象単位数合計").ToString) = 3, Mid(dtDBtbl(0)("公費対象単位数合計").ToString, 2, 1), IIf(Len(dtDBtbl(0)("公費対象単位数合計").ToString) = 2, Left(dtDBtbl(0)("公費対象単位数合計").ToString, 1), ""))))
                .Cells(31 + 61 * (iRow17 - 1), 107) = (Right((dtDBtbl(0)("公費対象単位数合計").ToString), 1))

                ' This runs after the digits are written, so a zero total ends up as five blank
                ' boxes rather than a lone "0". The comparison reads the text through Val, so an
                ' empty total counts as 0 here.
                If Val(dtDBtbl(0)("公費対象単位数合計").ToString) = 0 Then
                    .Cells(31 + 61 * (iRow17 - 1), 95) = ""
                    .Cells(31 + 61 * (iRow17 - 1), 98) = ""
                    .Cells(31 + 61 * (iRow17 - 1), 101) = ""
                    .Cells(31 + 61 * (iRow17 - 1), 104) = ""
                    .Cells(31 + 61 * (iRow17 - 1), 107) = ""
                End If
                iRow17 = iRow17 + 1

            Loop


            iRow18 = 1
            Do Until iRow18 > 3

                ' Text fields are copied whole rather than split: the condition name on row 33,
                ' then five detail lines on rows 35 to 39 with the identification number in column
                ' 6, content in column 20 and unit count in column 48.
                .Cells(33 + 61 * (iRow18 - 1), 20) = IIf(IsDBNull(dtDBtbl(0)("傷病名").ToString), "", dtDBtbl(0)("傷病名").ToString)


                .Cells(35 + 61 * (iRow18 - 1), 6) = IIf(IsDBNull(dtDBtbl(0)("識別番号1").ToString), "", dtDBtbl(0)("識別番号1").ToString)
                .Cells(36 + 61 * (iRow18 - 1), 6) = IIf(IsDBNull(dtDBtbl(0)("識別番号2").ToString), "", dtDBtbl(0)("識別番号2").ToString)
                .Cells(37 + 61 * (iRow18 - 1), 6) = IIf(IsDBNull(dtDBtbl(0)("識別番号3").ToString), "", dtDBtbl(0)("識別番号3").ToString)
                .Cells(38 + 61 * (iRow18 - 1), 6) = IIf(IsDBNull(dtDBtbl(0)("識別番号4").ToString), "", dtDBtbl(0)("識別番号4").ToString)
                .Cells(39 + 61 * (iRow18 - 1), 6) = IIf(IsDBNull(dtDBtbl(0)("識別番号5").ToString), "", dtDBtbl(0)("識別番号5").ToString)

                .Cells(35 + 61 * (iRow18 - 1), 20) = IIf(IsDBNull(dtDBtbl(0)("内容1").ToString), "", dtDBtbl(0)("内容1").ToString)
                .Cells(36 + 61 * (iRow18 - 1), 20) = IIf(IsDBNull(dtDBtbl(0)("内容2").ToString), "", dtDBtbl(0)("内容2").ToString)
                .Cells(37 + 61 * (iRow18 - 1), 20) = IIf(IsDBNull(dtDBtbl(0)("内容3").ToString), "", dtDBtbl(0)("内容3").ToString)
                .Cells(38 + 61 * (iRow18 - 1), 20) = IIf(IsDBNull(dtDBtbl(0)("内容4").ToString), "", dtDBtbl(0)("内容4").ToString)
                .Cells(39 + 61 * (iRow18 - 1), 20) = IIf(IsDBNull(dtDBtbl(0)("内容5").ToString), "", dtDBtbl(0)("内容5").ToString)

                .Cells(35 + 61 * (iRow18 - 1), 48) = IIf(IsDBNull(dtDBtbl(0)("単位数1").ToString), "", dtDBtbl(0)("単位数1").ToString)
                .Cells(36 + 61 * (iRow18 - 1), 48) = IIf(IsDBNull(dtDBtbl(0)("単位数2").ToString), "", dtDBtbl(0)("単位数2").ToString)
                .Cells(37 + 61 * (iRow18 - 1), 48) = IIf(IsDBNull(dtDBtbl(0)("単位数3").ToString), "", dtDBtbl(0)("単位数3").ToString)
                .Cells(38 + 61 * (iRow18 - 1), 48) = IIf(IsDBNull(dtDBtbl(0)("単位数4").ToString), "", dtDBtbl(0)("単位数4").ToString)
                .Cells(39 + 61 * (iRow18 - 1), 48) = IIf(IsDBNull(dtDBtbl(0)("単位数5").ToString), "", dtDBtbl(0)("単位数5").ToString)

                ' A zero unit count is blanked after being written. As with the total, an empty
                ' field counts as 0.
                If Val(dtDBtbl(0)("単位数1").ToString) = 0 Then .Cells(35 + 61 * (iRow18 - 1), 48) = ""
                If Val(dtDBtbl(0)("単位数2").ToString) = 0 Then .Cells(36 + 61 * (iRow18 - 1), 48) = ""
                If Val(dtDBtbl(0)("単位数3").ToString) = 0 Then .Cells(37 + 61 * (iRow18 - 1), 48) = ""
                If Val(dtDBtbl(0)("単位数4").ToString) = 0 Then .Cells(38 + 61 * (iRow18 - 1), 48) = ""
                If Val(dtDBtbl(0)("単位数5").ToString) = 0 Then .Cells(39 + 61 * (iRow18 - 1), 48) = ""

                ' The count goes to column 56 and, unlike the unit columns, is not blanked when
                ' zero.
                .Cells(35 + 61 * (iRow18 - 1), 56) = IIf(IsDBNull(dtDBtbl(0)("回数1").ToString), "", dtDBtbl(0)("回数1").ToString)
                .Cells(36 + 61 * (iRow18 - 1), 56) = IIf(IsDBNull(dtDBtbl(0)("回数2").ToString), "", dtDBtbl(0)("回数2").ToString)
                .Cells(37 + 61 * (iRow18 - 1), 56) = IIf(IsDBNull(dtDBtbl(0)("回数3").ToString), "", dtDBtbl(0)("回数3").ToString)
                .Cells(38 + 61 * (iRow18 - 1), 56) = IIf(IsDBNull(dtDBtbl(0)("回数4").ToString), "", dtDBtbl(0)("回数4").ToString)
                .Cells(39 + 61 * (iRow18 - 1), 56) = IIf(IsDBNull(dtDBtbl(0)("回数5").ToString), "", dtDBtbl(0)("回数5").ToString)

                ' Insurance units per detail line go to column 62.
                .Cells(35 + 61 * (iRow18 - 1), 62) = IIf(IsDBNull(dtDBtbl(0)("保険分単位数1").ToString), "", dtDBtbl(0)("保険分単位数1").ToString)
                .Cells(36 + 61 * (iRow18 - 1), 62) = IIf(IsDBNull(dtDBtbl(0)("保険分単位数2").ToString), "", dtDBtbl(0)("保険分単位数2").ToString)
                .Cells(37 + 61 * (iRow18 - 1), 62) = IIf(IsDBNull(dtDBtbl(0)("保険分単位数3").ToString), "", dtDBtbl(0)("保険分単位数3").ToString)
                .Cells(38 + 61 * (iRow18 - 1), 62) = IIf(IsDBNull(dtDBtbl(0)("保険分単位数4").ToString), "", dtDBtbl(0)("保険分単位数4").ToString)
                .Cells(39 + 61 * (iRow18 - 1), 62) = IIf(IsDBNull(dtDBtbl(0)("保険分単位数5").ToString), "", dtDBtbl(0)("保険分単位数5").ToString)
                ' Zero or empty insurance units are blanked the same way as the unit counts in
                ' column 48.
                If Val(dtDBtbl(0)("保険分単位数1").ToString) = 0 Then .Cells(35 + 61 * (iRow18 - 1), 62) = ""
                If Val(dtDBtbl(0)("保険分単位数2").ToString) = 0 Then .Cells(36 + 61 * (iRow18 - 1), 62) = ""
                If Val(dtDBtbl(0)("保険分単位数3").ToString) = 0 Then .Cells(37 + 61 * (iRow18 - 1), 62) = ""
                If Val(dtDBtbl(0)("保険分単位数4").ToString) = 0 Then .Cells(38 + 61 * (iRow18 - 1), 62) = ""
                If Val(dtDBtbl(0)("保険分単位数5").ToString) = 0 Then .Cells(39 + 61 * (iRow18 - 1), 62) = ""

                iRow18 = iRow18 + 1
            Loop
        End With

        ' Alerts are off so that SaveAs replacing an existing file does not stop on an overwrite
        ' prompt in the hidden instance.
        objExcel_Sheet_Test.DisplayAlerts = False
        ' Version is returned as text such as "14.0" and compared as a number. Version 12 is the
        ' first Excel that writes .xlsx. On older versions nothing is saved.
        If objExcel_Sheet_Test.Version >= 12 Then
            ' Environment.SpecialFolder.Personal and MyDocuments are the same enum value, so this
            ' path is the one the workbook was opened from and the save replaces that file.
            Dim M_FILE_PATH As String
            ' The saved workbook keeps its file name in the current user's Documents folder.
            M_FILE_PATH = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\サービス提供証明書7複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' Saving goes through ActiveWorkbook, so this relies on the workbook opened above
            ' being the active one.
            objExcel_Sheet_Test.ActiveWorkbook.SaveAs(M_FILE_PATH)
            提供サービス_実績フォロー.Cursor = System.Windows.Forms.Cursors.Default
            ' Close(True) saves any remaining changes before closing the workbook.
            objExcel_Sheet_Test.ActiveWorkbook.Close(True)
        End If
        ' Alerts are restored only on the normal path; the Finally block turns them off again
        ' before quitting.
        objExcel_Sheet_Test.DisplayAlerts = True
        Finally
            ' Runs on every exit from the Try, including a failed open or query, so the hidden
            ' Excel instance is shut even after a failure.
            objExcel_Sheet_Test.DisplayAlerts = False
            ' With alerts off, Quit does not wait on a save prompt for a workbook left unsaved by
            ' an error.
            objExcel_Sheet_Test.Quit()
            MRComObject(objExcel_Sheet_Test)
        End Try

    End Sub



End Module
