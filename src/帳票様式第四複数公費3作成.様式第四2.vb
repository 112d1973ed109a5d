' Fills an existing Excel statement workbook for one client and service month with values read
' from one row of the Access table 様式第四, then saves it back under the same name. 様式第四2 opens the
' workbook named from form fields in Documents and queries the row by service month and 整理番号. It
' writes every field into three copies of the form, stacked 64 rows apart on the first worksheet,
' and draws an oval on each copy to mark the plan-creation type. Most numbers and codes are split
' into one character per cell, right-aligned by length, and copy 2 gets a computed 公費 claim. The
' Finally block closes the database, releases the Excel objects and quits Excel whether or not an
' error occurred.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop

Partial Module 帳票様式第四複数公費3作成

    ''' <summary>
    ''' Reads its inputs straight from controls on 提供サービス_実績フォロー and 利用者登録, so those forms must
    ''' already hold the client name, month, 整理番号 and 受給者番号 values when this is called. Nothing is
    ''' returned; the result is the saved workbook on disk.
    ''' </summary>
    Public Sub 様式第四2()

        ' Connection, adapter and table serve a single query. Only row 0 of the table is read
        ' below, so if no row matches, the first dtAccess(0) access throws and control goes
        ' straight to Finally.
        Dim cnAccess As OleDbConnection
        Dim daAccess As OleDbDataAdapter
        Dim dtAccess As DataTable


        ' Each Excel COM object is kept in its own variable so that Finally can release them one
        ' by one, from the shape up to the application.
        Dim oXlApp As Excel.Application
        Dim oXlBooks As Excel.Workbooks
        Dim oXlBook As Excel.Workbook
        Dim oXlSheets As Excel.Sheets
        Dim oXlSheet As Excel.Worksheet
        Dim oXlShape As Excel.Shape
        Dim oXlShapes As Excel.Shapes
        Dim FileName As String
        ' Each section of the sheet has its own loop counter, and every loop runs 1 to 3, once per
        ' copy of the form. A counter that is used again later is reset by its next For.
        Dim i As Integer, ii As Integer, iii As Integer, iv As Integer, v As Integer, vi As Integer, vii As Integer, viii As Integer
        Dim ix As Integer, x As Integer, xi As Integer, xii As Integer, xiii As Integer, xiv As Integer, xv As Integer, xvi As Integer
        Dim xvii As Integer, xviii As Integer, xix As Integer, xx As Integer, xxi As Integer, xxii As Integer


        ' Excel is started before the Try, so a failure here skips Finally. Once this line
        ' succeeds, Finally always quits this instance, even when a later step fails.
        oXlApp = New Excel.Application
        Try
        oXlBooks = oXlApp.Workbooks
        ' The template is opened from Documents under a name built from the client name and
        ' month; that file must already exist.
        FileName = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第四複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The third argument of Open is ReadOnly, passed as False so that the workbook can be
        ' saved back to the same path at the end.
        oXlBook = oXlBooks.Open(FileName, , False)

        oXlSheets = oXlBook.Worksheets
        ' All three copies of the form are on this first worksheet, and no other sheet is written.
        oXlSheet = oXlSheets.Item(1)

        oXlApp.Visible = False

        oXlApp.Visible = False

        ' Jet 4.0 opens the .mdb file at a fixed path. This provider loads only in a 32-bit
        ' process.
        cnAccess = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        cnAccess.Open()
        'SQL文の指定
        daAccess = New OleDbDataAdapter("SELECT * FROM 様式第四 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cnAccess)
        ' The month is passed as the combo box text, so it must match the stored 実施年月 for a row to
        ' come back.
        daAccess.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        dtAccess = New DataTable
        ' Every column of the matching rows is loaded. The code below reads columns by name and
        ' uses row 0 only, so a renamed or missing column throws.
        daAccess.Fill(dtAccess)

        '' 居宅サービス計画
        With oXlSheet
            ' Each copy starts 64 rows below the previous one; row 15 here is written as rows 15,
            ' 79 and 143. Every loop in this method uses the same stride.
            For i = 1 To 3
                ' The certification start date is split by position, as if stored in nine
                ' characters with the year digits at 2–3, the month at 5–6 and the day at 8–9. The
                ' pairs go to columns 28/32, 40/44 and 52/56; for example, characters ?27?04?01
                ' fill 2,7,0,4,0,1. A DBNull value gives an empty string from ToString, and Mid of
                ' that is empty, so those cells end up blank.
                .Cells(15 + (64 * (i - 1)), 28) = IIf(IsDBNull(dtAccess(0).Item("認定有効期間開始").ToString) = True, "", Mid(dtAccess(0).Item("認定有効期間開始").ToString, 2, 1)) '年開始の１番目
                .Cells(15 + (64 * (i - 1)), 32) = IIf(IsDBNull(dtAccess(0).Item("認定有効期間開始").ToString) = True, "", Mid(dtAccess(0).Item("認定有効期間開始").ToString, 3, 1)) '年開始の２番目
                .Cells(15 + (64 * (i - 1)), 40) = IIf(IsDBNull(dtAccess(0).Item("認定有効期間開始").ToString) = True, "", Mid(dtAccess(0).Item("認定有効期間開始").ToString, 5, 1)) '月開始の１番目
                .Cells(15 + (64 * (i - 1)), 44) = IIf(IsDBNull(dtAccess(0).Item("認定有効期間開始").ToString) = True, "", Mid(dtAccess(0).Item("認定有効期間開始").ToString, 6, 1)) '月開始の２番目
                .Cells(15 + (64 * (i - 1)), 52) = IIf(IsDBNull(dtAccess(0).Item("認定有効期間開始").ToString) = True, "", Mid(dtAccess(0).Item("認定有効期間開始").ToString, 8, 1)) '日開始の１番目
                .Cells(15 + (64 * (i - 1)), 56) = IIf(IsDBNull(dtAccess(0).Item("認定有効期間開始").ToString) = True, "", Right(dtAccess(0).Item("認定有効期間開始").ToString, 1)) '日開始の２番目
            Next

            For i = 1 To 3
                ' The certification end date uses the same nine-character split, one row lower.
                .Cells(16 + (64 * (i - 1)), 28) = IIf(IsDBNull(dtAccess(0).Item("認定有効期間終了").ToString) = True, "", Mid(dtAccess(0).Item("認定有効期間終了").ToString, 2, 1)) '年終了の１番目
                .Cells(16 + (64 * (i - 1)), 32) = IIf(IsDBNull(dtAccess(0).Item("認定有効期間終了").ToString) = True, "", Mid(dtAccess(0).Item("認定有効期間終了").ToString, 3, 1)) '年終了の２番目
                .Cells(16 + (64 * (i - 1)), 40) = IIf(IsDBNull(dtAccess(0).Item("認定有効期間終了").ToString) = True, "", Mid(dtAccess(0).Item("認定有効期間終了").ToString, 5, 1)) '月終了の１番目
                .Cells(16 + (64 * (i - 1)), 44) = IIf(IsDBNull(dtAccess(0).Item("認定有効期間終了").ToString) = True, "", Mid(dtAccess(0).Item("認定有効期間終了").ToString, 6, 1)) '月終了の２番目
                .Cells(16 + (64 * (i - 1)), 52) = IIf(IsDBNull(dtAccess(0).Item("認定有効期間終了").ToString) = True, "", Mid(dtAccess(0).Item("認定有効期間終了").ToString, 8, 1)) '日終了の１番目
                .Cells(16 + (64 * (i - 1)), 56) = IIf(IsDBNull(dtAccess(0).Item("認定有効期間終了").ToString) = True, "", Right(dtAccess(0).Item("認定有効期間終了").ToString, 1)) '日終了の２番目
            Next


            For i = 1 To 3
                ' The billing office number is written one character per cell in ten cells,
                ' columns 95 to 140 in steps of 5, so it is expected to be exactly ten characters.
                ' For a shorter value, Mid past the end returns empty text.
                .Cells(7 + (64 * (i - 1)), 95) = IIf(IsDBNull(dtAccess(0).Item("請求事業者事業所番号").ToString) = True, "", Left(dtAccess(0).Item("請求事業者事業所番号").ToString, 1))  '事業所番号01
                .Cells(7 + (64 * (i - 1)), 100) = IIf(IsDBNull(dtAccess(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dtAccess(0).Item("請求事業者事業所番号").ToString, 2, 1))  '事業所番号02
                .Cells(7 + (64 * (i - 1)), 105) = IIf(IsDBNull(dtAccess(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dtAccess(0).Item("請求事業者事業所番号").ToString, 3, 1))  '事業所番号03
                .Cells(7 + (64 * (i - 1)), 110) = IIf(IsDBNull(dtAccess(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dtAccess(0).Item("請求事業者事業所番号").ToString, 4, 1))  '事業所番号04
                .Cells(7 + (64 * (i - 1)), 115) = IIf(IsDBNull(dtAccess(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dtAccess(0).Item("請求事業者事業所番号").ToString, 5, 1))  '事業所番号05
                .Cells(7 + (64 * (i - 1)), 120) = IIf(IsDBNull(dtAccess(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dtAccess(0).Item("請求事業者事業所番号").ToString, 6, 1))  '事業所番号06
                .Cells(7 + (64 * (i - 1)), 125) = IIf(IsDBNull(dtAccess(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dtAccess(0).Item("請求事業者事業所番号").ToString, 7, 1))  '事業所番号07
                .Cells(7 + (64 * (i - 1)), 130) = IIf(IsDBNull(dtAccess(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dtAccess(0).Item("請求事業者事業所番号").ToString, 8, 1))  '事業所番号08
                .Cells(7 + (64 * (i - 1)), 135) = IIf(IsDBNull(dtAccess(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dtAccess(0).Item("請求事業者事業所番号").ToString, 9, 1))  '事業所番号09
                ' Right takes the last character, which is the tenth only when the number is
                ' exactly ten characters long.
                .Cells(7 + (64 * (i - 1)), 140) = IIf(IsDBNull(dtAccess(0).Item("請求事業者事業所番号").ToString) = True, "", Right(dtAccess(0).Item("請求事業者事業所番号").ToString, 1))  '事業所番号10
            Next

            '' サービス提供 請求事業者
            '' 事業所名称
            For ii = 1 To 3
                ' The name, address and contact are each written whole into one cell, on rows 9,
                ' 12 and 15 of each copy.
                .Cells(9 + (64 * (ii - 1)), 95) = IIf(IsDBNull(dtAccess(0).Item("請求事業者事業所名称").ToString) = True, "", dtAccess(0).Item("請求事業者事業所名称").ToString)
            Next

            '' 郵便番号
            For iii = 1 To 3
                ' The postal code is stored as "123-4567". The first three digits go to columns
                ' 99–107, and the last four (characters 5–8) start at 115 after a gap.
                .Cells(11 + (64 * (iii - 1)), 99) = IIf(IsDBNull(dtAccess(0).Item("請求事業者郵便番号").ToString) = True, "", Left(dtAccess(0).Item("請求事業者郵便番号").ToString, 1))
                .Cells(11 + (64 * (iii - 1)), 103) = IIf(IsDBNull(dtAccess(0).Item("請求事業者郵便番号").ToString) = True, "", Mid(dtAccess(0).Item("請求事業者郵便番号").ToString, 2, 1))
                .Cells(11 + (64 * (iii - 1)), 107) = IIf(IsDBNull(dtAccess(0).Item("請求事業者郵便番号").ToString) = True, "", Mid(dtAccess(0).Item("請求事業者郵便番号").ToString, 3, 1))
                .Cells(11 + (64 * (iii - 1)), 115) = IIf(IsDBNull(dtAccess(0).Item("請求事業者郵便番号").ToString) = True, "", Mid(dtAccess(0).Item("請求事業者郵便番号").ToString, 5, 1))
                .Cells(11 + (64 * (iii - 1)), 119) = IIf(IsDBNull(dtAccess(0).Item("請求事業者郵便番号").ToString) = True, "", Mid(dtAccess(0).Item("請求事業者郵便番号").ToString, 6, 1))
                .Cells(11 + (64 * (iii - 1)), 123) = IIf(IsDBNull(dtAccess(0).Item("請求事業者郵便番号").ToString) = True, "", Mid(dtAccess(0).Item("請求事業者郵便番号").ToString, 7, 1))
                .Cells(11 + (64 * (iii - 1)), 127) = IIf(IsDBNull(dtAccess(0).Item("請求事業者郵便番号").ToString) = True, "", Right(dtAccess(0).Item("請求事業者郵便番号").ToString, 1))
            Next

            '' 所在地
            For iv = 1 To 3
                .Cells(12 + (64 * (iv - 1)), 95) = IIf(IsDBNull(dtAccess(0).Item("請求事業者所在地").ToString) = True, "", dtAccess(0).Item("請求事業者所在地").ToString)
            Next


            '' 電話番号、ＦＡＸ番号
            For v = 1 To 3
                ' The contact text goes into a single cell at column 108 without being split.
                .Cells(15 + (64 * (v - 1)), 108) = IIf(IsDBNull(dtAccess(0).Item("請求事業者連絡先").ToString) = True, "", dtAccess(0).Item("請求事業者連絡先").ToString)
            Next


            ''   オーバルの計算    
            oXlShapes = oXlSheet.Shapes
            ''居宅サービス計画費用作成区分
            For i = 1 To 3
                ' Both comparisons run, because Or does not short-circuit. Either match puts the
                ' oval at 59.25 points from the left. Any other text, including an empty or DBNull
                ' value, puts it at 151.5.
                If dtAccess(0).Item("居宅サービス計画").ToString = "居宅介護支援事業者作成" Or _
                    dtAccess(0).Item("居宅サービス計画").ToString = "介護予防支援事業者作成" Then
                    ' Oval positions are in points from the sheet's top-left corner, so they
                    ' depend on the row heights and column widths of the workbook. The top moves
                    ' down 801.75 points per copy to follow the 64-row stride: 211.5, 1013.25 and
                    ' 1815.0 for copies 1 to 3. Each oval is 12 by 12 points.
                    oXlShape = oXlShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, _
                                               CType(59.25, Single), CType(211.5 + 801.75 * (i - 1), Single), _
                                               CType(12, Single), _
                                               CType(12, Single))
                    ' The oval has no fill, so whatever is under it in the cell still shows, and
                    ' only a 0.75-point outline is drawn.
                    oXlShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse

                    oXlShape.Line.ForeColor.SchemeColor = 0
                    oXlShape.Line.Weight = 0.75
                Else
                    ' This oval is the same as the one in the other branch except for its left
                    ' position, 151.5 points.
                    oXlShape = oXlShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, _
                                               CType(151.5, Single), CType(211.5 + 801.75 * (i - 1), Single), _
                                               CType(12, Single), _
                                               CType(12, Single))
                    oXlShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse

                    oXlShape.Line.ForeColor.SchemeColor = 0
                    oXlShape.Line.Weight = 0.75
                End If
            Next

            ''サービス提供事業者
            For v = 1 To 3
                ' Row 19 of each copy receives 請求事業者事業所番号 again, here in ten cells from column 21
                ' to 57 in steps of 4.
                .Cells(19 + (64 * (v - 1)), 21) = IIf(IsDBNull(dtAccess(0).Item("請求事業者事業所番号").ToString) = True, "", Left(dtAccess(0).Item("請求事業者事業所番号").ToString, 1))  '事業所番号01
                .Cells(19 + (64 * (v - 1)), 25) = IIf(IsDBNull(dtAccess(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dtAccess(0).Item("請求事業者事業所番号").ToString, 2, 1))  '事業所番号02
                .Cells(19 + (64 * (v - 1)), 29) = IIf(IsDBNull(dtAccess(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dtAccess(0).Item("請求事業者事業所番号").ToString, 3, 1))  '事業所番号03
                .Cells(19 + (64 * (v - 1)), 33) = IIf(IsDBNull(dtAccess(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dtAccess(0).Item("請求事業者事業所番号").ToString, 4, 1))  '事業所番号04
                .Cells(19 + (64 * (v - 1)), 37) = IIf(IsDBNull(dtAccess(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dtAccess(0).Item("請求事業者事業所番号").ToString, 5, 1))  '事業所番号05
                .Cells(19 + (64 * (v - 1)), 41) = IIf(IsDBNull(dtAccess(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dtAccess(0).Item("請求事業者事業所番号").ToString, 6, 1))  '事業所番号06
                .Cells(19 + (64 * (v - 1)), 45) = IIf(IsDBNull(dtAccess(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dtAccess(0).Item("請求事業者事業所番号").ToString, 7, 1))  '事業所番号07
                .Cells(19 + (64 * (v - 1)), 49) = IIf(IsDBNull(dtAccess(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dtAccess(0).Item("請求事業者事業所番号").ToString, 8, 1))  '事業所番号08
                .Cells(19 + (64 * (v - 1)), 53) = IIf(IsDBNull(dtAccess(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dtAccess(0).Item("請求事業者事業所番号").ToString, 9, 1))  '事業所番号09
                .Cells(19 + (64 * (v - 1)), 57) = IIf(IsDBNull(dtAccess(0).Item("請求事業者事業所番号").ToString) = True, "", Right(dtAccess(0).Item("請求事業者事業所番号").ToString, 1))  '事業所番号10
            Next


            For vi = 1 To 3
                ' The plan office name is written whole into row 20, column 21 of each copy.
                .Cells(20 + (64 * (vi - 1)), 21) = IIf(IsDBNull(dtAccess(0).Item("居宅サービス計画事業所名称").ToString) = True, "", dtAccess(0).Item("居宅サービス計画事業所名称").ToString)
            Next

            ''入所年月日
            For vii = 1 To 3
                ' The admission date uses the same position split as the certification dates, into
                ' row 18 at columns 109/113, 121/125 and 133/137. An empty or DBNull value leaves
                ' these cells empty.
                If (Not IsDBNull(dtAccess(0).Item("入所年月日").ToString)) Then
                    .Cells(18 + (64 * (vii - 1)), 109) = Mid(dtAccess(0).Item("入所年月日").ToString, 2, 1)
                    .Cells(18 + (64 * (vii - 1)), 113) = Mid(dtAccess(0).Item("入所年月日").ToString, 3, 1)
                    .Cells(18 + (64 * (vii - 1)), 121) = Mid(dtAccess(0).Item("入所年月日").ToString, 5, 1)
                    .Cells(18 + (64 * (vii - 1)), 125) = Mid(dtAccess(0).Item("入所年月日").ToString, 6, 1)
                    .Cells(18 + (64 * (vii - 1)), 133) = Mid(dtAccess(0).Item("入所年月日").ToString, 8, 1)
                    .Cells(18 + (64 * (vii - 1)), 137) = Right(dtAccess(0).Item("入所年月日").ToString, 1)
                End If
            Next

            '' 退所年月日
            For viii = 1 To 3
                ' The discharge date uses the same split, one row lower at row 19.
                If (Not IsDBNull(dtAccess(0).Item("退所年月日").ToString)) Then
                    .Cells(19 + (64 * (viii - 1)), 109) = Mid(dtAccess(0).Item("退所年月日").ToString, 2, 1)
                    .Cells(19 + (64 * (viii - 1)), 113) = Mid(dtAccess(0).Item("退所年月日").ToString, 3, 1)
                    .Cells(19 + (64 * (viii - 1)), 121) = Mid(dtAccess(0).Item("退所年月日").ToString, 5, 1)
                    .Cells(19 + (64 * (viii - 1)), 125) = Mid(dtAccess(0).Item("退所年月日").ToString, 6, 1)
                    .Cells(19 + (64 * (viii - 1)), 133) = Mid(dtAccess(0).Item("退所年月日").ToString, 8, 1)
                    .Cells(19 + (64 * (viii - 1)), 137) = Right((dtAccess(0).Item("退所年月日").ToString), 1)
                End If
            Next

            '' 短期入所利用日数
            For ix = 1 To 3
                If (Not IsDBNull(dtAccess(0).Item("短期入所実日数").ToString)) Then
                    ' Short-stay days fit in two digits: a two-character value such as 15 puts 1
                    ' in column 137 and 5 in column 141. A one-character value such as 7 leaves
                    ' the tens cell empty and puts 7 in the ones cell.
                    .Cells(20 + (64 * (ix - 1)), 137) = IIf(Len(dtAccess(0).Item("短期入所実日数").ToString) = 2, Left(dtAccess(0).Item("短期入所実日数").ToString, 1), "")   ' 短期入所実日数１の位
                    .Cells(20 + (64 * (ix - 1)), 141) = Right(dtAccess(0).Item("短期入所実日数").ToString, 1) '短期入所実日数２の位
                End If
            Next

            ''計画単位数８ケタ
            For x = 1 To 3
                If (Not IsDBNull(dtAccess(0).Item("計画単位数").ToString)) Then
                    ' The number is right-aligned into six cells, columns 25 to 50 in steps of 5,
                    ' by testing its length. For lengths 6 down to 2, each cell takes the
                    ' character that falls at its place and is otherwise left empty; for example,
                    ' 12345 gives "", 1, 2, 3, 4, 5. The ones cell always takes the last
                    ' character. A value longer than six characters therefore shows only its last
                    ' digit, and a leading minus sign takes a cell of its own.
                    .Cells(46 + (64 * (x - 1)), 25) = IIf(Len(dtAccess(0).Item("計画単位数").ToString) = 6, Left(dtAccess(0).Item("計画単位数").ToString, 1), "")   ' 十万の位
                    .Cells(46 + (64 * (x - 1)), 30) = IIf(Len(dtAccess(0).Item("計画単位数").ToString) = 6, Mid(dtAccess(0).Item("計画単位数").ToString, 2, 1), IIf(Len(dtAccess(0).Item("計画単位数").ToString) = 5, Left(dtAccess(0).Item("計画単位数").ToString, 1), "")) '一万の位
                    .Cells(46 + (64 * (x - 1)), 35) = IIf(Len(dtAccess(0).Item("計画単位数").ToString) = 6, Mid(dtAccess(0).Item("計画単位数").ToString, 3, 1), IIf(Len(dtAccess(0).Item("計画単位数").ToString) = 5, Mid(dtAccess(0).Item("計画単位数").ToString, 2, 1), IIf(Len(dtAccess(0).Item("計画単位数").ToString) = 4, Left(dtAccess(0).Item("計画単位数").ToString, 1), ""))) '千の位
                    .Cells(46 + (64 * (x - 1)), 40) = IIf(Len(dtAccess(0).Item("計画単位数").ToString) = 6, Mid(dtAccess(0).Item("計画単位数").ToString, 4, 1), IIf(Len(dtAccess(0).Item("計画単位数").ToString) = 5, Mid(dtAccess(0).Item("計画単位数").ToString, 3, 1), IIf(Len(dtAccess(0).Item("計画単位数").ToString) = 4, Mid(dtAccess(0).Item("計画単位数").ToString, 2, 1), IIf(Len(dtAccess(0).Item("計画単位数").ToString) = 3, Left(dtAccess(0).Item("計画単位数").ToString, 1), ""))))  '百の位
                    .Cells(46 + (64 * (x - 1)), 45) = IIf(Len(dtAccess(0).Item("計画単位数").ToString) = 6, Mid(dtAccess(0).Item("計画単位数").ToString, 5, 1), IIf(Len(dtAccess(0).Item("計画単位数").ToString) = 5, Mid(dtAccess(0).Item("計画単位数").ToString, 4, 1), IIf(Len(dtAccess(0).Item("計画単位数").ToString) = 4, Mid(dtAccess(0).Item("計画単位数").ToString, 3, 1), IIf(Len(dtAccess(0).Item("計画単位数").ToString) = 3, Mid(dtAccess(0).Item("計画単位数").ToString, 2, 1), IIf(Len(dtAccess(0).Item("計画単位数").ToString) = 2, Left(dtAccess(0).Item("計画単位数").ToString, 1), "")))))  '十の位
                    ' The ones cell is written whatever the length, so a one-digit value fills
                    ' only this cell.
                    .Cells(46 + (64 * (x - 1)), 50) = Right(dtAccess(0).Item("計画単位数").ToString, 1) '一の位
                End If
            Next

            ''限度額管理対象単位数８ケタ
            For xi = 1 To 3
                If (Not IsDBNull(dtAccess(0).Item("限度額管理対象単位数").ToString)) Then
                    ' Uses the same six-cell right alignment, on row 47 of each copy.
                    .Cells(47 + (64 * (xi - 1)), 25) = IIf(Len(dtAccess(0).Item("限度額管理対象単位数").ToString) = 6, Left(dtAccess(0).Item("限度額管理対象単位数").ToString, 1), "")   ' 十万の位
                    .Cells(47 + (64 * (xi - 1)), 30) = IIf(Len(dtAccess(0).Item("限度額管理対象単位数").ToString) = 6, Mid(dtAccess(0).Item("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dtAccess(0).Item("限度額管理対象単位数").ToString) = 5, Left(dtAccess(0).Item("限度額管理対象単位数").ToString, 1), ""))  '一万の位
                    .Cells(47 + (64 * (xi - 1)), 35) = IIf(Len(dtAccess(0).Item("限度額管理対象単位数").ToString) = 6, Mid(dtAccess(0).Item("限度額管理対象単位数").ToString, 3, 1), IIf(Len(dtAccess(0).Item("限度額管理対象単位数").ToString) = 5, Mid(dtAccess(0).Item("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dtAccess(0).Item("限度額管理対象単位数").ToString) = 4, Left(dtAccess(0).Item("限度額管理対象単位数").ToString, 1), ""))) '千の位
                    .Cells(47 + (64 * (xi - 1)), 40) = IIf(Len(dtAccess(0).Item("限度額管理対象単位数").ToString) = 6, Mid(dtAccess(0).Item("限度額管理対象単位数").ToString, 4, 1), IIf(Len(dtAccess(0).Item("限度額管理対象単位数").ToString) = 5, Mid(dtAccess(0).Item("限度額管理対象単位数").ToString, 3, 1), IIf(Len(dtAccess(0).Item("限度額管理対象単位数").ToString) = 4, Mid(dtAccess(0).Item("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dtAccess(0).Item("限度額管理対象単位数").ToString) = 3, Left(dtAccess(0).Item("限度額管理対象単位数").ToString, 1), ""))))  '百の位
                    .Cells(47 + (64 * (xi - 1)), 45) = IIf(Len(dtAccess(0).Item("限度額管理対象単位数").ToString) = 6, Mid(dtAccess(0).Item("限度額管理対象単位数").ToString, 5, 1), IIf(Len(dtAccess(0).Item("限度額管理対象単位数").ToString) = 5, Mid(dtAccess(0).Item("限度額管理対象単位数").ToString, 4, 1), IIf(Len(dtAccess(0).Item("限度額管理対象単位数").ToString) = 4, Mid(dtAccess(0).Item("限度額管理対象単位数").ToString, 3, 1), IIf(Len(dtAccess(0).Item("限度額管理対象単位数").ToString) = 3, Mid(dtAccess(0).Item("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dtAccess(0).Item("限度額管理対象単位数").ToString) = 2, Left(dtAccess(0).Item("限度額管理対象単位数").ToString, 1), ""))))) '十の位
                    .Cells(47 + (64 * (xi - 1)), 50) = Right(dtAccess(0).Item("限度額管理対象単位数").ToString, 1)
                End If
            Next


            ''限度額管理対象外単位数８ケタ
            For xii = 1 To 3
                If (Not IsDBNull(dtAccess(0).Item("限度額管理対象外単位数").ToString)) Then
                    ' Uses the same six-cell right alignment, on row 48 of each copy.
                    .Cells(48 + (64 * (xii - 1)), 25) = IIf(Len(dtAccess(0).Item("限度額管理対象外単位数").ToString) = 6, Left(dtAccess(0).Item("限度額管理対象外単位数").ToString, 1), "")   ' 十万の位
                    .Cells(48 + (64 * (xii - 1)), 30) = IIf(Len(dtAccess(0).Item("限度額管理対象外単位数").ToString) = 6, Mid(dtAccess(0).Item("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dtAccess(0).Item("限度額管理対象外単位数").ToString) = 5, Left(dtAccess(0).Item("限度額管理対象外単位数").ToString, 1), ""))  '一万の位
                    .Cells(48 + (64 * (xii - 1)), 35) = IIf(Len(dtAccess(0).Item("限度額管理対象外単位数").ToString) = 6, Mid(dtAccess(0).Item("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(dtAccess(0).Item("限度額管理対象外単位数").ToString) = 5, Mid(dtAccess(0).Item("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dtAccess(0).Item("限度額管理対象外単位数").ToString) = 4, Left(dtAccess(0).Item("限度額管理対象外単位数").ToString, 1), ""))) '千の位
                    .Cells(48 + (64 * (xii - 1)), 40) = IIf(Len(dtAccess(0).Item("限度額管理対象外単位数").ToString) = 6, Mid(dtAccess(0).Item("限度額管理対象外単位数").ToString, 4, 1), IIf(Len(dtAccess(0).Item("限度額管理対象外単位数").ToString) = 5, Mid(dtAccess(0).Item("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(dtAccess(0).Item("限度額管理対象外単位数").ToString) = 4, Mid(dtAccess(0).Item("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dtAccess(0).Item("限度額管理対象外単位数").ToString) = 3, Left(dtAccess(0).Item("限度額管理対象外単位数").ToString, 1), ""))))  '百の位
                    .Cells(48 + (64 * (xii - 1)), 45) = IIf(Len(dtAccess(0).Item("限度額管理対象外単位数").ToString) = 6, Mid(dtAccess(0).Item("限度額管理対象外単位数").ToString, 5, 1), IIf(Len(dtAccess(0).Item("限度額管理対象外単位数").ToString) = 5, Mid(dtAccess(0).Item("限度額管理対象外単位数").ToString, 4, 1), IIf(Len(dtAccess(0).Item("限度額管理対象外単位数").ToString) = 4, Mid(dtAccess(0).Item("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(dtAccess(0).Item("限度額管理対象外単位数").ToString) = 3, Mid(dtAccess(0).Item("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dtAccess(0).Item("限度額管理対象外単位数").ToString) = 2, Left(dtAccess(0).Item("限度額管理対象外単位数").ToString, 1), ""))))) '十の位
                    .Cells(48 + (64 * (xii - 1)), 50) = Right(dtAccess(0).Item("限度額管理対象外単位数").ToString, 1)
                End If
            Next


            ''給付単位数保険分８ケタ
            For xiii = 1 To 3
                If (Not IsDBNull(dtAccess(0).Item("給付単位数保険分").ToString)) Then
                    ' Uses the same six-cell right alignment on row 49, in the left half of the
                    ' row.
                    .Cells(49 + (64 * (xiii - 1)), 25) = IIf(Len(dtAccess(0).Item("給付単位数保険分").ToString) = 6, Left(dtAccess(0).Item("給付単位数保険分").ToString, 1), "")   ' 十万の位
                    .Cells(49 + (64 * (xiii - 1)), 30) = IIf(Len(dtAccess(0).Item("給付単位数保険分").ToString) = 6, Mid(dtAccess(0).Item("給付単位数保険分").ToString, 2, 1), IIf(Len(dtAccess(0).Item("給付単位数保険分").ToString) = 5, Left(dtAccess(0).Item("給付単位数保険分").ToString, 1), ""))  '一万の位
                    .Cells(49 + (64 * (xiii - 1)), 35) = IIf(Len(dtAccess(0).Item("給付単位数保険分").ToString) = 6, Mid(dtAccess(0).Item("給付単位数保険分").ToString, 3, 1), IIf(Len(dtAccess(0).Item("給付単位数保険分").ToString) = 5, Mid(dtAccess(0).Item("給付単位数保険分").ToString, 2, 1), IIf(Len(dtAccess(0).Item("給付単位数保険分").ToString) = 4, Left(dtAccess(0).Item("給付単位数保険分").ToString, 1), ""))) '千の位
                    .Cells(49 + (64 * (xiii - 1)), 40) = IIf(Len(dtAccess(0).Item("給付単位数保険分").ToString) = 6, Mid(dtAccess(0).Item("給付単位数保険分").ToString, 4, 1), IIf(Len(dtAccess(0).Item("給付単位数保険分").ToString) = 5, Mid(dtAccess(0).Item("給付単位数保険分").ToString, 3, 1), IIf(Len(dtAccess(0).Item("給付単位数保険分").ToString) = 4, Mid(dtAccess(0).Item("給付単位数保険分").ToString, 2, 1), IIf(Len(dtAccess(0).Item("給付単位数保険分").ToString) = 3, Left(dtAccess(0).Item("給付単位数保険分").ToString, 1), ""))))  '百の位
                    .Cells(49 + (64 * (xiii - 1)), 45) = IIf(Len(dtAccess(0).Item("給付単位数保険分").ToString) = 6, Mid(dtAccess(0).Item("給付単位数保険分").ToString, 5, 1), IIf(Len(dtAccess(0).Item("給付単位数保険分").ToString) = 5, Mid(dtAccess(0).Item("給付単位数保険分").ToString, 4, 1), IIf(Len(dtAccess(0).Item("給付単位数保険分").ToString) = 4, Mid(dtAccess(0).Item("給付単位数保険分").ToString, 3, 1), IIf(Len(dtAccess(0).Item("給付単位数保険分").ToString) = 3, Mid(dtAccess(0).Item("給付単位数保険分").ToString, 2, 1), IIf(Len(dtAccess(0).Item("給付単位数保険分").ToString) = 2, Left(dtAccess(0).Item("給付単位数保険分").ToString, 1), ""))))) '十の位
                    .Cells(49 + (64 * (xiii - 1)), 50) = Right(dtAccess(0).Item("給付単位数保険分").ToString, 1)
                End If
            Next

            ''給付単位数公費分８ケタ
            For xiv = 1 To 3
                If (Not IsDBNull(dtAccess(0).Item("給付単位数公費分").ToString)) Then
                    ' The 公費分 units use the same right alignment on row 49, but in columns 55 to
                    ' 80, beside the 保険分 figure.
                    .Cells(49 + (64 * (xiv - 1)), 55) = IIf(Len(dtAccess(0).Item("給付単位数公費分").ToString) = 6, Left(dtAccess(0).Item("給付単位数公費分").ToString, 1), "")   ' 十万の位
                    .Cells(49 + (64 * (xiv - 1)), 60) = IIf(Len(dtAccess(0).Item("給付単位数公費分").ToString) = 6, Mid(dtAccess(0).Item("給付単位数公費分").ToString, 2, 1), IIf(Len(dtAccess(0).Item("給付単位数公費分").ToString) = 5, Left(dtAccess(0).Item("給付単位数公費分").ToString, 1), ""))  '一万の位
                    .Cells(49 + (64 * (xiv - 1)), 65) = IIf(Len(dtAccess(0).Item("給付単位数公費分").ToString) = 6, Mid(dtAccess(0).Item("給付単位数公費分").ToString, 3, 1), IIf(Len(dtAccess(0).Item("給付単位数公費分").ToString) = 5, Mid(dtAccess(0).Item("給付単位数公費分").ToString, 2, 1), IIf(Len(dtAccess(0).Item("給付単位数公費分").ToString) = 4, Left(dtAccess(0).Item("給付単位数公費分").ToString, 1), ""))) '千の位
                    .Cells(49 + (64 * (xiv - 1)), 70) = IIf(Len(dtAccess(0).Item("給付単位数公費分").ToString) = 6, Mid(dtAccess(0).Item("給付単位数公費分").ToString, 4, 1), IIf(Len(dtAccess(0).Item("給付単位数公費分").ToString) = 5, Mid(dtAccess(0).Item("給付単位数公費分").ToString, 3, 1), IIf(Len(dtAccess(0).Item("給付単位数公費分").ToString) = 4, Mid(dtAccess(0).Item("給付単位数公費分").ToString, 2, 1), IIf(Len(dtAccess(0).Item("給付単位数公費分").ToString) = 3, Left(dtAccess(0).Item("給付単位数公費分").ToString, 1), ""))))  '百の位
                    .Cells(49 + (64 * (xiv - 1)), 75) = IIf(Len(dtAccess(0).Item("給付単位数公費分").ToString) = 6, Mid(dtAccess(0).Item("給付単位数公費分").ToString, 5, 1), IIf(Len(dtAccess(0).Item("給付単位数公費分").ToString) = 5, Mid(dtAccess(0).Item("給付単位数公費分").ToString, 4, 1), IIf(Len(dtAccess(0).Item("給付単位数公費分").ToString) = 4, Mid(dtAccess(0).Item("給付単位数公費分").ToString, 3, 1), IIf(Len(dtAccess(0).Item("給付単位数公費分").ToString) = 3, Mid(dtAccess(0).Item("給付単位数公費分").ToString, 2, 1), IIf(Len(dtAccess(0).Item("給付単位数公費分").ToString) = 2, Left(dtAccess(0).Item("給付単位数公費分").ToString, 1), ""))))) '十の位
                    .Cells(49 + (64 * (xiv - 1)), 80) = Right(dtAccess(0).Item("給付単位数公費分").ToString, 1)
                End If
            Next

            For xv = 1 To 3
                ' The unit price is split around its decimal point, as if stored like 10.84:
                ' positions 1–2 are the integer digits, position 3 the point, and positions 4–5
                ' the decimals. Length checks fill missing decimals with 0, so 10.84 gives
                ' 1,0,8,4, 10.8 gives 1,0,8,0 and 10 gives 1,0,0,0.
                .Cells(50 + (64 * (xv - 1)), 25) = Left(dtAccess(0).Item("単位数単価").ToString, 1) '左の百の位
                .Cells(50 + (64 * (xv - 1)), 30) = Mid(dtAccess(0).Item("単位数単価").ToString, 2, 1) '左の十の位
                .Cells(50 + (64 * (xv - 1)), 35) = IIf(Len(dtAccess(0).Item("単位数単価").ToString) = 2, 0, Mid(dtAccess(0).Item("単位数単価").ToString, 4, 1)) '右の十の位
                .Cells(50 + (64 * (xv - 1)), 40) = IIf(Len(dtAccess(0).Item("単位数単価").ToString) = 4, 0, Right(dtAccess(0).Item("単位数単価").ToString, 1)) '右の一の位
            Next


            For xv = 1 To 3
                ' 保険給付率 is a percentage. Its text is converted to a number and split as it
                ' stands: 90 → "",9,0 and 100 → 1,0,0. The
                ' conversion needs numeric text, and an empty value does not convert.
                .Cells(51 + (64 * (xv - 1)), 25) = IIf(dtAccess(0).Item("保険給付率").ToString = 100, 1, "") '保険給付率１００％時に１表示
                .Cells(51 + (64 * (xv - 1)), 30) = IIf(dtAccess(0).Item("保険給付率").ToString < 100, Left(dtAccess(0).Item("保険給付率").ToString, 1), 0) '保険給付率１００％未満時の十の位、
                .Cells(51 + (64 * (xv - 1)), 35) = Right(dtAccess(0).Item("保険給付率").ToString, 1) '保険給付率(1位)
            Next


            ''公費給付率
            For xvi = 1 To 3
                ' Copy n shows the rate of 公費 n only: copy 1 gets 公費1, copy 2 gets 公費2 and copy 3
                ' gets 公費3. Each is written only when the matching 受給者番号 box on 利用者登録 is not empty
                ' and the stored rate is not DBNull; otherwise that copy's three rate cells keep
                ' whatever the workbook already had.
                If xvi = 1 Then
                    If 利用者登録.txt公費1受給者番号.Text <> "" Then
                        If (Not IsDBNull(dtAccess(0).Item("公費1給付率"))) Then
                            ' Like 保険給付率, the 公費 rates are compared with 100 as they stand, so
                            ' they are stored as whole percentages: 100 → 1,0,0 and 90 → "",9,0.
                            .Cells(51 + (64 * (xvi - 1)), 55) = IIf(dtAccess(0).Item("公費1給付率").ToString = 100, 1, "") '公費1給付率100%時に１表示
                            .Cells(51 + (64 * (xvi - 1)), 60) = IIf(dtAccess(0).Item("公費1給付率").ToString < 100, Left(dtAccess(0).Item("公費1給付率").ToString, 1), 0) '公費1給付率100%未満時に１位数表示
                            .Cells(51 + (64 * (xvi - 1)), 65) = Right(dtAccess(0).Item("公費1給付率").ToString, 1) '公費1給付率(1位)
                        End If
                    End If
                End If
                ' Copy 2 reads 公費2給付率, gated on 公費2受給者番号.
                If xvi = 2 Then
                    If 利用者登録.txt公費2受給者番号.Text <> "" Then
                        If (Not IsDBNull(dtAccess(0).Item("公費2給付率"))) Then
                            .Cells(51 + (64 * (xvi - 1)), 55) = IIf(dtAccess(0).Item("公費2給付率").ToString = 100, 1, "") '公費2給付率100%時に１表示
                            .Cells(51 + (64 * (xvi - 1)), 60) = IIf(dtAccess(0).Item("公費2給付率").ToString < 100, Left(dtAccess(0).Item("公費2給付率").ToString, 1), 0) '公費2給付率100%未満時に１位数表示
                            .Cells(51 + (64 * (xvi - 1)), 65) = Right(dtAccess(0).Item("公費2給付率").ToString, 1) '公費2給付率(1位)
                        End If
                    End If
                End If
                ' Copy 3 reads 公費3給付率, gated on 公費3受給者番号.
                If xvi = 3 Then
                    If 利用者登録.txt公費3受給者番号.Text <> "" Then
                        If (Not IsDBNull(dtAccess(0).Item("公費3給付率"))) Then
                            .Cells(51 + (64 * (xvi - 1)), 55) = IIf(dtAccess(0).Item("公費3給付率").ToString = 100, 1, "") '公費3給付率100%時に１表示
                            .Cells(51 + (64 * (xvi - 1)), 60) = IIf(dtAccess(0).Item("公費3給付率").ToString < 100, Left(dtAccess(0).Item("公費3給付率").ToString, 1), 0) '公費3給付率100%未満時に１位数表示
                            .Cells(51 + (64 * (xvi - 1)), 65) = Right(dtAccess(0).Item("公費3給付率").ToString, 1) '公費3給付率(1位)
                        End If
                    End If
                End If

            Next

            '' 保険請求額保険分の記入
            ''   数字の配置
            '' ■■■■■□■■■□   2,428.20
            For xvii = 1 To 3
                If (Not IsDBNull(dtAccess(0).Item("保険請求額保険分").ToString)) Then
                    ' The insurance claim amount is right-aligned into six cells on row 52,
                    ' columns 25 to 50, using the same length tests as the unit counts.
                    .Cells(52 + (64 * (xvii - 1)), 25) = IIf(Len(dtAccess(0).Item("保険請求額保険分").ToString) = 6, Left(dtAccess(0).Item("保険請求額保険分").ToString, 1), "")   ' 十万の位
                    .Cells(52 + (64 * (xvii - 1)), 30) = IIf(Len(dtAccess(0).Item("保険請求額保険分").ToString) = 6, Mid(dtAccess(0).Item("保険請求額保険分").ToString, 2, 1), IIf(Len(dtAccess(0).Item("保険請求額保険分").ToString) = 5, Left(dtAccess(0).Item("保険請求額保険分").ToString, 1), ""))  '一万の位

                    .Cells(52 + (64 * (xvii - 1)), 35) = IIf(Len(dtAccess(0).Item("保険請求額保険分").ToString) = 6, Mid(dtAccess(0).Item("保険請求額保険分").ToString, 3, 1), IIf(Len(dtAccess(0).Item("保険請求額保険分").ToString) = 5, Mid(dtAccess(0).Item("保険請求額保険分").ToString, 2, 1), IIf(Len(dtAccess(0).Item("保険請求額保険分").ToString) = 4, Left(dtAccess(0).Item("保険請求額保険分").ToString, 1), ""))) '千の位
                    .Cells(52 + (64 * (xvii - 1)), 40) = IIf(Len(dtAccess(0).Item("保険請求額保険分").ToString) = 6, Mid(dtAccess(0).Item("保険請求額保険分").ToString, 4, 1), IIf(Len(dtAccess(0).Item("保険請求額保険分").ToString) = 5, Mid(dtAccess(0).Item("保険請求額保険分").ToString, 3, 1), IIf(Len(dtAccess(0).Item("保険請求額保険分").ToString) = 4, Mid(dtAccess(0).Item("保険請求額保険分").ToString, 2, 1), IIf(Len(dtAccess(0).Item("保険請求額保険分").ToString) = 3, Left(dtAccess(0).Item("保険請求額保険分").ToString, 1), ""))))  '百の位
                    .Cells(52 + (64 * (xvii - 1)), 45) = IIf(Len(dtAccess(0).Item("保険請求額保険分").ToString) = 6, Mid(dtAccess(0).Item("保険請求額保険分").ToString, 5, 1), IIf(Len(dtAccess(0).Item("保険請求額保険分").ToString) = 5, Mid(dtAccess(0).Item("保険請求額保険分").ToString, 4, 1), IIf(Len(dtAccess(0).Item("保険請求額保険分").ToString) = 4, Mid(dtAccess(0).Item("保険請求額保険分").ToString, 3, 1), IIf(Len(dtAccess(0).Item("保険請求額保険分").ToString) = 3, Mid(dtAccess(0).Item("保険請求額保険分").ToString, 2, 1), IIf(Len(dtAccess(0).Item("保険請求額保険分").ToString) = 2, Left(dtAccess(0).Item("保険請求額保険分").ToString, 1), ""))))) '十の位
                    .Cells(52 + (64 * (xvii - 1)), 50) = Right(dtAccess(0).Item("保険請求額保険分").ToString, 1)
                End If
            Next

            ''保険請求額公費分の記入
            For xviii = 1 To 3
                ' Only copy 1 shows the stored 保険請求額公費分. Copy 2 computes its own value below, and
                ' copy 3 gets nothing in these cells.
                If xviii = 1 Then
                    If (Not IsDBNull(dtAccess(0).Item("保険請求額公費分").ToString)) Then
                        .Cells(52 + (64 * (xviii - 1)), 55) = IIf(Len(dtAccess(0).Item("保険請求額公費分").ToString) = 6, Left(dtAccess(0).Item("保険請求額公費分").ToString, 1), "")   ' 十万の位
                        .Cells(52 + (64 * (xviii - 1)), 60) = IIf(Len(dtAccess(0).Item("保険請求額公費分").ToString) = 6, Mid(dtAccess(0).Item("保険請求額公費分").ToString, 2, 1), IIf(Len(dtAccess(0).Item("保険請求額公費分").ToString) = 5, Left(dtAccess(0).Item("保険請求額公費分").ToString, 1), ""))  '一万の位
                        .Cells(52 + (64 * (xviii - 1)), 65) = IIf(Len(dtAccess(0).Item("保険請求額公費分").ToString) = 6, Mid(dtAccess(0).Item("保険請求額公費分").ToString, 3, 1), IIf(Len(dtAccess(0).Item("保険請求額公費分").ToString) = 5, Mid(dtAccess(0).Item("保険請求額公費分").ToString, 2, 1), IIf(Len(dtAccess(0).Item("保険請求額公費分").ToString) = 4, Left(dtAccess(0).Item("保険請求額公費分").ToString, 1), ""))) '千の位
                        .Cells(52 + (64 * (xviii - 1)), 70) = IIf(Len(dtAccess(0).Item("保険請求額公費分").ToString) = 6, Mid(dtAccess(0).Item("保険請求額公費分").ToString, 4, 1), IIf(Len(dtAccess(0).Item("保険請求額公費分").ToString) = 5, Mid(dtAccess(0).Item("保険請求額公費分").ToString, 3, 1), IIf(Len(dtAccess(0).Item("保険請求額公費分").ToString) = 4, Mid(dtAccess(0).Item("保険請求額公費分").ToString, 2, 1), IIf(Len(dtAccess(0).Item("保険請求額公費分").ToString) = 3, Left(dtAccess(0).Item("保険請求額公費分").ToString, 1), ""))))  '百の位
                        .Cells(52 + (64 * (xviii - 1)), 75) = IIf(Len(dtAccess(0).Item("保険請求額公費分").ToString) = 6, Mid(dtAccess(0).Item("保険請求額公費分").ToString, 5, 1), IIf(Len(dtAccess(0).Item("保険請求額公費分").ToString) = 5, Mid(dtAccess(0).Item("保険請求額公費分").ToString, 4, 1), IIf(Len(dtAccess(0).Item("保険請求額公費分").ToString) = 4, Mid(dtAccess(0).Item("保険請求額公費分").ToString, 3, 1), IIf(Len(dtAccess(0).Item("保険請求額公費分").ToString) = 3, Mid(dtAccess(0).Item("保険請求額公費分").ToString, 2, 1), IIf(Len(dtAccess(0).Item("保険請求額公費分").ToString) = 2, Left(dtAccess(0).Item("保険請求額公費分").ToString, 1), ""))))) '十の位
                        .Cells(52 + (64 * (xviii - 1)), 80) = Right(dtAccess(0).Item("保険請求額公費分").ToString, 1)
                    End If
                End If

                If xviii = 2 Then
                    ' For copy 2 the 公費分 claim is computed, not read: Int(units × unit price ×
                    ' (公費2給付率 − 保険給付率) / 100) − 利用者負担額公費分, both rates whole percents. Example:
                    ' 1234 units at 10.84 with rates 100 and 90 gives Int(1234 × 10.84 × 10 / 100) =
                    ' Int(1337.656) = 1337; with a burden of 0 the result is 1337. Int drops the
                    ' fraction before the burden is subtracted. Val turns an empty value into 0.
                    Dim 保険請求額公費分 As Integer

                    保険請求額公費分 = (Int(Val(dtAccess(0).Item("給付単位数公費分").ToString) * Val(dtAccess(0).Item("単位数単価").ToString) * ((Val(dtAccess(0).Item("公費2給付率").ToString)) - (Val(dtAccess(0).Item("保険給付率").ToString))) / 100) - Val(dtAccess(0).Item("利用者負担額公費分").ToString))
                    '' 給付単位数公費分 * 単位数単価  * Val(公費2給付率-Val（保険給付率）)) / 100) - 利用者負担額公費分

                    If (Not IsDBNull(保険請求額公費分)) Then
                        ' Len(CStr(...)) gives the digit count of the computed Integer, and Left,
                        ' Mid and Right convert it to text the same way, so the digits fill
                        ' columns 55 to 80 right-aligned. An Integer is never DBNull, so these
                        ' writes always happen. If the burden exceeds the product, the result is
                        ' negative and its minus sign takes a cell: -50 gives "-", 5, 0 in the
                        ' last three cells.
                        .Cells(52 + (64 * (xviii - 1)), 55) = IIf(Len(CStr(保険請求額公費分)) = 6, Left(保険請求額公費分, 1), "")   ' 十万の位
                        .Cells(52 + (64 * (xviii - 1)), 60) = IIf(Len(CStr(保険請求額公費分)) = 6, Mid(保険請求額公費分, 2, 1), IIf(Len(CStr(保険請求額公費分)) = 5, Left(保険請求額公費分, 1), ""))  '一万の位
                        .Cells(52 + (64 * (xviii - 1)), 65) = IIf(Len(CStr(保険請求額公費分)) = 6, Mid(保険請求額公費分, 3, 1), IIf(Len(CStr(保険請求額公費分)) = 5, Mid(保険請求額公費分, 2, 1), IIf(Len(CStr(保険請求額公費分)) = 4, Left(保険請求額公費分, 1), ""))) '千の位
                        .Cells(52 + (64 * (xviii - 1)), 70) = IIf(Len(CStr(保険請求額公費分)) = 6, Mid(保険請求額公費分, 4, 1), IIf(Len(CStr(保険請求額公費分)) = 5, Mid(保険請求額公費分, 3, 1), IIf(Len(CStr(保険請求額公費分)) = 4, Mid(保険請求額公費分, 2, 1), IIf(Len(CStr(保険請求額公費分)) = 3, Left(保険請求額公費分, 1), ""))))  '百の位
                        .Cells(52 + (64 * (xviii - 1)), 75) = IIf(Len(CStr(保険請求額公費分)) = 6, Mid(保険請求額公費分, 5, 1), IIf(Len(CStr(保険請求額公費分)) = 5, Mid(保険請求額公費分, 4, 1), IIf(Len(CStr(保険請求額公費分)) = 4, Mid(保険請求額公費分, 3, 1), IIf(Len(CStr(保険請求額公費分)) = 3, Mid(保険請求額公費分, 2, 1), IIf(Len(CStr(保険請求額公費分)) = 2, Left(保険請求額公費分, 1), ""))))) '十の位
                        .Cells(52 + (64 * (xviii - 1)), 80) = Right(保険請求額公費分, 1)
                    End If
                End If
            Next
            ''利用者支払額保険分の記入
            For xix = 1 To 3
                If (Not IsDBNull(dtAccess(0).Item("利用者負担額保険分").ToString)) Then
                    ' The insurance part of the user's burden is written to row 53, columns 25 to
                    ' 50, with the same right alignment.
                    .Cells(53 + (64 * (xix - 1)), 25) = IIf(Len(dtAccess(0).Item("利用者負担額保険分").ToString) = 6, Left(dtAccess(0).Item("利用者負担額保険分").ToString, 1), "")   ' 十万の位
                    .Cells(53 + (64 * (xix - 1)), 30) = IIf(Len(dtAccess(0).Item("利用者負担額保険分").ToString) = 6, Mid(dtAccess(0).Item("利用者負担額保険分").ToString, 2, 1), IIf(Len(dtAccess(0).Item("利用者負担額保険分").ToString) = 5, Left(dtAccess(0).Item("利用者負担額保険分").ToString, 1), ""))  '一万の位
                    .Cells(53 + (64 * (xix - 1)), 35) = IIf(Len(dtAccess(0).Item("利用者負担額保険分").ToString) = 6, Mid(dtAccess(0).Item("利用者負担額保険分").ToString, 3, 1), IIf(Len(dtAccess(0).Item("利用者負担額保険分").ToString) = 5, Mid(dtAccess(0).Item("利用者負担額保険分").ToString, 2, 1), IIf(Len(dtAccess(0).Item("利用者負担額保険分").ToString) = 4, Left(dtAccess(0).Item("利用者負担額保険分").ToString, 1), ""))) '千の位
                    .Cells(53 + (64 * (xix - 1)), 40) = IIf(Len(dtAccess(0).Item("利用者負担額保険分").ToString) = 6, Mid(dtAccess(0).Item("利用者負担額保険分").ToString, 4, 1), IIf(Len(dtAccess(0).Item("利用者負担額保険分").ToString) = 5, Mid(dtAccess(0).Item("利用者負担額保険分").ToString, 3, 1), IIf(Len(dtAccess(0).Item("利用者負担額保険分").ToString) = 4, Mid(dtAccess(0).Item("利用者負担額保険分").ToString, 2, 1), IIf(Len(dtAccess(0).Item("利用者負担額保険分").ToString) = 3, Left(dtAccess(0).Item("利用者負担額保険分").ToString, 1), ""))))  '百の位
                    .Cells(53 + (64 * (xix - 1)), 45) = IIf(Len(dtAccess(0).Item("利用者負担額保険分").ToString) = 6, Mid(dtAccess(0).Item("利用者負担額保険分").ToString, 5, 1), IIf(Len(dtAccess(0).Item("利用者負担額保険分").ToString) = 5, Mid(dtAccess(0).Item("利用者負担額保険分").ToString, 4, 1), IIf(Len(dtAccess(0).Item("利用者負担額保険分").ToString) = 4, Mid(dtAccess(0).Item("利用者負担額保険分").ToString, 3, 1), IIf(Len(dtAccess(0).Item("利用者負担額保険分").ToString) = 3, Mid(dtAccess(0).Item("利用者負担額保険分").ToString, 2, 1), IIf(Len(dtAccess(0).Item("利用者負担額保険分").ToString) = 2, Left(dtAccess(0).Item("利用者負担額保険分").ToString, 1), ""))))) '十の位
                    .Cells(53 + (64 * (xix - 1)), 50) = Right(dtAccess(0).Item("利用者負担額保険分").ToString, 1)
                End If
            Next

            ''利用者支払額公費分の記入
            For xx = 1 To 3
                If (Not IsDBNull(dtAccess(0).Item("利用者負担額公費分").ToString)) Then
                    ' The 公費 part of the user's burden goes to row 53, columns 55 to 80. The same
                    ' column is the burden subtracted in the copy-2 claim above.
                    .Cells(53 + (64 * (xx - 1)), 55) = IIf(Len(dtAccess(0).Item("利用者負担額公費分").ToString) = 6, Left(dtAccess(0).Item("利用者負担額公費分").ToString, 1), "")   ' 十万の位
                    .Cells(53 + (64 * (xx - 1)), 60) = IIf(Len(dtAccess(0).Item("利用者負担額公費分").ToString) = 6, Mid(dtAccess(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(dtAccess(0).Item("利用者負担額公費分").ToString) = 5, Left(dtAccess(0).Item("利用者負担額公費分").ToString, 1), ""))  '一万の位
                    .Cells(53 + (64 * (xx - 1)), 65) = IIf(Len(dtAccess(0).Item("利用者負担額公費分").ToString) = 6, Mid(dtAccess(0).Item("利用者負担額公費分").ToString, 3, 1), IIf(Len(dtAccess(0).Item("利用者負担額公費分").ToString) = 5, Mid(dtAccess(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(dtAccess(0).Item("利用者負担額公費分").ToString) = 4, Left(dtAccess(0).Item("利用者負担額公費分").ToString, 1), ""))) '千の位
                    .Cells(53 + (64 * (xx - 1)), 70) = IIf(Len(dtAccess(0).Item("利用者負担額公費分").ToString) = 6, Mid(dtAccess(0).Item("利用者負担額公費分").ToString, 4, 1), IIf(Len(dtAccess(0).Item("利用者負担額公費分").ToString) = 5, Mid(dtAccess(0).Item("利用者負担額公費分").ToString, 3, 1), IIf(Len(dtAccess(0).Item("利用者負担額公費分").ToString) = 4, Mid(dtAccess(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(dtAccess(0).Item("利用者負担額公費分").ToString) = 3, Left(dtAccess(0).Item("利用者負担額公費分").ToString, 1), ""))))  '百の位
                    .Cells(53 + (64 * (xx - 1)), 75) = IIf(Len(dtAccess(0).Item("利用者負担額公費分").ToString) = 6, Mid(dtAccess(0).Item("利用者負担額公費分").ToString, 5, 1), IIf(Len(dtAccess(0).Item("利用者負担額公費分").ToString) = 5, Mid(dtAccess(0).Item("利用者負担額公費分").ToString, 4, 1), IIf(Len(dtAccess(0).Item("利用者負担額公費分").ToString) = 4, Mid(dtAccess(0).Item("利用者負担額公費分").ToString, 3, 1), IIf(Len(dtAccess(0).Item("利用者負担額公費分").ToString) = 3, Mid(dtAccess(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(dtAccess(0).Item("利用者負担額公費分").ToString) = 2, Left(dtAccess(0).Item("利用者負担額公費分").ToString, 1), "")))))   '十の位
                    .Cells(53 + (64 * (xx - 1)), 80) = Right(dtAccess(0).Item("利用者負担額公費分").ToString, 1)
                End If
            Next

            '' サービス単位数合計
            For xxi = 1 To 3
                ' The service-unit total goes into six cells on row 31, columns 71 to 86 in steps
                ' of 3, right-aligned by length. There is no DBNull check here, and an empty value
                ' leaves all six cells empty.
                .Cells(31 + (64 * (xxi - 1)), 71) = IIf(Len(dtAccess(0).Item("サービス単位数合計").ToString) = 6, Left(dtAccess(0).Item("サービス単位数合計").ToString, 1), "")
                .Cells(31 + (64 * (xxi - 1)), 74) = IIf(Len(dtAccess(0).Item("サービス単位数合計").ToString) = 6, Mid(dtAccess(0).Item("サービス単位数合計").ToString, 2, 1), IIf(Len(dtAccess(0).Item("サービス単位数合計").ToString) = 5, Left(dtAccess(0).Item("サービス単位数合計").ToString, 1), ""))
                .Cells(31 + (64 * (xxi - 1)), 77) = IIf(Len(dtAccess(0).Item("サービス単位数合計").ToString) = 6, Mid(dtAccess(0).Item("サービス単位数合計").ToString, 3, 1), IIf(Len(dtAccess(0).Item("サービス単位数合計").ToString) = 5, Mid(dtAccess(0).Item("サービス単位数合計").ToString, 2, 1), IIf(Len(dtAccess(0).Item("サービス単位数合計").ToString) = 4, Left(dtAccess(0).Item("サービス単位数合計").ToString, 1), "")))
                .Cells(31 + (64 * (xxi - 1)), 80) = IIf(Len(dtAccess(0).Item("サービス単位数合計").ToString) = 6, Mid(dtAccess(0).Item("サービス単位数合計").ToString, 4, 1), IIf(Len(dtAccess(0).Item("サービス単位数合計").ToString) = 5, Mid(dtAccess(0).Item("サービス単位数合計").ToString, 3, 1), IIf(Len(dtAccess(0).Item("サービス単位数合計").ToString) = 4, Mid(dtAccess(0).Item("サービス単位数合計").ToString, 2, 1), IIf(Len(dtAccess(0).Item("サービス単位数合計").ToString) = 3, Left(dtAccess(0).Item("サービス単位数合計").ToString, 1), ""))))
                .Cells(31 + (64 * (xxi - 1)), 83) = IIf(Len(dtAccess(0).Item("サービス単位数合計").ToString) = 6, Mid(dtAccess(0).Item("サービス単位数合計").ToString, 5, 1), IIf(Len(dtAccess(0).Item("サービス単位数合計").ToString) = 5, Mid(dtAccess(0).Item("サービス単位数合計").ToString, 4, 1), IIf(Len(dtAccess(0).Item("サービス単位数合計").ToString) = 4, Mid(dtAccess(0).Item("サービス単位数合計").ToString, 3, 1), IIf(Len(dtAccess(0).Item("サービス単位数合計").ToString) = 3, Mid(dtAccess(0).Item("サービス単位数合計").ToString, 2, 1), IIf(Len(dtAccess(0).Item("サービス単位数合計").ToString) = 2, Left(dtAccess(0).Item("サービス単位数合計").ToString, 1), "")))))
                .Cells(31 + (64 * (xxi - 1)), 86) = Right(dtAccess(0).Item("サービス単位数合計").ToString, 1)
            Next

            '' 公費対象単位数合計
            For xxii = 1 To 3
                ' This total has only five cells, columns 95 to 107 in steps of 3, so values up to
                ' five digits show fully. A six-digit value shows only its last digit.
                .Cells(31 + (64 * (xxii - 1)), 95) = IIf(Len(dtAccess(0).Item("公費対象単位数合計").ToString) = 5, Left(dtAccess(0).Item("公費対象単位数合計").ToString, 1), "")
                .Cells(31 + (64 * (xxii - 1)), 98) = IIf(Len(dtAccess(0).Item("公費対象単位数合計").ToString) = 5, Mid(dtAccess(0).Item("公費対象単位数合計").ToString, 2, 1), IIf(Len(dtAccess(0).Item("公費対象単位数合計").ToString) = 4, Left(dtAccess(0).Item("公費対象単位数合計").ToString, 1), ""))
                .Cells(31 + (64 * (xxii - 1)), 101) = IIf(Len(dtAccess(0).Item("公費対象単位数合計").ToString) = 5, Mid(dtAccess(0).Item("公費対象単位数合計").ToString, 3, 1), IIf(Len(dtAccess(0).Item("公費対象単位数合計").ToString) = 4, Mid(dtAccess(0).Item("公費対象単位数合計").ToString, 2, 1), IIf(Len(dtAccess(0).Item("公費対象単位数合計").ToString) = 3, Left(dtAccess(0).Item("公費対象単位数合計").ToString, 1), "")))
                .Cells(31 + (64 * (xxii - 1)), 104) = IIf(Len(dtAccess(0).Item("公費対象単位数合計").ToString) = 5, Mid(dtAccess(0).Item("公費対象単位数合計").ToString, 4, 1), IIf(Len(dtAccess(0).Item("公費対象単位数合計").ToString) = 4, Mid(dtAccess(0).Item("公費対象単位数合計").ToString, 3, 1), IIf(Len(dtAccess(0).Item("公費対象単位数合計").ToString) = 3, Mid(dtAccess(0).Item("公費対象単位数合計").ToString, 2, 1), IIf(Len(dtAccess(0).Item("公費対象単位数合計").ToString) = 2, Left(dtAccess(0).Item("公費対象単位数合計").ToString, 1), ""))))
                .Cells(31 + (64 * (xxii - 1)), 107) = Right(dtAccess(0).Item("公費対象単位数合計").ToString, 1)

                '' 公費対象単位数合計０の時
                If dtAccess(0).Item("公費対象単位数合計").ToString = 0 Then
                    .Cells(31 + (64 * (xxii - 1)), 95) = ""
                    .Cells(31 + (64 * (xxii - 1)), 98) = ""
                    .Cells(31 + (64 * (xxii - 1)), 101) = ""
                    .Cells(31 + (64 * (xxii - 1)), 104) = ""
                    .Cells(31 + (64 * (xxii - 1)), 107) = ""
                End If
            Next

        End With

        ' Alerts are turned off so that SaveAs can overwrite the file the workbook was opened from
        ' without asking.
        oXlApp.DisplayAlerts = False
        ' Version is compared with 12 as a number. The workbook is saved as .xlsx and closed only
        ' when this test passes; otherwise nothing is saved, and Finally quits Excel without a
        ' prompt.
        If oXlApp.Version >= 12 Then
            ' The saved name is the one the workbook was opened from in Documents.
            FileName = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第四複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' In this new, hidden instance the workbook opened above is the active one, so
            ' ActiveWorkbook refers to that file.
            oXlApp.ActiveWorkbook.SaveAs(FileName)
            提供サービス_実績フォロー.Cursor = System.Windows.Forms.Cursors.Default ' 元に戻す
            ' Close is passed True for SaveChanges, after the file has just been written under the
            ' same name.
            oXlApp.ActiveWorkbook.Close(True)
        End If
        ' Alerts are restored here on the normal path. Finally turns them off again before
        ' quitting.
        oXlApp.DisplayAlerts = True


        Finally
            ' Runs after success or after any exception above, such as a missing workbook, an
            ' empty result, an unknown column or a non-numeric rate. Exceptions are not caught, so
            ' they still reach the caller after cleanup. The Nothing check covers a failure before
            ' the connection was created.
            If cnAccess IsNot Nothing Then cnAccess.Close()
            ' oXlShape refers only to the last oval drawn, because each loop pass replaced the one
            ' before. Objects are released from the shape up to the workbook collection; Excel is
            ' then quit and its Application object released last.
            MRComObject(oXlShape)
            MRComObject(oXlShapes)
            MRComObject(oXlSheet)
            MRComObject(oXlSheets)
            MRComObject(oXlBook)
            MRComObject(oXlBooks)
            ' Alerts are off again so that Quit does not stop on a save prompt when the workbook
            ' is still open with unsaved changes.
            oXlApp.DisplayAlerts = False
            oXlApp.Quit()
            MRComObject(oXlApp)
        End Try
    End Sub
End Module
