' Fills a three-copy claim form in an existing Excel workbook from one row of the 様式第四 table, then
' saves the workbook back under the name it was opened from. 様式第四2 opens the workbook named after
' the client and month on 提供サービス_実績フォロー. It queries the Access database by that month and the
' form's 整理番号. It then writes each field into the same cells of three stacked copies 64 rows
' apart, mostly one character per cell. Most fields are identical on all three copies, but the
' public-fund rate and public-fund claim rows differ per copy, and copy 2's claim is computed
' rather than read. The connection is closed before any cell is written, and Excel is quit in the
' Finally block whether the work finishes or throws.
Partial Module 帳票サービス提供証明書5複数公費3作成

    Public Sub 様式第四2()
        'ADOでExcel2013ファイルに接続する方法　https://techplus.jp/adoexcel2013
        Dim cnCon As OleDb.OleDbConnection '※OleDb.OleDbConnection
        Dim daData As OleDb.OleDbDataAdapter
        Dim tbTable As DataTable
        ' Holds the Excel process started below; every path out of the Try passes through Finally,
        ' which quits this instance.
        Dim objXL As Microsoft.Office.Interop.Excel.Application
        'Excel.Applicationオブジェクト
        Dim objBook As Microsoft.Office.Interop.Excel.Workbook
        Dim objBooks As Microsoft.Office.Interop.Excel.Workbooks
        Dim strBook As String
        Dim objSheet As Microsoft.Office.Interop.Excel.Worksheet
        Dim objSheets As Microsoft.Office.Interop.Excel.Sheets
        Dim objShape As Microsoft.Office.Interop.Excel.Shape
        Dim objShapes As Microsoft.Office.Interop.Excel.Shapes

        ' The Excel instance is created before the Try begins, so the Finally block only runs once
        ' this call has succeeded.
        objXL = New Microsoft.Office.Interop.Excel.Application
        Try
        objBooks = objXL.Workbooks
        ' The source workbook is read from Documents and named after the client and the month
        ' shown on the follow-up form. It must already exist there, or Open fails.
        strBook = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書5複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The third argument is ReadOnly, passed as False so the workbook opens writable and can
        ' later be saved under the same path; UpdateLinks is left at its default.
        objBook = objBooks.Open(strBook, , False)
        objSheets = objBook.Worksheets
        ' All cell writes and shapes below go to this first worksheet; the three copies are
        ' separate row blocks on one sheet, not separate sheets.
        objSheet = objSheets.Item(1) 'or objSheets("Sheet1")
        ''オプション
        objXL.Visible = False
        objXL.Visible = False
        ' The Jet 4.0 provider opens .mdb files and is available only to 32-bit processes, so the
        ' program must run as 32-bit for this connection to open.
        cnCon = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        cnCon.Open() '※ コネクション開始
        ' OLE DB binds the ? markers by position, not by name, so the two AddWithValue calls must
        ' stay in the same order as the markers; the @ names are ignored.
        daData = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第四 WHERE 実施年月=? AND 整理番号 =?", cnCon)
        daData.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val reads the leading number of the text, so "12a" becomes 12, and text with no leading
        ' digits becomes 0, which then matches only a row with 整理番号 0.
        daData.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
        tbTable = New DataTable

        ' Every field below is read from the first returned row only; any further matching rows
        ' are ignored, and an empty result makes the first read fail, after which the Finally
        ' block still quits Excel.
        daData.Fill(tbTable)
        ' The connection is closed right after the fill, so every later read comes from the
        ' in-memory table and the database is not held open while Excel is being filled.
        cnCon.Close()

        ' Each loop writes the same value into three copies by adding 64 rows per copy, so row 15
        ' becomes 15, 79 and 143. Characters 2, 3, 5, 6 and 8 and the last character of the stored
        ' period start go to columns 28, 32, 40, 44, 52 and 56; characters 1, 4 and 7 are not
        ' written.
        For 認定有効期間開始 As Integer = 1 To 3
            objSheet.Cells(15 + (64 * (認定有効期間開始 - 1)), 28) = IIf(IsDBNull(tbTable(0).Item("認定有効期間開始").ToString), "", Mid(tbTable(0).Item("認定有効期間開始").ToString, 2, 1)) '要支援２
            objSheet.Cells(15 + (64 * (認定有効期間開始 - 1)), 32) = IIf(IsDBNull(tbTable(0).Item("認定有効期間開始").ToString), "", Mid(tbTable(0).Item("認定有効期間開始").ToString, 3, 1))
            objSheet.Cells(15 + (64 * (認定有効期間開始 - 1)), 40) = IIf(IsDBNull(tbTable(0).Item("認定有効期間開始").ToString), "", Mid(tbTable(0).Item("認定有効期間開始").ToString, 5, 1))
            objSheet.Cells(15 + (64 * (認定有効期間開始 - 1)), 44) = IIf(IsDBNull(tbTable(0).Item("認定有効期間開始").ToString), "", Mid(tbTable(0).Item("認定有効期間開始").ToString, 6, 1))
            objSheet.Cells(15 + (64 * (認定有効期間開始 - 1)), 52) = IIf(IsDBNull(tbTable(0).Item("認定有効期間開始").ToString), "", Mid(tbTable(0).Item("認定有効期間開始").ToString, 8, 1))
            objSheet.Cells(15 + (64 * (認定有効期間開始 - 1)), 56) = IIf(IsDBNull(tbTable(0).Item("認定有効期間開始").ToString), "", Right(tbTable(0).Item("認定有効期間開始").ToString, 1))
        Next

        ' Uses the same character positions and the same columns as the period start, one row
        ' lower, so the start and end dates line up on the printed form.
        For 認定有効期間終了 As Integer = 1 To 3
            objSheet.Cells(16 + (64 * (認定有効期間終了 - 1)), 28) = IIf(IsDBNull(tbTable(0).Item("認定有効期間終了").ToString), "", Mid(tbTable(0).Item("認定有効期間終了").ToString, 2, 1))
            objSheet.Cells(16 + (64 * (認定有効期間終了 - 1)), 32) = IIf(IsDBNull(tbTable(0).Item("認定有効期間終了").ToString), "", Mid(tbTable(0).Item("認定有効期間終了").ToString, 3, 1))
            objSheet.Cells(16 + (64 * (認定有効期間終了 - 1)), 40) = IIf(IsDBNull(tbTable(0).Item("認定有効期間終了").ToString), "", Mid(tbTable(0).Item("認定有効期間終了").ToString, 5, 1))
            objSheet.Cells(16 + (64 * (認定有効期間終了 - 1)), 44) = IIf(IsDBNull(tbTable(0).Item("認定有効期間終了").ToString), "", Mid(tbTable(0).Item("認定有効期間終了").ToString, 6, 1))
            objSheet.Cells(16 + (64 * (認定有効期間終了 - 1)), 52) = IIf(IsDBNull(tbTable(0).Item("認定有効期間終了").ToString), "", Mid(tbTable(0).Item("認定有効期間終了").ToString, 8, 1))
            objSheet.Cells(16 + (64 * (認定有効期間終了 - 1)), 56) = IIf(IsDBNull(tbTable(0).Item("認定有効期間終了").ToString), "", Right(tbTable(0).Item("認定有効期間終了").ToString, 1))
        Next

        ' The office number is spread left to right over ten cells in row 7, columns 95 to 140 in
        ' steps of 5. Right takes the last character, so the tenth cell always holds the final
        ' character whatever the length of the stored value.
        For 請求事業者事業所番号 As Integer = 1 To 3
            objSheet.Cells(7 + (64 * (請求事業者事業所番号 - 1)), 95) = IIf(IsDBNull(tbTable(0).Item("請求事業者事業所番号").ToString), "", Left(tbTable(0).Item("請求事業者事業所番号").ToString, 1))
            objSheet.Cells(7 + (64 * (請求事業者事業所番号 - 1)), 100) = IIf(IsDBNull(tbTable(0).Item("請求事業者事業所番号").ToString), "", Mid(tbTable(0).Item("請求事業者事業所番号").ToString, 2, 1))
            objSheet.Cells(7 + (64 * (請求事業者事業所番号 - 1)), 105) = IIf(IsDBNull(tbTable(0).Item("請求事業者事業所番号").ToString), "", Mid(tbTable(0).Item("請求事業者事業所番号").ToString, 3, 1))
            objSheet.Cells(7 + (64 * (請求事業者事業所番号 - 1)), 110) = IIf(IsDBNull(tbTable(0).Item("請求事業者事業所番号").ToString), "", Mid(tbTable(0).Item("請求事業者事業所番号").ToString, 4, 1))
            objSheet.Cells(7 + (64 * (請求事業者事業所番号 - 1)), 115) = IIf(IsDBNull(tbTable(0).Item("請求事業者事業所番号").ToString), "", Mid(tbTable(0).Item("請求事業者事業所番号").ToString, 5, 1))
            objSheet.Cells(7 + (64 * (請求事業者事業所番号 - 1)), 120) = IIf(IsDBNull(tbTable(0).Item("請求事業者事業所番号").ToString), "", Mid(tbTable(0).Item("請求事業者事業所番号").ToString, 6, 1))
            objSheet.Cells(7 + (64 * (請求事業者事業所番号 - 1)), 125) = IIf(IsDBNull(tbTable(0).Item("請求事業者事業所番号").ToString), "", Mid(tbTable(0).Item("請求事業者事業所番号").ToString, 7, 1))
            objSheet.Cells(7 + (64 * (請求事業者事業所番号 - 1)), 130) = IIf(IsDBNull(tbTable(0).Item("請求事業者事業所番号").ToString), "", Mid(tbTable(0).Item("請求事業者事業所番号").ToString, 8, 1))
            objSheet.Cells(7 + (64 * (請求事業者事業所番号 - 1)), 135) = IIf(IsDBNull(tbTable(0).Item("請求事業者事業所番号").ToString), "", Mid(tbTable(0).Item("請求事業者事業所番号").ToString, 9, 1))
            objSheet.Cells(7 + (64 * (請求事業者事業所番号 - 1)), 140) = IIf(IsDBNull(tbTable(0).Item("請求事業者事業所番号").ToString), "", Right(tbTable(0).Item("請求事業者事業所番号").ToString, 1))
        Next

        ' The office name is written whole into one cell in row 9; the form's own layout has to
        ' give that cell enough width.
        For 請求事業者事業所名称 As Integer = 1 To 3
            objSheet.Cells(9 + (64 * (請求事業者事業所名称 - 1)), 95) = IIf(IsDBNull(tbTable(0).Item("請求事業者事業所名称").ToString), "", tbTable(0).Item("請求事業者事業所名称").ToString)
        Next

        For 請求事業者郵便番号 As Integer = 1 To 3
            ' Characters 1 to 3 go into columns 99, 103 and 107, and 5 to 8 into 115 to 127; the
            ' stored hyphen (character 4) takes no cell. The wider gap after the third cell is
            ' the form's layout.
            objSheet.Cells(11 + (64 * (請求事業者郵便番号 - 1)), 99) = IIf(IsDBNull(tbTable(0).Item("請求事業者郵便番号").ToString), "", Left(tbTable(0).Item("請求事業者郵便番号").ToString, 1))
            objSheet.Cells(11 + (64 * (請求事業者郵便番号 - 1)), 103) = IIf(IsDBNull(tbTable(0).Item("請求事業者郵便番号").ToString), "", Mid(tbTable(0).Item("請求事業者郵便番号").ToString, 2, 1))
            objSheet.Cells(11 + (64 * (請求事業者郵便番号 - 1)), 107) = IIf(IsDBNull(tbTable(0).Item("請求事業者郵便番号").ToString), "", Mid(tbTable(0).Item("請求事業者郵便番号").ToString, 3, 1))
            objSheet.Cells(11 + (64 * (請求事業者郵便番号 - 1)), 115) = IIf(IsDBNull(tbTable(0).Item("請求事業者郵便番号").ToString), "", Mid(tbTable(0).Item("請求事業者郵便番号").ToString, 5, 1))
            objSheet.Cells(11 + (64 * (請求事業者郵便番号 - 1)), 119) = IIf(IsDBNull(tbTable(0).Item("請求事業者郵便番号").ToString), "", Mid(tbTable(0).Item("請求事業者郵便番号").ToString, 6, 1))
            objSheet.Cells(11 + (64 * (請求事業者郵便番号 - 1)), 123) = IIf(IsDBNull(tbTable(0).Item("請求事業者郵便番号").ToString), "", Mid(tbTable(0).Item("請求事業者郵便番号").ToString, 7, 1))
            objSheet.Cells(11 + (64 * (請求事業者郵便番号 - 1)), 127) = IIf(IsDBNull(tbTable(0).Item("請求事業者郵便番号").ToString), "", Right(tbTable(0).Item("請求事業者郵便番号").ToString, 1))
        Next

        ' The address is written whole into row 12, column 95, on each of the three copies.
        For 請求事業者所在地 As Integer = 1 To 3
            objSheet.Cells(12 + (64 * (請求事業者所在地 - 1)), 95) = IIf(IsDBNull(tbTable(0).Item("請求事業者所在地").ToString), "", tbTable(0).Item("請求事業者所在地").ToString)
        Next

        ' The contact is written whole into row 15, column 108, which is further right than the
        ' dates that share row 15.
        For 請求事業者連絡先 As Integer = 1 To 3
            objSheet.Cells(15 + (64 * (請求事業者連絡先 - 1)), 108) = IIf(IsDBNull(tbTable(0).Item("請求事業者連絡先").ToString), "", tbTable(0).Item("請求事業者連絡先").ToString)
        Next

        ' Shapes are added to the sheet, not to cells, so each run adds three new ovals on top of
        ' whatever shapes the opened workbook already holds.
        objShapes = objSheet.Shapes
        '○をExcelに描画
        For 居宅サービス計画 As Integer = 1 To 3
            ' Either of the two provider-made values puts the circle at the left position; any
            ' other value, including an empty one, puts it at the right position.
            If tbTable(0).Item("居宅サービス計画").ToString = "居宅介護支援事業者作成" Or tbTable(0).Item("居宅サービス計画").ToString = "介護予防支援事業者作成" Then
                ' Positions are in points: left 59.25, top 211.5 for copy 1, then 801.75 points
                ' lower for each later copy, and the oval is 12 by 12. The fill is hidden so only
                ' the outline shows.
                objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 59.25, 211.5 + 801.75 * (居宅サービス計画 - 1), 12, 12)
                objShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                objShape.Line.ForeColor.SchemeColor = 0
                objShape.Line.Weight = 0.75
            Else
                ' The alternative choice uses the same top and size as the left choice and differs
                ' only in its left edge, 151.5 points.
                objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 151.5, 211.5 + 801.75 * (居宅サービス計画 - 1), 12, 12)
                objShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                objShape.Line.ForeColor.SchemeColor = 0
                objShape.Line.Weight = 0.75
            End If
        Next

        ' Reads the same 請求事業者事業所番号 column as the earlier block but writes it to a second area.
        ' That area is row 19, columns 21 to 57 in steps of 4, using the same ten-character split.
        For 請求事業者事業所番号 As Integer = 1 To 3
            objSheet.Cells(19 + (64 * (請求事業者事業所番号 - 1)), 21) = IIf(IsDBNull(tbTable(0).Item("請求事業者事業所番号").ToString), "", Left(tbTable(0).Item("請求事業者事業所番号").ToString, 1))
            objSheet.Cells(19 + (64 * (請求事業者事業所番号 - 1)), 25) = IIf(IsDBNull(tbTable(0).Item("請求事業者事業所番号").ToString), "", Mid(tbTable(0).Item("請求事業者事業所番号").ToString, 2, 1))
            objSheet.Cells(19 + (64 * (請求事業者事業所番号 - 1)), 29) = IIf(IsDBNull(tbTable(0).Item("請求事業者事業所番号").ToString), "", Mid(tbTable(0).Item("請求事業者事業所番号").ToString, 3, 1))
            objSheet.Cells(19 + (64 * (請求事業者事業所番号 - 1)), 33) = IIf(IsDBNull(tbTable(0).Item("請求事業者事業所番号").ToString), "", Mid(tbTable(0).Item("請求事業者事業所番号").ToString, 4, 1))
            objSheet.Cells(19 + (64 * (請求事業者事業所番号 - 1)), 37) = IIf(IsDBNull(tbTable(0).Item("請求事業者事業所番号").ToString), "", Mid(tbTable(0).Item("請求事業者事業所番号").ToString, 5, 1))
            objSheet.Cells(19 + (64 * (請求事業者事業所番号 - 1)), 41) = IIf(IsDBNull(tbTable(0).Item("請求事業者事業所番号").ToString), "", Mid(tbTable(0).Item("請求事業者事業所番号").ToString, 6, 1))
            objSheet.Cells(19 + (64 * (請求事業者事業所番号 - 1)), 45) = IIf(IsDBNull(tbTable(0).Item("請求事業者事業所番号").ToString), "", Mid(tbTable(0).Item("請求事業者事業所番号").ToString, 7, 1))
            objSheet.Cells(19 + (64 * (請求事業者事業所番号 - 1)), 49) = IIf(IsDBNull(tbTable(0).Item("請求事業者事業所番号").ToString), "", Mid(tbTable(0).Item("請求事業者事業所番号").ToString, 8, 1))
            objSheet.Cells(19 + (64 * (請求事業者事業所番号 - 1)), 53) = IIf(IsDBNull(tbTable(0).Item("請求事業者事業所番号").ToString), "", Mid(tbTable(0).Item("請求事業者事業所番号").ToString, 9, 1))
            objSheet.Cells(19 + (64 * (請求事業者事業所番号 - 1)), 57) = IIf(IsDBNull(tbTable(0).Item("請求事業者事業所番号").ToString), "", Right(tbTable(0).Item("請求事業者事業所番号").ToString, 1))
        Next

        ' The plan office name field is filled from the 居宅サービス計画事業所名称 column, whole, into row 20,
        ' column 21.
        For 居宅サービス計画事業所名称 As Integer = 1 To 3
            objSheet.Cells(20 + (64 * (居宅サービス計画事業所名称 - 1)), 21) = IIf(IsDBNull(tbTable(0).Item("居宅サービス計画事業所名称").ToString), "", tbTable(0).Item("居宅サービス計画事業所名称").ToString)
        Next

        ' The entry date uses the same six character positions as the approval period dates (2, 3,
        ' 5, 6, 8 and the last) but writes them to row 18, columns 109 to 137.
        For 入所年月日 As Integer = 1 To 3
            If Not (IsDBNull(tbTable(0).Item("入所年月日").ToString)) Then
                objSheet.Cells(18 + (64 * (入所年月日 - 1)), 109) = Mid(tbTable(0).Item("入所年月日").ToString, 2, 1)
                objSheet.Cells(18 + (64 * (入所年月日 - 1)), 113) = Mid(tbTable(0).Item("入所年月日").ToString, 3, 1)
                objSheet.Cells(18 + (64 * (入所年月日 - 1)), 121) = Mid(tbTable(0).Item("入所年月日").ToString, 5, 1)
                objSheet.Cells(18 + (64 * (入所年月日 - 1)), 125) = Mid(tbTable(0).Item("入所年月日").ToString, 6, 1)
                objSheet.Cells(18 + (64 * (入所年月日 - 1)), 133) = Mid(tbTable(0).Item("入所年月日").ToString, 8, 1)
                objSheet.Cells(18 + (64 * (入所年月日 - 1)), 137) = Right(tbTable(0).Item("入所年月日").ToString, 1)
            End If
        Next

        ' The exit date fills the same columns as the entry date, one row lower, so the two dates
        ' are stacked.
        For 退所年月日 As Integer = 1 To 3
            If Not (IsDBNull(tbTable(0).Item("退所年月日").ToString)) Then
                objSheet.Cells(19 + (64 * (退所年月日 - 1)), 109) = Mid(tbTable(0).Item("退所年月日").ToString, 2, 1) '退所年月日
                objSheet.Cells(19 + (64 * (退所年月日 - 1)), 113) = Mid(tbTable(0).Item("退所年月日").ToString, 3, 1)
                objSheet.Cells(19 + (64 * (退所年月日 - 1)), 121) = Mid(tbTable(0).Item("退所年月日").ToString, 5, 1)
                objSheet.Cells(19 + (64 * (退所年月日 - 1)), 125) = Mid(tbTable(0).Item("退所年月日").ToString, 6, 1)
                objSheet.Cells(19 + (64 * (退所年月日 - 1)), 133) = Mid(tbTable(0).Item("退所年月日").ToString, 8, 1)
                objSheet.Cells(19 + (64 * (退所年月日 - 1)), 137) = Right(tbTable(0).Item("退所年月日").ToString, 1)
            End If
        Next

        ' Day counts take two cells, right-aligned: "15" writes 1 and 5, while "7" leaves column
        ' 137 blank and writes 7 in column 141.
        For 短期入所実日数 As Integer = 1 To 3
            If Not (IsDBNull(tbTable(0).Item("短期入所実日数").ToString)) Then
                objSheet.Cells(20 + (64 * (短期入所実日数 - 1)), 137) = IIf(Len(tbTable(0).Item("短期入所実日数").ToString) = 2, Left(tbTable(0).Item("短期入所実日数").ToString, 1), "")
                objSheet.Cells(20 + (64 * (短期入所実日数 - 1)), 141) = Right(tbTable(0).Item("短期入所実日数").ToString, 1)
            End If
        Next

        ' Unit counts are right-aligned over six cells, columns 25 to 50 in steps of 5. The string
        ' length picks which characters go where: "1234" leaves columns 25 and 30 blank and writes
        ' 1, 2, 3, 4 in columns 35 to 50. A value longer than six characters matches no length
        ' test, so only its last character is written; an empty value leaves all six blank.
        For 計画単位数 As Integer = 1 To 3
            If Not (IsDBNull(tbTable(0).Item("計画単位数").ToString)) Then
                objSheet.Cells(46 + (64 * (計画単位数 - 1)), 25) = IIf(Len(tbTable(0).Item("計画単位数").ToString) = 6, Left(tbTable(0).Item("計画単位数").ToString, 1), "")
                objSheet.Cells(46 + (64 * (計画単位数 - 1)), 30) = IIf(Len(tbTable(0).Item("計画単位数").ToString) = 6, Mid(tbTable(0).Item("計画単位数").ToString, 2, 1), IIf(Len(tbTable(0).Item("計画単位数").ToString) = 5, Left(tbTable(0).Item("計画単位数").ToString, 1), ""))
                objSheet.Cells(46 + (64 * (計画単位数 - 1)), 35) = IIf(Len(tbTable(0).Item("計画単位数").ToString) = 6, Mid(tbTable(0).Item("計画単位数").ToString, 3, 1), IIf(Len(tbTable(0).Item("計画単位数").ToString) = 5, Mid(tbTable(0).Item("計画単位数").ToString, 2, 1), IIf(Len(tbTable(0).Item("計画単位数").ToString) = 4, Left(tbTable(0).Item("計画単位数").ToString, 1), "")))
                objSheet.Cells(46 + (64 * (計画単位数 - 1)), 40) = IIf(Len(tbTable(0).Item("計画単位数").ToString) = 6, Mid(tbTable(0).Item("計画単位数").ToString, 4, 1), IIf(Len(tbTable(0).Item("計画単位数").ToString) = 5, Mid(tbTable(0).Item("計画単位数").ToString, 3, 1), IIf(Len(tbTable(0).Item("計画単位数").ToString) = 4, Mid(tbTable(0).Item("計画単位数").ToString, 2, 1), IIf(Len(tbTable(0).Item("計画単位数").ToString) = 3, Left(tbTable(0).Item("計画単位数").ToString, 1), ""))))
                objSheet.Cells(46 + (64 * (計画単位数 - 1)), 45) = IIf(Len(tbTable(0).Item("計画単位数").ToString) = 6, Mid(tbTable(0).Item("計画単位数").ToString, 5, 1), IIf(Len(tbTable(0).Item("計画単位数").ToString) = 5, Mid(tbTable(0).Item("計画単位数").ToString, 4, 1), IIf(Len(tbTable(0).Item("計画単位数").ToString) = 4, Mid(tbTable(0).Item("計画単位数").ToString, 3, 1), IIf(Len(tbTable(0).Item("計画単位数").ToString) = 3, Mid(tbTable(0).Item("計画単位数").ToString, 2, 1), IIf(Len(tbTable(0).Item("計画単位数").ToString) = 2, Left(tbTable(0).Item("計画単位数").ToString, 1), "")))))
                objSheet.Cells(46 + (64 * (計画単位数 - 1)), 50) = Right(tbTable(0).Item("計画単位数").ToString, 1)
            End If
        Next

        ' Same six-cell right-aligned split as the plan units, one row lower (row 47).
        For 限度額管理対象単位数 As Integer = 1 To 3
            If Not (IsDBNull(tbTable(0).Item("限度額管理対象単位数").ToString)) Then
                objSheet.Cells(47 + (64 * (限度額管理対象単位数 - 1)), 25) = IIf(Len(tbTable(0).Item("限度額管理対象単位数").ToString) = 6, Left(tbTable(0).Item("限度額管理対象単位数").ToString, 1), "")
                objSheet.Cells(47 + (64 * (限度額管理対象単位数 - 1)), 30) = IIf(Len(tbTable(0).Item("限度額管理対象単位数").ToString) = 6, Mid(tbTable(0).Item("限度額管理対象単位数").ToString, 2, 1), IIf(Len(tbTable(0).Item("限度額管理対象単位数").ToString) = 5, Left(tbTable(0).Item("限度額管理対象単位数").ToString, 1), ""))
                objSheet.Cells(47 + (64 * (限度額管理対象単位数 - 1)), 35) = IIf(Len(tbTable(0).Item("限度額管理対象単位数").ToString) = 6, Mid(tbTable(0).Item("限度額管理対象単位数").ToString, 3, 1), IIf(Len(tbTable(0).Item("限度額管理対象単位数").ToString) = 5, Mid(tbTable(0).Item("限度額管理対象単位数").ToString, 2, 1), IIf(Len(tbTable(0).Item("限度額管理対象単位数").ToString) = 4, Left(tbTable(0).Item("限度額管理対象単位数").ToString, 1), "")))
                objSheet.Cells(47 + (64 * (限度額管理対象単位数 - 1)), 40) = IIf(Len(tbTable(0).Item("限度額管理対象単位数").ToString) = 6, Mid(tbTable(0).Item("限度額管理対象単位数").ToString, 4, 1), IIf(Len(tbTable(0).Item("限度額管理対象単位数").ToString) = 5, Mid(tbTable(0).Item("限度額管理対象単位数").ToString, 3, 1), IIf(Len(tbTable(0).Item("限度額管理対象単位数").ToString) = 4, Mid(tbTable(0).Item("限度額管理対象単位数").ToString, 2, 1), IIf(Len(tbTable(0).Item("限度額管理対象単位数").ToString) = 3, Left(tbTable(0).Item("限度額管理対象単位数").ToString, 1), ""))))
                objSheet.Cells(47 + (64 * (限度額管理対象単位数 - 1)), 45) = IIf(Len(tbTable(0).Item("限度額管理対象単位数").ToString) = 6, Mid(tbTable(0).Item("限度額管理対象単位数").ToString, 5, 1), IIf(Len(tbTable(0).Item("限度額管理対象単位数").ToString) = 5, Mid(tbTable(0).Item("限度額管理対象単位数").ToString, 4, 1), IIf(Len(tbTable(0).Item("限度額管理対象単位数").ToString) = 4, Mid(tbTable(0).Item("限度額管理対象単位数").ToString, 3, 1), IIf(Len(tbTable(0).Item("限度額管理対象単位数").ToString) = 3, Mid(tbTable(0).Item("限度額管理対象単位数").ToString, 2, 1), IIf(Len(tbTable(0).Item("限度額管理対象単位数").ToString) = 2, Left(tbTable(0).Item("限度額管理対象単位数").ToString, 1), "")))))
                objSheet.Cells(47 + (64 * (限度額管理対象単位数 - 1)), 50) = Right(tbTable(0).Item("限度額管理対象単位数").ToString, 1)
            End If
        Next

        ' Same six-cell right-aligned split, row 48.
        For 限度額管理対象外単位数 As Integer = 1 To 3
            If Not (IsDBNull(tbTable(0).Item("限度額管理対象外単位数").ToString)) Then
                objSheet.Cells(48 + (64 * (限度額管理対象外単位数 - 1)), 25) = IIf(Len(tbTable(0).Item("限度額管理対象外単位数").ToString) = 6, Left(tbTable(0).Item("限度額管理対象外単位数").ToString, 1), "")
                objSheet.Cells(48 + (64 * (限度額管理対象外単位数 - 1)), 30) = IIf(Len(tbTable(0).Item("限度額管理対象外単位数").ToString) = 6, Mid(tbTable(0).Item("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(tbTable(0).Item("限度額管理対象外単位数").ToString) = 5, Left(tbTable(0).Item("限度額管理対象外単位数").ToString, 1), ""))
                objSheet.Cells(48 + (64 * (限度額管理対象外単位数 - 1)), 35) = IIf(Len(tbTable(0).Item("限度額管理対象外単位数").ToString) = 6, Mid(tbTable(0).Item("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(tbTable(0).Item("限度額管理対象外単位数").ToString) = 5, Mid(tbTable(0).Item("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(tbTable(0).Item("限度額管理対象外単位数").ToString) = 4, Left(tbTable(0).Item("限度額管理対象外単位数").ToString, 1), "")))
                objSheet.Cells(48 + (64 * (限度額管理対象外単位数 - 1)), 40) = IIf(Len(tbTable(0).Item("限度額管理対象外単位数").ToString) = 6, Mid(tbTable(0).Item("限度額管理対象外単位数").ToString, 4, 1), IIf(Len(tbTable(0).Item("限度額管理対象外単位数").ToString) = 5, Mid(tbTable(0).Item("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(tbTable(0).Item("限度額管理対象外単位数").ToString) = 4, Mid(tbTable(0).Item("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(tbTable(0).Item("限度額管理対象外単位数").ToString) = 3, Left(tbTable(0).Item("限度額管理対象外単位数").ToString, 1), ""))))
                objSheet.Cells(48 + (64 * (限度額管理対象外単位数 - 1)), 45) = IIf(Len(tbTable(0).Item("限度額管理対象外単位数").ToString) = 6, Mid(tbTable(0).Item("限度額管理対象外単位数").ToString, 5, 1), IIf(Len(tbTable(0).Item("限度額管理対象外単位数").ToString) = 5, Mid(tbTable(0).Item("限度額管理対象外単位数").ToString, 4, 1), IIf(Len(tbTable(0).Item("限度額管理対象外単位数").ToString) = 4, Mid(tbTable(0).Item("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(tbTable(0).Item("限度額管理対象外単位数").ToString) = 3, Mid(tbTable(0).Item("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(tbTable(0).Item("限度額管理対象外単位数").ToString) = 2, Left(tbTable(0).Item("限度額管理対象外単位数").ToString, 1), "")))))
                objSheet.Cells(48 + (64 * (限度額管理対象外単位数 - 1)), 50) = Right(tbTable(0).Item("限度額管理対象外単位数").ToString, 1)
            End If
        Next

        ' The insurance share of benefit units uses the left half of row 49, columns 25 to 50.
        For 給付単位数保険分 As Integer = 1 To 3
            If Not (IsDBNull(tbTable(0).Item("給付単位数保険分").ToString)) Then
                objSheet.Cells(49 + (64 * (給付単位数保険分 - 1)), 25) = IIf(Len(tbTable(0).Item("給付単位数保険分").ToString) = 6, Left(tbTable(0).Item("給付単位数保険分").ToString, 1), "")
                objSheet.Cells(49 + (64 * (給付単位数保険分 - 1)), 30) = IIf(Len(tbTable(0).Item("給付単位数保険分").ToString) = 6, Mid(tbTable(0).Item("給付単位数保険分").ToString, 2, 1), IIf(Len(tbTable(0).Item("給付単位数保険分").ToString) = 5, Left(tbTable(0).Item("給付単位数保険分").ToString, 1), ""))
                objSheet.Cells(49 + (64 * (給付単位数保険分 - 1)), 35) = IIf(Len(tbTable(0).Item("給付単位数保険分").ToString) = 6, Mid(tbTable(0).Item("給付単位数保険分").ToString, 3, 1), IIf(Len(tbTable(0).Item("給付単位数保険分").ToString) = 5, Mid(tbTable(0).Item("給付単位数保険分").ToString, 2, 1), IIf(Len(tbTable(0).Item("給付単位数保険分").ToString) = 4, Left(tbTable(0).Item("給付単位数保険分").ToString, 1), "")))
                objSheet.Cells(49 + (64 * (給付単位数保険分 - 1)), 40) = IIf(Len(tbTable(0).Item("給付単位数保険分").ToString) = 6, Mid(tbTable(0).Item("給付単位数保険分").ToString, 4, 1), IIf(Len(tbTable(0).Item("給付単位数保険分").ToString) = 5, Mid(tbTable(0).Item("給付単位数保険分").ToString, 3, 1), IIf(Len(tbTable(0).Item("給付単位数保険分").ToString) = 4, Mid(tbTable(0).Item("給付単位数保険分").ToString, 2, 1), IIf(Len(tbTable(0).Item("給付単位数保険分").ToString) = 3, Left(tbTable(0).Item("給付単位数保険分").ToString, 1), ""))))
                objSheet.Cells(49 + (64 * (給付単位数保険分 - 1)), 45) = IIf(Len(tbTable(0).Item("給付単位数保険分").ToString) = 6, Mid(tbTable(0).Item("給付単位数保険分").ToString, 5, 1), IIf(Len(tbTable(0).Item("給付単位数保険分").ToString) = 5, Mid(tbTable(0).Item("給付単位数保険分").ToString, 4, 1), IIf(Len(tbTable(0).Item("給付単位数保険分").ToString) = 4, Mid(tbTable(0).Item("給付単位数保険分").ToString, 3, 1), IIf(Len(tbTable(0).Item("給付単位数保険分").ToString) = 3, Mid(tbTable(0).Item("給付単位数保険分").ToString, 2, 1), IIf(Len(tbTable(0).Item("給付単位数保険分").ToString) = 2, Left(tbTable(0).Item("給付単位数保険分").ToString, 1), "")))))
                objSheet.Cells(49 + (64 * (給付単位数保険分 - 1)), 50) = Right(tbTable(0).Item("給付単位数保険分").ToString, 1)
            End If
        Next

        ' The public share of benefit units uses the right half of row 49, columns 55 to 80. The
        ' same stored value goes to all three copies.
        For 給付単位数公費分 As Integer = 1 To 3
            If Not (IsDBNull(tbTable(0).Item("給付単位数公費分").ToString)) Then
                objSheet.Cells(49 + (64 * (給付単位数公費分 - 1)), 55) = IIf(Len(tbTable(0).Item("給付単位数公費分").ToString) = 6, Left(tbTable(0).Item("給付単位数公費分").ToString, 1), "")
                objSheet.Cells(49 + (64 * (給付単位数公費分 - 1)), 60) = IIf(Len(tbTable(0).Item("給付単位数公費分").ToString) = 6, Mid(tbTable(0).Item("給付単位数公費分").ToString, 2, 1), IIf(Len(tbTable(0).Item("給付単位数公費分").ToString) = 5, Left(tbTable(0).Item("給付単位数公費分").ToString, 1), ""))
                objSheet.Cells(49 + (64 * (給付単位数公費分 - 1)), 65) = IIf(Len(tbTable(0).Item("給付単位数公費分").ToString) = 6, Mid(tbTable(0).Item("給付単位数公費分").ToString, 3, 1), IIf(Len(tbTable(0).Item("給付単位数公費分").ToString) = 5, Mid(tbTable(0).Item("給付単位数公費分").ToString, 2, 1), IIf(Len(tbTable(0).Item("給付単位数公費分").ToString) = 4, Left(tbTable(0).Item("給付単位数公費分").ToString, 1), "")))
                objSheet.Cells(49 + (64 * (給付単位数公費分 - 1)), 70) = IIf(Len(tbTable(0).Item("給付単位数公費分").ToString) = 6, Mid(tbTable(0).Item("給付単位数公費分").ToString, 4, 1), IIf(Len(tbTable(0).Item("給付単位数公費分").ToString) = 5, Mid(tbTable(0).Item("給付単位数公費分").ToString, 3, 1), IIf(Len(tbTable(0).Item("給付単位数公費分").ToString) = 4, Mid(tbTable(0).Item("給付単位数公費分").ToString, 2, 1), IIf(Len(tbTable(0).Item("給付単位数公費分").ToString) = 3, Left(tbTable(0).Item("給付単位数公費分").ToString, 1), ""))))
                objSheet.Cells(49 + (64 * (給付単位数公費分 - 1)), 75) = IIf(Len(tbTable(0).Item("給付単位数公費分").ToString) = 6, Mid(tbTable(0).Item("給付単位数公費分").ToString, 5, 1), IIf(Len(tbTable(0).Item("給付単位数公費分").ToString) = 5, Mid(tbTable(0).Item("給付単位数公費分").ToString, 4, 1), IIf(Len(tbTable(0).Item("給付単位数公費分").ToString) = 4, Mid(tbTable(0).Item("給付単位数公費分").ToString, 3, 1), IIf(Len(tbTable(0).Item("給付単位数公費分").ToString) = 3, Mid(tbTable(0).Item("給付単位数公費分").ToString, 2, 1), IIf(Len(tbTable(0).Item("給付単位数公費分").ToString) = 2, Left(tbTable(0).Item("給付単位数公費分").ToString, 1), "")))))
                objSheet.Cells(49 + (64 * (給付単位数公費分 - 1)), 80) = Right(tbTable(0).Item("給付単位数公費分").ToString, 1)
            End If
        Next

        ' Character 3 of the unit price is never written, and the nested IIf calls fill two cells
        ' before it and two after it. For "10", columns 35 and 40 get 0 and 0; for "11.4" they get
        ' 4 and 0; for "11.05" they get 0 and 5. This loop has no null guard and writes on every
        ' copy.
        For 単位数単価 As Integer = 1 To 3
            objSheet.Cells(50 + (64 * (単位数単価 - 1)), 25) = Left(tbTable(0).Item("単位数単価").ToString, 1)
            objSheet.Cells(50 + (64 * (単位数単価 - 1)), 30) = Mid(tbTable(0).Item("単位数単価").ToString, 2, 1)
            objSheet.Cells(50 + (64 * (単位数単価 - 1)), 35) = IIf(Len(tbTable(0).Item("単位数単価").ToString) = 2, 0, Mid(tbTable(0).Item("単位数単価").ToString, 4, 1))
            objSheet.Cells(50 + (64 * (単位数単価 - 1)), 40) = IIf(Len(tbTable(0).Item("単位数単価").ToString) = 4, 0, Right(tbTable(0).Item("単位数単価").ToString, 1))
        Next

        For 保険給付率 As Integer = 1 To 3
            ' 保険給付率 is a percentage, so its digits are split as they are. For 90
            ' column 25 is blank, 30 gets 9, 35 gets 0. For 100
            ' the cells get 1, 0, 0.
            objSheet.Cells(51 + (64 * (保険給付率 - 1)), 25) = IIf(tbTable(0).Item("保険給付率").ToString = 100, 1, "")
            objSheet.Cells(51 + (64 * (保険給付率 - 1)), 30) = IIf(tbTable(0).Item("保険給付率").ToString < 100, Left(tbTable(0).Item("保険給付率").ToString, 1), 0)
            objSheet.Cells(51 + (64 * (保険給付率 - 1)), 35) = Right(tbTable(0).Item("保険給付率").ToString, 1)
        Next

        ' Each copy gets its own public-fund rate: copy 1 reads 公費1給付率, copy 2 reads 公費2給付率 and
        ' copy 3 reads 公費3給付率, all in row 51, columns 55 to 65.
        For 公費1給付率 As Integer = 1 To 3
            If 公費1給付率 = 1 Then
                ' A copy's rate is written only when the matching recipient number box on 利用者登録 is
                ' not empty, so that form must already be loaded with the current client's data.
                If Not 利用者登録.txt公費1受給者番号.Text = "" Then
                    ' Here IsDBNull is tested on the field itself, so a null rate leaves that
                    ' copy's three cells as they were in the opened workbook.
                    If Not IsDBNull(tbTable(0).Item("公費1給付率")) Then
                        ' Public-fund rates are stored as whole percentages and compared directly
                        ' with 100, like 保険給付率. A rate of 100
                        ' writes 1, 0, 0. A rate of 90 writes blank, 9, 0.
                        objSheet.Cells(51 + (64 * (公費1給付率 - 1)), 55) = IIf(tbTable(0).Item("公費1給付率").ToString = 100, 1, "")
                        objSheet.Cells(51 + (64 * (公費1給付率 - 1)), 60) = IIf(tbTable(0).Item("公費1給付率").ToString < 100, Left(tbTable(0).Item("公費1給付率").ToString, 1), 0)
                        objSheet.Cells(51 + (64 * (公費1給付率 - 1)), 65) = Right(tbTable(0).Item("公費1給付率").ToString, 1)
                    End If
                End If
            ElseIf 公費1給付率 = 2 Then
                ' Copy 2 is gated on the second recipient number box and reads the second rate.
                If Not 利用者登録.txt公費2受給者番号.Text = "" Then
                    If Not IsDBNull(tbTable(0).Item("公費2給付率")) Then
                        objSheet.Cells(51 + (64 * (公費1給付率 - 1)), 55) = IIf(tbTable(0).Item("公費2給付率").ToString = 100, 1, "")
                        objSheet.Cells(51 + (64 * (公費1給付率 - 1)), 60) = IIf(tbTable(0).Item("公費2給付率").ToString < 100, Left(tbTable(0).Item("公費2給付率").ToString, 1), 0)
                        objSheet.Cells(51 + (64 * (公費1給付率 - 1)), 65) = Right(tbTable(0).Item("公費2給付率").ToString, 1)
                    End If
                End If
            ElseIf 公費1給付率 = 3 Then
                ' Copy 3 is gated on the third recipient number box and reads the third rate.
                If Not 利用者登録.txt公費3受給者番号.Text = "" Then
                    If Not IsDBNull(tbTable(0).Item("公費3給付率")) Then
                        objSheet.Cells(51 + (64 * (公費1給付率 - 1)), 55) = IIf(tbTable(0).Item("公費3給付率").ToString = 100, 1, "")
                        objSheet.Cells(51 + (64 * (公費1給付率 - 1)), 60) = IIf(tbTable(0).Item("公費3給付率").ToString < 100, Left(tbTable(0).Item("公費3給付率").ToString, 1), 0)
                        objSheet.Cells(51 + (64 * (公費1給付率 - 1)), 65) = Right(tbTable(0).Item("公費3給付率").ToString, 1)
                    End If
                End If
            End If
        Next

        ' The insurance claim amount is split into the left half of row 52 with the six-cell
        ' right-aligned scheme, the same on all three copies.
        For 保険請求額保険分 As Integer = 1 To 3
            If Not IsDBNull(tbTable(0).Item("保険請求額保険分").ToString) Then
                objSheet.Cells(52 + (64 * (保険請求額保険分 - 1)), 25) = IIf(Len(tbTable(0).Item("保険請求額保険分").ToString) = 6, Left(tbTable(0).Item("保険請求額保険分").ToString, 1), "")
                objSheet.Cells(52 + (64 * (保険請求額保険分 - 1)), 30) = IIf(Len(tbTable(0).Item("保険請求額保険分").ToString) = 6, Mid(tbTable(0).Item("保険請求額保険分").ToString, 2, 1), IIf(Len(tbTable(0).Item("保険請求額保険分").ToString) = 5, Left(tbTable(0).Item("保険請求額保険分").ToString, 1), ""))
                objSheet.Cells(52 + (64 * (保険請求額保険分 - 1)), 35) = IIf(Len(tbTable(0).Item("保険請求額保険分").ToString) = 6, Mid(tbTable(0).Item("保険請求額保険分").ToString, 3, 1), IIf(Len(tbTable(0).Item("保険請求額保険分").ToString) = 5, Mid(tbTable(0).Item("保険請求額保険分").ToString, 2, 1), IIf(Len(tbTable(0).Item("保険請求額保険分").ToString) = 4, Left(tbTable(0).Item("保険請求額保険分").ToString, 1), "")))
                objSheet.Cells(52 + (64 * (保険請求額保険分 - 1)), 40) = IIf(Len(tbTable(0).Item("保険請求額保険分").ToString) = 6, Mid(tbTable(0).Item("保険請求額保険分").ToString, 4, 1), IIf(Len(tbTable(0).Item("保険請求額保険分").ToString) = 5, Mid(tbTable(0).Item("保険請求額保険分").ToString, 3, 1), IIf(Len(tbTable(0).Item("保険請求額保険分").ToString) = 4, Mid(tbTable(0).Item("保険請求額保険分").ToString, 2, 1), IIf(Len(tbTable(0).Item("保険請求額保険分").ToString) = 3, Left(tbTable(0).Item("保険請求額保険分").ToString, 1), ""))))
                objSheet.Cells(52 + (64 * (保険請求額保険分 - 1)), 45) = IIf(Len(tbTable(0).Item("保険請求額保険分").ToString) = 6, Mid(tbTable(0).Item("保険請求額保険分").ToString, 5, 1), IIf(Len(tbTable(0).Item("保険請求額保険分").ToString) = 5, Mid(tbTable(0).Item("保険請求額保険分").ToString, 4, 1), IIf(Len(tbTable(0).Item("保険請求額保険分").ToString) = 4, Mid(tbTable(0).Item("保険請求額保険分").ToString, 3, 1), IIf(Len(tbTable(0).Item("保険請求額保険分").ToString) = 3, Mid(tbTable(0).Item("保険請求額保険分").ToString, 2, 1), IIf(Len(tbTable(0).Item("保険請求額保険分").ToString) = 2, Left(tbTable(0).Item("保険請求額保険分").ToString, 1), "")))))
                objSheet.Cells(52 + (64 * (保険請求額保険分 - 1)), 50) = Right(tbTable(0).Item("保険請求額保険分").ToString, 1)
            End If
        Next

        ' Only copies 1 and 2 get a public claim amount. Copy 1 takes the stored 保険請求額公費分, copy 2
        ' takes the computed value, and copy 3 matches neither branch, so its cells stay as in the
        ' opened workbook.
        For 保険請求額公費分 As Integer = 1 To 3
            If 保険請求額公費分 = 1 Then
                If Not IsDBNull(tbTable(0).Item("保険請求額公費分").ToString) Then
                    objSheet.Cells(52 + (64 * (保険請求額公費分 - 1)), 55) = IIf(Len(tbTable(0).Item("保険請求額公費分").ToString) = 6, Left(tbTable(0).Item("保険請求額公費分").ToString, 1), "")
                    objSheet.Cells(52 + (64 * (保険請求額公費分 - 1)), 60) = IIf(Len(tbTable(0).Item("保険請求額公費分").ToString) = 6, Mid(tbTable(0).Item("保険請求額公費分").ToString, 2, 1), IIf(Len(tbTable(0).Item("保険請求額公費分").ToString) = 5, Left(tbTable(0).Item("保険請求額公費分").ToString, 1), ""))
                    objSheet.Cells(52 + (64 * (保険請求額公費分 - 1)), 65) = IIf(Len(tbTable(0).Item("保険請求額公費分").ToString) = 6, Mid(tbTable(0).Item("保険請求額公費分").ToString, 3, 1), IIf(Len(tbTable(0).Item("保険請求額公費分").ToString) = 5, Mid(tbTable(0).Item("保険請求額公費分").ToString, 2, 1), IIf(Len(tbTable(0).Item("保険請求額公費分").ToString) = 4, Left(tbTable(0).Item("保険請求額公費分").ToString, 1), "")))
                    objSheet.Cells(52 + (64 * (保険請求額公費分 - 1)), 70) = IIf(Len(tbTable(0).Item("保険請求額公費分").ToString) = 6, Mid(tbTable(0).Item("保険請求額公費分").ToString, 4, 1), IIf(Len(tbTable(0).Item("保険請求額公費分").ToString) = 5, Mid(tbTable(0).Item("保険請求額公費分").ToString, 3, 1), IIf(Len(tbTable(0).Item("保険請求額公費分").ToString) = 4, Mid(tbTable(0).Item("保険請求額公費分").ToString, 2, 1), IIf(Len(tbTable(0).Item("保険請求額公費分").ToString) = 3, Left(tbTable(0).Item("保険請求額公費分").ToString, 1), ""))))
                    objSheet.Cells(52 + (64 * (保険請求額公費分 - 1)), 75) = IIf(Len(tbTable(0).Item("保険請求額公費分").ToString) = 6, Mid(tbTable(0).Item("保険請求額公費分").ToString, 5, 1), IIf(Len(tbTable(0).Item("保険請求額公費分").ToString) = 5, Mid(tbTable(0).Item("保険請求額公費分").ToString, 4, 1), IIf(Len(tbTable(0).Item("保険請求額公費分").ToString) = 4, Mid(tbTable(0).Item("保険請求額公費分").ToString, 3, 1), IIf(Len(tbTable(0).Item("保険請求額公費分").ToString) = 3, Mid(tbTable(0).Item("保険請求額公費分").ToString, 2, 1), IIf(Len(tbTable(0).Item("保険請求額公費分").ToString) = 2, Left(tbTable(0).Item("保険請求額公費分").ToString, 1), "")))))
                    objSheet.Cells(52 + (64 * (保険請求額公費分 - 1)), 80) = Right(tbTable(0).Item("保険請求額公費分").ToString, 1)
                End If
            ElseIf 保険請求額公費分 = 2 Then
                ' Copy 2's public-expense claim is computed here, not read from a column. The
                ' formula is Int(給付単位数公費分 × 単位数単価 × (公費2給付率 − 保険給付率) / 100) − 利用者負担額公費分. For
                ' example, 1000 units × 10 × (100 − 90) / 100 = 1000, and 1000 − 200 = 800. Int
                ' rounds toward negative infinity before the subtraction. A negative result keeps
                ' its minus sign, and that sign takes one of the digit cells. An empty
                ' 利用者負担額公費分 counts as 0.
                Dim 利用者負担額公費分1 As String = CStr(CInt(Int((tbTable(0).Item("給付単位数公費分").ToString * tbTable(0).Item("単位数単価").ToString * (Val(tbTable(0).Item("公費2給付率").ToString) - Val(tbTable(0).Item("保険給付率").ToString))) / 100) - Val(tbTable(0).Item("利用者負担額公費分").ToString)))
                If Not IsDBNull(利用者負担額公費分1) Then
                    ' The computed amount goes through the same right-aligned split as the stored
                    ' amounts: "800" leaves columns 55 to 65 blank and writes 8, 0, 0 in columns
                    ' 70, 75 and 80.
                    objSheet.Cells(52 + (64 * (保険請求額公費分 - 1)), 55) = IIf(Len(利用者負担額公費分1) = 6, Left(利用者負担額公費分1, 1), "")
                    objSheet.Cells(52 + (64 * (保険請求額公費分 - 1)), 60) = IIf(Len(利用者負担額公費分1) = 6, Mid(利用者負担額公費分1, 2, 1), IIf(Len(利用者負担額公費分1) = 5, Left(利用者負担額公費分1, 1), ""))
                    objSheet.Cells(52 + (64 * (保険請求額公費分 - 1)), 65) = IIf(Len(利用者負担額公費分1) = 6, Mid(利用者負担額公費分1, 3, 1), IIf(Len(利用者負担額公費分1) = 5, Mid(利用者負担額公費分1, 2, 1), IIf(Len(利用者負担額公費分1) = 4, Left(利用者負担額公費分1, 1), "")))
                    objSheet.Cells(52 + (64 * (保険請求額公費分 - 1)), 70) = IIf(Len(利用者負担額公費分1) = 6, Mid(利用者負担額公費分1, 4, 1), IIf(Len(利用者負担額公費分1) = 5, Mid(利用者負担額公費分1, 3, 1), IIf(Len(利用者負担額公費分1) = 4, Mid(利用者負担額公費分1, 2, 1), IIf(Len(利用者負担額公費分1) = 3, Left(利用者負担額公費分1, 1), ""))))
                    objSheet.Cells(52 + (64 * (保険請求額公費分 - 1)), 75) = IIf(Len(利用者負担額公費分1) = 6, Mid(利用者負担額公費分1, 5, 1), IIf(Len(利用者負担額公費分1) = 5, Mid(利用者負担額公費分1, 4, 1), IIf(Len(利用者負担額公費分1) = 4, Mid(利用者負担額公費分1, 3, 1), IIf(Len(利用者負担額公費分1) = 3, Mid(利用者負担額公費分1, 2, 1), IIf(Len(利用者負担額公費分1) = 2, Left(利用者負担額公費分1, 1), "")))))
                    objSheet.Cells(52 + (64 * (保険請求額公費分 - 1)), 80) = Right(利用者負担額公費分1, 1)
                End If
            End If
        Next

        ' The user's insurance-side charge goes to the left half of row 53, columns 25 to 50.
        For 利用者負担額保険分 As Integer = 1 To 3
            If Not IsDBNull(tbTable(0).Item("利用者負担額保険分").ToString) Then
                objSheet.Cells(53 + (64 * (利用者負担額保険分 - 1)), 25) = IIf(Len(tbTable(0).Item("利用者負担額保険分").ToString) = 6, Left(tbTable(0).Item("利用者負担額保険分").ToString, 1), "")
                objSheet.Cells(53 + (64 * (利用者負担額保険分 - 1)), 30) = IIf(Len(tbTable(0).Item("利用者負担額保険分").ToString) = 6, Mid(tbTable(0).Item("利用者負担額保険分").ToString, 2, 1), IIf(Len(tbTable(0).Item("利用者負担額保険分").ToString) = 5, Left(tbTable(0).Item("利用者負担額保険分").ToString, 1), ""))
                objSheet.Cells(53 + (64 * (利用者負担額保険分 - 1)), 35) = IIf(Len(tbTable(0).Item("利用者負担額保険分").ToString) = 6, Mid(tbTable(0).Item("利用者負担額保険分").ToString, 3, 1), IIf(Len(tbTable(0).Item("利用者負担額保険分").ToString) = 5, Mid(tbTable(0).Item("利用者負担額保険分").ToString, 2, 1), IIf(Len(tbTable(0).Item("利用者負担額保険分").ToString) = 4, Left(tbTable(0).Item("利用者負担額保険分").ToString, 1), "")))
                objSheet.Cells(53 + (64 * (利用者負担額保険分 - 1)), 40) = IIf(Len(tbTable(0).Item("利用者負担額保険分").ToString) = 6, Mid(tbTable(0).Item("利用者負担額保険分").ToString, 4, 1), IIf(Len(tbTable(0).Item("利用者負担額保険分").ToString) = 5, Mid(tbTable(0).Item("利用者負担額保険分").ToString, 3, 1), IIf(Len(tbTable(0).Item("利用者負担額保険分").ToString) = 4, Mid(tbTable(0).Item("利用者負担額保険分").ToString, 2, 1), IIf(Len(tbTable(0).Item("利用者負担額保険分").ToString) = 3, Left(tbTable(0).Item("利用者負担額保険分").ToString, 1), ""))))
                objSheet.Cells(53 + (64 * (利用者負担額保険分 - 1)), 45) = IIf(Len(tbTable(0).Item("利用者負担額保険分").ToString) = 6, Mid(tbTable(0).Item("利用者負担額保険分").ToString, 5, 1), IIf(Len(tbTable(0).Item("利用者負担額保険分").ToString) = 5, Mid(tbTable(0).Item("利用者負担額保険分").ToString, 4, 1), IIf(Len(tbTable(0).Item("利用者負担額保険分").ToString) = 4, Mid(tbTable(0).Item("利用者負担額保険分").ToString, 3, 1), IIf(Len(tbTable(0).Item("利用者負担額保険分").ToString) = 3, Mid(tbTable(0).Item("利用者負担額保険分").ToString, 2, 1), IIf(Len(tbTable(0).Item("利用者負担額保険分").ToString) = 2, Left(tbTable(0).Item("利用者負担額保険分").ToString, 1), "")))))
                objSheet.Cells(53 + (64 * (利用者負担額保険分 - 1)), 50) = Right(tbTable(0).Item("利用者負担額保険分").ToString, 1)
            End If
        Next

        ' The stored public-side user charge goes to the right half of row 53 on all three copies,
        ' even though copy 2's claim above already subtracts it.
        For 利用者負担額公費分 As Integer = 1 To 3
            If Not IsDBNull(tbTable(0).Item("利用者負担額公費分").ToString) Then
                objSheet.Cells(53 + (64 * (利用者負担額公費分 - 1)), 55) = IIf(Len(tbTable(0).Item("利用者負担額公費分").ToString) = 6, Left(tbTable(0).Item("利用者負担額公費分").ToString, 1), "")
                objSheet.Cells(53 + (64 * (利用者負担額公費分 - 1)), 60) = IIf(Len(tbTable(0).Item("利用者負担額公費分").ToString) = 6, Mid(tbTable(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(tbTable(0).Item("利用者負担額公費分").ToString) = 5, Left(tbTable(0).Item("利用者負担額公費分").ToString, 1), ""))
                objSheet.Cells(53 + (64 * (利用者負担額公費分 - 1)), 65) = IIf(Len(tbTable(0).Item("利用者負担額公費分").ToString) = 6, Mid(tbTable(0).Item("利用者負担額公費分").ToString, 3, 1), IIf(Len(tbTable(0).Item("利用者負担額公費分").ToString) = 5, Mid(tbTable(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(tbTable(0).Item("利用者負担額公費分").ToString) = 4, Left(tbTable(0).Item("利用者負担額公費分").ToString, 1), "")))
                objSheet.Cells(53 + (64 * (利用者負担額公費分 - 1)), 70) = IIf(Len(tbTable(0).Item("利用者負担額公費分").ToString) = 6, Mid(tbTable(0).Item("利用者負担額公費分").ToString, 4, 1), IIf(Len(tbTable(0).Item("利用者負担額公費分").ToString) = 5, Mid(tbTable(0).Item("利用者負担額公費分").ToString, 3, 1), IIf(Len(tbTable(0).Item("利用者負担額公費分").ToString) = 4, Mid(tbTable(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(tbTable(0).Item("利用者負担額公費分").ToString) = 3, Left(tbTable(0).Item("利用者負担額公費分").ToString, 1), ""))))
                objSheet.Cells(53 + (64 * (利用者負担額公費分 - 1)), 75) = IIf(Len(tbTable(0).Item("利用者負担額公費分").ToString) = 6, Mid(tbTable(0).Item("利用者負担額公費分").ToString, 5, 1), IIf(Len(tbTable(0).Item("利用者負担額公費分").ToString) = 5, Mid(tbTable(0).Item("利用者負担額公費分").ToString, 4, 1), IIf(Len(tbTable(0).Item("利用者負担額公費分").ToString) = 4, Mid(tbTable(0).Item("利用者負担額公費分").ToString, 3, 1), IIf(Len(tbTable(0).Item("利用者負担額公費分").ToString) = 3, Mid(tbTable(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(tbTable(0).Item("利用者負担額公費分").ToString) = 2, Left(tbTable(0).Item("利用者負担額公費分").ToString, 1), "")))))
                objSheet.Cells(53 + (64 * (利用者負担額公費分 - 1)), 80) = Right(tbTable(0).Item("利用者負担額公費分").ToString, 1)
            End If
        Next

        ' The service unit total is right-aligned over six cells in row 31, columns 71 to 86 in
        ' steps of 3. This loop has no null guard.
        For サービス単位数合計 As Integer = 1 To 3
            objSheet.Cells(31 + (64 * (サービス単位数合計 - 1)), 71) = IIf(Len(tbTable(0).Item("サービス単位数合計").ToString) = 6, Left(tbTable(0).Item("サービス単位数合計").ToString, 1), "")
            objSheet.Cells(31 + (64 * (サービス単位数合計 - 1)), 74) = IIf(Len(tbTable(0).Item("サービス単位数合計").ToString) = 6, Mid(tbTable(0).Item("サービス単位数合計").ToString, 2, 1), IIf(Len(tbTable(0).Item("サービス単位数合計").ToString) = 5, Left(tbTable(0).Item("サービス単位数合計").ToString, 1), ""))
            objSheet.Cells(31 + (64 * (サービス単位数合計 - 1)), 77) = IIf(Len(tbTable(0).Item("サービス単位数合計").ToString) = 6, Mid(tbTable(0).Item("サービス単位数合計").ToString, 3, 1), IIf(Len(tbTable(0).Item("サービス単位数合計").ToString) = 5, Mid(tbTable(0).Item("サービス単位数合計").ToString, 2, 1), IIf(Len(tbTable(0).Item("サービス単位数合計").ToString) = 4, Left(tbTable(0).Item("サービス単位数合計").ToString, 1), "")))
            objSheet.Cells(31 + (64 * (サービス単位数合計 - 1)), 80) = IIf(Len(tbTable(0).Item("サービス単位数合計").ToString) = 6, Mid(tbTable(0).Item("サービス単位数合計").ToString, 4, 1), IIf(Len(tbTable(0).Item("サービス単位数合計").ToString) = 5, Mid(tbTable(0).Item("サービス単位数合計").ToString, 3, 1), IIf(Len(tbTable(0).Item("サービス単位数合計").ToString) = 4, Mid(tbTable(0).Item("サービス単位数合計").ToString, 2, 1), IIf(Len(tbTable(0).Item("サービス単位数合計").ToString) = 3, Left(tbTable(0).Item("サービス単位数合計").ToString, 1), ""))))
            objSheet.Cells(31 + (64 * (サービス単位数合計 - 1)), 83) = IIf(Len(tbTable(0).Item("サービス単位数合計").ToString) = 6, Mid(tbTable(0).Item("サービス単位数合計").ToString, 5, 1), IIf(Len(tbTable(0).Item("サービス単位数合計").ToString) = 5, Mid(tbTable(0).Item("サービス単位数合計").ToString, 4, 1), IIf(Len(tbTable(0).Item("サービス単位数合計").ToString) = 4, Mid(tbTable(0).Item("サービス単位数合計").ToString, 3, 1), IIf(Len(tbTable(0).Item("サービス単位数合計").ToString) = 3, Mid(tbTable(0).Item("サービス単位数合計").ToString, 2, 1), IIf(Len(tbTable(0).Item("サービス単位数合計").ToString) = 2, Left(tbTable(0).Item("サービス単位数合計").ToString, 1), "")))))
            objSheet.Cells(31 + (64 * (サービス単位数合計 - 1)), 86) = Right(tbTable(0).Item("サービス単位数合計").ToString, 1)
        Next

        ' The public-fund unit total has only five cells, columns 95 to 107 in steps of 3, so it
        ' right-aligns values of up to five characters.
        For 公費対象単位数合計 As Integer = 1 To 3
            objSheet.Cells(31 + (64 * (公費対象単位数合計 - 1)), 95) = IIf(Len(tbTable(0).Item("公費対象単位数合計").ToString) = 5, Left(tbTable(0).Item("公費対象単位数合計").ToString, 1), "")
            objSheet.Cells(31 + (64 * (公費対象単位数合計 - 1)), 98) = IIf(Len(tbTable(0).Item("公費対象単位数合計").ToString) = 5, Mid(tbTable(0).Item("公費対象単位数合計").ToString, 2, 1), IIf(Len(tbTable(0).Item("公費対象単位数合計").ToString) = 4, Left(tbTable(0).Item("公費対象単位数合計").ToString, 1), ""))
            objSheet.Cells(31 + (64 * (公費対象単位数合計 - 1)), 101) = IIf(Len(tbTable(0).Item("公費対象単位数合計").ToString) = 5, Mid(tbTable(0).Item("公費対象単位数合計").ToString, 3, 1), IIf(Len(tbTable(0).Item("公費対象単位数合計").ToString) = 4, Mid(tbTable(0).Item("公費対象単位数合計").ToString, 2, 1), IIf(Len(tbTable(0).Item("公費対象単位数合計").ToString) = 3, Left(tbTable(0).Item("公費対象単位数合計").ToString, 1), "")))
            objSheet.Cells(31 + (64 * (公費対象単位数合計 - 1)), 104) = IIf(Len(tbTable(0).Item("公費対象単位数合計").ToString) = 5, Mid(tbTable(0).Item("公費対象単位数合計").ToString, 4, 1), IIf(Len(tbTable(0).Item("公費対象単位数合計").ToString) = 4, Mid(tbTable(0).Item("公費対象単位数合計").ToString, 3, 1), IIf(Len(tbTable(0).Item("公費対象単位数合計").ToString) = 3, Mid(tbTable(0).Item("公費対象単位数合計").ToString, 2, 1), IIf(Len(tbTable(0).Item("公費対象単位数合計").ToString) = 2, Left(tbTable(0).Item("公費対象単位数合計").ToString, 1), ""))))
            objSheet.Cells(31 + (64 * (公費対象単位数合計 - 1)), 107) = Right(tbTable(0).Item("公費対象単位数合計").ToString, 1)
            ' The text is compared with 0 as a number. For a total of 0 the digit split would
            ' leave a lone 0 in column 107, so all five cells are cleared and the box prints
            ' blank.
            If tbTable(0).Item("公費対象単位数合計").ToString = 0 Then
                objSheet.Cells(31 + (64 * (公費対象単位数合計 - 1)), 95) = ""
                objSheet.Cells(31 + (64 * (公費対象単位数合計 - 1)), 98) = ""
                objSheet.Cells(31 + (64 * (公費対象単位数合計 - 1)), 101) = ""
                objSheet.Cells(31 + (64 * (公費対象単位数合計 - 1)), 104) = ""
                objSheet.Cells(31 + (64 * (公費対象単位数合計 - 1)), 107) = ""
            End If
        Next

        ' Alerts are turned off so that saving over the existing file does not stop on Excel's
        ' overwrite prompt while Excel is hidden.
        objXL.DisplayAlerts = False

        ' Excel reports its version as text, and it is compared with 12 as a number. Version 12 is
        ' Excel 2007, the first version with the .xlsx format, and only then is the workbook saved
        ' and closed here.
        If objXL.Version >= 12 Then

            ' The result is saved back under the name it was opened from in the user's Documents
            ' folder. Because the name is built from the client name and month, a rerun for the same
            ' client and month targets the same file.
            Dim strFileName As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal) & "\サービス提供証明書5複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' The active workbook is the one opened above, since no other workbook is opened in
            ' this Excel instance.
            objXL.ActiveWorkbook.SaveAs(strFileName)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' Close is passed True, so any change made after SaveAs is also saved before the
            ' workbook closes.
            objXL.ActiveWorkbook.Close(True)
        End If
        ' Alerts are turned back on after a normal save, and the Finally block then turns them off
        ' again before quitting.
        objXL.DisplayAlerts = True
        Finally
            ' Alerts are turned off again because the normal path may have been skipped by an
            ' exception or by the version check. Without this, Quit could wait on a save prompt
            ' for a workbook that is still open in a hidden window.
            objXL.DisplayAlerts = False
            objXL.Quit()
            ' Quit alone may leave the Excel process alive while .NET still holds a reference to
            ' it; the application object is then passed to MRComObject.
            MRComObject(objXL)
        End Try
    End Sub

End Module
