' Fills the first sheet of an existing Excel workbook in the user's Documents folder with one
' claim-statement record from an Access database, then saves it back under the same name. The
' workbook name, the service month and the reference number come from controls on the follow-up
' form, and the public-expense recipient numbers come from the user-registration form. The query
' result goes into a DataTable, and every field is read from its first row. The sheet repeats its
' layout every 62 rows, so each field loop writes into as many as three page blocks, and drawn
' ovals move down 821.25 points per page. Numbers are split one character per printed box, and the
' Finally block always quits Excel once the instance exists.
Partial Module 帳票様式第三の二複数公費3作成
    Public Sub 様式第三の二2()
        ' The Excel instance is created before Try so that the Finally block can quit it on every
        ' path. If this constructor throws, Try is never entered and there is nothing to clean up.
        Dim excel1 As New Microsoft.Office.Interop.Excel.Application()              'Excel使用準備
        Try
        Dim book1 As Microsoft.Office.Interop.Excel.Workbook

        Dim fn1 As String
        Dim books1 As Microsoft.Office.Interop.Excel.Workbooks = excel1.Workbooks   'ブックの集合
        fn1 = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第三の二複数公費1）(" & My.Forms.提供サービス_実績フォロー.氏名.Text & "_" & My.Forms.提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"   'Excelファイルを読み込む

        'ファイルを開く
        book1 = books1.Open(fn1, , False)                                'ブックを開く
        Dim sheets1 As Microsoft.Office.Interop.Excel.Sheets = book1.Worksheets
        ' COM collections are one-based, so index 1 is the first worksheet. All writes below go to
        ' this single sheet.
        Dim sheet1 As Microsoft.Office.Interop.Excel.Worksheet = sheets1(1)

        ' Keeps the automation instance hidden, so the user never sees the sheet while it is
        ' filled and saved.
        excel1.Visible = False
        excel1.Visible = False

        '接続文字列作成
        Dim cnOleDb As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The connection is used only for the single Fill below and is closed straight after it.
        ' Everything later reads from the in-memory DataTable.
        cnOleDb.Open()

        'SQLステートメントの設定及びReadModeでオープン
        Dim daOleDb1 As New OleDb.OleDbDataAdapter("SELECT * FROM 様式第三 WHERE 実施年月=? AND 整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text), cnOleDb)
        ' OleDb binds parameters by position, not by name. The name given here is only a label for
        ' the single "?" in the query.
        daOleDb1.SelectCommand.Parameters.AddWithValue("実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)

        'データテーブルを設定してDataAdapterのFillメソッドによりセットする
        Dim dtOrders1 As New DataTable()
        ' Every later read uses row 0. If no record matches the month and reference number, the
        ' first such read throws, and the Finally block quits Excel without saving anything.
        daOleDb1.Fill(dtOrders1)
        ' Once the connection is closed, the DataTable is the only data source for the rest of the
        ' method.
        cnOleDb.Close()

        ' Inside this block .Cells(row, column) addresses the first worksheet with one-based
        ' indexes. The row term 62 * (i1 - 1) moves a field to the same spot on the next page
        ' block: with i1 = 3, row 15 becomes 139.
        With sheet1
            Dim bShape1 As Microsoft.Office.Interop.Excel.Shape
            Dim bShapes1 As Microsoft.Office.Interop.Excel.Shapes

            ' Ovals are added to the sheet's existing shapes, and none are removed first. Running
            ' this again on a workbook that was already filled therefore draws a second set on top
            ' of the first.
            bShapes1 = sheet1.Shapes
            Dim i1 As Integer
            ' The care-level oval goes on pages 1 and 2 only. The label text in cell (14,21) is
            ' written on the same pages.
            For i1 = 1 To 2 Step 1
                ' The label text chooses which printed series (support or care) the row shows, and
                ' the oval's x position circles the number. Level 1 of either series uses 135.75
                ' and level 2 uses 156, then 177.75, 198.75 and 219.75 for levels 3 to 5, about 21
                ' points apart. For example, 要介護4 on page 2 puts an oval at x 198.75, y 202.25 +
                ' 821.25 = 1023.5. A value matching none of the seven strings leaves both the cell
                ' and the oval out.
                If dtOrders1(0)("要介護状態区分").ToString = "要支援1" Then
                    .Cells(14 + 62 * (i1 - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    ' Each oval is 12 by 12 points. Fill is hidden so the printed digit underneath
                    ' stays visible, and only the 0.75-point outline is drawn.
                    bShape1 = bShapes1.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, 202.25 + 821.25 * (i1 - 1), 12, 12)
                    bShape1.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    bShape1.Line.ForeColor.SchemeColor = 0
                    bShape1.Line.Weight = 0.75
                End If
                If dtOrders1(0)("要介護状態区分").ToString = "要支援2" Then
                    .Cells(14 + 62 * (i1 - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    .Cells(14 + 62 * (i1 - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    bShape1 = bShapes1.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156, 202.25 + 821.25 * (i1 - 1), 12, 12)
                    bShape1.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    bShape1.Line.ForeColor.SchemeColor = 0
                    bShape1.Line.Weight = 0.75
                End If
                If dtOrders1(0)("要介護状態区分").ToString = "要介護1" Then
                    .Cells(14 + 62 * (i1 - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    bShape1 = bShapes1.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, 202.25 + 821.25 * (i1 - 1), 12, 12)
                    bShape1.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    bShape1.Line.ForeColor.SchemeColor = 0
                    bShape1.Line.Weight = 0.75
                End If
                If dtOrders1(0)("要介護状態区分").ToString = "要介護2" Then
                    .Cells(14 + 62 * (i1 - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    .Cells(14 + 62 * (i1 - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    .Cells(14 + 62 * (i1 - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    bShape1 = bShapes1.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156, 202.25 + 821.25 * (i1 - 1), 12, 12)
                    bShape1.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    bShape1.Line.ForeColor.SchemeColor = 0
                    bShape1.Line.Weight = 0.75
                End If
                If dtOrders1(0)("要介護状態区分").ToString = "要介護3" Then
                    .Cells(14 + 62 * (i1 - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    bShape1 = bShapes1.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 177.75, 202.25 + 821.25 * (i1 - 1), 12, 12)
                    bShape1.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    bShape1.Line.ForeColor.SchemeColor = 0
                    bShape1.Line.Weight = 0.75
                End If
                If dtOrders1(0)("要介護状態区分").ToString = "要介護4" Then
                    .Cells(14 + 62 * (i1 - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    bShape1 = bShapes1.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 198.75, 202.25 + 821.25 * (i1 - 1), 12, 12)
                    bShape1.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    bShape1.Line.ForeColor.SchemeColor = 0
                    bShape1.Line.Weight = 0.75
                End If
                If dtOrders1(0)("要介護状態区分").ToString = "要介護5" Then
                    .Cells(14 + 62 * (i1 - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    bShape1 = bShapes1.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 219.75, 202.25 + 821.25 * (i1 - 1), 12, 12)
                    bShape1.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    bShape1.Line.ForeColor.SchemeColor = 0
                    bShape1.Line.Weight = 0.75
                End If

            Next
            ' The certification start date goes on row 15 of all three pages. Characters 2–3, 5–6,
            ' 8 and the last one are taken, so the stored text is expected to be one leading
            ' character followed by three two-digit groups separated by single characters. For a
            ' value shaped like "H27.04.01", the boxes get 2, 7, 0, 4, 0, 1.
            For i1 = 1 To 3 Step 1
                .Cells(15 + 62 * (i1 - 1), 28) = CStr(IIf(IsDBNull(dtOrders1(0)("認定有効期間開始").ToString) = True, "", Mid(dtOrders1(0)("認定有効期間開始").ToString, 2, 1)))
                .Cells(15 + 62 * (i1 - 1), 32) = CStr(IIf(IsDBNull(dtOrders1(0)("認定有効期間開始").ToString) = True, "", Mid(dtOrders1(0)("認定有効期間開始").ToString, 3, 1)))
                .Cells(15 + 62 * (i1 - 1), 40) = CStr(IIf(IsDBNull(dtOrders1(0)("認定有効期間開始").ToString) = True, "", Mid(dtOrders1(0)("認定有効期間開始").ToString, 5, 1)))
                .Cells(15 + 62 * (i1 - 1), 44) = CStr(IIf(IsDBNull(dtOrders1(0)("認定有効期間開始").ToString) = True, "", Mid(dtOrders1(0)("認定有効期間開始").ToString, 6, 1)))
                .Cells(15 + 62 * (i1 - 1), 52) = CStr(IIf(IsDBNull(dtOrders1(0)("認定有効期間開始").ToString) = True, "", Mid(dtOrders1(0)("認定有効期間開始").ToString, 8, 1)))
                .Cells(15 + 62 * (i1 - 1), xlExcel8) = CStr(IIf(IsDBNull(dtOrders1(0)("認定有効期間開始").ToString) = True, "", Right(dtOrders1(0)("認定有効期間開始").ToString, 1)))
            Next
            ' The certification end date uses the same character positions and columns as the
            ' start date, one row lower (row 16).
            For i1 = 1 To 3 Step 1
                .Cells(16 + 62 * (i1 - 1), 28) = CStr(IIf(IsDBNull(dtOrders1(0)("認定有効期間終了").ToString) = True, "", Mid(dtOrders1(0)("認定有効期間終了").ToString, 2, 1)))
                .Cells(16 + 62 * (i1 - 1), 32) = CStr(IIf(IsDBNull(dtOrders1(0)("認定有効期間終了").ToString) = True, "", Mid(dtOrders1(0)("認定有効期間終了").ToString, 3, 1)))
                .Cells(16 + 62 * (i1 - 1), 40) = CStr(IIf(IsDBNull(dtOrders1(0)("認定有効期間終了").ToString) = True, "", Mid(dtOrders1(0)("認定有効期間終了").ToString, 5, 1)))
                .Cells(16 + 62 * (i1 - 1), 44) = CStr(IIf(IsDBNull(dtOrders1(0)("認定有効期間終了").ToString) = True, "", Mid(dtOrders1(0)("認定有効期間終了").ToString, 6, 1)))
                .Cells(16 + 62 * (i1 - 1), 52) = CStr(IIf(IsDBNull(dtOrders1(0)("認定有効期間終了").ToString) = True, "", Mid(dtOrders1(0)("認定有効期間終了").ToString, 8, 1)))
                .Cells(16 + 62 * (i1 - 1), xlExcel8) = CStr(IIf(IsDBNull(dtOrders1(0)("認定有効期間終了").ToString) = True, "", Right(dtOrders1(0)("認定有効期間終了").ToString, 1)))

            Next

            ' The billing office number is spread over ten boxes on row 7, columns 95 to 140 in
            ' steps of 5. Left takes the first character, Mid takes characters 2 to 9 and Right
            ' takes the last, so a ten-character number fills each box once.
            For i1 = 1 To 3 Step 1
                .Cells(7 + 62 * (i1 - 1), 95) = CStr(IIf(IsDBNull(dtOrders1(0)("請求事業者事業所番号").ToString) = True, "", Left(dtOrders1(0)("請求事業者事業所番号").ToString, 1)))
                .Cells(7 + 62 * (i1 - 1), 100) = CStr(IIf(IsDBNull(dtOrders1(0)("請求事業者事業所番号").ToString) = True, "", Mid(dtOrders1(0)("請求事業者事業所番号").ToString, 2, 1)))
                .Cells(7 + 62 * (i1 - 1), 105) = CStr(IIf(IsDBNull(dtOrders1(0)("請求事業者事業所番号").ToString) = True, "", Mid(dtOrders1(0)("請求事業者事業所番号").ToString, 3, 1)))
                .Cells(7 + 62 * (i1 - 1), 110) = CStr(IIf(IsDBNull(dtOrders1(0)("請求事業者事業所番号").ToString) = True, "", Mid(dtOrders1(0)("請求事業者事業所番号").ToString, 4, 1)))
                .Cells(7 + 62 * (i1 - 1), 115) = CStr(IIf(IsDBNull(dtOrders1(0)("請求事業者事業所番号").ToString) = True, "", Mid(dtOrders1(0)("請求事業者事業所番号").ToString, 5, 1)))
                .Cells(7 + 62 * (i1 - 1), 120) = CStr(IIf(IsDBNull(dtOrders1(0)("請求事業者事業所番号").ToString) = True, "", Mid(dtOrders1(0)("請求事業者事業所番号").ToString, 6, 1)))
                .Cells(7 + 62 * (i1 - 1), 125) = CStr(IIf(IsDBNull(dtOrders1(0)("請求事業者事業所番号").ToString) = True, "", Mid(dtOrders1(0)("請求事業者事業所番号").ToString, 7, 1)))
                .Cells(7 + 62 * (i1 - 1), 130) = CStr(IIf(IsDBNull(dtOrders1(0)("請求事業者事業所番号").ToString) = True, "", Mid(dtOrders1(0)("請求事業者事業所番号").ToString, 8, 1)))
                .Cells(7 + 62 * (i1 - 1), 135) = CStr(IIf(IsDBNull(dtOrders1(0)("請求事業者事業所番号").ToString) = True, "", Mid(dtOrders1(0)("請求事業者事業所番号").ToString, 9, 1)))
                .Cells(7 + 62 * (i1 - 1), 140) = CStr(IIf(IsDBNull(dtOrders1(0)("請求事業者事業所番号").ToString) = True, "", Right(dtOrders1(0)("請求事業者事業所番号").ToString, 1)))
            Next
            For i1 = 1 To 3 Step 1
                ' The office name is written whole into one cell rather than split into boxes.
                .Cells(9 + 62 * (i1 - 1), 95) = CStr(IIf(IsDBNull(dtOrders1(0)("請求事業者事業所名称").ToString) = True, "", dtOrders1(0)("請求事業者事業所名称").ToString))
            Next
            ' The postal code has 7 boxes. The step from column 107 to 115 skips one box between
            ' the third and fourth digit. Of the stored "123-4567", characters 1–3 and 5–8 fill
            ' them; the hyphen takes no box.
            For i1 = 1 To 3 Step 1
                ' Left, Mid and Right return an empty string rather than throwing when the text is
                ' shorter than the position asked for. An empty postal code therefore leaves all
                ' seven boxes blank.
                .Cells(11 + 62 * (i1 - 1), 99) = CStr(IIf(IsDBNull(dtOrders1(0)("請求事業者郵便番号").ToString) = True, "", Left(dtOrders1(0)("請求事業者郵便番号").ToString, 1)))
                .Cells(11 + 62 * (i1 - 1), 103) = CStr(IIf(IsDBNull(dtOrders1(0)("請求事業者郵便番号").ToString) = True, "", Mid(dtOrders1(0)("請求事業者郵便番号").ToString, 2, 1)))
                .Cells(11 + 62 * (i1 - 1), 107) = CStr(IIf(IsDBNull(dtOrders1(0)("請求事業者郵便番号").ToString) = True, "", Mid(dtOrders1(0)("請求事業者郵便番号").ToString, 3, 1)))
                .Cells(11 + 62 * (i1 - 1), 115) = CStr(IIf(IsDBNull(dtOrders1(0)("請求事業者郵便番号").ToString) = True, "", Mid(dtOrders1(0)("請求事業者郵便番号").ToString, 5, 1)))
                .Cells(11 + 62 * (i1 - 1), 119) = CStr(IIf(IsDBNull(dtOrders1(0)("請求事業者郵便番号").ToString) = True, "", Mid(dtOrders1(0)("請求事業者郵便番号").ToString, 6, 1)))
                .Cells(11 + 62 * (i1 - 1), 123) = CStr(IIf(IsDBNull(dtOrders1(0)("請求事業者郵便番号").ToString) = True, "", Mid(dtOrders1(0)("請求事業者郵便番号").ToString, 7, 1)))
                .Cells(11 + 62 * (i1 - 1), 127) = CStr(IIf(IsDBNull(dtOrders1(0)("請求事業者郵便番号").ToString) = True, "", Right(dtOrders1(0)("請求事業者郵便番号").ToString, 1)))
            Next
            For i1 = 1 To 3 Step 1
                ' The address and, below, the contact number are each written whole into one cell
                ' on every page.
                .Cells(12 + 62 * (i1 - 1), 95) = CStr(IIf(IsDBNull(dtOrders1(0)("請求事業者所在地").ToString) = True, "", dtOrders1(0)("請求事業者所在地").ToString))
            Next

            For i1 = 1 To 3 Step 1
                .Cells(15 + 62 * (i1 - 1), 108) = CStr(IIf(IsDBNull(dtOrders1(0)("請求事業者連絡先").ToString) = True, "", dtOrders1(0)("請求事業者連絡先").ToString))
            Next

            For i1 = 1 To 3 Step 1
                ' The plan-type oval is always drawn on all three pages. Either of the two creator
                ' strings puts it at x 58.5. Any other value, including an empty one, puts it at x
                ' 150.75. The y position is 258.5 on page 1, 1079.75 on page 2 and 1901 on page 3.
                If dtOrders1(0)("居宅サービス計画").ToString = "居宅介護支援事業者作成" Or dtOrders1(0)("居宅サービス計画").ToString = "介護予防支援事業者作成" Then
                    bShape1 = bShapes1.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 58.5, 258.5 + 821.25 * (i1 - 1), 12, 12)
                    bShape1.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    bShape1.Line.ForeColor.SchemeColor = 0
                    bShape1.Line.Weight = 0.75
                Else
                    bShape1 = bShapes1.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 150.75, 258.5 + 821.25 * (i1 - 1), 12, 12)
                    bShape1.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    bShape1.Line.ForeColor.SchemeColor = 0
                    bShape1.Line.Weight = 0.75
                End If
            Next
            For i1 = 1 To 3 Step 1
                ' The office-number column is split a second time into the plan section on row 19,
                ' this time at columns 21 to 57 in steps of 4. The character positions are the
                ' same as on row 7.
                .Cells(19 + 62 * (i1 - 1), 21) = CStr(IIf(IsDBNull(dtOrders1(0)("請求事業者事業所番号").ToString) = True, "", Left(dtOrders1(0)("請求事業者事業所番号").ToString, 1)))
                .Cells(19 + 62 * (i1 - 1), 25) = CStr(IIf(IsDBNull(dtOrders1(0)("請求事業者事業所番号").ToString) = True, "", Mid(dtOrders1(0)("請求事業者事業所番号").ToString, 2, 1)))
                .Cells(19 + 62 * (i1 - 1), 29) = CStr(IIf(IsDBNull(dtOrders1(0)("請求事業者事業所番号").ToString) = True, "", Mid(dtOrders1(0)("請求事業者事業所番号").ToString, 3, 1)))
                .Cells(19 + 62 * (i1 - 1), 33) = CStr(IIf(IsDBNull(dtOrders1(0)("請求事業者事業所番号").ToString) = True, "", Mid(dtOrders1(0)("請求事業者事業所番号").ToString, 4, 1)))
                .Cells(19 + 62 * (i1 - 1), 37) = CStr(IIf(IsDBNull(dtOrders1(0)("請求事業者事業所番号").ToString) = True, "", Mid(dtOrders1(0)("請求事業者事業所番号").ToString, 5, 1)))
                .Cells(19 + 62 * (i1 - 1), 41) = CStr(IIf(IsDBNull(dtOrders1(0)("請求事業者事業所番号").ToString) = True, "", Mid(dtOrders1(0)("請求事業者事業所番号").ToString, 6, 1)))
                .Cells(19 + 62 * (i1 - 1), 45) = CStr(IIf(IsDBNull(dtOrders1(0)("請求事業者事業所番号").ToString) = True, "", Mid(dtOrders1(0)("請求事業者事業所番号").ToString, 7, 1)))
                .Cells(19 + 62 * (i1 - 1), 49) = CStr(IIf(IsDBNull(dtOrders1(0)("請求事業者事業所番号").ToString) = True, "", Mid(dtOrders1(0)("請求事業者事業所番号").ToString, 8, 1)))
                .Cells(19 + 62 * (i1 - 1), 53) = CStr(IIf(IsDBNull(dtOrders1(0)("請求事業者事業所番号").ToString) = True, "", Mid(dtOrders1(0)("請求事業者事業所番号").ToString, 9, 1)))
                .Cells(19 + 62 * (i1 - 1), 57) = CStr(IIf(IsDBNull(dtOrders1(0)("請求事業者事業所番号").ToString) = True, "", Right(dtOrders1(0)("請求事業者事業所番号").ToString, 1)))
            Next
            For i1 = 1 To 3 Step 1
                ' The plan office name is written whole into row 20, column 21, on each page.
                .Cells(20 + 62 * (i1 - 1), 21) = CStr(IIf(IsDBNull(dtOrders1(0)("居宅サービス計画事業所名称").ToString) = True, "", dtOrders1(0)("居宅サービス計画事業所名称").ToString))
            Next

            For i1 = 1 To 3 Step 1
                ' The admission date uses the same character positions as the certification dates
                ' (2, 3, 5, 6, 8 and last), written to row 18 at columns 109, 113, 121, 125, 133
                ' and 137.
                If IsDBNull(dtOrders1(0)("入所年月日").ToString) = False Then
                    .Cells(18 + 62 * (i1 - 1), 109) = Mid(dtOrders1(0)("入所年月日").ToString, 2, 1)
                    .Cells(18 + 62 * (i1 - 1), 113) = Mid(dtOrders1(0)("入所年月日").ToString, 3, 1)
                    .Cells(18 + 62 * (i1 - 1), 121) = Mid(dtOrders1(0)("入所年月日").ToString, 5, 1)
                    .Cells(18 + 62 * (i1 - 1), 125) = Mid(dtOrders1(0)("入所年月日").ToString, 6, 1)
                    .Cells(18 + 62 * (i1 - 1), 133) = Mid(dtOrders1(0)("入所年月日").ToString, 8, 1)
                    .Cells(18 + 62 * (i1 - 1), 137) = Right(dtOrders1(0)("入所年月日").ToString, 1)
                End If
            Next
            For i1 = 1 To 3 Step 1
                ' The discharge date is laid out exactly like the admission date, one row lower.
                If IsDBNull(dtOrders1(0)("退所年月日").ToString) = False Then
                    .Cells(19 + 62 * (i1 - 1), 109) = Mid(dtOrders1(0)("退所年月日").ToString, 2, 1)
                    .Cells(19 + 62 * (i1 - 1), 113) = Mid(dtOrders1(0)("退所年月日").ToString, 3, 1)
                    .Cells(19 + 62 * (i1 - 1), 121) = Mid(dtOrders1(0)("退所年月日").ToString, 5, 1)
                    .Cells(19 + 62 * (i1 - 1), 125) = Mid(dtOrders1(0)("退所年月日").ToString, 6, 1)
                    .Cells(19 + 62 * (i1 - 1), 133) = Mid(dtOrders1(0)("退所年月日").ToString, 8, 1)
                    .Cells(19 + 62 * (i1 - 1), 137) = Right(dtOrders1(0)("退所年月日").ToString, 1)
                End If
            Next

            For i1 = 1 To 3 Step 1
                ' The short-stay day count has two boxes. The tens box is filled only when the
                ' text has exactly two characters: "12" gives 1 and 2, "7" gives blank and 7, and
                ' an empty value leaves both boxes blank.
                .Cells(20 + 62 * (i1 - 1), 137) = IIf(Len(dtOrders1(0)("短期入所実日数").ToString) = 2, Left(dtOrders1(0)("短期入所実日数").ToString, 1), "")
                .Cells(20 + 62 * (i1 - 1), 141) = Right(dtOrders1(0)("短期入所実日数").ToString, 1)
            Next

            For i1 = 1 To 3 Step 1
                If IsDBNull(dtOrders1(0)("計画単位数").ToString) = False Then

                    ' The planned unit count is right-aligned in six boxes at columns 25 to 50.
                    ' The nested IIf picks character k − (6 − length) for box k, leaving leading
                    ' boxes blank. For example, "1234" gives blank, blank, 1, 2, 3, 4. IIf
                    ' evaluates every branch, but Mid and Left return an empty string on short
                    ' text, so no branch throws. Text of seven or more characters matches no
                    ' length test, so only the last character appears.
                    .Cells(35 + 62 * (i1 - 1), 25) = IIf(Len(dtOrders1(0)("計画単位数").ToString) = 6, Left(dtOrders1(0)("計画単位数").ToString, 1), "")
                    .Cells(35 + 62 * (i1 - 1), 30) = IIf(Len(dtOrders1(0)("計画単位数").ToString) = 6, Mid(dtOrders1(0)("計画単位数").ToString, 2, 1), IIf(Len(dtOrders1(0)("計画単位数").ToString) = 5, Left(dtOrders1(0)("計画単位数").ToString, 1), ""))
                    .Cells(35 + 62 * (i1 - 1), 35) = IIf(Len(dtOrders1(0)("計画単位数").ToString) = 6, Mid(dtOrders1(0)("計画単位数").ToString, 3, 1), IIf(Len(dtOrders1(0)("計画単位数").ToString) = 5, Mid(dtOrders1(0)("計画単位数").ToString, 2, 1), IIf(Len(dtOrders1(0)("計画単位数").ToString) = 4, Left(dtOrders1(0)("計画単位数").ToString, 1), "")))
                    .Cells(35 + 62 * (i1 - 1), 40) = IIf(Len(dtOrders1(0)("計画単位数").ToString) = 6, Mid(dtOrders1(0)("計画単位数").ToString, 4, 1), IIf(Len(dtOrders1(0)("計画単位数").ToString) = 5, Mid(dtOrders1(0)("計画単位数").ToString, 3, 1), IIf(Len(dtOrders1(0)("計画単位数").ToString) = 4, Mid(dtOrders1(0)("計画単位数").ToString, 2, 1), IIf(Len(dtOrders1(0)("計画単位数").ToString) = 3, Left(dtOrders1(0)("計画単位数").ToString, 1), ""))))
                    .Cells(35 + 62 * (i1 - 1), 45) = IIf(Len(dtOrders1(0)("計画単位数").ToString) = 6, Mid(dtOrders1(0)("計画単位数").ToString, 5, 1), IIf(Len(dtOrders1(0)("計画単位数").ToString) = 5, Mid(dtOrders1(0)("計画単位数").ToString, 4, 1), IIf(Len(dtOrders1(0)("計画単位数").ToString) = 4, Mid(dtOrders1(0)("計画単位数").ToString, 3, 1), IIf(Len(dtOrders1(0)("計画単位数").ToString) = 3, Mid(dtOrders1(0)("計画単位数").ToString, 2, 1), IIf(Len(dtOrders1(0)("計画単位数").ToString) = 2, Left(dtOrders1(0)("計画単位数").ToString, 1), "")))))
                    .Cells(35 + 62 * (i1 - 1), 50) = Right(dtOrders1(0)("計画単位数").ToString, 1)
                End If
            Next

            For i1 = 1 To 3 Step 1
                If IsDBNull(dtOrders1(0)("限度額管理対象単位数").ToString) = False Then
                    ' The limit-managed unit count uses the same right-aligned six-box split, on
                    ' row 36.
                    .Cells(36 + 62 * (i1 - 1), 25) = IIf(Len(dtOrders1(0)("限度額管理対象単位数").ToString) = 6, Left(dtOrders1(0)("限度額管理対象単位数").ToString, 1), "")
                    .Cells(36 + 62 * (i1 - 1), 30) = IIf(Len(dtOrders1(0)("限度額管理対象単位数").ToString) = 6, Mid(dtOrders1(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dtOrders1(0)("限度額管理対象単位数").ToString) = 5, Left(dtOrders1(0)("限度額管理対象単位数").ToString, 1), ""))
                    .Cells(36 + 62 * (i1 - 1), 35) = IIf(Len(dtOrders1(0)("限度額管理対象単位数").ToString) = 6, Mid(dtOrders1(0)("限度額管理対象単位数").ToString, 3, 1), IIf(Len(dtOrders1(0)("限度額管理対象単位数").ToString) = 5, Mid(dtOrders1(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dtOrders1(0)("限度額管理対象単位数").ToString) = 4, Left(dtOrders1(0)("限度額管理対象単位数").ToString, 1), "")))
                    .Cells(36 + 62 * (i1 - 1), 40) = IIf(Len(dtOrders1(0)("限度額管理対象単位数").ToString) = 6, Mid(dtOrders1(0)("限度額管理対象単位数").ToString, 4, 1), IIf(Len(dtOrders1(0)("限度額管理対象単位数").ToString) = 5, Mid(dtOrders1(0)("限度額管理対象単位数").ToString, 3, 1), IIf(Len(dtOrders1(0)("限度額管理対象単位数").ToString) = 4, Mid(dtOrders1(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dtOrders1(0)("限度額管理対象単位数").ToString) = 3, Left(dtOrders1(0)("限度額管理対象単位数").ToString, 1), ""))))
                    .Cells(36 + 62 * (i1 - 1), 45) = IIf(Len(dtOrders1(0)("限度額管理対象単位数").ToString) = 6, Mid(dtOrders1(0)("限度額管理対象単位数").ToString, 5, 1), IIf(Len(dtOrders1(0)("限度額管理対象単位数").ToString) = 5, Mid(dtOrders1(0)("限度額管理対象単位数").ToString, 4, 1), IIf(Len(dtOrders1(0)("限度額管理対象単位数").ToString) = 4, Mid(dtOrders1(0)("限度額管理対象単位数").ToString, 3, 1), IIf(Len(dtOrders1(0)("限度額管理対象単位数").ToString) = 3, Mid(dtOrders1(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dtOrders1(0)("限度額管理対象単位数").ToString) = 2, Left(dtOrders1(0)("限度額管理対象単位数").ToString, 1), "")))))
                    .Cells(36 + 62 * (i1 - 1), 50) = Right(dtOrders1(0)("限度額管理対象単位数").ToString, 1)
                End If
            Next

            For i1 = 1 To 3 Step 1
                If IsDBNull(dtOrders1(0)("限度額管理対象外単位数").ToString) = False Then
                    ' The non-limit unit count uses the same six-box split, on row 37.
                    .Cells(37 + 62 * (i1 - 1), 25) = IIf(Len(dtOrders1(0)("限度額管理対象外単位数").ToString) = 6, Left(dtOrders1(0)("限度額管理対象外単位数").ToString, 1), "")
                    .Cells(37 + 62 * (i1 - 1), 30) = IIf(Len(dtOrders1(0)("限度額管理対象外単位数").ToString) = 6, Mid(dtOrders1(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dtOrders1(0)("限度額管理対象外単位数").ToString) = 5, Left(dtOrders1(0)("限度額管理対象外単位数").ToString, 1), ""))
                    .Cells(37 + 62 * (i1 - 1), 35) = IIf(Len(dtOrders1(0)("限度額管理対象外単位数").ToString) = 6, Mid(dtOrders1(0)("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(dtOrders1(0)("限度額管理対象外単位数").ToString) = 5, Mid(dtOrders1(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dtOrders1(0)("限度額管理対象外単位数").ToString) = 4, Left(dtOrders1(0)("限度額管理対象外単位数").ToString, 1), "")))
                    .Cells(37 + 62 * (i1 - 1), 40) = IIf(Len(dtOrders1(0)("限度額管理対象外単位数").ToString) = 6, Mid(dtOrders1(0)("限度額管理対象外単位数").ToString, 4, 1), IIf(Len(dtOrders1(0)("限度額管理対象外単位数").ToString) = 5, Mid(dtOrders1(0)("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(dtOrders1(0)("限度額管理対象外単位数").ToString) = 4, Mid(dtOrders1(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dtOrders1(0)("限度額管理対象外単位数").ToString) = 3, Left(dtOrders1(0)("限度額管理対象外単位数").ToString, 1), ""))))
                    .Cells(37 + 62 * (i1 - 1), 45) = IIf(Len(dtOrders1(0)("限度額管理対象外単位数").ToString) = 6, Mid(dtOrders1(0)("限度額管理対象外単位数").ToString, 5, 1), IIf(Len(dtOrders1(0)("限度額管理対象外単位数").ToString) = 5, Mid(dtOrders1(0)("限度額管理対象外単位数").ToString, 4, 1), IIf(Len(dtOrders1(0)("限度額管理対象外単位数").ToString) = 4, Mid(dtOrders1(0)("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(dtOrders1(0)("限度額管理対象外単位数").ToString) = 3, Mid(dtOrders1(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dtOrders1(0)("限度額管理対象外単位数").ToString) = 2, Left(dtOrders1(0)("限度額管理対象外単位数").ToString, 1), "")))))
                    .Cells(37 + 62 * (i1 - 1), 50) = Right(dtOrders1(0)("限度額管理対象外単位数").ToString, 1)
                End If
            Next

            For i1 = 1 To 3 Step 1
                If IsDBNull(dtOrders1(0)("給付単位数保険分").ToString) = False Then

                    ' The insured share of benefit units goes to the left half of row 38 (columns
                    ' 25 to 50), using the same right-aligned split.
                    .Cells(38 + 62 * (i1 - 1), 25) = IIf(Len(dtOrders1(0)("給付単位数保険分").ToString) = 6, Left(dtOrders1(0)("給付単位数保険分").ToString, 1), "")
                    .Cells(38 + 62 * (i1 - 1), 30) = IIf(Len(dtOrders1(0)("給付単位数保険分").ToString) = 6, Mid(dtOrders1(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(dtOrders1(0)("給付単位数保険分").ToString) = 5, Left(dtOrders1(0)("給付単位数保険分").ToString, 1), ""))
                    .Cells(38 + 62 * (i1 - 1), 35) = IIf(Len(dtOrders1(0)("給付単位数保険分").ToString) = 6, Mid(dtOrders1(0)("給付単位数保険分").ToString, 3, 1), IIf(Len(dtOrders1(0)("給付単位数保険分").ToString) = 5, Mid(dtOrders1(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(dtOrders1(0)("給付単位数保険分").ToString) = 4, Left(dtOrders1(0)("給付単位数保険分").ToString, 1), "")))
                    .Cells(38 + 62 * (i1 - 1), 40) = IIf(Len(dtOrders1(0)("給付単位数保険分").ToString) = 6, Mid(dtOrders1(0)("給付単位数保険分").ToString, 4, 1), IIf(Len(dtOrders1(0)("給付単位数保険分").ToString) = 5, Mid(dtOrders1(0)("給付単位数保険分").ToString, 3, 1), IIf(Len(dtOrders1(0)("給付単位数保険分").ToString) = 4, Mid(dtOrders1(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(dtOrders1(0)("給付単位数保険分").ToString) = 3, Left(dtOrders1(0)("給付単位数保険分").ToString, 1), ""))))
                    .Cells(38 + 62 * (i1 - 1), 45) = IIf(Len(dtOrders1(0)("給付単位数保険分").ToString) = 6, Mid(dtOrders1(0)("給付単位数保険分").ToString, 5, 1), IIf(Len(dtOrders1(0)("給付単位数保険分").ToString) = 5, Mid(dtOrders1(0)("給付単位数保険分").ToString, 4, 1), IIf(Len(dtOrders1(0)("給付単位数保険分").ToString) = 4, Mid(dtOrders1(0)("給付単位数保険分").ToString, 3, 1), IIf(Len(dtOrders1(0)("給付単位数保険分").ToString) = 3, Mid(dtOrders1(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(dtOrders1(0)("給付単位数保険分").ToString) = 2, Left(dtOrders1(0)("給付単位数保険分").ToString, 1), "")))))
                    .Cells(38 + 62 * (i1 - 1), 50) = Right(dtOrders1(0)("給付単位数保険分").ToString, 1)
                End If
            Next

            For i1 = 1 To 3 Step 1
                If IsDBNull(dtOrders1(0)("給付単位数公費分").ToString) = False Then
                    ' The public-expense share goes to the right half of row 38, columns 55 to 80.
                    ' It uses the same length-driven digit placement as the insured share beside
                    ' it.
                    .Cells(38 + 62 * (i1 - 1), 55) = IIf(Len(dtOrders1(0)("給付単位数公費分").ToString) = 6, Left(dtOrders1(0)("給付単位数公費分").ToString, 1), "")
                    .Cells(38 + 62 * (i1 - 1), 60) = IIf(Len(dtOrders1(0)("給付単位数公費分").ToString) = 6, Mid(dtOrders1(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(dtOrders1(0)("給付単位数公費分").ToString) = 5, Left(dtOrders1(0)("給付単位数公費分").ToString, 1), ""))
                    .Cells(38 + 62 * (i1 - 1), 65) = IIf(Len(dtOrders1(0)("給付単位数公費分").ToString) = 6, Mid(dtOrders1(0)("給付単位数公費分").ToString, 3, 1), IIf(Len(dtOrders1(0)("給付単位数公費分").ToString) = 5, Mid(dtOrders1(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(dtOrders1(0)("給付単位数公費分").ToString) = 4, Left(dtOrders1(0)("給付単位数公費分").ToString, 1), "")))
                    .Cells(38 + 62 * (i1 - 1), 70) = IIf(Len(dtOrders1(0)("給付単位数公費分").ToString) = 6, Mid(dtOrders1(0)("給付単位数公費分").ToString, 4, 1), IIf(Len(dtOrders1(0)("給付単位数公費分").ToString) = 5, Mid(dtOrders1(0)("給付単位数公費分").ToString, 3, 1), IIf(Len(dtOrders1(0)("給付単位数公費分").ToString) = 4, Mid(dtOrders1(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(dtOrders1(0)("給付単位数公費分").ToString) = 3, Left(dtOrders1(0)("給付単位数公費分").ToString, 1), ""))))
                    .Cells(38 + 62 * (i1 - 1), 75) = IIf(Len(dtOrders1(0)("給付単位数公費分").ToString) = 6, Mid(dtOrders1(0)("給付単位数公費分").ToString, 5, 1), IIf(Len(dtOrders1(0)("給付単位数公費分").ToString) = 5, Mid(dtOrders1(0)("給付単位数公費分").ToString, 4, 1), IIf(Len(dtOrders1(0)("給付単位数公費分").ToString) = 4, Mid(dtOrders1(0)("給付単位数公費分").ToString, 3, 1), IIf(Len(dtOrders1(0)("給付単位数公費分").ToString) = 3, Mid(dtOrders1(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(dtOrders1(0)("給付単位数公費分").ToString) = 2, Left(dtOrders1(0)("給付単位数公費分").ToString, 1), "")))))
                    .Cells(38 + 62 * (i1 - 1), 80) = Right(dtOrders1(0)("給付単位数公費分").ToString, 1)
                End If
            Next

            For i1 = 1 To 3 Step 1
                ' The unit price is printed as four digits, skipping the decimal point at
                ' character 3. "10.84" gives 1, 0, 8, 4. "10.8" has length 4, so the last box
                ' becomes 0: 1, 0, 8, 0. "10" has length 2, so the third box becomes 0 and Right
                ' gives 0: 1, 0, 0, 0.
                .Cells(39 + 62 * (i1 - 1), 25) = Left(dtOrders1(0)("単位数単価").ToString, 1)
                .Cells(39 + 62 * (i1 - 1), 30) = Mid(dtOrders1(0)("単位数単価").ToString, 2, 1)
                .Cells(39 + 62 * (i1 - 1), 35) = IIf(Len(dtOrders1(0)("単位数単価").ToString) = 2, 0, Mid(dtOrders1(0)("単位数単価").ToString, 4, 1))
                .Cells(39 + 62 * (i1 - 1), 40) = IIf(Len(dtOrders1(0)("単位数単価").ToString) = 4, 0, Right(dtOrders1(0)("単位数単価").ToString, 1))
            Next

            For i1 = 1 To 3 Step 1
                ' The insurance rate is stored as a percentage and split as it is. For
                ' example, 90 gives blank, 9, 0, and 100 gives 1, 0, 0. The
                ' string-to-number conversion relies on Option Strict being off.
                .Cells(40 + 62 * (i1 - 1), 25) = IIf(dtOrders1(0)("保険給付率").ToString = 100, 1, "")

                .Cells(40 + 62 * (i1 - 1), 30) = IIf(dtOrders1(0)("保険給付率").ToString < 100, Left(dtOrders1(0)("保険給付率").ToString, 1), 0)
                .Cells(40 + 62 * (i1 - 1), 35) = Right(dtOrders1(0)("保険給付率").ToString, 1)
            Next

            ' Page 1 gets the first public-expense rate and page 2 the second; page 3's rate boxes
            ' are left as they are. A rate is written only when the matching recipient-number box
            ' on the user-registration form is not empty. The form's current text decides this,
            ' not the database row.
            For i1 = 1 To 3 Step 1
                If i1 = 1 Then
                    If 利用者登録.txt公費1受給者番号.Text <> "" Then
                        If IsDBNull(dtOrders1(0)("公費1給付率")) = False Then
                            ' The rate is split into columns 55, 60 and 65 with the same rule as
                            ' the insurance rate: 100 gives 1, 0, 0, and 90 gives blank, 9, 0.
                            .Cells(40 + 62 * (i1 - 1), 55) = IIf(dtOrders1(0)("公費1給付率").ToString = 100, 1, "")
                            .Cells(40 + 62 * (i1 - 1), 60) = IIf(dtOrders1(0)("公費1給付率").ToString < 100, Left(dtOrders1(0)("公費1給付率").ToString, 1), 0)
                            .Cells(40 + 62 * (i1 - 1), 65) = Right(dtOrders1(0)("公費1給付率").ToString, 1)
                        End If
                        If IsDBNull(dtOrders1(0)("公費1給付率")) = False Then
                            .Cells(40 + 62 * (i1 - 1), 55) = IIf(dtOrders1(0)("公費1給付率").ToString = 100, 1, "")
                            .Cells(40 + 62 * (i1 - 1), 60) = IIf(dtOrders1(0)("公費1給付率").ToString < 100, Left(dtOrders1(0)("公費1給付率").ToString, 1), 0)
                            .Cells(40 + 62 * (i1 - 1), 65) = Right(dtOrders1(0)("公費1給付率").ToString, 1)
                        End If
                    End If
                End If
                If i1 = 2 Then
                    If 利用者登録.txt公費2受給者番号.Text <> "" Then
                        If IsDBNull(dtOrders1(0)("公費2給付率")) = False Then
                            ' The second public-expense rate uses the same three-box split, on row
                            ' 102 of page 2.
                            .Cells(40 + 62 * (i1 - 1), 55) = IIf(dtOrders1(0)("公費2給付率").ToString = 100, 1, "")
                            .Cells(40 + 62 * (i1 - 1), 60) = IIf(dtOrders1(0)("公費2給付率").ToString < 100, Left(dtOrders1(0)("公費2給付率").ToString, 1), 0)
                            .Cells(40 + 62 * (i1 - 1), 65) = Right(dtOrders1(0)("公費2給付率").ToString, 1)
                        End If
                        If IsDBNull(dtOrders1(0)("公費2給付率")) = False Then
                            .Cells(40 + 62 * (i1 - 1), 55) = IIf(dtOrders1(0)("公費2給付率").ToString = 100, 1, "")
                            .Cells(40 + 62 * (i1 - 1), 60) = IIf(dtOrders1(0)("公費2給付率").ToString < 100, Left(dtOrders1(0)("公費2給付率").ToString, 1), 0)
                            .Cells(40 + 62 * (i1 - 1), 65) = Right(dtOrders1(0)("公費2給付率").ToString, 1)
                        End If
                    End If
                End If
            Next

            For i1 = 1 To 3 Step 1
                ' The insurance claim amount on row 41 uses the same right-aligned six-box digit
                ' split as the unit counts.
                If IsDBNull(dtOrders1(0)("保険請求額保険分").ToString) = False Then

                    .Cells(41 + 62 * (i1 - 1), 25) = IIf(Len(dtOrders1(0)("保険請求額保険分").ToString) = 6, Left(dtOrders1(0)("保険請求額保険分").ToString, 1), "")
                    .Cells(41 + 62 * (i1 - 1), 30) = IIf(Len(dtOrders1(0)("保険請求額保険分").ToString) = 6, Mid(dtOrders1(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(dtOrders1(0)("保険請求額保険分").ToString) = 5, Left(dtOrders1(0)("保険請求額保険分").ToString, 1), ""))
                    .Cells(41 + 62 * (i1 - 1), 35) = IIf(Len(dtOrders1(0)("保険請求額保険分").ToString) = 6, Mid(dtOrders1(0)("保険請求額保険分").ToString, 3, 1), IIf(Len(dtOrders1(0)("保険請求額保険分").ToString) = 5, Mid(dtOrders1(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(dtOrders1(0)("保険請求額保険分").ToString) = 4, Left(dtOrders1(0)("保険請求額保険分").ToString, 1), "")))
                    .Cells(41 + 62 * (i1 - 1), 40) = IIf(Len(dtOrders1(0)("保険請求額保険分").ToString) = 6, Mid(dtOrders1(0)("保険請求額保険分").ToString, 4, 1), IIf(Len(dtOrders1(0)("保険請求額保険分").ToString) = 5, Mid(dtOrders1(0)("保険請求額保険分").ToString, 3, 1), IIf(Len(dtOrders1(0)("保険請求額保険分").ToString) = 4, Mid(dtOrders1(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(dtOrders1(0)("保険請求額保険分").ToString) = 3, Left(dtOrders1(0)("保険請求額保険分").ToString, 1), ""))))
                    .Cells(41 + 62 * (i1 - 1), 45) = IIf(Len(dtOrders1(0)("保険請求額保険分").ToString) = 6, Mid(dtOrders1(0)("保険請求額保険分").ToString, 5, 1), IIf(Len(dtOrders1(0)("保険請求額保険分").ToString) = 5, Mid(dtOrders1(0)("保険請求額保険分").ToString, 4, 1), IIf(Len(dtOrders1(0)("保険請求額保険分").ToString) = 4, Mid(dtOrders1(0)("保険請求額保険分").ToString, 3, 1), IIf(Len(dtOrders1(0)("保険請求額保険分").ToString) = 3, Mid(dtOrders1(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(dtOrders1(0)("保険請求額保険分").ToString) = 2, Left(dtOrders1(0)("保険請求額保険分").ToString, 1), "")))))
                    .Cells(41 + 62 * (i1 - 1), 50) = Right(dtOrders1(0)("保険請求額保険分").ToString, 1)
                End If
            Next
        End With

        ' Alerts are turned off so that SaveAs can overwrite the file that was opened without
        ' Excel asking for confirmation.
        excel1.DisplayAlerts = False

        ' Version is returned as text, and comparing it with 12 relies on implicit conversion.
        ' When the test fails, nothing is saved, and the Quit in Finally drops the filled sheet
        ' because alerts are off.
        If excel1.Version >= 12 Then    '  Microsoft Excel 2007 -- Version 12 以降
            ' This resolves to the same path as fn1, so SaveAs writes the filled sheet over the
            ' workbook that was opened.
            Dim fn As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments) & "\居宅サービス介護給付費明細書（様式第三の二複数公費1）(" & My.Forms.提供サービス_実績フォロー.氏名.Text & "_" & My.Forms.提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' ActiveWorkbook is book1, the only workbook this new instance has opened. The
            ' _Workbook cast reaches SaveAs on the interop interface.
            DirectCast(excel1.ActiveWorkbook, Microsoft.Office.Interop.Excel._Workbook).SaveAs(fn)

            ' The follow-up form's cursor goes back to the default only on the save path. If the
            ' version test fails or an exception is thrown, the cursor keeps whatever value it
            ' had.
            My.Forms.提供サービス_実績フォロー.Cursor = System.Windows.Forms.Cursors.Default
            ' Close(True) saves any remaining changes before closing. The workbook was just saved,
            ' so this writes the same content again.
            DirectCast(excel1.ActiveWorkbook, Microsoft.Office.Interop.Excel._Workbook).Close(True)

        End If


        ' Alerts are switched back on only on the normal path. Finally turns them off again before
        ' quitting.
        excel1.DisplayAlerts = True
        Finally
            ' With alerts off, Quit doesn't stop at a save prompt. Any workbook still open and
            ' unsaved, for example after an exception, is discarded.
            excel1.DisplayAlerts = False
            excel1.Quit()
            ' MRComObject is called last, after Quit, with the application object.
            MRComObject(excel1)
        End Try

    End Sub
End Module
