' Adds the second half of the two-copy statement to the workbook that 様式第四1 saves in Documents.
' 様式第四2 reopens that .xlsx by client name and month, reads one 様式第四 row from the Jet database for
' the same month and 整理番号, and writes validity dates, office details, unit counts, rates and
' amounts into both copies. 様式第四1 must therefore have run and saved first, and 提供サービス_実績フォロー must
' still show the same 氏名 and month text, or Open fails. Most values go one character per printed
' box, either by fixed positions or right-aligned through nested IIf chains, and one choice is
' drawn as an oval. The book is then saved under the name it was opened from, Excel quits, and
' each COM reference is passed to MRComObject in the Finally block.
Imports Microsoft.Office.Interop
Imports System.Data.OleDb

Partial Module 帳票様式第四の二複数公費2作成


    ''' <summary>
    ''' Fills one client's claim statement for one month. Each value is written twice, once per page
    ''' copy. The second copy sits 64 rows lower, and its oval sits 801.75 pt lower.
    ''' </summary>
    Public Sub 様式第四2()

        '各初期設定
        Dim myConnection As OleDbConnection = Nothing
        ' Built from a command text that already holds 整理番号, so its SelectCommand carries just the
        ' one 実施年月 parameter added below.
        Dim newDataAdapter1 As OleDbDataAdapter
        ' Receives every row that matches the query. All later reads use index 0 only.
        Dim newDataTable1 As DataTable

        ' xlApp is assigned before the Try and is never Nothing in Finally, so Quit there can be
        ' called without a check.
        Dim xlApp As Excel.Application
        ' The other COM variables start as Nothing because an exception can leave any of them
        ' unassigned when Finally passes them to MRComObject.
        Dim xlBooks As Excel.Workbooks = Nothing
        Dim xlBook As Excel.Workbook = Nothing
        Dim xlSheets As Excel.Sheets = Nothing
        Dim xlSheet As Excel.Worksheet = Nothing
        ' strBookPath1 is the file opened and strBookPath2 the SaveAs target. Both are built from
        ' the same expression, so they name the same file in Documents.
        Dim strBookPath1 As String
        Dim strBookPath2 As String
        ' xlShape1 is reassigned for each oval, so after the loop it refers only to the last one
        ' drawn, and that is the one Finally passes to MRComObject.
        Dim xlShape1 As Excel.Shape = Nothing
        Dim xlShapes1 As Excel.Shapes = Nothing

        '帳票であるエクセルファイルを開く
        xlApp = New Excel.Application
        ' Everything after New Excel.Application runs inside Try, so Excel is quit even when Open,
        ' the query, a row lookup or a conversion throws.
        Try
        ' Workbooks is held in its own variable and passed to MRComObject in Finally, like every
        ' intermediate COM object taken here.
        xlBooks = xlApp.Workbooks
        ' The file to fill must already exist at this exact name, built from the client name and
        ' the month text. Open throws if it is missing.
        strBookPath1 = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第四の二複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The workbook is opened read-write. The filled result is written to Documents by SaveAs
        ' below, not back to this path.
        xlBook = xlBooks.Open(strBookPath1, , False)
        ' Worksheets is kept for the same reason. Item(1) below takes the first sheet by position,
        ' whatever its name.
        xlSheets = xlBook.Worksheets

        'Sheet1というシート名のプロパティを取得
        xlSheet = xlSheets.Item(1)

        ' Setting Visible to False twice has the same effect as setting it once, and Excel stays
        ' hidden while cells and shapes are written.
        xlApp.Visible = False
        xlApp.Visible = False

        'IIf(条件, True の場合の値, False の場合の値)

        '開くデータ(外部ファイル)を指定する
        myConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        ' The Jet 4.0 OLE DB provider exists only as a 32-bit component, so the process must run
        ' as 32-bit.
        myConnection.Open()

        '選択クエリの実行
        Dim strTokuyuModel As String = "SELECT * FROM 様式第四 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
        ' Val reduces the 整理番号 text box to a number before it is joined into the SQL text, so the
        ' literal is digits only. A non-numeric entry becomes 0 and matches 整理番号 0. Only one ?
        ' marker remains, for 実施年月.
        newDataAdapter1 = New OleDbDataAdapter(strTokuyuModel, myConnection)
        ' OLE DB ignores the parameter name and binds by position, so this single value fills the
        ' only ? marker. The month is passed as the combo box text.
        newDataAdapter1.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' A new table on each call, so rows from an earlier run never mix in.
        newDataTable1 = New DataTable
        ' Every field below reads row 0 only. If the query returns no row, the first access
        ' throws. Any further rows are ignored.
        newDataAdapter1.Fill(newDataTable1)

        '個人の基本情報の記録(3/7)ー３
        With xlSheet

            '３－２－２．（11）認定有効期間
            For i As Integer = 1 To 2
                ' Date boxes take characters 2–3, 5–6 and 8 plus the last character. Characters 1,
                ' 4 and 7 are dropped. This lines up only for a nine-character value. A DBNull
                ' column gives an empty string from ToString, so every box is left empty.
                .Cells(15 + (64 * (i - 1)), 28) = IIf(IsDBNull(newDataTable1(0)("認定有効期間開始").ToString), "", Mid(newDataTable1(0)("認定有効期間開始").ToString, 2, 1))
                .Cells(15 + (64 * (i - 1)), 32) = IIf(IsDBNull(newDataTable1(0)("認定有効期間開始").ToString), "", Mid(newDataTable1(0)("認定有効期間開始").ToString, 3, 1))
                .Cells(15 + (64 * (i - 1)), 40) = IIf(IsDBNull(newDataTable1(0)("認定有効期間開始").ToString), "", Mid(newDataTable1(0)("認定有効期間開始").ToString, 5, 1))
                .Cells(15 + (64 * (i - 1)), 44) = IIf(IsDBNull(newDataTable1(0)("認定有効期間開始").ToString), "", Mid(newDataTable1(0)("認定有効期間開始").ToString, 6, 1))
                ' For a nine-character value abcdefghi the six boxes get b, c, e, f, h and i.
                .Cells(15 + (64 * (i - 1)), 52) = IIf(IsDBNull(newDataTable1(0)("認定有効期間開始").ToString), "", Mid(newDataTable1(0)("認定有効期間開始").ToString, 8, 1))
                ' Right with length 1, not Mid at position 9, puts the last character in the final
                ' day box even when the value is shorter or longer than nine.
                .Cells(15 + (64 * (i - 1)), 56) = IIf(IsDBNull(newDataTable1(0)("認定有効期間開始").ToString), "", Strings.Right(newDataTable1(0)("認定有効期間開始").ToString, 1))
            Next
            ' The end date uses the same six columns and the same character positions, one row
            ' lower.
            For i As Integer = 1 To 2
                .Cells(16 + (64 * (i - 1)), 28) = IIf(IsDBNull(newDataTable1(0)("認定有効期間終了").ToString), "", Mid(newDataTable1(0)("認定有効期間終了").ToString, 2, 1))
                .Cells(16 + (64 * (i - 1)), 32) = IIf(IsDBNull(newDataTable1(0)("認定有効期間終了").ToString), "", Mid(newDataTable1(0)("認定有効期間終了").ToString, 3, 1))
                .Cells(16 + (64 * (i - 1)), 40) = IIf(IsDBNull(newDataTable1(0)("認定有効期間終了").ToString), "", Mid(newDataTable1(0)("認定有効期間終了").ToString, 5, 1))
                .Cells(16 + (64 * (i - 1)), 44) = IIf(IsDBNull(newDataTable1(0)("認定有効期間終了").ToString), "", Mid(newDataTable1(0)("認定有効期間終了").ToString, 6, 1))
                .Cells(16 + (64 * (i - 1)), 52) = IIf(IsDBNull(newDataTable1(0)("認定有効期間終了").ToString), "", Mid(newDataTable1(0)("認定有効期間終了").ToString, 8, 1))
                .Cells(16 + (64 * (i - 1)), 56) = IIf(IsDBNull(newDataTable1(0)("認定有効期間終了").ToString), "", Strings.Right(newDataTable1(0)("認定有効期間終了").ToString, 1))
            Next

            '３－２－２．（12）事業所及び保険施設の所在地等
            '居宅介護支援事業者
            For i As Integer = 1 To 2
                ' The office number is written one character per box for ten boxes. The last box
                ' always takes the final character, whatever the length.
                .Cells(7 + (64 * (i - 1)), 95) = IIf(IsDBNull(newDataTable1(0)("請求事業者事業所番号").ToString), "", Strings.Left(newDataTable1(0)("請求事業者事業所番号").ToString, 1))
                ' Columns 95 to 140 step by five, the same spacing as the 公費負担者番号 boxes in 様式第四1.
                .Cells(7 + (64 * (i - 1)), 100) = IIf(IsDBNull(newDataTable1(0)("請求事業者事業所番号").ToString), "", Mid(newDataTable1(0)("請求事業者事業所番号").ToString, 2, 1))
                .Cells(7 + (64 * (i - 1)), 105) = IIf(IsDBNull(newDataTable1(0)("請求事業者事業所番号").ToString), "", Mid(newDataTable1(0)("請求事業者事業所番号").ToString, 3, 1))
                .Cells(7 + (64 * (i - 1)), 110) = IIf(IsDBNull(newDataTable1(0)("請求事業者事業所番号").ToString), "", Mid(newDataTable1(0)("請求事業者事業所番号").ToString, 4, 1))
                .Cells(7 + (64 * (i - 1)), 115) = IIf(IsDBNull(newDataTable1(0)("請求事業者事業所番号").ToString), "", Mid(newDataTable1(0)("請求事業者事業所番号").ToString, 5, 1))
                .Cells(7 + (64 * (i - 1)), 120) = IIf(IsDBNull(newDataTable1(0)("請求事業者事業所番号").ToString), "", Mid(newDataTable1(0)("請求事業者事業所番号").ToString, 6, 1))
                .Cells(7 + (64 * (i - 1)), 125) = IIf(IsDBNull(newDataTable1(0)("請求事業者事業所番号").ToString), "", Mid(newDataTable1(0)("請求事業者事業所番号").ToString, 7, 1))
                .Cells(7 + (64 * (i - 1)), 130) = IIf(IsDBNull(newDataTable1(0)("請求事業者事業所番号").ToString), "", Mid(newDataTable1(0)("請求事業者事業所番号").ToString, 8, 1))
                .Cells(7 + (64 * (i - 1)), 135) = IIf(IsDBNull(newDataTable1(0)("請求事業者事業所番号").ToString), "", Mid(newDataTable1(0)("請求事業者事業所番号").ToString, 9, 1))
                ' For a value longer than ten characters, the character at position 10 is skipped
                ' and the final character is shown here instead.
                .Cells(7 + (64 * (i - 1)), 140) = IIf(IsDBNull(newDataTable1(0)("請求事業者事業所番号").ToString), "", Strings.Right(newDataTable1(0)("請求事業者事業所番号").ToString, 1))
            Next
            ' Name, postal code, address and contact each take their own loop. They could be
            ' merged only if the two-copy row offsets stay the same.
            For i As Integer = 1 To 2
                ' The name, address and contact are written whole into a single cell each, not
                ' split into boxes.
                .Cells(9 + (64 * (i - 1)), 95) = IIf(IsDBNull(newDataTable1(0)("請求事業者事業所名称").ToString), "", (newDataTable1(0)("請求事業者事業所名称").ToString))

            Next
            For i As Integer = 1 To 2
                ' The gap between columns 107 and 115 splits the postal code into 3 + 4 boxes; the
                ' stored hyphen (character 4) takes no box.
                .Cells(11 + (64 * (i - 1)), 99) = IIf(IsDBNull(newDataTable1(0)("請求事業者郵便番号").ToString), "", Strings.Left(newDataTable1(0)("請求事業者郵便番号").ToString, 1))
                ' With the value "123-4567", the first three boxes get 1, 2 and 3.
                .Cells(11 + (64 * (i - 1)), 103) = IIf(IsDBNull(newDataTable1(0)("請求事業者郵便番号").ToString), "", Mid(newDataTable1(0)("請求事業者郵便番号").ToString, 2, 1))
                .Cells(11 + (64 * (i - 1)), 107) = IIf(IsDBNull(newDataTable1(0)("請求事業者郵便番号").ToString), "", Mid(newDataTable1(0)("請求事業者郵便番号").ToString, 3, 1))
                ' Mid at position 5 skips the hyphen, so for "123-4567" the right-hand group gets
                ' 4, 5, 6 and 7.
                .Cells(11 + (64 * (i - 1)), 115) = IIf(IsDBNull(newDataTable1(0)("請求事業者郵便番号").ToString), "", Mid(newDataTable1(0)("請求事業者郵便番号").ToString, 5, 1))
                .Cells(11 + (64 * (i - 1)), 119) = IIf(IsDBNull(newDataTable1(0)("請求事業者郵便番号").ToString), "", Mid(newDataTable1(0)("請求事業者郵便番号").ToString, 6, 1))
                .Cells(11 + (64 * (i - 1)), 123) = IIf(IsDBNull(newDataTable1(0)("請求事業者郵便番号").ToString), "", Mid(newDataTable1(0)("請求事業者郵便番号").ToString, 7, 1))
                ' For a seven-digit value stored without the hyphen, such as "1234567", the boxes
                ' read 1, 2, 3, 5, 6, 7, 7, because position 4 is skipped and Right repeats the
                ' last digit.
                .Cells(11 + (64 * (i - 1)), 127) = IIf(IsDBNull(newDataTable1(0)("請求事業者郵便番号").ToString), "", Strings.Right(newDataTable1(0)("請求事業者郵便番号").ToString, 1))
            Next
            For i As Integer = 1 To 2
                ' The address goes whole into one cell on row 12, like the name on row 9.
                .Cells(12 + (64 * (i - 1)), 95) = IIf(IsDBNull(newDataTable1(0)("請求事業者所在地").ToString), "", (newDataTable1(0)("請求事業者所在地").ToString))
            Next
            For i As Integer = 1 To 2
                ' The contact is placed on row 15 at column 108, to the right of the
                ' validity-start boxes that share that row in columns 28 to 56.
                .Cells(15 + (64 * (i - 1)), 108) = IIf(IsDBNull(newDataTable1(0)("請求事業者連絡先").ToString), "", (newDataTable1(0)("請求事業者連絡先").ToString))
            Next

            ' The shapes collection is fetched once and reused for both ovals.
            xlShapes1 = xlSheet.Shapes

            '(13)区分支給限度基準額
            For i As Integer = 1 To 2
                ' Only these two exact strings circle the left option at x 59.25 pt. Any other
                ' value, including empty, circles the option at x 151.5 pt. The y offset of 801.75
                ' pt per copy corresponds to the 64-row gap between the two copies.
                If newDataTable1(0)("居宅サービス計画").ToString = "居宅介護支援事業者作成" Or newDataTable1(0)("居宅サービス計画").ToString = "介護予防支援事業者作成" Then
                    'サンプル作成
                    xlShape1 = xlShapes1.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 59.25, 211.5 + (801.75 * (i - 1)), 12, 12)
                    '図形の背景を透明にする
                    xlShape1.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    '図形の枠線が黒色（たぶん）
                    xlShape1.Line.ForeColor.SchemeColor = 0
                    '図形の枠線の太さ(pt)
                    xlShape1.Line.Weight = 0.75
                Else
                    ' Both branches set the same fill, colour and weight and differ only in x, so
                    ' a style change must be made in both.
                    xlShape1 = xlShapes1.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 151.5, 211.5 + (801.75 * (i - 1)), 12, 12)
                    '図形の背景を透明にする
                    xlShape1.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    '図形の枠線が黒色（たぶん）
                    xlShape1.Line.ForeColor.SchemeColor = 0
                    '図形の枠線の太さ(pt)
                    xlShape1.Line.Weight = 0.75
                End If
            Next

            '介護予防サービスまたは地域密着型介護予防サービスの種類別
            For i As Integer = 1 To 2
                ' The same ten-character office number fills a second set of boxes, four columns
                ' apart, in row 19.
                .Cells(19 + (64 * (i - 1)), 21) = IIf(IsDBNull(newDataTable1(0)("請求事業者事業所番号").ToString), "", Strings.Left(newDataTable1(0)("請求事業者事業所番号").ToString, 1))
                ' Here the spacing is four columns, 21 to 57, so the same number takes less width
                ' than its row 7 copy at columns 95 to 140.
                .Cells(19 + (64 * (i - 1)), 25) = IIf(IsDBNull(newDataTable1(0)("請求事業者事業所番号").ToString), "", Mid(newDataTable1(0)("請求事業者事業所番号").ToString, 2, 1))
                .Cells(19 + (64 * (i - 1)), 29) = IIf(IsDBNull(newDataTable1(0)("請求事業者事業所番号").ToString), "", Mid(newDataTable1(0)("請求事業者事業所番号").ToString, 3, 1))
                .Cells(19 + (64 * (i - 1)), 33) = IIf(IsDBNull(newDataTable1(0)("請求事業者事業所番号").ToString), "", Mid(newDataTable1(0)("請求事業者事業所番号").ToString, 4, 1))
                .Cells(19 + (64 * (i - 1)), 37) = IIf(IsDBNull(newDataTable1(0)("請求事業者事業所番号").ToString), "", Mid(newDataTable1(0)("請求事業者事業所番号").ToString, 5, 1))
                .Cells(19 + (64 * (i - 1)), 41) = IIf(IsDBNull(newDataTable1(0)("請求事業者事業所番号").ToString), "", Mid(newDataTable1(0)("請求事業者事業所番号").ToString, 6, 1))
                .Cells(19 + (64 * (i - 1)), 45) = IIf(IsDBNull(newDataTable1(0)("請求事業者事業所番号").ToString), "", Mid(newDataTable1(0)("請求事業者事業所番号").ToString, 7, 1))
                .Cells(19 + (64 * (i - 1)), 49) = IIf(IsDBNull(newDataTable1(0)("請求事業者事業所番号").ToString), "", Mid(newDataTable1(0)("請求事業者事業所番号").ToString, 8, 1))
                .Cells(19 + (64 * (i - 1)), 53) = IIf(IsDBNull(newDataTable1(0)("請求事業者事業所番号").ToString), "", Mid(newDataTable1(0)("請求事業者事業所番号").ToString, 9, 1))
                .Cells(19 + (64 * (i - 1)), 57) = IIf(IsDBNull(newDataTable1(0)("請求事業者事業所番号").ToString), "", Strings.Right(newDataTable1(0)("請求事業者事業所番号").ToString, 1))
            Next

            '事業所及び保険施設の名称
            For i As Integer = 1 To 2
                ' Row 20 is shared with 短期入所実日数, which is written far to the right at columns 137
                ' and 141.
                .Cells(20 + (64 * (i - 1)), 21) = IIf(IsDBNull(newDataTable1(0)("居宅サービス計画事業所名称").ToString), "", (newDataTable1(0)("居宅サービス計画事業所名称").ToString))
            Next


            '入所年月日
            For i As Integer = 1 To 2
                ' A DBNull date yields an empty string, so Mid and Right leave every box blank.
                If Not IsDBNull(newDataTable1(0)("入所年月日").ToString) Then
                    ' The column pairs 109/113, 121/125 and 133/137 repeat the validity-date
                    ' layout, four columns apart within a pair and twelve between pairs.
                    .Cells(18 + (64 * (i - 1)), 109) = Mid(newDataTable1(0)("入所年月日").ToString, 2, 1)
                    .Cells(18 + (64 * (i - 1)), 113) = Mid(newDataTable1(0)("入所年月日").ToString, 3, 1)
                    .Cells(18 + (64 * (i - 1)), 121) = Mid(newDataTable1(0)("入所年月日").ToString, 5, 1)
                    .Cells(18 + (64 * (i - 1)), 125) = Mid(newDataTable1(0)("入所年月日").ToString, 6, 1)
                    .Cells(18 + (64 * (i - 1)), 133) = Mid(newDataTable1(0)("入所年月日").ToString, 8, 1)
                    .Cells(18 + (64 * (i - 1)), 137) = Strings.Right(newDataTable1(0)("入所年月日").ToString, 1)
                End If
            Next

            '退所年月日
            For i As Integer = 1 To 2
                ' Row 19 also holds the second office-number boxes in columns 21 to 57. 退所年月日 uses
                ' columns 109 to 137 of the same row, so the two sets never overlap.
                If Not IsDBNull(newDataTable1(0)("退所年月日").ToString) Then
                    .Cells(19 + (64 * (i - 1)), 109) = Mid(newDataTable1(0)("退所年月日").ToString, 2, 1)
                    .Cells(19 + (64 * (i - 1)), 113) = Mid(newDataTable1(0)("退所年月日").ToString, 3, 1)
                    .Cells(19 + (64 * (i - 1)), 121) = Mid(newDataTable1(0)("退所年月日").ToString, 5, 1)
                    .Cells(19 + (64 * (i - 1)), 125) = Mid(newDataTable1(0)("退所年月日").ToString, 6, 1)
                    .Cells(19 + (64 * (i - 1)), 133) = Mid(newDataTable1(0)("退所年月日").ToString, 8, 1)
                    .Cells(19 + (64 * (i - 1)), 137) = Strings.Right(newDataTable1(0)("退所年月日").ToString, 1)
                End If
            Next

            '短期入所実日数
            For i As Integer = 1 To 2
                If Not IsDBNull(newDataTable1(0)("短期入所実日数").ToString) Then
                    ' The two day boxes hold the tens and units digits. For example, "7" prints
                    ' blank, 7 and "15" prints 1, 5.
                    .Cells(20 + (64 * (i - 1)), 137) = IIf(Len(newDataTable1(0)("短期入所実日数").ToString) = 2, Strings.Left(newDataTable1(0)("短期入所実日数").ToString, 1), "")
                    ' A one-character count gets its only digit here. A count of three or more
                    ' characters shows only its last digit, because the left box is filled only
                    ' for length 2.
                    .Cells(20 + (64 * (i - 1)), 141) = Strings.Right(newDataTable1(0)("短期入所実日数").ToString, 1)
                End If
            Next

            '計画単位数
            For i As Integer = 1 To 2
                If Not IsDBNull(newDataTable1(0)("計画単位数").ToString) Then
                    ' The nested IIf chain right-aligns a number of up to six characters into six
                    ' boxes five columns apart, leaving the leading boxes blank. For example,
                    ' "1234" prints blank, blank, 1, 2, 3, 4. A value of seven or more characters
                    ' matches no branch, so only its last digit appears. The same pattern repeats
                    ' in every amount row below.
                    .Cells(46 + (64 * (i - 1)), 25) = IIf(Len(newDataTable1(0)("計画単位数").ToString) = 6, Strings.Left(newDataTable1(0)("計画単位数").ToString, 1), "")
                    ' IIf evaluates every branch, but Mid past the end of a short string returns
                    ' an empty string, so no branch throws for short values. For Len 5 this second
                    ' box takes character 1.
                    .Cells(46 + (64 * (i - 1)), 30) = IIf(Len(newDataTable1(0)("計画単位数").ToString) = 6, Mid(newDataTable1(0)("計画単位数").ToString, 2, 1), IIf(Len(newDataTable1(0)("計画単位数").ToString) = 5, Strings.Left(newDataTable1(0)("計画単位数").ToString, 1), ""))
                    ' The box n places from the left of six takes character n − (6 − Len) when
                    ' that is at least 1. For Len 4 this third box takes character 1, and for Len
                    ' 6 character 3.
                    .Cells(46 + (64 * (i - 1)), 35) = IIf(Len(newDataTable1(0)("計画単位数").ToString) = 6, Mid(newDataTable1(0)("計画単位数").ToString, 3, 1), IIf(Len(newDataTable1(0)("計画単位数").ToString) = 5, Mid(newDataTable1(0)("計画単位数").ToString, 2, 1), IIf(Len(newDataTable1(0)("計画単位数").ToString) = 4, Strings.Left(newDataTable1(0)("計画単位数").ToString, 1), "")))
                    ' For "1234" (Len 4) this fourth box takes character 2, giving 2.
                    .Cells(46 + (64 * (i - 1)), 40) = IIf(Len(newDataTable1(0)("計画単位数").ToString) = 6, Mid(newDataTable1(0)("計画単位数").ToString, 4, 1), IIf(Len(newDataTable1(0)("計画単位数").ToString) = 5, Mid(newDataTable1(0)("計画単位数").ToString, 3, 1), IIf(Len(newDataTable1(0)("計画単位数").ToString) = 4, Mid(newDataTable1(0)("計画単位数").ToString, 2, 1), IIf(Len(newDataTable1(0)("計画単位数").ToString) = 3, Strings.Left(newDataTable1(0)("計画単位数").ToString, 1), ""))))
                    ' For "1234" this fifth box takes character 3, giving 3. For "12" (Len 2) it
                    ' takes character 1, giving 1.
                    .Cells(46 + (64 * (i - 1)), 45) = IIf(Len(newDataTable1(0)("計画単位数").ToString) = 6, Mid(newDataTable1(0)("計画単位数").ToString, 5, 1), IIf(Len(newDataTable1(0)("計画単位数").ToString) = 5, Mid(newDataTable1(0)("計画単位数").ToString, 4, 1), IIf(Len(newDataTable1(0)("計画単位数").ToString) = 4, Mid(newDataTable1(0)("計画単位数").ToString, 3, 1), IIf(Len(newDataTable1(0)("計画単位数").ToString) = 3, Mid(newDataTable1(0)("計画単位数").ToString, 2, 1), IIf(Len(newDataTable1(0)("計画単位数").ToString) = 2, Strings.Left(newDataTable1(0)("計画単位数").ToString, 1), "")))))
                    ' Right always writes the units box, so a one-character value shows only here
                    ' and an empty value writes an empty string.
                    .Cells(46 + (64 * (i - 1)), 50) = Strings.Right(newDataTable1(0)("計画単位数").ToString, 1)
                End If
            Next

            '限度額管理対象単位数
            For i As Integer = 1 To 2
                ' Row 47 repeats the right-aligned six-box layout of row 46 in the same columns,
                ' 25 to 50.
                If Not IsDBNull(newDataTable1(0)("限度額管理対象単位数").ToString) Then
                    .Cells(47 + (64 * (i - 1)), 25) = IIf(Len(newDataTable1(0)("限度額管理対象単位数").ToString) = 6, Strings.Left(newDataTable1(0)("限度額管理対象単位数").ToString, 1), "")
                    .Cells(47 + (64 * (i - 1)), 30) = IIf(Len(newDataTable1(0)("限度額管理対象単位数").ToString) = 6, Mid(newDataTable1(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(newDataTable1(0)("限度額管理対象単位数").ToString) = 5, Strings.Left(newDataTable1(0)("限度額管理対象単位数").ToString, 1), ""))
                    .Cells(47 + (64 * (i - 1)), 35) = IIf(Len(newDataTable1(0)("限度額管理対象単位数").ToString) = 6, Mid(newDataTable1(0)("限度額管理対象単位数").ToString, 3, 1), IIf(Len(newDataTable1(0)("限度額管理対象単位数").ToString) = 5, Mid(newDataTable1(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(newDataTable1(0)("限度額管理対象単位数").ToString) = 4, Strings.Left(newDataTable1(0)("限度額管理対象単位数").ToString, 1), "")))
                    .Cells(47 + (64 * (i - 1)), 40) = IIf(Len(newDataTable1(0)("限度額管理対象単位数").ToString) = 6, Mid(newDataTable1(0)("限度額管理対象単位数").ToString, 4, 1), IIf(Len(newDataTable1(0)("限度額管理対象単位数").ToString) = 5, Mid(newDataTable1(0)("限度額管理対象単位数").ToString, 3, 1), IIf(Len(newDataTable1(0)("限度額管理対象単位数").ToString) = 4, Mid(newDataTable1(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(newDataTable1(0)("限度額管理対象単位数").ToString) = 3, Strings.Left(newDataTable1(0)("限度額管理対象単位数").ToString, 1), ""))))
                    .Cells(47 + (64 * (i - 1)), 45) = IIf(Len(newDataTable1(0)("限度額管理対象単位数").ToString) = 6, Mid(newDataTable1(0)("限度額管理対象単位数").ToString, 5, 1), IIf(Len(newDataTable1(0)("限度額管理対象単位数").ToString) = 5, Mid(newDataTable1(0)("限度額管理対象単位数").ToString, 4, 1), IIf(Len(newDataTable1(0)("限度額管理対象単位数").ToString) = 4, Mid(newDataTable1(0)("限度額管理対象単位数").ToString, 3, 1), IIf(Len(newDataTable1(0)("限度額管理対象単位数").ToString) = 3, Mid(newDataTable1(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(newDataTable1(0)("限度額管理対象単位数").ToString) = 2, Strings.Left(newDataTable1(0)("限度額管理対象単位数").ToString, 1), "")))))
                    ' For "800" (Len 3) row 47 reads blank, blank, blank, 8, 0, 0.
                    .Cells(47 + (64 * (i - 1)), 50) = Strings.Right(newDataTable1(0)("限度額管理対象単位数").ToString, 1)
                End If
            Next

            '限度額管理対象外単位数
            For i As Integer = 1 To 2
                ' Row 48 holds the units outside limit management with the same six-box right
                ' alignment.
                If Not IsDBNull(newDataTable1(0)("限度額管理対象外単位数").ToString) Then
                    .Cells(48 + (64 * (i - 1)), 25) = IIf(Len(newDataTable1(0)("限度額管理対象外単位数").ToString) = 6, Strings.Left(newDataTable1(0)("限度額管理対象外単位数").ToString, 1), "")
                    .Cells(48 + (64 * (i - 1)), 30) = IIf(Len(newDataTable1(0)("限度額管理対象外単位数").ToString) = 6, Mid(newDataTable1(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(newDataTable1(0)("限度額管理対象外単位数").ToString) = 5, Strings.Left(newDataTable1(0)("限度額管理対象外単位数").ToString, 1), ""))
                    .Cells(48 + (64 * (i - 1)), 35) = IIf(Len(newDataTable1(0)("限度額管理対象外単位数").ToString) = 6, Mid(newDataTable1(0)("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(newDataTable1(0)("限度額管理対象外単位数").ToString) = 5, Mid(newDataTable1(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(newDataTable1(0)("限度額管理対象外単位数").ToString) = 4, Strings.Left(newDataTable1(0)("限度額管理対象外単位数").ToString, 1), "")))
                    .Cells(48 + (64 * (i - 1)), 40) = IIf(Len(newDataTable1(0)("限度額管理対象外単位数").ToString) = 6, Mid(newDataTable1(0)("限度額管理対象外単位数").ToString, 4, 1), IIf(Len(newDataTable1(0)("限度額管理対象外単位数").ToString) = 5, Mid(newDataTable1(0)("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(newDataTable1(0)("限度額管理対象外単位数").ToString) = 4, Mid(newDataTable1(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(newDataTable1(0)("限度額管理対象外単位数").ToString) = 3, Strings.Left(newDataTable1(0)("限度額管理対象外単位数").ToString, 1), ""))))
                    .Cells(48 + (64 * (i - 1)), 45) = IIf(Len(newDataTable1(0)("限度額管理対象外単位数").ToString) = 6, Mid(newDataTable1(0)("限度額管理対象外単位数").ToString, 5, 1), IIf(Len(newDataTable1(0)("限度額管理対象外単位数").ToString) = 5, Mid(newDataTable1(0)("限度額管理対象外単位数").ToString, 4, 1), IIf(Len(newDataTable1(0)("限度額管理対象外単位数").ToString) = 4, Mid(newDataTable1(0)("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(newDataTable1(0)("限度額管理対象外単位数").ToString) = 3, Mid(newDataTable1(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(newDataTable1(0)("限度額管理対象外単位数").ToString) = 2, Strings.Left(newDataTable1(0)("限度額管理対象外単位数").ToString, 1), "")))))
                    ' A value of "0" has length 1, so only this last box shows 0 and the other
                    ' five stay blank.
                    .Cells(48 + (64 * (i - 1)), 50) = Strings.Right(newDataTable1(0)("限度額管理対象外単位数").ToString, 1)
                End If
            Next


            '給付単位数
            For i As Integer = 1 To 2
                ' Insurance amounts go in columns 25–50 and public-fund amounts in columns 55–80
                ' of the same row.
                If Not IsDBNull(newDataTable1(0)("給付単位数保険分").ToString) Then
                    ' Row 49 starts the benefit units. For "12345" (Len 5) the insurance boxes
                    ' read blank, 1, 2, 3, 4, 5.
                    .Cells(49 + (64 * (i - 1)), 25) = IIf(Len(newDataTable1(0)("給付単位数保険分").ToString) = 6, Strings.Left(newDataTable1(0)("給付単位数保険分").ToString, 1), "")
                    .Cells(49 + (64 * (i - 1)), 30) = IIf(Len(newDataTable1(0)("給付単位数保険分").ToString) = 6, Mid(newDataTable1(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(newDataTable1(0)("給付単位数保険分").ToString) = 5, Strings.Left(newDataTable1(0)("給付単位数保険分").ToString, 1), ""))
                    .Cells(49 + (64 * (i - 1)), 35) = IIf(Len(newDataTable1(0)("給付単位数保険分").ToString) = 6, Mid(newDataTable1(0)("給付単位数保険分").ToString, 3, 1), IIf(Len(newDataTable1(0)("給付単位数保険分").ToString) = 5, Mid(newDataTable1(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(newDataTable1(0)("給付単位数保険分").ToString) = 4, Strings.Left(newDataTable1(0)("給付単位数保険分").ToString, 1), "")))
                    .Cells(49 + (64 * (i - 1)), 40) = IIf(Len(newDataTable1(0)("給付単位数保険分").ToString) = 6, Mid(newDataTable1(0)("給付単位数保険分").ToString, 4, 1), IIf(Len(newDataTable1(0)("給付単位数保険分").ToString) = 5, Mid(newDataTable1(0)("給付単位数保険分").ToString, 3, 1), IIf(Len(newDataTable1(0)("給付単位数保険分").ToString) = 4, Mid(newDataTable1(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(newDataTable1(0)("給付単位数保険分").ToString) = 3, Strings.Left(newDataTable1(0)("給付単位数保険分").ToString, 1), ""))))
                    .Cells(49 + (64 * (i - 1)), 45) = IIf(Len(newDataTable1(0)("給付単位数保険分").ToString) = 6, Mid(newDataTable1(0)("給付単位数保険分").ToString, 5, 1), IIf(Len(newDataTable1(0)("給付単位数保険分").ToString) = 5, Mid(newDataTable1(0)("給付単位数保険分").ToString, 4, 1), IIf(Len(newDataTable1(0)("給付単位数保険分").ToString) = 4, Mid(newDataTable1(0)("給付単位数保険分").ToString, 3, 1), IIf(Len(newDataTable1(0)("給付単位数保険分").ToString) = 3, Mid(newDataTable1(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(newDataTable1(0)("給付単位数保険分").ToString) = 2, Strings.Left(newDataTable1(0)("給付単位数保険分").ToString, 1), "")))))
                    ' Empty insurance units write empty strings to all six boxes, since every
                    ' branch gives an empty string for Len 0.
                    .Cells(49 + (64 * (i - 1)), 50) = Strings.Right(newDataTable1(0)("給付単位数保険分").ToString, 1)
                End If
            Next
            ' The public-fund units fill columns 55 to 80, thirty columns right of the insurance
            ' boxes, with the same five-column spacing.
            For i As Integer = 1 To 2
                If Not IsDBNull(newDataTable1(0)("給付単位数公費分").ToString) Then
                    .Cells(49 + (64 * (i - 1)), 55) = IIf(Len(newDataTable1(0)("給付単位数公費分").ToString) = 6, Strings.Left(newDataTable1(0)("給付単位数公費分").ToString, 1), "")
                    .Cells(49 + (64 * (i - 1)), 60) = IIf(Len(newDataTable1(0)("給付単位数公費分").ToString) = 6, Mid(newDataTable1(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(newDataTable1(0)("給付単位数公費分").ToString) = 5, Strings.Left(newDataTable1(0)("給付単位数公費分").ToString, 1), ""))
                    .Cells(49 + (64 * (i - 1)), 65) = IIf(Len(newDataTable1(0)("給付単位数公費分").ToString) = 6, Mid(newDataTable1(0)("給付単位数公費分").ToString, 3, 1), IIf(Len(newDataTable1(0)("給付単位数公費分").ToString) = 5, Mid(newDataTable1(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(newDataTable1(0)("給付単位数公費分").ToString) = 4, Strings.Left(newDataTable1(0)("給付単位数公費分").ToString, 1), "")))
                    .Cells(49 + (64 * (i - 1)), 70) = IIf(Len(newDataTable1(0)("給付単位数公費分").ToString) = 6, Mid(newDataTable1(0)("給付単位数公費分").ToString, 4, 1), IIf(Len(newDataTable1(0)("給付単位数公費分").ToString) = 5, Mid(newDataTable1(0)("給付単位数公費分").ToString, 3, 1), IIf(Len(newDataTable1(0)("給付単位数公費分").ToString) = 4, Mid(newDataTable1(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(newDataTable1(0)("給付単位数公費分").ToString) = 3, Strings.Left(newDataTable1(0)("給付単位数公費分").ToString, 1), ""))))
                    .Cells(49 + (64 * (i - 1)), 75) = IIf(Len(newDataTable1(0)("給付単位数公費分").ToString) = 6, Mid(newDataTable1(0)("給付単位数公費分").ToString, 5, 1), IIf(Len(newDataTable1(0)("給付単位数公費分").ToString) = 5, Mid(newDataTable1(0)("給付単位数公費分").ToString, 4, 1), IIf(Len(newDataTable1(0)("給付単位数公費分").ToString) = 4, Mid(newDataTable1(0)("給付単位数公費分").ToString, 3, 1), IIf(Len(newDataTable1(0)("給付単位数公費分").ToString) = 3, Mid(newDataTable1(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(newDataTable1(0)("給付単位数公費分").ToString) = 2, Strings.Left(newDataTable1(0)("給付単位数公費分").ToString, 1), "")))))
                    ' Both copies get the same stored fund units here, unlike the row 52 fund
                    ' amount, which differs between copies.
                    .Cells(49 + (64 * (i - 1)), 80) = Strings.Right(newDataTable1(0)("給付単位数公費分").ToString, 1)
                End If
            Next

            '単位数単価
            For i As Integer = 1 To 2
                ' The unit price is split into two integer boxes and two decimal boxes, with the
                ' decimal point at character 3. For example, "11.05" prints 1, 1, 0, 5. A
                ' one-decimal value such as "10.9" (length 4) gets 0 in the last box.
                .Cells(50 + (64 * (i - 1)), 25) = Strings.Left(newDataTable1(0)("単位数単価").ToString, 1)
                ' Boxes 25 and 30 hold the two integer digits of the price. The decimal point at
                ' character 3 is never written.
                .Cells(50 + (64 * (i - 1)), 30) = Mid(newDataTable1(0)("単位数単価").ToString, 2, 1)
                ' When the price has only two characters, this box gets 0 instead of a decimal
                ' digit.
                .Cells(50 + (64 * (i - 1)), 35) = IIf(Len(newDataTable1(0)("単位数単価").ToString) = 2, 0, Mid(newDataTable1(0)("単位数単価").ToString, 4, 1))
                ' Length 4 means one decimal digit, so the last box is padded with 0 instead of
                ' repeating character 4 through Right. For "11.05", Len is 5 and Right gives 5.
                .Cells(50 + (64 * (i - 1)), 40) = IIf(Len(newDataTable1(0)("単位数単価").ToString) = 4, 0, Strings.Right(newDataTable1(0)("単位数単価").ToString, 1))
            Next

            '保険給付率
            For i As Integer = 1 To 2
                ' 保険給付率 is stored as a percentage and split as it is. For
                ' example, 90 prints blank, 9, 0, and 100 prints
                ' 1, 0, 0. CDbl throws when the column is empty, which stops the sub before the
                ' workbook is saved.
                .Cells(51 + (64 * (i - 1)), 25) = IIf(CDbl(newDataTable1(0)("保険給付率").ToString) = 100, 1, "")
                ' Left and Right act on the Double turned back into text, so a stored "90.0" still
                ' prints 9 and 0. A rate of 100 takes the else branch and writes the number 0 in
                ' this middle box.
                .Cells(51 + (64 * (i - 1)), 30) = IIf(CDbl(newDataTable1(0)("保険給付率").ToString) < 100, Strings.Left(CDbl(newDataTable1(0)("保険給付率").ToString), 1), 0)
                ' Right gives 0 for both 100 and 90, and 5 for 95.
                .Cells(51 + (64 * (i - 1)), 35) = Strings.Right(CDbl(newDataTable1(0)("保険給付率").ToString), 1)

            Next

            '公費優先1-3＆公費給付率1-3
            For i As Integer = 1 To 2
                ' Copy 1 carries public fund 1 and copy 2 carries public fund 2. Each rate is
                ' printed only when the matching recipient-number text box on 利用者登録 is non-empty.
                ' That condition reads the form's current text, not the query row.
                If i = 1 Then
                    ' When this text box is empty, nothing is written, and the fund-rate boxes of
                    ' copy 1 keep whatever the template holds.
                    If 利用者登録.txt公費1受給者番号.Text <> "" Then
                        ' Here IsDBNull tests the field itself, not its ToString, so a NULL rate
                        ' is skipped before CDbl is reached.
                        If Not IsDBNull(newDataTable1(0)("公費1給付率")) Then
                            ' CDbl is used only for the comparison. A rate of 100 writes the
                            ' number 1, and any other rate an empty string.
                            .Cells(51 + (64 * (i - 1)), 55) = IIf(CDbl(newDataTable1(0)("公費1給付率").ToString) = 100, 1, "")
                            ' Fund rates are stored as whole percentages and used without scaling.
                            ' For example, "90" prints blank, 9, 0 and "100" prints 1, 0, 0. Left
                            ' and Right act on the raw text, so a value that is not two or three
                            ' digits fills the boxes differently.
                            .Cells(51 + (64 * (i - 1)), 60) = IIf(CDbl(newDataTable1(0)("公費1給付率").ToString) < 100, Strings.Left(newDataTable1(0)("公費1給付率").ToString, 1), 0)
                            ' For "100" the three boxes read 1, 0, 0: the middle box falls to the
                            ' 0 literal and Right gives 0.
                            .Cells(51 + (64 * (i - 1)), 65) = Strings.Right(newDataTable1(0)("公費1給付率").ToString, 1)

                        End If
                    End If
                End If
                ' Copy 2 writes fund 2 to row 115 (51 + 64) in the same three columns.
                If i = 2 Then
                    ' The same gate as copy 1, on the fund-2 recipient text box of 利用者登録.
                    If 利用者登録.txt公費2受給者番号.Text <> "" Then
                        If Not IsDBNull(newDataTable1(0)("公費2給付率")) Then
                            .Cells(51 + (64 * (i - 1)), 55) = IIf(CDbl(newDataTable1(0)("公費2給付率").ToString) = 100, 1, "")
                            .Cells(51 + (64 * (i - 1)), 60) = IIf(CDbl(newDataTable1(0)("公費2給付率").ToString) < 100, Strings.Left(newDataTable1(0)("公費2給付率").ToString, 1), 0)
                            .Cells(51 + (64 * (i - 1)), 65) = Strings.Right(newDataTable1(0)("公費2給付率").ToString, 1)
                        End If
                    End If
                End If
            Next



            '保険によるサービス単位数 
            For i As Integer = 1 To 2
                ' The insurance part of the claim is identical on both copies.
                If Not IsDBNull(newDataTable1(0)("保険請求額保険分").ToString) Then
                    ' Row 52 holds the claim amounts: the insurance part in columns 25 to 50 here,
                    ' and the fund part in 55 to 80 below.
                    .Cells(52 + (64 * (i - 1)), 25) = IIf(Len(newDataTable1(0)("保険請求額保険分").ToString) = 6, Strings.Left(newDataTable1(0)("保険請求額保険分").ToString, 1), "")
                    .Cells(52 + (64 * (i - 1)), 30) = IIf(Len(newDataTable1(0)("保険請求額保険分").ToString) = 6, Mid(newDataTable1(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(newDataTable1(0)("保険請求額保険分").ToString) = 5, Strings.Left(newDataTable1(0)("保険請求額保険分").ToString, 1), ""))
                    .Cells(52 + (64 * (i - 1)), 35) = IIf(Len(newDataTable1(0)("保険請求額保険分").ToString) = 6, Mid(newDataTable1(0)("保険請求額保険分").ToString, 3, 1), IIf(Len(newDataTable1(0)("保険請求額保険分").ToString) = 5, Mid(newDataTable1(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(newDataTable1(0)("保険請求額保険分").ToString) = 4, Strings.Left(newDataTable1(0)("保険請求額保険分").ToString, 1), "")))
                    .Cells(52 + (64 * (i - 1)), 40) = IIf(Len(newDataTable1(0)("保険請求額保険分").ToString) = 6, Mid(newDataTable1(0)("保険請求額保険分").ToString, 4, 1), IIf(Len(newDataTable1(0)("保険請求額保険分").ToString) = 5, Mid(newDataTable1(0)("保険請求額保険分").ToString, 3, 1), IIf(Len(newDataTable1(0)("保険請求額保険分").ToString) = 4, Mid(newDataTable1(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(newDataTable1(0)("保険請求額保険分").ToString) = 3, Strings.Left(newDataTable1(0)("保険請求額保険分").ToString, 1), ""))))
                    .Cells(52 + (64 * (i - 1)), 45) = IIf(Len(newDataTable1(0)("保険請求額保険分").ToString) = 6, Mid(newDataTable1(0)("保険請求額保険分").ToString, 5, 1), IIf(Len(newDataTable1(0)("保険請求額保険分").ToString) = 5, Mid(newDataTable1(0)("保険請求額保険分").ToString, 4, 1), IIf(Len(newDataTable1(0)("保険請求額保険分").ToString) = 4, Mid(newDataTable1(0)("保険請求額保険分").ToString, 3, 1), IIf(Len(newDataTable1(0)("保険請求額保険分").ToString) = 3, Mid(newDataTable1(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(newDataTable1(0)("保険請求額保険分").ToString) = 2, Strings.Left(newDataTable1(0)("保険請求額保険分").ToString, 1), "")))))
                    .Cells(52 + (64 * (i - 1)), 50) = Strings.Right(newDataTable1(0)("保険請求額保険分").ToString, 1)
                End If
            Next
            ' The first copy prints the stored 保険請求額公費分. The second copy prints the value computed
            ' below for fund 2, so the two copies can differ in this row.
            For i As Integer = 1 To 2
                ' On copy 1 the stored 保険請求額公費分 is printed unchanged, and keisan_t is not used.
                If i = 1 Then
                    If Not IsDBNull(newDataTable1(0)("保険請求額公費分").ToString) Then
                        ' Same right-aligned six-box pattern, moved thirty columns right to the
                        ' fund columns.
                        .Cells(52 + (64 * (i - 1)), 55) = IIf(Len(newDataTable1(0)("保険請求額公費分").ToString) = 6, Strings.Left(newDataTable1(0)("保険請求額公費分").ToString, 1), "")
                        .Cells(52 + (64 * (i - 1)), 60) = IIf(Len(newDataTable1(0)("保険請求額公費分").ToString) = 6, Mid(newDataTable1(0)("保険請求額公費分").ToString, 2, 1), IIf(Len(newDataTable1(0)("保険請求額公費分").ToString) = 5, Strings.Left(newDataTable1(0)("保険請求額公費分").ToString, 1), ""))
                        .Cells(52 + (64 * (i - 1)), 65) = IIf(Len(newDataTable1(0)("保険請求額公費分").ToString) = 6, Mid(newDataTable1(0)("保険請求額公費分").ToString, 3, 1), IIf(Len(newDataTable1(0)("保険請求額公費分").ToString) = 5, Mid(newDataTable1(0)("保険請求額公費分").ToString, 2, 1), IIf(Len(newDataTable1(0)("保険請求額公費分").ToString) = 4, Strings.Left(newDataTable1(0)("保険請求額公費分").ToString, 1), "")))
                        .Cells(52 + (64 * (i - 1)), 70) = IIf(Len(newDataTable1(0)("保険請求額公費分").ToString) = 6, Mid(newDataTable1(0)("保険請求額公費分").ToString, 4, 1), IIf(Len(newDataTable1(0)("保険請求額公費分").ToString) = 5, Mid(newDataTable1(0)("保険請求額公費分").ToString, 3, 1), IIf(Len(newDataTable1(0)("保険請求額公費分").ToString) = 4, Mid(newDataTable1(0)("保険請求額公費分").ToString, 2, 1), IIf(Len(newDataTable1(0)("保険請求額公費分").ToString) = 3, Strings.Left(newDataTable1(0)("保険請求額公費分").ToString, 1), ""))))
                        .Cells(52 + (64 * (i - 1)), 75) = IIf(Len(newDataTable1(0)("保険請求額公費分").ToString) = 6, Mid(newDataTable1(0)("保険請求額公費分").ToString, 5, 1), IIf(Len(newDataTable1(0)("保険請求額公費分").ToString) = 5, Mid(newDataTable1(0)("保険請求額公費分").ToString, 4, 1), IIf(Len(newDataTable1(0)("保険請求額公費分").ToString) = 4, Mid(newDataTable1(0)("保険請求額公費分").ToString, 3, 1), IIf(Len(newDataTable1(0)("保険請求額公費分").ToString) = 3, Mid(newDataTable1(0)("保険請求額公費分").ToString, 2, 1), IIf(Len(newDataTable1(0)("保険請求額公費分").ToString) = 2, Strings.Left(newDataTable1(0)("保険請求額公費分").ToString, 1), "")))))
                        .Cells(52 + (64 * (i - 1)), 80) = Strings.Right(newDataTable1(0)("保険請求額公費分").ToString, 1)
                    End If
                End If
                ' Copy 2 takes the computed amount instead of the stored column.
                If i = 2 Then
                    ' The second copy's fund amount is computed here rather than read from the
                    ' row: Int((給付単位数公費分 × 単位数単価 × (公費2給付率 − 保険給付率)) / 100) − 利用者負担額公費分. For
                    ' example, 1000 units × 10.9 × (100 − 90) / 100 = 1090, minus a burden of 0,
                    ' prints 1090. Int rounds down, so 1090.9 becomes 1090. Val turns an empty
                    ' fund-2 rate, fund units or burden (no 公費) into 0; CDbl throws on an empty
                    ' unit price or rate.
                    Dim keisan_t As Integer = Int((Val(newDataTable1(0)("給付単位数公費分").ToString) * CDbl(newDataTable1(0)("単位数単価").ToString) * (Val((newDataTable1(0)("公費2給付率").ToString)) - Val((CDbl(newDataTable1(0)("保険給付率").ToString))))) / 100) - Val(newDataTable1(0)("利用者負担額公費分").ToString)
                    ' keisan_t is an Integer, so IsDBNull is False and the boxes are always
                    ' written. A result outside the Integer range throws on the assignment above.
                    If Not IsDBNull(keisan_t) Then
                        ' keisan_t is an Integer, so its text is all digits unless the result is
                        ' negative.
                        .Cells(52 + (64 * (i - 1)), 55) = IIf(Len(CStr(keisan_t)) = 6, Strings.Left(CStr(keisan_t), 1), "")
                        ' Mid on the Integer turns it into text first, so Mid(keisan_t, 2, 1)
                        ' reads the same digit as Mid(CStr(keisan_t), 2, 1).
                        .Cells(52 + (64 * (i - 1)), 60) = IIf(Len(CStr(keisan_t)) = 6, Mid(keisan_t, 2, 1), IIf(Len(CStr(keisan_t)) = 5, Strings.Left(CStr(keisan_t), 1), ""))
                        .Cells(52 + (64 * (i - 1)), 65) = IIf(Len(CStr(keisan_t)) = 6, Mid(keisan_t, 3, 1), IIf(Len(CStr(keisan_t)) = 5, Mid(keisan_t, 2, 1), IIf(Len(CStr(keisan_t)) = 4, Strings.Left(CStr(keisan_t), 1), "")))
                        ' For 1090 (Len 4) the six boxes read blank, blank, 1, 0, 9, 0.
                        .Cells(52 + (64 * (i - 1)), 70) = IIf(Len(CStr(keisan_t)) = 6, Mid(keisan_t, 4, 1), IIf(Len(CStr(keisan_t)) = 5, Mid(keisan_t, 3, 1), IIf(Len(CStr(keisan_t)) = 4, Mid(keisan_t, 2, 1), IIf(Len(CStr(keisan_t)) = 3, Strings.Left(CStr(keisan_t), 1), ""))))
                        .Cells(52 + (64 * (i - 1)), 75) = IIf(Len(CStr(keisan_t)) = 6, Mid(keisan_t, 5, 1), IIf(Len(CStr(keisan_t)) = 5, Mid(keisan_t, 4, 1), IIf(Len(CStr(keisan_t)) = 4, Mid(keisan_t, 3, 1), IIf(Len(CStr(keisan_t)) = 3, Mid(keisan_t, 2, 1), IIf(Len(CStr(keisan_t)) = 2, Strings.Left(CStr(keisan_t), 1), "")))))
                        ' A negative result such as −50 becomes "-50" (Len 3), so the minus sign
                        ' lands in box 70, 5 in box 75 and 0 here.
                        .Cells(52 + (64 * (i - 1)), 80) = Strings.Right(CStr(keisan_t), 1)
                    End If

                End If
            Next

            '利用者負担額
            For i As Integer = 1 To 2
                ' Row 53 holds the user's burden, insurance part in columns 25 to 50.
                If Not IsDBNull(newDataTable1(0)("利用者負担額保険分").ToString) Then
                    .Cells(53 + (64 * (i - 1)), 25) = IIf(Len(newDataTable1(0)("利用者負担額保険分").ToString) = 6, Strings.Left(newDataTable1(0)("利用者負担額保険分").ToString, 1), "")
                    .Cells(53 + (64 * (i - 1)), 30) = IIf(Len(newDataTable1(0)("利用者負担額保険分").ToString) = 6, Mid(newDataTable1(0)("利用者負担額保険分").ToString, 2, 1), IIf(Len(newDataTable1(0)("利用者負担額保険分").ToString) = 5, Strings.Left(newDataTable1(0)("利用者負担額保険分").ToString, 1), ""))
                    .Cells(53 + (64 * (i - 1)), 35) = IIf(Len(newDataTable1(0)("利用者負担額保険分").ToString) = 6, Mid(newDataTable1(0)("利用者負担額保険分").ToString, 3, 1), IIf(Len(newDataTable1(0)("利用者負担額保険分").ToString) = 5, Mid(newDataTable1(0)("利用者負担額保険分").ToString, 2, 1), IIf(Len(newDataTable1(0)("利用者負担額保険分").ToString) = 4, Strings.Left(newDataTable1(0)("利用者負担額保険分").ToString, 1), "")))
                    .Cells(53 + (64 * (i - 1)), 40) = IIf(Len(newDataTable1(0)("利用者負担額保険分").ToString) = 6, Mid(newDataTable1(0)("利用者負担額保険分").ToString, 4, 1), IIf(Len(newDataTable1(0)("利用者負担額保険分").ToString) = 5, Mid(newDataTable1(0)("利用者負担額保険分").ToString, 3, 1), IIf(Len(newDataTable1(0)("利用者負担額保険分").ToString) = 4, Mid(newDataTable1(0)("利用者負担額保険分").ToString, 2, 1), IIf(Len(newDataTable1(0)("利用者負担額保険分").ToString) = 3, Strings.Left(newDataTable1(0)("利用者負担額保険分").ToString, 1), ""))))
                    .Cells(53 + (64 * (i - 1)), 45) = IIf(Len(newDataTable1(0)("利用者負担額保険分").ToString) = 6, Mid(newDataTable1(0)("利用者負担額保険分").ToString, 5, 1), IIf(Len(newDataTable1(0)("利用者負担額保険分").ToString) = 5, Mid(newDataTable1(0)("利用者負担額保険分").ToString, 4, 1), IIf(Len(newDataTable1(0)("利用者負担額保険分").ToString) = 4, Mid(newDataTable1(0)("利用者負担額保険分").ToString, 3, 1), IIf(Len(newDataTable1(0)("利用者負担額保険分").ToString) = 3, Mid(newDataTable1(0)("利用者負担額保険分").ToString, 2, 1), IIf(Len(newDataTable1(0)("利用者負担額保険分").ToString) = 2, Strings.Left(newDataTable1(0)("利用者負担額保険分").ToString, 1), "")))))
                    .Cells(53 + (64 * (i - 1)), 50) = Strings.Right(newDataTable1(0)("利用者負担額保険分").ToString, 1)
                End If
            Next
            ' The fund burden printed here is the same field that keisan_t subtracts on copy 2.
            For i As Integer = 1 To 2
                If Not IsDBNull(newDataTable1(0)("利用者負担額公費分").ToString) Then
                    .Cells(53 + (64 * (i - 1)), 55) = IIf(Len(newDataTable1(0)("利用者負担額公費分").ToString) = 6, Strings.Left(newDataTable1(0)("利用者負担額公費分").ToString, 1), "")
                    .Cells(53 + (64 * (i - 1)), 60) = IIf(Len(newDataTable1(0)("利用者負担額公費分").ToString) = 6, Mid(newDataTable1(0)("利用者負担額公費分").ToString, 2, 1), IIf(Len(newDataTable1(0)("利用者負担額公費分").ToString) = 5, Strings.Left(newDataTable1(0)("利用者負担額公費分").ToString, 1), ""))
                    .Cells(53 + (64 * (i - 1)), 65) = IIf(Len(newDataTable1(0)("利用者負担額公費分").ToString) = 6, Mid(newDataTable1(0)("利用者負担額公費分").ToString, 3, 1), IIf(Len(newDataTable1(0)("利用者負担額公費分").ToString) = 5, Mid(newDataTable1(0)("利用者負担額公費分").ToString, 2, 1), IIf(Len(newDataTable1(0)("利用者負担額公費分").ToString) = 4, Strings.Left(newDataTable1(0)("利用者負担額公費分").ToString, 1), "")))
                    .Cells(53 + (64 * (i - 1)), 70) = IIf(Len(newDataTable1(0)("利用者負担額公費分").ToString) = 6, Mid(newDataTable1(0)("利用者負担額公費分").ToString, 4, 1), IIf(Len(newDataTable1(0)("利用者負担額公費分").ToString) = 5, Mid(newDataTable1(0)("利用者負担額公費分").ToString, 3, 1), IIf(Len(newDataTable1(0)("利用者負担額公費分").ToString) = 4, Mid(newDataTable1(0)("利用者負担額公費分").ToString, 2, 1), IIf(Len(newDataTable1(0)("利用者負担額公費分").ToString) = 3, Strings.Left(newDataTable1(0)("利用者負担額公費分").ToString, 1), ""))))
                    .Cells(53 + (64 * (i - 1)), 75) = IIf(Len(newDataTable1(0)("利用者負担額公費分").ToString) = 6, Mid(newDataTable1(0)("利用者負担額公費分").ToString, 5, 1), IIf(Len(newDataTable1(0)("利用者負担額公費分").ToString) = 5, Mid(newDataTable1(0)("利用者負担額公費分").ToString, 4, 1), IIf(Len(newDataTable1(0)("利用者負担額公費分").ToString) = 4, Mid(newDataTable1(0)("利用者負担額公費分").ToString, 3, 1), IIf(Len(newDataTable1(0)("利用者負担額公費分").ToString) = 3, Mid(newDataTable1(0)("利用者負担額公費分").ToString, 2, 1), IIf(Len(newDataTable1(0)("利用者負担額公費分").ToString) = 2, Strings.Left(newDataTable1(0)("利用者負担額公費分").ToString, 1), "")))))
                    ' Both copies print the same stored fund burden. Only row 52 differs between
                    ' copies.
                    .Cells(53 + (64 * (i - 1)), 80) = Strings.Right(newDataTable1(0)("利用者負担額公費分").ToString, 1)
                End If
            Next

            'サービス単位数単位数
            For i As Integer = 1 To 2
                ' The service unit total uses six boxes three columns apart, unlike the
                ' five-column spacing in the rows above.
                .Cells(31 + (64 * (i - 1)), 71) = IIf(Len(newDataTable1(0)("サービス単位数合計").ToString) = 6, Strings.Left(newDataTable1(0)("サービス単位数合計").ToString, 1), "")
                ' Row 31 holds two totals side by side: this six-box service total at columns 71
                ' to 86, and the five-box fund total at 95 to 107.
                .Cells(31 + (64 * (i - 1)), 74) = IIf(Len(newDataTable1(0)("サービス単位数合計").ToString) = 6, Mid(newDataTable1(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(newDataTable1(0)("サービス単位数合計").ToString) = 5, Strings.Left(newDataTable1(0)("サービス単位数合計").ToString, 1), ""))
                .Cells(31 + (64 * (i - 1)), 77) = IIf(Len(newDataTable1(0)("サービス単位数合計").ToString) = 6, Mid(newDataTable1(0)("サービス単位数合計").ToString, 3, 1), IIf(Len(newDataTable1(0)("サービス単位数合計").ToString) = 5, Mid(newDataTable1(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(newDataTable1(0)("サービス単位数合計").ToString) = 4, Strings.Left(newDataTable1(0)("サービス単位数合計").ToString, 1), "")))
                .Cells(31 + (64 * (i - 1)), 80) = IIf(Len(newDataTable1(0)("サービス単位数合計").ToString) = 6, Mid(newDataTable1(0)("サービス単位数合計").ToString, 4, 1), IIf(Len(newDataTable1(0)("サービス単位数合計").ToString) = 5, Mid(newDataTable1(0)("サービス単位数合計").ToString, 3, 1), IIf(Len(newDataTable1(0)("サービス単位数合計").ToString) = 4, Mid(newDataTable1(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(newDataTable1(0)("サービス単位数合計").ToString) = 3, Strings.Left(newDataTable1(0)("サービス単位数合計").ToString, 1), ""))))
                .Cells(31 + (64 * (i - 1)), 83) = IIf(Len(newDataTable1(0)("サービス単位数合計").ToString) = 6, Mid(newDataTable1(0)("サービス単位数合計").ToString, 5, 1), IIf(Len(newDataTable1(0)("サービス単位数合計").ToString) = 5, Mid(newDataTable1(0)("サービス単位数合計").ToString, 4, 1), IIf(Len(newDataTable1(0)("サービス単位数合計").ToString) = 4, Mid(newDataTable1(0)("サービス単位数合計").ToString, 3, 1), IIf(Len(newDataTable1(0)("サービス単位数合計").ToString) = 3, Mid(newDataTable1(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(newDataTable1(0)("サービス単位数合計").ToString) = 2, Strings.Left(newDataTable1(0)("サービス単位数合計").ToString, 1), "")))))
                ' There is no DBNull guard here, but an empty total still writes only empty
                ' strings, since every branch gives an empty string for Len 0.
                .Cells(31 + (64 * (i - 1)), 86) = Strings.Right(newDataTable1(0)("サービス単位数合計").ToString, 1)

            Next

            'サービス単位数単位数
            For i As Integer = 1 To 2
                ' 公費対象単位数合計 has only five boxes, three columns apart. A six-digit value matches no
                ' branch and shows only its last digit.
                .Cells(31 + (64 * (i - 1)), 95) = IIf(Len(newDataTable1(0)("公費対象単位数合計").ToString) = 5, Strings.Left(newDataTable1(0)("公費対象単位数合計").ToString, 1), "")
                ' The chain starts at Len 5 instead of 6. For "1234" (Len 4) this second box takes
                ' character 1.
                .Cells(31 + (64 * (i - 1)), 98) = IIf(Len(newDataTable1(0)("公費対象単位数合計").ToString) = 5, Mid(newDataTable1(0)("公費対象単位数合計").ToString, 2, 1), IIf(Len(newDataTable1(0)("公費対象単位数合計").ToString) = 4, Strings.Left(newDataTable1(0)("公費対象単位数合計").ToString, 1), ""))
                .Cells(31 + (64 * (i - 1)), 101) = IIf(Len(newDataTable1(0)("公費対象単位数合計").ToString) = 5, Mid(newDataTable1(0)("公費対象単位数合計").ToString, 3, 1), IIf(Len(newDataTable1(0)("公費対象単位数合計").ToString) = 4, Mid(newDataTable1(0)("公費対象単位数合計").ToString, 2, 1), IIf(Len(newDataTable1(0)("公費対象単位数合計").ToString) = 3, Strings.Left(newDataTable1(0)("公費対象単位数合計").ToString, 1), "")))
                .Cells(31 + (64 * (i - 1)), 104) = IIf(Len(newDataTable1(0)("公費対象単位数合計").ToString) = 5, Mid(newDataTable1(0)("公費対象単位数合計").ToString, 4, 1), IIf(Len(newDataTable1(0)("公費対象単位数合計").ToString) = 4, Mid(newDataTable1(0)("公費対象単位数合計").ToString, 3, 1), IIf(Len(newDataTable1(0)("公費対象単位数合計").ToString) = 3, Mid(newDataTable1(0)("公費対象単位数合計").ToString, 2, 1), IIf(Len(newDataTable1(0)("公費対象単位数合計").ToString) = 2, Strings.Left(newDataTable1(0)("公費対象単位数合計").ToString, 1), ""))))
                ' Right always writes the last character, so a total of "0" shows a lone 0 here
                ' until the block below clears it.
                .Cells(31 + (64 * (i - 1)), 107) = Strings.Right(newDataTable1(0)("公費対象単位数合計").ToString, 1)

                ' A zero total is blanked out instead of printing a lone 0. CDbl throws if the
                ' column is empty.
                If CDbl(newDataTable1(0)("公費対象単位数合計").ToString) = 0 Then
                    ' The clearing must stay after the writes above. Placed before them, the
                    ' writes would put the 0 back.
                    .Cells(31 + (64 * (i - 1)), 95) = ""
                    .Cells(31 + (64 * (i - 1)), 98) = ""
                    .Cells(31 + (64 * (i - 1)), 101) = ""
                    .Cells(31 + (64 * (i - 1)), 104) = ""
                    .Cells(31 + (64 * (i - 1)), 107) = ""
                End If
            Next
        End With

        ' Alerts are off so that SaveAs overwrites an existing file in Documents without a prompt.
        xlApp.DisplayAlerts = False
        ' Below Excel version 12 nothing is saved, and the workbook is closed unsaved when Excel quits.
        If xlApp.Version >= 12 Then
            '帳票を上書き保存する（名前を変更する場合はFileNameを指定する。したの。）
            strBookPath2 = System.Environment.GetFolderPath( _
                System.Environment.SpecialFolder.Personal) _
                & "\居宅サービス介護給付費明細書（様式第四の二複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' ActiveWorkbook is the only workbook opened in this new Excel instance. The .xlsx
            ' name assumes the default format of version 12 and later.
            xlApp.ActiveWorkbook.SaveAs(strBookPath2)

            提供サービス_実績フォロー.Cursor = System.Windows.Forms.Cursors.Default

            ' Closing with True saves once more, to the path just given by SaveAs.
            xlApp.ActiveWorkbook.Close(True) 'パスワードがかかったファイルはクローズできない

        End If
        ' Alerts are turned back on only after the save and close have finished.
        xlApp.DisplayAlerts = True
        Finally
            ' Dispose on the connection also closes it. The Nothing test covers an exception
            ' thrown before the connection object was created.
            If myConnection IsNot Nothing Then myConnection.Dispose()
            ' xlShape1 is still Nothing when an exception stopped the sub before any oval was
            ' drawn.
            MRComObject(xlShape1)
            MRComObject(xlShapes1)
            ' Sheet, sheets, book and books are passed in reverse order of how they were obtained,
            ' each child before its parent.
            MRComObject(xlSheet)
            MRComObject(xlSheets)
            MRComObject(xlBook)
            MRComObject(xlBooks)
            ' Alerts are switched off again because the normal path turned them back on. With
            ' alerts off, Quit does not prompt about a workbook still open when the save was
            ' skipped or failed.
            xlApp.DisplayAlerts = False
            ' Quit comes before releasing xlApp, since the reference is still needed to call it.
            xlApp.Quit()
            ' xlApp is released last, after every object obtained through it.
            MRComObject(xlApp)
        End Try
    End Sub
End Module
