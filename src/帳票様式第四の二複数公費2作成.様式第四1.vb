' Fills a header block in a copy of an Excel template with one record's data and saves the result
' as an .xlsx file in the user's Documents folder. The single procedure first deletes any earlier
' file with the same name. It then opens the template through Excel interop and reads rows from
' the Access table 様式第四 for the month and number shown on the 提供サービス_実績フォロー form. Each value is
' written into two copies of the header block that sit 64 rows apart, and ovals are drawn as
' shapes to circle the era, sex and care-level choices. The Finally block closes the database
' connection, releases the COM objects through MRComObject and quits Excel, whether the fill
' succeeded or threw.
Partial Module 帳票様式第四の二複数公費2作成

    ''' <summary>
    ''' Only the first row of the query result, dt(0), is used. If the query returns no rows, dt(0)
    ''' throws inside the Try, so Excel is still quit and the connection closed, but no file is
    ''' saved.
    ''' </summary>
    Public Sub 様式第四1()

        '    「帳票を出力して既存のテンプレートブックの上書き」にするためExcelを起動・終了

        Dim da As OleDb.OleDbDataAdapter
        Dim dt As DataTable

        Dim ExcelApp As Microsoft.Office.Interop.Excel.Application
        Dim ExcelBooks As Microsoft.Office.Interop.Excel.Workbooks
        Dim ExcelBook As Microsoft.Office.Interop.Excel.Workbook
        Dim TemplateName As String
        Dim ExcelSheets As Microsoft.Office.Interop.Excel.Sheets
        Dim ExcelSheet As Microsoft.Office.Interop.Excel.Worksheet

        Dim shp As Microsoft.Office.Interop.Excel.Shape
        Dim shps As Microsoft.Office.Interop.Excel.Shapes

        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim l As Integer
        Dim m As Integer
        Dim n As Integer

        ' The output path is the Documents folder plus the form's name and month text. The same
        ' string is built again before SaveAs, so both places must stay identical for the old file
        ' to be the one deleted here.
        If System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第四の二複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx") = True Then
            Kill(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第四の二複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")
        End If

        ' The connection is created before the Try but opened inside it, so the Finally block
        ' always has an object to close.
        Dim conAccess1 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' A new Excel instance is started before the Try, so Quit in the Finally block always has
        ' an instance to act on.
        ExcelApp = New Microsoft.Office.Interop.Excel.Application
        Try
        ExcelBooks = ExcelApp.Workbooks
        TemplateName = "C:\介護給付費請求業務体験版\居宅サービス介護給付費明細書（様式第四の二複数公費）.xltx"
        ' The third argument is ReadOnly, set to False. The book is later written with SaveAs to
        ' the Documents path, so the template path is not the save target.
        ExcelBook = ExcelBooks.Open(TemplateName, , False)
        ExcelSheets = ExcelBook.Worksheets

        ' Every cell write and shape below targets this first worksheet only.
        ExcelSheet = ExcelSheets.Item(1)
        ExcelApp.Visible = False

        conAccess1.Open()

        提供サービス_実績フォロー.ToolStripProgressBar1.Visible = True

        ' OleDb uses positional ? placeholders, so the names given to AddWithValue are ignored and
        ' only their order counts: month first, then the number.
        da = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第四 WHERE 実施年月=? AND 整理番号 =?", conAccess1)
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val reads the leading number from the text, so "12a" becomes 12 and text that does not
        ' start with a digit becomes 0.
        da.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
        dt = New DataTable
        da.Fill(dt)

        With ExcelSheet

            ' Each loop runs twice, with row 3 + 64 * (i - 1) giving row 3 for the first copy and
            ' row 67 for the second. The year boxes take characters 2 and 3 and the month boxes
            ' take character 5 and the last one, so in a six-character value the 1st and 4th
            ' characters are never written.
            For i = 1 To 2 Step 1

                ' 台帳:基本情報～請求年月 をEXCEL帳票に表示
                ' 年
                .Cells(3 + 64 * (i - 1), 113) = IIf(IsDBNull(dt(0)("実施年月").ToString()) = True, "", Mid(dt(0)("実施年月").ToString(), 2, 1))
                .Cells(3 + 64 * (i - 1), 117) = IIf(IsDBNull(dt(0)("実施年月").ToString()) = True, "", Mid(dt(0)("実施年月").ToString(), 3, 1))
                ' 月
                .Cells(3 + 64 * (i - 1), 129) = IIf(IsDBNull(dt(0)("実施年月").ToString()) = True, "", Mid(dt(0)("実施年月").ToString(), 5, 1))
                .Cells(3 + 64 * (i - 1), 133) = IIf(IsDBNull(dt(0)("実施年月").ToString()) = True, "", Right(dt(0)("実施年月").ToString(), 1))

                ' 公費負担者番号
            Next

            ' Unlike the other fields, the two passes write different sources. Pass 1 puts 公費1
            ' into row 3 and pass 2 puts 公費2 into row 67, in eight boxes at columns 24 to 59 in
            ' steps of 5. With a seven-character value such as "1234567", Mid(…, 7, 1) and Right
            ' both give "7", so the last two boxes repeat it.
            For j = 1 To 2 Step 1

                If j = 1 Then
                    .Cells(3 + 64 * (j - 1), 24) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString()) = True, "", Left(dt(0)("公費1負担者番号").ToString(), 1))
                    .Cells(3 + 64 * (j - 1), 29) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString()) = True, "", Mid(dt(0)("公費1負担者番号").ToString(), 2, 1))
                    .Cells(3 + 64 * (j - 1), 34) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString()) = True, "", Mid(dt(0)("公費1負担者番号").ToString(), 3, 1))
                    .Cells(3 + 64 * (j - 1), 39) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString()) = True, "", Mid(dt(0)("公費1負担者番号").ToString(), 4, 1))
                    .Cells(3 + 64 * (j - 1), 44) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString()) = True, "", Mid(dt(0)("公費1負担者番号").ToString(), 5, 1))
                    .Cells(3 + 64 * (j - 1), 49) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString()) = True, "", Mid(dt(0)("公費1負担者番号").ToString(), 6, 1))
                    .Cells(3 + 64 * (j - 1), 54) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString()) = True, "", Mid(dt(0)("公費1負担者番号").ToString(), 7, 1))
                    .Cells(3 + 64 * (j - 1), 59) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString()) = True, "", Right(dt(0)("公費1負担者番号").ToString(), 1))
                End If

                If j = 2 Then
                    .Cells(3 + 64 * (j - 1), 24) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString()) = True, "", Left(dt(0)("公費2負担者番号").ToString(), 1))
                    .Cells(3 + 64 * (j - 1), 29) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString()) = True, "", Mid(dt(0)("公費2負担者番号").ToString(), 2, 1))
                    .Cells(3 + 64 * (j - 1), 34) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString()) = True, "", Mid(dt(0)("公費2負担者番号").ToString(), 3, 1))
                    .Cells(3 + 64 * (j - 1), 39) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString()) = True, "", Mid(dt(0)("公費2負担者番号").ToString(), 4, 1))
                    .Cells(3 + 64 * (j - 1), 44) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString()) = True, "", Mid(dt(0)("公費2負担者番号").ToString(), 5, 1))
                    .Cells(3 + 64 * (j - 1), 49) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString()) = True, "", Mid(dt(0)("公費2負担者番号").ToString(), 6, 1))
                    .Cells(3 + 64 * (j - 1), 54) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString()) = True, "", Mid(dt(0)("公費2負担者番号").ToString(), 7, 1))
                    .Cells(3 + 64 * (j - 1), 59) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString()) = True, "", Right(dt(0)("公費2負担者番号").ToString(), 1))
                End If

            Next

            ' 公費受給者番号
            For k = 1 To 2 Step 1

                ' The recipient numbers use seven boxes, columns 24 to 54, in row 4 for 公費1 and
                ' row 68 for 公費2. Left, Mid 2 to 6 and Right show each character once only when
                ' the value is exactly seven characters long.
                If k = 1 Then
                    .Cells(4 + 64 * (k - 1), 24) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString()) = True, "", Left(dt(0)("公費1受給者番号").ToString(), 1))
                    .Cells(4 + 64 * (k - 1), 29) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString()) = True, "", Mid(dt(0)("公費1受給者番号").ToString(), 2, 1))
                    .Cells(4 + 64 * (k - 1), 34) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString()) = True, "", Mid(dt(0)("公費1受給者番号").ToString(), 3, 1))
                    .Cells(4 + 64 * (k - 1), 39) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString()) = True, "", Mid(dt(0)("公費1受給者番号").ToString(), 4, 1))
                    .Cells(4 + 64 * (k - 1), 44) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString()) = True, "", Mid(dt(0)("公費1受給者番号").ToString(), 5, 1))
                    .Cells(4 + 64 * (k - 1), 49) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString()) = True, "", Mid(dt(0)("公費1受給者番号").ToString(), 6, 1))
                    .Cells(4 + 64 * (k - 1), 54) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString()) = True, "", Right(dt(0)("公費1受給者番号").ToString(), 1))
                End If

                If k = 2 Then
                    .Cells(4 + 64 * (k - 1), 24) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString()) = True, "", Left(dt(0)("公費2受給者番号").ToString(), 1))
                    .Cells(4 + 64 * (k - 1), 29) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString()) = True, "", Mid(dt(0)("公費2受給者番号").ToString(), 2, 1))
                    .Cells(4 + 64 * (k - 1), 34) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString()) = True, "", Mid(dt(0)("公費2受給者番号").ToString(), 3, 1))
                    .Cells(4 + 64 * (k - 1), 39) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString()) = True, "", Mid(dt(0)("公費2受給者番号").ToString(), 4, 1))
                    .Cells(4 + 64 * (k - 1), 44) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString()) = True, "", Mid(dt(0)("公費2受給者番号").ToString(), 5, 1))
                    .Cells(4 + 64 * (k - 1), 49) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString()) = True, "", Mid(dt(0)("公費2受給者番号").ToString(), 6, 1))
                    .Cells(4 + 64 * (k - 1), 54) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString()) = True, "", Right(dt(0)("公費2受給者番号").ToString(), 1))
                End If

            Next

            ' 保険者番号
            For l = 1 To 2 Step 1
                ' The same 保険者番号 goes into six boxes, columns 121 to 141 in steps of 4, on rows 5
                ' and 69.
                .Cells(5 + 64 * (l - 1), 121) = IIf(IsDBNull(dt(0)("保険者番号").ToString()) = True, "", Left(dt(0)("保険者番号").ToString(), 1))
                .Cells(5 + 64 * (l - 1), 125) = IIf(IsDBNull(dt(0)("保険者番号").ToString()) = True, "", Mid(dt(0)("保険者番号").ToString(), 2, 1))
                .Cells(5 + 64 * (l - 1), 129) = IIf(IsDBNull(dt(0)("保険者番号").ToString()) = True, "", Mid(dt(0)("保険者番号").ToString(), 3, 1))
                .Cells(5 + 64 * (l - 1), 133) = IIf(IsDBNull(dt(0)("保険者番号").ToString()) = True, "", Mid(dt(0)("保険者番号").ToString(), 4, 1))
                .Cells(5 + 64 * (l - 1), 137) = IIf(IsDBNull(dt(0)("保険者番号").ToString()) = True, "", Mid(dt(0)("保険者番号").ToString(), 5, 1))
                .Cells(5 + 64 * (l - 1), 141) = IIf(IsDBNull(dt(0)("保険者番号").ToString()) = True, "", Right(dt(0)("保険者番号").ToString(), 1))
            Next

            ' 被保険者番号
            For m = 1 To 2 Step 1
                ' 被保険者番号 fills ten boxes, columns 21 to 66 in steps of 5, on rows 7 and 71. A
                ' value shorter than ten characters leaves its later Mid boxes empty while Right
                ' still repeats the last character.
                .Cells(7 + 64 * (m - 1), 21) = IIf(IsDBNull(dt(0)("被保険者番号").ToString()) = True, "", Left(dt(0)("被保険者番号").ToString(), 1))
                .Cells(7 + 64 * (m - 1), 26) = IIf(IsDBNull(dt(0)("被保険者番号").ToString()) = True, "", Mid(dt(0)("被保険者番号").ToString(), 2, 1))
                .Cells(7 + 64 * (m - 1), 31) = IIf(IsDBNull(dt(0)("被保険者番号").ToString()) = True, "", Mid(dt(0)("被保険者番号").ToString(), 3, 1))
                .Cells(7 + 64 * (m - 1), 36) = IIf(IsDBNull(dt(0)("被保険者番号").ToString()) = True, "", Mid(dt(0)("被保険者番号").ToString(), 4, 1))
                .Cells(7 + 64 * (m - 1), 41) = IIf(IsDBNull(dt(0)("被保険者番号").ToString()) = True, "", Mid(dt(0)("被保険者番号").ToString(), 5, 1))
                .Cells(7 + 64 * (m - 1), 46) = IIf(IsDBNull(dt(0)("被保険者番号").ToString()) = True, "", Mid(dt(0)("被保険者番号").ToString(), 6, 1))
                .Cells(7 + 64 * (m - 1), 51) = IIf(IsDBNull(dt(0)("被保険者番号").ToString()) = True, "", Mid(dt(0)("被保険者番号").ToString(), 7, 1))
                .Cells(7 + 64 * (m - 1), 56) = IIf(IsDBNull(dt(0)("被保険者番号").ToString()) = True, "", Mid(dt(0)("被保険者番号").ToString(), 8, 1))
                .Cells(7 + 64 * (m - 1), 61) = IIf(IsDBNull(dt(0)("被保険者番号").ToString()) = True, "", Mid(dt(0)("被保険者番号").ToString(), 9, 1))
                .Cells(7 + 64 * (m - 1), 66) = IIf(IsDBNull(dt(0)("被保険者番号").ToString()) = True, "", Right(dt(0)("被保険者番号").ToString(), 1))
            Next

            ' フリガナ
            For n = 1 To 2 Step 1
                ' Unlike the boxed numbers, the full text goes into one cell: row 9 or 73 for
                ' フリガナ, and row 10 or 74 for 氏名 in the next loop.
                .Cells(9 + 64 * (n - 1), 21) = IIf(IsDBNull(dt(0)("フリガナ").ToString()) = True, "", dt(0)("フリガナ").ToString())
            Next

            ' 氏名
            For n = 1 To 2 Step 1
                .Cells(10 + 64 * (n - 1), 21) = IIf(IsDBNull(dt(0)("氏名").ToString()) = True, "", dt(0)("氏名").ToString())
            Next

            ' 生年月日
            shps = ExcelSheet.Shapes
            For n = 1 To 2 Step 1
                ' Shapes are placed in points rather than by cell. For the second copy, 801.75
                ' points are added to the top, matching the 64-row offset. The first character
                ' selects the left position: M gives 75, T gives 108 and S gives 141. Any other
                ' first character draws no oval. AddShape only adds, so the shapes stay on the
                ' sheet and are saved with it.
                If Left(dt(0)("生年月日").ToString(), 1) = "M" Then
                    shp = shps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 75, 126.75 + 801.75 * (n - 1), 12, 12)
                    shp.Fill.Visible = False
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If
                If Left(dt(0)("生年月日").ToString(), 1) = "T" Then
                    shp = shps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 108, 126.75 + 801.75 * (n - 1), 12, 12)
                    shp.Fill.Visible = False
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If
                If Left(dt(0)("生年月日").ToString(), 1) = "S" Then
                    shp = shps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 141, 126.75 + 801.75 * (n - 1), 12, 12)
                    shp.Fill.Visible = False
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If
            Next
            For n = 1 To 2 Step 1
                ' Characters 2–3 go to the year boxes, 5–6 to the month boxes, and 8 plus the last
                ' character to the day boxes. The 1st, 4th and 7th characters are not written into
                ' cells, and the last box matches character 9 only when the value is nine
                ' characters long.
                .Cells(13 + 64 * (n - 1), 21) = IIf(IsDBNull(dt(0)("生年月日").ToString()) = True, "", Mid(dt(0)("生年月日").ToString(), 2, 1)) ' 年
                .Cells(13 + 64 * (n - 1), 24) = IIf(IsDBNull(dt(0)("生年月日").ToString()) = True, "", Mid(dt(0)("生年月日").ToString(), 3, 1))
                .Cells(13 + 64 * (n - 1), 30) = IIf(IsDBNull(dt(0)("生年月日").ToString()) = True, "", Mid(dt(0)("生年月日").ToString(), 5, 1))
                .Cells(13 + 64 * (n - 1), 33) = IIf(IsDBNull(dt(0)("生年月日").ToString()) = True, "", Mid(dt(0)("生年月日").ToString(), 6, 1))
                .Cells(13 + 64 * (n - 1), 39) = IIf(IsDBNull(dt(0)("生年月日").ToString()) = True, "", Mid(dt(0)("生年月日").ToString(), 8, 1)) ' 日
                .Cells(13 + 64 * (n - 1), 42) = IIf(IsDBNull(dt(0)("生年月日").ToString()) = True, "", Right(dt(0)("生年月日").ToString(), 1)) ' 日
            Next

            ' 性別
            For n = 1 To 2 Step 1
                shps = ExcelSheet.Shapes
                ' 男 circles at x 198 and 女 at x 228.75, both at top 132.75 for the first copy. Any
                ' other value leaves both unmarked.
                If dt(0)("性別").ToString() = "男" Then
                    shp = shps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 198, 132.75 + 801.75 * (n - 1), 12, 12)
                    shp.Fill.Visible = False
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If
                If dt(0)("性別").ToString() = "女" Then
                    shp = shps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 228.75, 132.75 + 801.75 * (n - 1), 12, 12)
                    shp.Fill.Visible = False
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If

            Next

            ' 要介護状態区分

            shps = ExcelSheet.Shapes
            For n = 1 To 2 Step 1

                ' The label cell is overwritten with either the 要支援 or the 要介護 row of choices.
                ' Because of that, level 1 of either kind shares x 135.75 and level 2 shares x
                ' 156. 要介護3 to 5 continue at 177.75, 198.75 and 219.75, which is 21 points apart,
                ' at top 158.25. For example, 要介護4 in the second copy gives an oval at (198.75,
                ' 960). A value matching none of these leaves the template cell and draws no oval.
                If dt(0)("要介護状態区分").ToString() = "要支援1" Then
                    .Cells(14 + 64 * (n - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    shp = shps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, 158.25 + 801.75 * (n - 1), 12, 12)
                    shp.Fill.Visible = False
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If
                If dt(0)("要介護状態区分").ToString() = "要支援2" Then
                    .Cells(14 + 64 * (n - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    .Cells(14 + 64 * (n - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    shp = shps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156, 158.25 + 801.75 * (n - 1), 12, 12)
                    shp.Fill.Visible = False
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If
                If dt(0)("要介護状態区分").ToString() = "要介護1" Then
                    .Cells(14 + 64 * (n - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    shp = shps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, 158.25 + 801.75 * (n - 1), 12, 12)
                    shp.Fill.Visible = False
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If
                If dt(0)("要介護状態区分").ToString() = "要介護2" Then
                    .Cells(14 + 64 * (n - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    shp = shps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156, 158.25 + 801.75 * (n - 1), 12, 12)
                    shp.Fill.Visible = False
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If
                If dt(0)("要介護状態区分").ToString() = "要介護3" Then
                    .Cells(14 + 64 * (n - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    shp = shps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 177.75, 158.25 + 801.75 * (n - 1), 12, 12)
                    shp.Fill.Visible = False
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If
                If dt(0)("要介護状態区分").ToString() = "要介護4" Then
                    .Cells(14 + 64 * (n - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    shp = shps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 198.75, 158.25 + 801.75 * (n - 1), 12, 12)
                    shp.Fill.Visible = False
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If
                If dt(0)("要介護状態区分").ToString() = "要介護5" Then
                    .Cells(14 + 64 * (n - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    shp = shps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 219.75, 158.25 + 801.75 * (n - 1), 12, 12)
                    shp.Fill.Visible = False
                    shp.Line.ForeColor.SchemeColor = 0
                    shp.Line.Weight = 0.75
                End If

            Next
        End With

        ' With alerts off, SaveAs and Close run without Excel showing prompts that would stall
        ' this hidden instance.
        ExcelApp.DisplayAlerts = False
        ' バージョン12 = Excel 2007
        If ExcelApp.Version >= 12 Then
            ' The version check is on the line above. When Excel reports below 12, nothing is
            ' saved and the filled book is discarded at Quit.
            Dim FileName As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第四の二複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx" '保存するファイル名
            ' ActiveWorkbook is the book opened from the template, the only one this new instance
            ' has opened.
            ExcelApp.ActiveWorkbook.SaveAs(FileName)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' Close(True) saves any changes again, to the path just given by SaveAs.
            ExcelApp.ActiveWorkbook.Close(True)
        End If

        ExcelApp.DisplayAlerts = True

        Finally
            ' This block runs after success and after any exception in the fill, such as a missing
            ' row or column.
            conAccess1.Close()
            ' References are released from child to parent: shape, shapes, sheet, sheets, book,
            ' books. Excel is quit before its own reference is released last.
            MRComObject(shp)
            MRComObject(shps)
            MRComObject(ExcelSheet)
            MRComObject(ExcelSheets)
            MRComObject(ExcelBook)
            MRComObject(ExcelBooks)
            ' Alerts are turned off again so Quit does not stop on an unsaved-changes prompt. That
            ' prompt can arise when the save branch was skipped or an exception cut the fill
            ' short.
            ExcelApp.DisplayAlerts = False
            ExcelApp.Quit()
            MRComObject(ExcelApp)
        End Try

    End Sub

End Module
