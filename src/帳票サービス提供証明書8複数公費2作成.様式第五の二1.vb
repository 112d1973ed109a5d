' Produces one filled-in Excel certificate per user and month. The single procedure deletes any
' earlier output and starts a hidden Excel instance. It then runs one OLE DB query keyed on values
' from the 提供サービス_実績フォロー form and writes each field of the returned row into fixed cells,
' character by character. Printed choices are marked by drawing 12-point ovals at fixed
' coordinates. Whether the 公費 number and rate blocks are written depends on text boxes of the
' 利用者登録 form, so both forms must show the current user before the call. A Finally block quits
' Excel whether or not the fill succeeds.
Partial Module 帳票サービス提供証明書8複数公費2作成

    ''' <summary>
    ''' Fills the 様式第五 certificate. It opens the Excel template, reads the record from 様式第五 for the
    ''' selected 実施年月 and 整理番号, and writes it into both copies on the first sheet. It then circles
    ''' the matching options and saves the result as サービス提供証明書8複数公費(name_month).xlsx in the
    ''' Documents folder.
    ''' </summary>
    Public Sub 様式第五の二1()
        ' myExcelWorkShape holds the sheet's Shapes collection, and myExcelWorkShapes holds the
        ' single oval most recently added, so the singular and plural in the names run opposite to
        ' their types. Each AddShape result overwrites myExcelWorkShapes, so only the styling
        ' lines directly after an AddShape touch that oval.
        Dim myExcelWorkBook As Microsoft.Office.Interop.Excel.Workbook _
            , myExcelWorkSheet As Microsoft.Office.Interop.Excel.Worksheet _
            , myExcelObj As Microsoft.Office.Interop.Excel.Application _
            , myExcelWorkBooks As Microsoft.Office.Interop.Excel.Workbooks _
            , myExcelWorkSheets As Microsoft.Office.Interop.Excel.Sheets _
            , myExcelWorkShapes As Microsoft.Office.Interop.Excel.Shape _
            , myExcelWorkShape As Microsoft.Office.Interop.Excel.Shapes _
            , myBookName As String

        ' Each two-pass section of the form has its own loop counter. B is the exception: it
        ' drives both the first loop and the 公費 rate loop, and since a For resets its counter on
        ' entry, nothing carries over between them. C receives the computed 公費 amount for copy 2;
        ' being an Integer, it turns the Double result into a whole number on assignment. BC holds
        ' the path given to SaveAs.
        Dim B As Integer _
            , j As Integer _
            , k As Integer _
            , l As Integer _
            , m As Integer _
            , n As Integer _
            , o As Integer _
            , p As Integer _
            , q As Integer _
            , r As Integer _
            , w As Integer _
            , s As Integer _
            , t As Integer _
            , u As Integer _
            , v As Integer _
            , x As Integer _
            , y As Integer _
            , z As Integer _
            , AA As Integer _
            , AB As Integer _
            , AC As Integer _
            , AD As Integer _
            , AE As Integer _
            , AF As Integer _
            , AG As Integer _
            , AH As Integer _
            , AI As Integer _
            , AJ As Integer _
            , AK As Integer _
            , AL As Integer _
            , AM As Integer _
            , C As Integer _
            , BC As String


        ' One connection, one adapter and one table serve the whole procedure. The adapter issues
        ' a single SELECT, and every cell written later reads from row 0 of myDataTable rather
        ' than going back to the database.
        Dim myOleDbConnection As System.Data.OleDb.OleDbConnection, myOleDbDataAdapter As System.Data.OleDb.OleDbDataAdapter, myDataTable As System.Data.DataTable

        ' The output name is built from the name and 実施年月 text on 提供サービス_実績フォロー, and it must match
        ' BC at the save step. Kill raises an error if that file is still open in another program.
        Dim BookName As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) + "\サービス提供証明書8複数公費" + "(" + 提供サービス_実績フォロー.氏名.Text + "_" + 提供サービス_実績フォロー.cbo実施年月.Text + ")" + ".xlsx"
        ' NowBookName is rebuilt from the same pieces as BookName, so the file deleted is exactly
        ' the one whose existence was just checked, and the later save targets that name again. If
        ' 氏名 or cbo実施年月 holds a character not allowed in a file name, File.Exists returns False,
        ' and the failure surfaces at SaveAs instead.
        If System.IO.File.Exists(BookName) = True Then
            Dim NowBookName As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) + "\サービス提供証明書8複数公費" + "(" + 提供サービス_実績フォロー.氏名.Text + "_" + 提供サービス_実績フォロー.cbo実施年月.Text + ")" + ".xlsx"
            ' Kill runs before the Excel Application is created, so if the delete throws, no Excel
            ' instance has been started and the Try below is never entered.
            Kill(NowBookName)
        End If


        'エクセル関連
        myExcelObj = New Microsoft.Office.Interop.Excel.Application
        ' Everything after the Excel instance is created runs inside this Try, and the Finally
        ' quits Excel whether the fill finishes or throws. There is no Catch, so a failed query, a
        ' missing column or a failed number conversion still propagates to the caller once Excel
        ' has been shut down.
        Try
        myExcelWorkBooks = myExcelObj.Workbooks
        ' The template is read from a fixed absolute folder, the same one the database path below
        ' uses. Both files must be present there; a missing template makes Open throw before any
        ' query runs.
        myBookName = "C:\介護給付費請求業務体験版\サービス提供証明書8複数公費.xltx"
        ' The third argument of Open is ReadOnly, so the template opens writable. It is only ever
        ' saved under BC, because SaveAs below switches the workbook to that path.
        myExcelWorkBook = myExcelWorkBooks.Open(myBookName, , False)
        ' Worksheets lists only worksheets, so a chart sheet in the template does not change which
        ' sheet Item(1) returns.
        myExcelWorkSheets = myExcelWorkBook.Worksheets
        ' Item(1) picks the first worksheet by position, not by name. Every cell and oval
        ' coordinate below assumes the form is the template's first worksheet.
        myExcelWorkSheet = myExcelWorkSheets.Item(1)
        ' Excel runs hidden, so a prompt from it would not be seen. Alerts are turned off during
        ' the save below so SaveAs does not wait on one.
        myExcelObj.Visible = False

        '選択した利用者を紐づけ
        myOleDbConnection = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The connection is opened explicitly before Fill. A DataAdapter that finds its connection
        ' already open leaves it open afterwards, so the connection stays open until the Close at
        ' the end of the Try body.
        myOleDbConnection.Open()
        提供サービス_実績フォロー.ToolStripProgressBar1.Visible = True
        ' 整理番号 goes through Val and is concatenated into the SQL, so non-numeric text becomes 0.
        ' 実施年月 goes in as a parameter. Jet matches ? placeholders by position, so the order of the
        ' Parameters calls must follow the order of the ? marks.
        myOleDbDataAdapter = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第五 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), myOleDbConnection)
        ' The parameter value is the combo box's display text, passed as a String. The match
        ' therefore depends on 実施年月 being stored in the same text form the combo box shows.
        myOleDbDataAdapter.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' A new DataTable is made on each call, so row 0 always comes from this query. When
        ' nothing matches, the first myDataTable(0) read fails, and the Finally still quits Excel
        ' before the error reaches the caller.
        myDataTable = New System.Data.DataTable

        ' Every read below takes the first row of myDataTable. The procedure assumes the query
        ' found a record, and any further matches are ignored.
        myOleDbDataAdapter.Fill(myDataTable)

        ''置き換え作業
        With myExcelWorkSheet
            ' The sheet holds two copies of the form, 62 rows apart. Every loop here runs twice
            ' and adds 62 × (index − 1) to the row. Example: row 3 in the first copy is row 65 in
            ' the second.
            For B = 1 To 2 Step 1
                ''①の(1)(費用の請求額)(月)
                .Cells(3 + (62 * (B - 1)), 113) = IIf(IsDBNull(myDataTable(0)("実施年月").ToString) = True, "", Mid(myDataTable(0)("実施年月").ToString, 2, 1))
                ' Only characters 2, 3 and 5 plus the last character of 実施年月 reach the form, and
                ' characters 1 and 4 are not written anywhere. For a six-character value the four
                ' cells take characters 2, 3, 5 and 6. Because the last cell uses Right rather
                ' than Mid, a longer value still shows its final character there, and whatever
                ' lies between character 5 and the end is dropped.
                .Cells(3 + (62 * (B - 1)), 117) = IIf(IsDBNull(myDataTable(0)("実施年月").ToString) = True, "", Mid(myDataTable(0)("実施年月").ToString, 3, 1))
                ''①の(2)(費用の請求額)(年月)
                .Cells(3 + (62 * (B - 1)), 129) = IIf(IsDBNull(myDataTable(0)("実施年月").ToString) = True, "", Mid(myDataTable(0)("実施年月").ToString, 5, 1))
                .Cells(3 + (62 * (B - 1)), 133) = IIf(IsDBNull(myDataTable(0)("実施年月").ToString) = True, "", Right(myDataTable(0)("実施年月").ToString, 1))
            Next B

            ' Each pass handles a different 公費, so unlike most loops the two copies do not carry
            ' the same number here. A copy whose text box is blank keeps whatever the template
            ' already holds in those cells.
            For j = 1 To 2 Step 1
                ' Copy 1 gets 公費1's 負担者番号 and copy 2 公費2's. Whether a block runs depends on
                ' the 利用者登録 text boxes, not on the fetched record.
                If j = 1 AndAlso 利用者登録.txt公費1負担者番号.Text <> "" Then
                    ''②被保険者情報の公費負担者番号１行目(公費1)
                    .Cells(3 + (62 * (j - 1)), 24) = IIf(IsDBNull(myDataTable(0)("公費1負担者番号").ToString) = True, "", Left(myDataTable(0)("公費1負担者番号").ToString, 1))
                    ' The eight cells run from column 24 to 59 in steps of 5, taking characters 1
                    ' to 7 and then the last character. An eight-character number gets one
                    ' character per cell. For a seven-character value such as 1234567, columns 54
                    ' and 59 both show 7. In a longer value, characters between the seventh and
                    ' the last are dropped.
                    .Cells(3 + (62 * (j - 1)), 29) = IIf(IsDBNull(myDataTable(0)("公費1負担者番号").ToString) = True, "", Mid(myDataTable(0)("公費1負担者番号").ToString, 2, 1))
                    .Cells(3 + (62 * (j - 1)), 34) = IIf(IsDBNull(myDataTable(0)("公費1負担者番号").ToString) = True, "", Mid(myDataTable(0)("公費1負担者番号").ToString, 3, 1))
                    .Cells(3 + (62 * (j - 1)), 39) = IIf(IsDBNull(myDataTable(0)("公費1負担者番号").ToString) = True, "", Mid(myDataTable(0)("公費1負担者番号").ToString, 4, 1))
                    .Cells(3 + (62 * (j - 1)), 44) = IIf(IsDBNull(myDataTable(0)("公費1負担者番号").ToString) = True, "", Mid(myDataTable(0)("公費1負担者番号").ToString, 5, 1))
                    .Cells(3 + (62 * (j - 1)), 49) = IIf(IsDBNull(myDataTable(0)("公費1負担者番号").ToString) = True, "", Mid(myDataTable(0)("公費1負担者番号").ToString, 6, 1))
                    .Cells(3 + (62 * (j - 1)), 54) = IIf(IsDBNull(myDataTable(0)("公費1負担者番号").ToString) = True, "", Mid(myDataTable(0)("公費1負担者番号").ToString, 7, 1))
                    .Cells(3 + (62 * (j - 1)), 59) = IIf(IsDBNull(myDataTable(0)("公費1負担者番号").ToString) = True, "", Right(myDataTable(0)("公費1負担者番号").ToString, 1))
                End If
                If j = 2 AndAlso 利用者登録.txt公費2負担者番号.Text <> "" Then
                    ''②被保険者情報の公費負担者番号１行目(公費2)
                    .Cells(3 + (62 * (j - 1)), 24) = IIf(IsDBNull(myDataTable(0)("公費2負担者番号").ToString) = True, "", Left(myDataTable(0)("公費2負担者番号").ToString, 1))
                    ' Same eight-cell split as 公費1's number, written on row 65, the matching row
                    ' of the second copy.
                    .Cells(3 + (62 * (j - 1)), 29) = IIf(IsDBNull(myDataTable(0)("公費2負担者番号").ToString) = True, "", Mid(myDataTable(0)("公費2負担者番号").ToString, 2, 1))
                    .Cells(3 + (62 * (j - 1)), 34) = IIf(IsDBNull(myDataTable(0)("公費2負担者番号").ToString) = True, "", Mid(myDataTable(0)("公費2負担者番号").ToString, 3, 1))
                    .Cells(3 + (62 * (j - 1)), 39) = IIf(IsDBNull(myDataTable(0)("公費2負担者番号").ToString) = True, "", Mid(myDataTable(0)("公費2負担者番号").ToString, 4, 1))
                    .Cells(3 + (62 * (j - 1)), 44) = IIf(IsDBNull(myDataTable(0)("公費2負担者番号").ToString) = True, "", Mid(myDataTable(0)("公費2負担者番号").ToString, 5, 1))
                    .Cells(3 + (62 * (j - 1)), 49) = IIf(IsDBNull(myDataTable(0)("公費2負担者番号").ToString) = True, "", Mid(myDataTable(0)("公費2負担者番号").ToString, 6, 1))
                    .Cells(3 + (62 * (j - 1)), 54) = IIf(IsDBNull(myDataTable(0)("公費2負担者番号").ToString) = True, "", Mid(myDataTable(0)("公費2負担者番号").ToString, 7, 1))
                    .Cells(3 + (62 * (j - 1)), 59) = IIf(IsDBNull(myDataTable(0)("公費2負担者番号").ToString) = True, "", Right(myDataTable(0)("公費2負担者番号").ToString, 1))
                End If
            Next j

            ' The 受給者番号 row sits directly below the 負担者番号 row and starts in the same column, but
            ' it has seven cells, the last at column 54.
            For k = 1 To 2 Step 1
                ' As with the 負担者番号, copy 1 gets 公費1's 受給者番号 and copy 2 公費2's.
                If k = 1 AndAlso 利用者登録.txt公費1受給者番号.Text <> "" Then
                    ''③公費負担期間の公費受給者番号(公費1)
                    .Cells(4 + (62 * (k - 1)), 24) = IIf(IsDBNull(myDataTable(0)("公費1受給者番号").ToString) = True, "", Left(myDataTable(0)("公費1受給者番号").ToString, 1))
                    ' Columns 24 to 54, 5 apart, take characters 1 to 6 and then the last
                    ' character. A seven-character value fills each cell once. A six-character one
                    ' shows its final character in both columns 49 and 54, and a longer one loses
                    ' the characters between the sixth and the last.
                    .Cells(4 + (62 * (k - 1)), 29) = IIf(IsDBNull(myDataTable(0)("公費1受給者番号").ToString) = True, "", Mid(myDataTable(0)("公費1受給者番号").ToString, 2, 1))
                    .Cells(4 + (62 * (k - 1)), 34) = IIf(IsDBNull(myDataTable(0)("公費1受給者番号").ToString) = True, "", Mid(myDataTable(0)("公費1受給者番号").ToString, 3, 1))
                    .Cells(4 + (62 * (k - 1)), 39) = IIf(IsDBNull(myDataTable(0)("公費1受給者番号").ToString) = True, "", Mid(myDataTable(0)("公費1受給者番号").ToString, 4, 1))
                    .Cells(4 + (62 * (k - 1)), 44) = IIf(IsDBNull(myDataTable(0)("公費1受給者番号").ToString) = True, "", Mid(myDataTable(0)("公費1受給者番号").ToString, 5, 1))
                    .Cells(4 + (62 * (k - 1)), 49) = IIf(IsDBNull(myDataTable(0)("公費1受給者番号").ToString) = True, "", Mid(myDataTable(0)("公費1受給者番号").ToString, 6, 1))
                    .Cells(4 + (62 * (k - 1)), 54) = IIf(IsDBNull(myDataTable(0)("公費1受給者番号").ToString) = True, "", Right(myDataTable(0)("公費1受給者番号").ToString, 1))
                End If
                If k = 2 AndAlso 利用者登録.txt公費2受給者番号.Text <> "" Then
                    ''③公費負担期間の公費受給者番号(公費2)
                    .Cells(4 + (62 * (k - 1)), 24) = IIf(IsDBNull(myDataTable(0)("公費2受給者番号").ToString) = True, "", Left(myDataTable(0)("公費2受給者番号").ToString, 1))
                    ' 公費2's 受給者番号 uses the identical seven-cell split, written into the second
                    ' copy only.
                    .Cells(4 + (62 * (k - 1)), 29) = IIf(IsDBNull(myDataTable(0)("公費2受給者番号").ToString) = True, "", Mid(myDataTable(0)("公費2受給者番号").ToString, 2, 1))
                    .Cells(4 + (62 * (k - 1)), 34) = IIf(IsDBNull(myDataTable(0)("公費2受給者番号").ToString) = True, "", Mid(myDataTable(0)("公費2受給者番号").ToString, 3, 1))
                    .Cells(4 + (62 * (k - 1)), 39) = IIf(IsDBNull(myDataTable(0)("公費2受給者番号").ToString) = True, "", Mid(myDataTable(0)("公費2受給者番号").ToString, 4, 1))
                    .Cells(4 + (62 * (k - 1)), 44) = IIf(IsDBNull(myDataTable(0)("公費2受給者番号").ToString) = True, "", Mid(myDataTable(0)("公費2受給者番号").ToString, 5, 1))
                    .Cells(4 + (62 * (k - 1)), 49) = IIf(IsDBNull(myDataTable(0)("公費2受給者番号").ToString) = True, "", Mid(myDataTable(0)("公費2受給者番号").ToString, 6, 1))
                    .Cells(4 + (62 * (k - 1)), 54) = IIf(IsDBNull(myDataTable(0)("公費2受給者番号").ToString) = True, "", Right(myDataTable(0)("公費2受給者番号").ToString, 1))
                End If
            Next k

            For l = 1 To 2 Step 1
                ''④被保険者の保険者番号(市町村番号)１行目(保険者)
                .Cells(5 + (62 * (l - 1)), 121) = IIf(IsDBNull(myDataTable(0)("保険者番号").ToString) = True, "", Left(myDataTable(0)("保険者番号").ToString, 1))
                .Cells(5 + (62 * (l - 1)), 125) = IIf(IsDBNull(myDataTable(0)("保険者番号").ToString) = True, "", Mid(myDataTable(0)("保険者番号").ToString, 2, 1))
                .Cells(5 + (62 * (l - 1)), 129) = IIf(IsDBNull(myDataTable(0)("保険者番号").ToString) = True, "", Mid(myDataTable(0)("保険者番号").ToString, 3, 1))
                .Cells(5 + (62 * (l - 1)), 133) = IIf(IsDBNull(myDataTable(0)("保険者番号").ToString) = True, "", Mid(myDataTable(0)("保険者番号").ToString, 4, 1))
                .Cells(5 + (62 * (l - 1)), 137) = IIf(IsDBNull(myDataTable(0)("保険者番号").ToString) = True, "", Mid(myDataTable(0)("保険者番号").ToString, 5, 1))
                .Cells(5 + (62 * (l - 1)), 141) = IIf(IsDBNull(myDataTable(0)("保険者番号").ToString) = True, "", Right(myDataTable(0)("保険者番号").ToString, 1))
            Next l

            For m = 1 To 2 Step 1
                ''⑤-1(被保険者番号)(記号)１行目(被保険者)
                .Cells(7 + (62 * (m - 1)), 21) = IIf(IsDBNull(myDataTable(0)("被保険者番号").ToString) = True, "", Left(myDataTable(0)("被保険者番号").ToString, 1))
                .Cells(7 + (62 * (m - 1)), 26) = IIf(IsDBNull(myDataTable(0)("被保険者番号").ToString) = True, "", Mid(myDataTable(0)("被保険者番号").ToString, 2, 1))
                .Cells(7 + (62 * (m - 1)), 31) = IIf(IsDBNull(myDataTable(0)("被保険者番号").ToString) = True, "", Mid(myDataTable(0)("被保険者番号").ToString, 3, 1))
                .Cells(7 + (62 * (m - 1)), 36) = IIf(IsDBNull(myDataTable(0)("被保険者番号").ToString) = True, "", Mid(myDataTable(0)("被保険者番号").ToString, 4, 1))
                .Cells(7 + (62 * (m - 1)), 41) = IIf(IsDBNull(myDataTable(0)("被保険者番号").ToString) = True, "", Mid(myDataTable(0)("被保険者番号").ToString, 5, 1))
                .Cells(7 + (62 * (m - 1)), 46) = IIf(IsDBNull(myDataTable(0)("被保険者番号").ToString) = True, "", Mid(myDataTable(0)("被保険者番号").ToString, 6, 1))
                .Cells(7 + (62 * (m - 1)), 51) = IIf(IsDBNull(myDataTable(0)("被保険者番号").ToString) = True, "", Mid(myDataTable(0)("被保険者番号").ToString, 7, 1))
                .Cells(7 + (62 * (m - 1)), 56) = IIf(IsDBNull(myDataTable(0)("被保険者番号").ToString) = True, "", Mid(myDataTable(0)("被保険者番号").ToString, 8, 1))
                .Cells(7 + (62 * (m - 1)), 61) = IIf(IsDBNull(myDataTable(0)("被保険者番号").ToString) = True, "", Mid(myDataTable(0)("被保険者番号").ToString, 9, 1))
                .Cells(7 + (62 * (m - 1)), 66) = IIf(IsDBNull(myDataTable(0)("被保険者番号").ToString) = True, "", Right(myDataTable(0)("被保険者番号").ToString, 1))
            Next m

            For n = 1 To 2 Step 1
                ''⑥被保険者氏名(氏名)１行目(被保険者)
                .Cells(9 + (62 * (n - 1)), 21) = IIf(IsDBNull(myDataTable(0)("フリガナ").ToString) = True, "", myDataTable(0)("フリガナ").ToString)
                .Cells(10 + (62 * (n - 1)), 21) = IIf(IsDBNull(myDataTable(0)("氏名").ToString) = True, "", myDataTable(0)("氏名").ToString)
            Next n

            ' The Shapes collection is fetched here and used by the era ovals. The 性別 loop and the
            ' line before the 要介護 loop fetch it again from the same sheet. Ovals are placed at
            ' fixed point coordinates from the sheet's top-left corner. If the template's row
            ' heights or column widths change, the printed boxes move but these numbers stay the
            ' same.
            myExcelWorkShape = myExcelWorkSheet.Shapes

            For o = 1 To 2 Step 1
                ' The first character of 生年月日 picks the oval. M, T and S each circle a different
                ' option, and any other first character draws none. The digits themselves are
                ' written in the loop below.
                If Left(myDataTable(0)("生年月日").ToString, 1) = "M" Then
                    '●作成（明、大、昭、平）追加
                    ' Autoshapeを追加
                    myExcelWorkShapes = myExcelWorkShape.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 74.25, 135.5 + (792 * (o - 1)), 12, 12)
                    ' Fillを消し、透明色に設定
                    myExcelWorkShapes.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    ' 線色の指定
                    ' ColorはForeColorのSchemeColorで指定
                    myExcelWorkShapes.Line.ForeColor.SchemeColor = 0
                    ' 線の太さを指定
                    myExcelWorkShapes.Line.Weight = 0.75
                End If

                If Left(myDataTable(0)("生年月日").ToString, 1) = "T" Then
                    ' The T oval sits 33 points right of the M oval, and the S oval at 141 sits
                    ' another 33.75 to the right. If the era labels move in the template, these x
                    ' values have to move with them.
                    myExcelWorkShapes = myExcelWorkShape.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 107.25, 135.5 + (792 * (o - 1)), 12, 12)
                    myExcelWorkShapes.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    myExcelWorkShapes.Line.ForeColor.SchemeColor = 0
                    myExcelWorkShapes.Line.Weight = 0.75
                End If

                If Left(myDataTable(0)("生年月日").ToString, 1) = "S" Then
                    ' Left compares with the default binary comparison, so a lowercase or
                    ' full-width era letter matches none of the three checks and no era oval is
                    ' drawn.
                    myExcelWorkShapes = myExcelWorkShape.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 141, 135.5 + (792 * (o - 1)), 12, 12)
                    myExcelWorkShapes.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    myExcelWorkShapes.Line.ForeColor.SchemeColor = 0
                    myExcelWorkShapes.Line.Weight = 0.75
                End If
            Next o


            For p = 1 To 2 Step 1
                '⑥-2(生年月日)１行目(被保険者)
                .Cells(13 + (62 * (p - 1)), 21) = IIf(IsDBNull(myDataTable(0)("生年月日").ToString) = True, "", Mid(myDataTable(0)("生年月日").ToString, 2, 1))
                .Cells(13 + (62 * (p - 1)), 24) = IIf(IsDBNull(myDataTable(0)("生年月日").ToString) = True, "", Mid(myDataTable(0)("生年月日").ToString, 3, 1))
                .Cells(13 + (62 * (p - 1)), 30) = IIf(IsDBNull(myDataTable(0)("生年月日").ToString) = True, "", Mid(myDataTable(0)("生年月日").ToString, 5, 1))
                .Cells(13 + (62 * (p - 1)), 33) = IIf(IsDBNull(myDataTable(0)("生年月日").ToString) = True, "", Mid(myDataTable(0)("生年月日").ToString, 6, 1))
                .Cells(13 + (62 * (p - 1)), 39) = IIf(IsDBNull(myDataTable(0)("生年月日").ToString) = True, "", Mid(myDataTable(0)("生年月日").ToString, 8, 1))
                .Cells(13 + (62 * (p - 1)), 42) = IIf(IsDBNull(myDataTable(0)("生年月日").ToString) = True, "", Right(myDataTable(0)("生年月日").ToString, 1))
            Next p

            For q = 1 To 2 Step 1
                ' Shapes is re-read on every pass; each read returns the same sheet's collection.
                myExcelWorkShape = myExcelWorkSheet.Shapes
                '⑦(性別)１行目(被保険者)
                If myDataTable(0)("性別").ToString = "男" Then
                    myExcelWorkShapes = myExcelWorkShape.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 197.25, 139.55 + (792 * (q - 1)), 12, 12)
                    ' Fillを消し、透明色に設定
                    myExcelWorkShapes.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    ' 線色の指定
                    ' ColorはForeColorのSchemeColorで指定
                    myExcelWorkShapes.Line.ForeColor.SchemeColor = 0
                    ' 線の太さを指定
                    myExcelWorkShapes.Line.Weight = 0.75
                End If
                If myDataTable(0)("性別").ToString = "女" Then
                    ' The 女 oval sits 31.5 points right of the 男 oval, at 228.75.
                    myExcelWorkShapes = myExcelWorkShape.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 228.75, 139.55 + (792 * (q - 1)), 12, 12)
                    myExcelWorkShapes.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    myExcelWorkShapes.Line.ForeColor.SchemeColor = 0
                    myExcelWorkShapes.Line.Weight = 0.75
                End If
            Next q

            ' Fetched once more; both the 要介護 loop and the 計画 loop below draw through this
            ' reference.
            myExcelWorkShape = myExcelWorkSheet.Shapes

            For r = 1 To 2 Step 1
                '⑧(要介護状態区分)１行目(被保険者)
                If myDataTable(0)("要介護状態区分").ToString = "要支援1" Then
                    .Cells(14 + (62 * (r - 1)), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    ' The x positions step by 21 points, 135.75 to 219.75, for levels 1 to 5. 要支援1
                    ' and 要支援2 reuse the first two positions because the row 14 label is rewritten
                    ' to start with 要支援 or 要介護. A value matching none of the seven strings draws
                    ' no oval.
                    myExcelWorkShapes = myExcelWorkShape.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, 164.255 + (792 * (r - 1)), 12, 12)
                    ' Fillを消し、透明色に設定
                    myExcelWorkShapes.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    ' 線色の指定
                    ' ColorはForeColorのSchemeColorで指定
                    myExcelWorkShapes.Line.ForeColor.SchemeColor = 0
                    ' 線の太さを指定
                    myExcelWorkShapes.Line.Weight = 0.75
                End If
                ' 要支援2 takes the second position, 156.75, the same x as 要介護2.
                If myDataTable(0)("要介護状態区分").ToString = "要支援2" Then
                    .Cells(14 + (62 * (r - 1)), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    .Cells(14 + (62 * (r - 1)), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    myExcelWorkShapes = myExcelWorkShape.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156.75, 164.255 + (792 * (r - 1)), 12, 12)
                    myExcelWorkShapes.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    myExcelWorkShapes.Line.ForeColor.SchemeColor = 0
                    myExcelWorkShapes.Line.Weight = 0.75
                End If
                If myDataTable(0)("要介護状態区分").ToString = "要介護1" Then
                    .Cells(14 + (62 * (r - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    myExcelWorkShapes = myExcelWorkShape.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, 164.255 + (792 * (r - 1)), 12, 12)
                    myExcelWorkShapes.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    myExcelWorkShapes.Line.ForeColor.SchemeColor = 0
                    myExcelWorkShapes.Line.Weight = 0.75
                End If
                If myDataTable(0)("要介護状態区分").ToString = "要介護2" Then
                    .Cells(14 + (62 * (r - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    myExcelWorkShapes = myExcelWorkShape.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156.75, 164.255 + (792 * (r - 1)), 12, 12)
                    myExcelWorkShapes.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    myExcelWorkShapes.Line.ForeColor.SchemeColor = 0
                    myExcelWorkShapes.Line.Weight = 0.75
                End If
                ' 要介護3 at 177.75 and the two levels after it have no 要支援 counterpart, since only
                ' 要支援1 and 要支援2 are matched.
                If myDataTable(0)("要介護状態区分").ToString = "要介護3" Then
                    .Cells(14 + (62 * (r - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    myExcelWorkShapes = myExcelWorkShape.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 177.75, 164.255 + (792 * (r - 1)), 12, 12)
                    myExcelWorkShapes.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    myExcelWorkShapes.Line.ForeColor.SchemeColor = 0
                    myExcelWorkShapes.Line.Weight = 0.75
                End If
                If myDataTable(0)("要介護状態区分").ToString = "要介護4" Then
                    .Cells(14 + (62 * (r - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    myExcelWorkShapes = myExcelWorkShape.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 198.75, 164.255 + (792 * (r - 1)), 12, 12)
                    myExcelWorkShapes.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    myExcelWorkShapes.Line.ForeColor.SchemeColor = 0
                    myExcelWorkShapes.Line.Weight = 0.75
                End If
                If myDataTable(0)("要介護状態区分").ToString = "要介護5" Then
                    .Cells(14 + (62 * (r - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    myExcelWorkShapes = myExcelWorkShape.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 219.75, 164.255 + (792 * (r - 1)), 12, 12)
                    myExcelWorkShapes.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    myExcelWorkShapes.Line.ForeColor.SchemeColor = 0
                    myExcelWorkShapes.Line.Weight = 0.75
                End If
            Next r

            For s = 1 To 2 Step 1
                ''⑨①認定年月日及び②有効期間(認定の有効期間)(開始)１行目(被保険者)
                .Cells(15 + (62 * (s - 1)), 28) = IIf(IsDBNull(myDataTable(0)("認定有効期間開始").ToString) = True, "", Mid(myDataTable(0)("認定有効期間開始").ToString, 2, 1))
                .Cells(15 + (62 * (s - 1)), 32) = IIf(IsDBNull(myDataTable(0)("認定有効期間開始").ToString) = True, "", Mid(myDataTable(0)("認定有効期間開始").ToString, 3, 1))
                .Cells(15 + (62 * (s - 1)), 40) = IIf(IsDBNull(myDataTable(0)("認定有効期間開始").ToString) = True, "", Mid(myDataTable(0)("認定有効期間開始").ToString, 5, 1))
                .Cells(15 + (62 * (s - 1)), 44) = IIf(IsDBNull(myDataTable(0)("認定有効期間開始").ToString) = True, "", Mid(myDataTable(0)("認定有効期間開始").ToString, 6, 1))
                .Cells(15 + (62 * (s - 1)), 52) = IIf(IsDBNull(myDataTable(0)("認定有効期間開始").ToString) = True, "", Mid(myDataTable(0)("認定有効期間開始").ToString, 8, 1))
                .Cells(15 + (62 * (s - 1)), 56) = IIf(IsDBNull(myDataTable(0)("認定有効期間開始").ToString) = True, "", Right(myDataTable(0)("認定有効期間開始").ToString, 1))
            Next s

            For t = 1 To 2 Step 1
                ''⑨①認定年月日及び②有効期間(認定の有効期間)(終了)１行目(被保険者)
                .Cells(16 + (62 * (t - 1)), 28) = IIf(IsDBNull(myDataTable(0)("認定有効期間終了").ToString) = True, "", Mid(myDataTable(0)("認定有効期間終了").ToString, 2, 1))
                .Cells(16 + (62 * (t - 1)), 32) = IIf(IsDBNull(myDataTable(0)("認定有効期間終了").ToString) = True, "", Mid(myDataTable(0)("認定有効期間終了").ToString, 3, 1))
                .Cells(16 + (62 * (t - 1)), 40) = IIf(IsDBNull(myDataTable(0)("認定有効期間終了").ToString) = True, "", Mid(myDataTable(0)("認定有効期間終了").ToString, 5, 1))
                .Cells(16 + (62 * (t - 1)), 44) = IIf(IsDBNull(myDataTable(0)("認定有効期間終了").ToString) = True, "", Mid(myDataTable(0)("認定有効期間終了").ToString, 6, 1))
                .Cells(16 + (62 * (t - 1)), 52) = IIf(IsDBNull(myDataTable(0)("認定有効期間終了").ToString) = True, "", Mid(myDataTable(0)("認定有効期間終了").ToString, 8, 1))
                .Cells(16 + (62 * (t - 1)), 56) = IIf(IsDBNull(myDataTable(0)("認定有効期間終了").ToString) = True, "", Right(myDataTable(0)("認定有効期間終了").ToString, 1))
            Next t

            For u = 1 To 2 Step 1
                ''⑩事業者の事業所番号(市町村番号)１行目(請求)
                .Cells(7 + (62 * (u - 1)), 95) = IIf(IsDBNull(myDataTable(0)("請求事業者事業所番号").ToString) = True, "", Left(myDataTable(0)("請求事業者事業所番号").ToString, 1))
                .Cells(7 + (62 * (u - 1)), 100) = IIf(IsDBNull(myDataTable(0)("請求事業者事業所番号").ToString) = True, "", Mid(myDataTable(0)("請求事業者事業所番号").ToString, 2, 1))
                .Cells(7 + (62 * (u - 1)), 105) = IIf(IsDBNull(myDataTable(0)("請求事業者事業所番号").ToString) = True, "", Mid(myDataTable(0)("請求事業者事業所番号").ToString, 3, 1))
                .Cells(7 + (62 * (u - 1)), 110) = IIf(IsDBNull(myDataTable(0)("請求事業者事業所番号").ToString) = True, "", Mid(myDataTable(0)("請求事業者事業所番号").ToString, 4, 1))
                .Cells(7 + (62 * (u - 1)), 115) = IIf(IsDBNull(myDataTable(0)("請求事業者事業所番号").ToString) = True, "", Mid(myDataTable(0)("請求事業者事業所番号").ToString, 5, 1))
                .Cells(7 + (62 * (u - 1)), 120) = IIf(IsDBNull(myDataTable(0)("請求事業者事業所番号").ToString) = True, "", Mid(myDataTable(0)("請求事業者事業所番号").ToString, 6, 1))
                .Cells(7 + (62 * (u - 1)), 125) = IIf(IsDBNull(myDataTable(0)("請求事業者事業所番号").ToString) = True, "", Mid(myDataTable(0)("請求事業者事業所番号").ToString, 7, 1))
                .Cells(7 + (62 * (u - 1)), 130) = IIf(IsDBNull(myDataTable(0)("請求事業者事業所番号").ToString) = True, "", Mid(myDataTable(0)("請求事業者事業所番号").ToString, 8, 1))
                .Cells(7 + (62 * (u - 1)), 135) = IIf(IsDBNull(myDataTable(0)("請求事業者事業所番号").ToString) = True, "", Mid(myDataTable(0)("請求事業者事業所番号").ToString, 9, 1))
                .Cells(7 + (62 * (u - 1)), 140) = IIf(IsDBNull(myDataTable(0)("請求事業者事業所番号").ToString) = True, "", Right(myDataTable(0)("請求事業者事業所番号").ToString, 1))
            Next u

            For v = 1 To 2 Step 1
                ''⑩事業者の事業所名称１行目(請求)
                .Cells(9 + (62 * (v - 1)), 95) = IIf(IsDBNull(myDataTable(0)("請求事業者事業所名称").ToString) = True, "", myDataTable(0)("請求事業者事業所名称").ToString)
            Next v

            For w = 1 To 2 Step 1
                ''⑩事業者の事業所郵便番号１行目(請求)
                .Cells(11 + (62 * (w - 1)), 99) = IIf(IsDBNull(myDataTable(0)("請求事業者郵便番号").ToString) = True, "", Left(myDataTable(0)("請求事業者郵便番号").ToString, 1))
                .Cells(11 + (62 * (w - 1)), 103) = IIf(IsDBNull(myDataTable(0)("請求事業者郵便番号").ToString) = True, "", Mid(myDataTable(0)("請求事業者郵便番号").ToString, 2, 1))
                .Cells(11 + (62 * (w - 1)), 107) = IIf(IsDBNull(myDataTable(0)("請求事業者郵便番号").ToString) = True, "", Mid(myDataTable(0)("請求事業者郵便番号").ToString, 3, 1))
                .Cells(11 + (62 * (w - 1)), 115) = IIf(IsDBNull(myDataTable(0)("請求事業者郵便番号").ToString) = True, "", Mid(myDataTable(0)("請求事業者郵便番号").ToString, 5, 1))
                .Cells(11 + (62 * (w - 1)), 119) = IIf(IsDBNull(myDataTable(0)("請求事業者郵便番号").ToString) = True, "", Mid(myDataTable(0)("請求事業者郵便番号").ToString, 6, 1))
                .Cells(11 + (62 * (w - 1)), 123) = IIf(IsDBNull(myDataTable(0)("請求事業者郵便番号").ToString) = True, "", Mid(myDataTable(0)("請求事業者郵便番号").ToString, 7, 1))
                .Cells(11 + (62 * (w - 1)), 127) = IIf(IsDBNull(myDataTable(0)("請求事業者郵便番号").ToString) = True, "", Right(myDataTable(0)("請求事業者郵便番号").ToString, 1))
            Next w

            For x = 1 To 2 Step 1
                ''⑩事業者の事業所 所在地１行目(請求)
                .Cells(12 + (62 * (x - 1)), 95) = IIf(IsDBNull(myDataTable(0)("請求事業者所在地").ToString) = True, "", myDataTable(0)("請求事業者所在地").ToString)
            Next x

            For y = 1 To 2 Step 1
                ''⑪事業者の事業所 連絡先１行目(請求)
                .Cells(15 + (62 * (y - 1)), 108) = IIf(IsDBNull(myDataTable(0)("請求事業者連絡先").ToString) = True, "", myDataTable(0)("請求事業者連絡先").ToString)
            Next y

            For z = 1 To 2 Step 1
                ''計画(居宅サービス計画費)(作成)１行目
                If myDataTable(0)("居宅サービス計画").ToString = "居宅介護支援事業者作成" Or myDataTable(0)("居宅サービス計画").ToString = "介護予防支援事業者作成" Then
                    ' Either 作成 value circles the left option. Anything else, including an empty
                    ' field, circles the one at 151.5, so each copy always gets exactly one oval
                    ' here.
                    myExcelWorkShapes = myExcelWorkShape.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 58.5, 217.55 + (792 * (z - 1)), 12, 12)
                    ' Fillを消し、透明色に設定
                    myExcelWorkShapes.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    ' 線色の指定
                    ' ColorはForeColorのSchemeColorで指定
                    myExcelWorkShapes.Line.ForeColor.SchemeColor = 0
                    ' 線の太さを指定
                    myExcelWorkShapes.Line.Weight = 0.75
                Else
                    myExcelWorkShapes = myExcelWorkShape.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 151.5, 217.55 + (792 * (z - 1)), 12, 12)
                    ' Fillを消し、透明色に設定
                    myExcelWorkShapes.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    ' 線色の指定
                    ' ColorはForeColorのSchemeColorで指定
                    myExcelWorkShapes.Line.ForeColor.SchemeColor = 0
                    ' 線の太さを指定
                    myExcelWorkShapes.Line.Weight = 0.75
                End If
            Next z

            For AA = 1 To 2 Step 1
                ' The same 事業所番号 is written a second time here, on row 19 with columns 4 apart
                ' instead of 5.
                .Cells(19 + (62 * (AA - 1)), 21) = IIf(IsDBNull(myDataTable(0)("請求事業者事業所番号").ToString) = True, "", Left(myDataTable(0)("請求事業者事業所番号").ToString, 1))
                .Cells(19 + (62 * (AA - 1)), 25) = IIf(IsDBNull(myDataTable(0)("請求事業者事業所番号").ToString) = True, "", Mid(myDataTable(0)("請求事業者事業所番号").ToString, 2, 1))
                .Cells(19 + (62 * (AA - 1)), 29) = IIf(IsDBNull(myDataTable(0)("請求事業者事業所番号").ToString) = True, "", Mid(myDataTable(0)("請求事業者事業所番号").ToString, 3, 1))
                .Cells(19 + (62 * (AA - 1)), 33) = IIf(IsDBNull(myDataTable(0)("請求事業者事業所番号").ToString) = True, "", Mid(myDataTable(0)("請求事業者事業所番号").ToString, 4, 1))
                .Cells(19 + (62 * (AA - 1)), 37) = IIf(IsDBNull(myDataTable(0)("請求事業者事業所番号").ToString) = True, "", Mid(myDataTable(0)("請求事業者事業所番号").ToString, 5, 1))
                .Cells(19 + (62 * (AA - 1)), 41) = IIf(IsDBNull(myDataTable(0)("請求事業者事業所番号").ToString) = True, "", Mid(myDataTable(0)("請求事業者事業所番号").ToString, 6, 1))
                .Cells(19 + (62 * (AA - 1)), 45) = IIf(IsDBNull(myDataTable(0)("請求事業者事業所番号").ToString) = True, "", Mid(myDataTable(0)("請求事業者事業所番号").ToString, 7, 1))
                .Cells(19 + (62 * (AA - 1)), 49) = IIf(IsDBNull(myDataTable(0)("請求事業者事業所番号").ToString) = True, "", Mid(myDataTable(0)("請求事業者事業所番号").ToString, 8, 1))
                .Cells(19 + (62 * (AA - 1)), 53) = IIf(IsDBNull(myDataTable(0)("請求事業者事業所番号").ToString) = True, "", Mid(myDataTable(0)("請求事業者事業所番号").ToString, 9, 1))
                .Cells(19 + (62 * (AA - 1)), 57) = IIf(IsDBNull(myDataTable(0)("請求事業者事業所番号").ToString) = True, "", Right(myDataTable(0)("請求事業者事業所番号").ToString, 1))
            Next AA

            For AB = 1 To 2 Step 1
                ''計画　居宅サービス(1)事業所名称１行目(請求)
                .Cells(20 + (62 * (AB - 1)), 21) = IIf(IsDBNull(myDataTable(0)("居宅サービス計画事業所名称").ToString) = True, "", myDataTable(0)("居宅サービス計画事業所名称").ToString)
            Next AB

            For AC = 1 To 2 Step 1
                ''計画のサービス期間 自１行目(請求)
                If IsDBNull(myDataTable(0)("入所年月日").ToString) = False Then
                    ' Same date layout as 生年月日: positions 2, 3, 5, 6, 8 and the last go into
                    ' columns 109 to 137.
                    .Cells(18 + (62 * (AC - 1)), 109) = Mid(myDataTable(0)("入所年月日").ToString, 2, 1)
                    .Cells(18 + (62 * (AC - 1)), 113) = Mid(myDataTable(0)("入所年月日").ToString, 3, 1)
                    .Cells(18 + (62 * (AC - 1)), 121) = Mid(myDataTable(0)("入所年月日").ToString, 5, 1)
                    .Cells(18 + (62 * (AC - 1)), 125) = Mid(myDataTable(0)("入所年月日").ToString, 6, 1)
                    .Cells(18 + (62 * (AC - 1)), 133) = Mid(myDataTable(0)("入所年月日").ToString, 8, 1)
                    .Cells(18 + (62 * (AC - 1)), 137) = Right(myDataTable(0)("入所年月日").ToString, 1)
                End If
            Next AC

            For AD = 1 To 2 Step 1
                ''計画のサービス期間 至１行目(請求)
                If IsDBNull(myDataTable(0)("退所年月日").ToString) = False Then
                    ' The 退所 date reuses the 入所 columns on the next row, 19, so both dates stack
                    ' in the same six columns.
                    .Cells(19 + (62 * (AD - 1)), 109) = Mid(myDataTable(0)("退所年月日").ToString, 2, 1)
                    .Cells(19 + (62 * (AD - 1)), 113) = Mid(myDataTable(0)("退所年月日").ToString, 3, 1)
                    .Cells(19 + (62 * (AD - 1)), 121) = Mid(myDataTable(0)("退所年月日").ToString, 5, 1)
                    .Cells(19 + (62 * (AD - 1)), 125) = Mid(myDataTable(0)("退所年月日").ToString, 6, 1)
                    .Cells(19 + (62 * (AD - 1)), 133) = Mid(myDataTable(0)("退所年月日").ToString, 8, 1)
                    .Cells(19 + (62 * (AD - 1)), 137) = Right(myDataTable(0)("退所年月日").ToString, 1)
                End If
            Next AD

            For AE = 1 To 2 Step 1
                ''日数(日数)１行目(請求)
                If IsDBNull(myDataTable(0)("短期入所実日数").ToString) = False Then
                    ' The tens cell is filled only for a two-character count, so "15" gives 1, 5
                    ' and "7" gives blank, 7. A longer value shows only its last character.
                    .Cells(20 + (62 * (AE - 1)), 137) = IIf(Len(myDataTable(0)("短期入所実日数").ToString) = 2, Left(myDataTable(0)("短期入所実日数").ToString, 1), "")
                    ' Right takes the final character whatever the length, so an empty string
                    ' writes empty text into the ones cell too.
                    .Cells(20 + (62 * (AE - 1)), 141) = Right(myDataTable(0)("短期入所実日数").ToString, 1)
                End If
            Next AE

            ' 計画単位数 fills row 43 of each copy, and the next three loops use the same layout on
            ' rows 44, 45 and 46. A change to the column spacing must be made in all of them, and
            ' in the 保険請求額 block as well.
            For AF = 1 To 2 Step 1
                If IsDBNull(myDataTable(0)("計画単位数").ToString) = False Then
                    ' This is a right-aligned number. The string length decides which of the six
                    ' cells (columns 25 to 50, 5 apart) each digit lands in, and the last cell
                    ' always takes the final character. Example: "1234" leaves columns 25 and 30
                    ' blank and writes 1, 2, 3, 4 into 35, 40, 45, 50. A value of seven or more
                    ' characters fills only the last cell.
                    .Cells(43 + (62 * (AF - 1)), 25) = IIf(Len(myDataTable(0)("計画単位数").ToString) = 6, Left(myDataTable(0)("計画単位数").ToString, 1), "")
                    ' Column 30 holds the fifth digit from the right: character 2 of a
                    ' six-character value, character 1 of a five-character one, and blank
                    ' otherwise. IIf evaluates every branch before choosing, but Mid and Left on a
                    ' short string just return empty text, so the unused branches cannot fail.
                    .Cells(43 + (62 * (AF - 1)), 30) = IIf(Len(myDataTable(0)("計画単位数").ToString) = 6, Mid(myDataTable(0)("計画単位数").ToString, 2, 1), IIf(Len(myDataTable(0)("計画単位数").ToString) = 5, Left(myDataTable(0)("計画単位数").ToString, 1), ""))
                    .Cells(43 + (62 * (AF - 1)), 35) = IIf(Len(myDataTable(0)("計画単位数").ToString) = 6, Mid(myDataTable(0)("計画単位数").ToString, 3, 1), IIf(Len(myDataTable(0)("計画単位数").ToString) = 5, Mid(myDataTable(0)("計画単位数").ToString, 2, 1), IIf(Len(myDataTable(0)("計画単位数").ToString) = 4, Left(myDataTable(0)("計画単位数").ToString, 1), "")))
                    .Cells(43 + (62 * (AF - 1)), 40) = IIf(Len(myDataTable(0)("計画単位数").ToString) = 6, Mid(myDataTable(0)("計画単位数").ToString, 4, 1), IIf(Len(myDataTable(0)("計画単位数").ToString) = 5, Mid(myDataTable(0)("計画単位数").ToString, 3, 1), IIf(Len(myDataTable(0)("計画単位数").ToString) = 4, Mid(myDataTable(0)("計画単位数").ToString, 2, 1), IIf(Len(myDataTable(0)("計画単位数").ToString) = 3, Left(myDataTable(0)("計画単位数").ToString, 1), ""))))
                    .Cells(43 + (62 * (AF - 1)), 45) = IIf(Len(myDataTable(0)("計画単位数").ToString) = 6, Mid(myDataTable(0)("計画単位数").ToString, 5, 1), IIf(Len(myDataTable(0)("計画単位数").ToString) = 5, Mid(myDataTable(0)("計画単位数").ToString, 4, 1), IIf(Len(myDataTable(0)("計画単位数").ToString) = 4, Mid(myDataTable(0)("計画単位数").ToString, 3, 1), IIf(Len(myDataTable(0)("計画単位数").ToString) = 3, Mid(myDataTable(0)("計画単位数").ToString, 2, 1), IIf(Len(myDataTable(0)("計画単位数").ToString) = 2, Left(myDataTable(0)("計画単位数").ToString, 1), "")))))
                    ' Right gives the last character whatever Len is, so the ones column is
                    ' written every time this block runs, even when the other five cells stay
                    ' blank.
                    .Cells(43 + (62 * (AF - 1)), 50) = Right(myDataTable(0)("計画単位数").ToString, 1)
                End If
            Next AF

            For AG = 1 To 2 Step 1
                If IsDBNull(myDataTable(0)("限度額管理対象単位数").ToString) = False Then
                    ' Same right-aligned six-cell layout as 計画単位数, one row lower.
                    .Cells(44 + (62 * (AG - 1)), 25) = IIf(Len(myDataTable(0)("限度額管理対象単位数").ToString) = 6, Left(myDataTable(0)("限度額管理対象単位数").ToString, 1), "")
                    .Cells(44 + (62 * (AG - 1)), 30) = IIf(Len(myDataTable(0)("限度額管理対象単位数").ToString) = 6, Mid(myDataTable(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(myDataTable(0)("限度額管理対象単位数").ToString) = 5, Left(myDataTable(0)("限度額管理対象単位数").ToString, 1), ""))
                    .Cells(44 + (62 * (AG - 1)), 35) = IIf(Len(myDataTable(0)("限度額管理対象単位数").ToString) = 6, Mid(myDataTable(0)("限度額管理対象単位数").ToString, 3, 1), IIf(Len(myDataTable(0)("限度額管理対象単位数").ToString) = 5, Mid(myDataTable(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(myDataTable(0)("限度額管理対象単位数").ToString) = 4, Left(myDataTable(0)("限度額管理対象単位数").ToString, 1), "")))
                    .Cells(44 + (62 * (AG - 1)), 40) = IIf(Len(myDataTable(0)("限度額管理対象単位数").ToString) = 6, Mid(myDataTable(0)("限度額管理対象単位数").ToString, 4, 1), IIf(Len(myDataTable(0)("限度額管理対象単位数").ToString) = 5, Mid(myDataTable(0)("限度額管理対象単位数").ToString, 3, 1), IIf(Len(myDataTable(0)("限度額管理対象単位数").ToString) = 4, Mid(myDataTable(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(myDataTable(0)("限度額管理対象単位数").ToString) = 3, Left(myDataTable(0)("限度額管理対象単位数").ToString, 1), ""))))
                    .Cells(44 + (62 * (AG - 1)), 45) = IIf(Len(myDataTable(0)("限度額管理対象単位数").ToString) = 6, Mid(myDataTable(0)("限度額管理対象単位数").ToString, 5, 1), IIf(Len(myDataTable(0)("限度額管理対象単位数").ToString) = 5, Mid(myDataTable(0)("限度額管理対象単位数").ToString, 4, 1), IIf(Len(myDataTable(0)("限度額管理対象単位数").ToString) = 4, Mid(myDataTable(0)("限度額管理対象単位数").ToString, 3, 1), IIf(Len(myDataTable(0)("限度額管理対象単位数").ToString) = 3, Mid(myDataTable(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(myDataTable(0)("限度額管理対象単位数").ToString) = 2, Left(myDataTable(0)("限度額管理対象単位数").ToString, 1), "")))))
                    .Cells(44 + (62 * (AG - 1)), 50) = Right(myDataTable(0)("限度額管理対象単位数").ToString, 1)
                End If
            Next AG

            For AH = 1 To 2 Step 1
                If IsDBNull(myDataTable(0)("限度額管理対象外単位数").ToString) = False Then
                    ' Same right-aligned six-cell layout, row 45.
                    .Cells(45 + (62 * (AH - 1)), 25) = IIf(Len(myDataTable(0)("限度額管理対象外単位数").ToString) = 6, Left(myDataTable(0)("限度額管理対象外単位数").ToString, 1), "")
                    .Cells(45 + (62 * (AH - 1)), 30) = IIf(Len(myDataTable(0)("限度額管理対象外単位数").ToString) = 6, Mid(myDataTable(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(myDataTable(0)("限度額管理対象外単位数").ToString) = 5, Left(myDataTable(0)("限度額管理対象外単位数").ToString, 1), ""))
                    .Cells(45 + (62 * (AH - 1)), 35) = IIf(Len(myDataTable(0)("限度額管理対象外単位数").ToString) = 6, Mid(myDataTable(0)("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(myDataTable(0)("限度額管理対象外単位数").ToString) = 5, Mid(myDataTable(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(myDataTable(0)("限度額管理対象外単位数").ToString) = 4, Left(myDataTable(0)("限度額管理対象外単位数").ToString, 1), "")))
                    .Cells(45 + (62 * (AH - 1)), 40) = IIf(Len(myDataTable(0)("限度額管理対象外単位数").ToString) = 6, Mid(myDataTable(0)("限度額管理対象外単位数").ToString, 4, 1), IIf(Len(myDataTable(0)("限度額管理対象外単位数").ToString) = 5, Mid(myDataTable(0)("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(myDataTable(0)("限度額管理対象外単位数").ToString) = 4, Mid(myDataTable(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(myDataTable(0)("限度額管理対象外単位数").ToString) = 3, Left(myDataTable(0)("限度額管理対象外単位数").ToString, 1), ""))))
                    .Cells(45 + (62 * (AH - 1)), 45) = IIf(Len(myDataTable(0)("限度額管理対象外単位数").ToString) = 6, Mid(myDataTable(0)("限度額管理対象外単位数").ToString, 5, 1), IIf(Len(myDataTable(0)("限度額管理対象外単位数").ToString) = 5, Mid(myDataTable(0)("限度額管理対象外単位数").ToString, 4, 1), IIf(Len(myDataTable(0)("限度額管理対象外単位数").ToString) = 4, Mid(myDataTable(0)("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(myDataTable(0)("限度額管理対象外単位数").ToString) = 3, Mid(myDataTable(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(myDataTable(0)("限度額管理対象外単位数").ToString) = 2, Left(myDataTable(0)("限度額管理対象外単位数").ToString, 1), "")))))
                    .Cells(45 + (62 * (AH - 1)), 50) = Right(myDataTable(0)("限度額管理対象外単位数").ToString, 1)
                End If
            Next AH

            ' Like the other unit counts, this loop writes the same stored value into both copies.
            ' Only the 公費 number, rate and 保険請求額 sections differ between copies.
            For AI = 1 To 2 Step 1
                ''種類支給限度基準内単位数(区分支給限度基準内単位数)１行目(請求)
                If IsDBNull(myDataTable(0)("給付単位数保険分").ToString) = False Then
                    ' Same right-aligned six-cell layout, row 46, columns 25 to 50.
                    .Cells(46 + (62 * (AI - 1)), 25) = IIf(Len(myDataTable(0)("給付単位数保険分").ToString) = 6, Left(myDataTable(0)("給付単位数保険分").ToString, 1), "")
                    .Cells(46 + (62 * (AI - 1)), 30) = IIf(Len(myDataTable(0)("給付単位数保険分").ToString) = 6, Mid(myDataTable(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(myDataTable(0)("給付単位数保険分").ToString) = 5, Left(myDataTable(0)("給付単位数保険分").ToString, 1), ""))
                    .Cells(46 + (62 * (AI - 1)), 35) = IIf(Len(myDataTable(0)("給付単位数保険分").ToString) = 6, Mid(myDataTable(0)("給付単位数保険分").ToString, 3, 1), IIf(Len(myDataTable(0)("給付単位数保険分").ToString) = 5, Mid(myDataTable(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(myDataTable(0)("給付単位数保険分").ToString) = 4, Left(myDataTable(0)("給付単位数保険分").ToString, 1), "")))
                    .Cells(46 + (62 * (AI - 1)), 40) = IIf(Len(myDataTable(0)("給付単位数保険分").ToString) = 6, Mid(myDataTable(0)("給付単位数保険分").ToString, 4, 1), IIf(Len(myDataTable(0)("給付単位数保険分").ToString) = 5, Mid(myDataTable(0)("給付単位数保険分").ToString, 3, 1), IIf(Len(myDataTable(0)("給付単位数保険分").ToString) = 4, Mid(myDataTable(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(myDataTable(0)("給付単位数保険分").ToString) = 3, Left(myDataTable(0)("給付単位数保険分").ToString, 1), ""))))
                    .Cells(46 + (62 * (AI - 1)), 45) = IIf(Len(myDataTable(0)("給付単位数保険分").ToString) = 6, Mid(myDataTable(0)("給付単位数保険分").ToString, 5, 1), IIf(Len(myDataTable(0)("給付単位数保険分").ToString) = 5, Mid(myDataTable(0)("給付単位数保険分").ToString, 4, 1), IIf(Len(myDataTable(0)("給付単位数保険分").ToString) = 4, Mid(myDataTable(0)("給付単位数保険分").ToString, 3, 1), IIf(Len(myDataTable(0)("給付単位数保険分").ToString) = 3, Mid(myDataTable(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(myDataTable(0)("給付単位数保険分").ToString) = 2, Left(myDataTable(0)("給付単位数保険分").ToString, 1), "")))))
                    .Cells(46 + (62 * (AI - 1)), 50) = Right(myDataTable(0)("給付単位数保険分").ToString, 1)
                End If
            Next AI

            For AJ = 1 To 2 Step 1
                ''種類内支給限度基準を超える単位数(区分支給限度基準を超える単位数)１行目(請求)
                If IsDBNull(myDataTable(0)("給付単位数公費分").ToString) = False Then
                    ' Same right-aligned six-cell layout on row 46, shifted right to columns 55 to
                    ' 80 beside the insurance share.
                    .Cells(46 + (62 * (AJ - 1)), 55) = IIf(Len(myDataTable(0)("給付単位数公費分").ToString) = 6, Left(myDataTable(0)("給付単位数公費分").ToString, 1), "")
                    .Cells(46 + (62 * (AJ - 1)), 60) = IIf(Len(myDataTable(0)("給付単位数公費分").ToString) = 6, Mid(myDataTable(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(myDataTable(0)("給付単位数公費分").ToString) = 5, Left(myDataTable(0)("給付単位数公費分").ToString, 1), ""))
                    .Cells(46 + (62 * (AJ - 1)), 65) = IIf(Len(myDataTable(0)("給付単位数公費分").ToString) = 6, Mid(myDataTable(0)("給付単位数公費分").ToString, 3, 1), IIf(Len(myDataTable(0)("給付単位数公費分").ToString) = 5, Mid(myDataTable(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(myDataTable(0)("給付単位数公費分").ToString) = 4, Left(myDataTable(0)("給付単位数公費分").ToString, 1), "")))
                    .Cells(46 + (62 * (AJ - 1)), 70) = IIf(Len(myDataTable(0)("給付単位数公費分").ToString) = 6, Mid(myDataTable(0)("給付単位数公費分").ToString, 4, 1), IIf(Len(myDataTable(0)("給付単位数公費分").ToString) = 5, Mid(myDataTable(0)("給付単位数公費分").ToString, 3, 1), IIf(Len(myDataTable(0)("給付単位数公費分").ToString) = 4, Mid(myDataTable(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(myDataTable(0)("給付単位数公費分").ToString) = 3, Left(myDataTable(0)("給付単位数公費分").ToString, 1), ""))))
                    .Cells(46 + (62 * (AJ - 1)), 75) = IIf(Len(myDataTable(0)("給付単位数公費分").ToString) = 6, Mid(myDataTable(0)("給付単位数公費分").ToString, 5, 1), IIf(Len(myDataTable(0)("給付単位数公費分").ToString) = 5, Mid(myDataTable(0)("給付単位数公費分").ToString, 4, 1), IIf(Len(myDataTable(0)("給付単位数公費分").ToString) = 4, Mid(myDataTable(0)("給付単位数公費分").ToString, 3, 1), IIf(Len(myDataTable(0)("給付単位数公費分").ToString) = 3, Mid(myDataTable(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(myDataTable(0)("給付単位数公費分").ToString) = 2, Left(myDataTable(0)("給付単位数公費分").ToString, 1), "")))))
                    .Cells(46 + (62 * (AJ - 1)), 80) = Right(myDataTable(0)("給付単位数公費分").ToString, 1)
                End If
            Next AJ

            ' 単位数単価 is written identically in both copies, on row 47 in columns 25 to 40.
            For AK = 1 To 2 Step 1
                ''10単位数単価１行目(請求)
                .Cells(47 + (62 * (AK - 1)), 25) = Left(myDataTable(0)("単位数単価").ToString, 1)
                .Cells(47 + (62 * (AK - 1)), 30) = Mid(myDataTable(0)("単位数単価").ToString, 2, 1)
                ' 単位数単価 is split around its third character, which is skipped. A two-character
                ' value gets 0 in both cells after it, and a four-character value gets 0 in the
                ' last cell. Examples: "10" gives 1, 0, 0, 0; "10.9" gives 1, 0, 9, 0; "10.84"
                ' gives 1, 0, 8, 4.
                .Cells(47 + (62 * (AK - 1)), 35) = IIf(Len(myDataTable(0)("単位数単価").ToString) = 2, 0, Mid(myDataTable(0)("単位数単価").ToString, 4, 1))
                .Cells(47 + (62 * (AK - 1)), 40) = IIf(Len(myDataTable(0)("単位数単価").ToString) = 4, 0, Right(myDataTable(0)("単位数単価").ToString, 1))
            Next AK

            ' 保険給付率 is stored as a fraction and multiplied by 100 before its digits are taken. The
            ' string is converted implicitly, so an empty or non-numeric field makes the
            ' multiplication throw.
            For AL = 1 To 2 Step 1
                ''保険給付額(給付率)１行目(請求)
                .Cells(48 + (62 * (AL - 1)), 25) = IIf(myDataTable(0)("保険給付率").ToString * 100 = 100, 1, "")
                .Cells(48 + (62 * (AL - 1)), 30) = IIf(myDataTable(0)("保険給付率").ToString * 100 < 100, Left(myDataTable(0)("保険給付率").ToString * 100, 1), 0)
                .Cells(48 + (62 * (AL - 1)), 35) = Right(myDataTable(0)("保険給付率").ToString * 100, 1)
            Next AL

            ' The 公費 rate goes on row 48 in columns 55, 60 and 65, beside the insurance rate in
            ' columns 25 to 35.
            For B = 1 To 2 Step 1
                ' 公費n's rate goes only to copy n. A blank 受給者番号 skips its block whatever the
                ' database holds.
                If B = 1 AndAlso 利用者登録.txt公費1受給者番号.Text <> "" Then
                    ''保険給付額(給付率)１行目(請求)
                    If IsDBNull(myDataTable(0)("公費1給付率")) = False Then
                        ' The 公費 rates are compared with 100 directly, so they are percentages,
                        ' unlike 保険給付率. Example: 100 gives 1, 0, 0; 90 gives blank, 9, 0.
                        .Cells(48 + (62 * (B - 1)), 55) = IIf(myDataTable(0)("公費1給付率").ToString = 100, 1, "")
                        .Cells(48 + (62 * (B - 1)), 60) = IIf(myDataTable(0)("公費1給付率").ToString < 100, Left(myDataTable(0)("公費1給付率").ToString, 1), 0)
                        ' Right of the rate string supplies the ones digit, so both 90 and 100 end
                        ' with 0 in column 65.
                        .Cells(48 + (62 * (B - 1)), 65) = Right(myDataTable(0)("公費1給付率").ToString, 1)
                    End If
                End If
                If B = 2 AndAlso 利用者登録.txt公費2受給者番号.Text <> "" Then
                    ''保険給付額(給付率)１行目(請求)
                    If IsDBNull(myDataTable(0)("公費2給付率")) = False Then
                        .Cells(48 + (62 * (B - 1)), 55) = IIf(myDataTable(0)("公費2給付率").ToString = 100, 1, "")
                        .Cells(48 + (62 * (B - 1)), 60) = IIf(myDataTable(0)("公費2給付率").ToString < 100, Left(myDataTable(0)("公費2給付率").ToString, 1), 0)
                        .Cells(48 + (62 * (B - 1)), 65) = Right(myDataTable(0)("公費2給付率").ToString, 1)
                    End If
                End If
                If B = 3 AndAlso 利用者登録.txt公費3受給者番号.Text <> "" Then
                    ''保険給付額(給付率)１行目(請求)
                    If IsDBNull(myDataTable(0)("公費3給付率")) = False Then
                        .Cells(48 + (62 * (B - 1)), 55) = IIf(myDataTable(0)("公費3給付率").ToString = 100, 1, "")
                        .Cells(48 + (62 * (B - 1)), 60) = IIf(myDataTable(0)("公費3給付率").ToString < 100, Left(myDataTable(0)("公費3給付率").ToString, 1), 0)
                        .Cells(48 + (62 * (B - 1)), 65) = Right(myDataTable(0)("公費3給付率").ToString, 1)
                    End If
                End If
            Next B

            ' Copy 1 shows the stored 保険請求額保険分, while copy 2 shows an amount computed from the 公費
            ' fields. Row 49 and row 111 therefore carry different figures.
            For AM = 1 To 2 Step 1
                If AM = 1 Then
                    ' The stored amount uses the right-aligned six-cell layout of the unit-count
                    ' rows, here on row 49.
                    If IsDBNull(myDataTable(0)("保険請求額保険分").ToString) = False Then
                        ''種類内保険請求額(区分保険請求額)１行目(請求)
                        .Cells(49 + (62 * (AM - 1)), 25) = IIf(Len(myDataTable(0)("保険請求額保険分").ToString) = 6, Left(myDataTable(0)("保険請求額保険分").ToString, 1), "")
                        .Cells(49 + (62 * (AM - 1)), 30) = IIf(Len(myDataTable(0)("保険請求額保険分").ToString) = 6, Mid(myDataTable(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(myDataTable(0)("保険請求額保険分").ToString) = 5, Left(myDataTable(0)("保険請求額保険分").ToString, 1), ""))
                        .Cells(49 + (62 * (AM - 1)), 35) = IIf(Len(myDataTable(0)("保険請求額保険分").ToString) = 6, Mid(myDataTable(0)("保険請求額保険分").ToString, 3, 1), IIf(Len(myDataTable(0)("保険請求額保険分").ToString) = 5, Mid(myDataTable(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(myDataTable(0)("保険請求額保険分").ToString) = 4, Left(myDataTable(0)("保険請求額保険分").ToString, 1), "")))
                        .Cells(49 + (62 * (AM - 1)), 40) = IIf(Len(myDataTable(0)("保険請求額保険分").ToString) = 6, Mid(myDataTable(0)("保険請求額保険分").ToString, 4, 1), IIf(Len(myDataTable(0)("保険請求額保険分").ToString) = 5, Mid(myDataTable(0)("保険請求額保険分").ToString, 3, 1), IIf(Len(myDataTable(0)("保険請求額保険分").ToString) = 4, Mid(myDataTable(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(myDataTable(0)("保険請求額保険分").ToString) = 3, Left(myDataTable(0)("保険請求額保険分").ToString, 1), ""))))
                        .Cells(49 + (62 * (AM - 1)), 45) = IIf(Len(myDataTable(0)("保険請求額保険分").ToString) = 6, Mid(myDataTable(0)("保険請求額保険分").ToString, 5, 1), IIf(Len(myDataTable(0)("保険請求額保険分").ToString) = 5, Mid(myDataTable(0)("保険請求額保険分").ToString, 4, 1), IIf(Len(myDataTable(0)("保険請求額保険分").ToString) = 4, Mid(myDataTable(0)("保険請求額保険分").ToString, 3, 1), IIf(Len(myDataTable(0)("保険請求額保険分").ToString) = 3, Mid(myDataTable(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(myDataTable(0)("保険請求額保険分").ToString) = 2, Left(myDataTable(0)("保険請求額保険分").ToString, 1), "")))))
                        .Cells(49 + (62 * (AM - 1)), 50) = Right(myDataTable(0)("保険請求額保険分").ToString, 1)
                    End If
                End If
                ' C is 給付単位数公費分 × 単位数単価 × (公費2給付率 − 保険給付率 × 100) / 100, floored by Int, less
                ' 利用者負担額公費分. Example: 1000 units at 10.9, with 公費2 at 100 and 保険給付率 0.9, gives
                ' 1000 × 10.9 × 10 / 100 = 1090; with a 利用者負担額公費分 of 0, C is 1090. This branch
                ' reads 公費2給付率 without checking the 利用者登録 text boxes.
                If AM = 2 Then
                    ''種類内保険請求額(区分保険請求額)１行目(請求)
                    C = Int(myDataTable(0)("給付単位数公費分").ToString * myDataTable(0)("単位数単価").ToString * (Val(myDataTable(0)("公費2給付率").ToString) - Val(myDataTable(0)("保険給付率").ToString * 100)) / 100) - myDataTable(0)("利用者負担額公費分").ToString
                    ' C is split into the same right-aligned six cells as the stored amounts. A
                    ' negative C counts its minus sign in Len, and the sign is written into a cell
                    ' like a digit.
                    .Cells(49 + (62 * (AM - 1)), 25) = IIf(Len(CStr(C)) = 6, Left(C, 1), "")
                    ' An empty 給付単位数公費分, 単位数単価 or 利用者負担額公費分 makes the implicit conversion in C's
                    ' formula throw, while an empty 公費2給付率 counts as 0 through Val. For C = 1090,
                    ' Len is 4, so columns 25 and 30 stay blank and columns 35 to 50 read 1, 0, 9,
                    ' 0.
                    .Cells(49 + (62 * (AM - 1)), 30) = IIf(Len(CStr(C)) = 6, Mid(C, 2, 1), IIf(Len(CStr(C)) = 5, Left(C, 1), ""))
                    .Cells(49 + (62 * (AM - 1)), 35) = IIf(Len(CStr(C)) = 6, Mid(C, 3, 1), IIf(Len(CStr(C)) = 5, Mid(C, 2, 1), IIf(Len(CStr(C)) = 4, Left(C, 1), "")))
                    .Cells(49 + (62 * (AM - 1)), 40) = IIf(Len(CStr(C)) = 6, Mid(C, 4, 1), IIf(Len(CStr(C)) = 5, Mid(C, 3, 1), IIf(Len(CStr(C)) = 4, Mid(C, 2, 1), IIf(Len(CStr(C)) = 3, Left(C, 1), ""))))
                    .Cells(49 + (62 * (AM - 1)), 45) = IIf(Len(CStr(C)) = 6, Mid(C, 5, 1), IIf(Len(CStr(C)) = 5, Mid(C, 4, 1), IIf(Len(CStr(C)) = 4, Mid(C, 3, 1), IIf(Len(CStr(C)) = 3, Mid(C, 2, 1), IIf(Len(CStr(C)) = 2, Left(C, 1), "")))))
                    ' Right converts C to text first, so the ones cell shows the last character of
                    ' the whole-number result, 0 for 1090.
                    .Cells(49 + (62 * (AM - 1)), 50) = Right(C, 1)
                End If
            Next AM
        End With

        ''ファイルに名前をつけて保存
        myExcelObj.DisplayAlerts = False
        ' Version is compared as a number. Only from 12.0 upward is the workbook saved as .xlsx
        ' and closed.
        If CDbl(myExcelObj.Version) >= 12.0 Then ' Excel 2007以降の場合
            'ファイルに名前をつけて保存
            BC = Environment.GetFolderPath(Environment.SpecialFolder.Personal) + "\サービス提供証明書8複数公費" + "(" + 提供サービス_実績フォロー.氏名.Text + "_" + 提供サービス_実績フォロー.cbo実施年月.Text + ")" + ".xlsx"
            ' SaveAs writes to the same path deleted at the start. With alerts off, Excel does not
            ' ask before replacing a file or saving a template-based workbook as .xlsx.
            CType(myExcelObj.ActiveWorkbook, Microsoft.Office.Interop.Excel._Workbook).SaveAs(BC)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' Close(True) saves once more, now to BC, since SaveAs made that the workbook's path.
            CType(myExcelObj.ActiveWorkbook, Microsoft.Office.Interop.Excel._Workbook).Close(True) 'ワークブックを閉じる
        End If

        ' Alerts are restored only after the close, so the close itself raises no prompt.
        myExcelObj.DisplayAlerts = True ''BookClose後の最終処理
        ' This Close comes after every read from myDataTable. The table keeps its rows once
        ' filled, so nothing above needs the connection after Fill.
        myOleDbConnection.Close()
        Finally
            ' Alerts are switched off again because a run that threw before the save, or an Excel
            ' below 12.0, leaves an unsaved workbook open. With alerts off, Quit closes it without
            ' a save prompt, which nobody could answer in the hidden instance.
            myExcelObj.DisplayAlerts = False
            ' Quit ends the hidden instance on both the success path and the error path.
            myExcelObj.Quit()
            MRComObject(myExcelObj)
        End Try

    End Sub


End Module
