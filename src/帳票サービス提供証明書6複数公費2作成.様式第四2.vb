' Fills sheet 1 of an existing certificate workbook for one client and month with one record from
' the Access table 様式第四, then saves the book in place. The record is found by the month chosen on
' 提供サービス_実績フォロー and its 整理番号, and most values are split one character per cell so each digit lands
' in its own printed box. Every value is written twice, at a row and again 64 rows lower, so the
' sheet holds two copies of the form. The copies match except for the public rate and the public
' claim amount: the first copy follows payer 1 and the second payer 2. Outlined ovals mark the
' plan-creation option, and the Finally block quits Excel whether filling succeeds or throws.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Core
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Partial Module 帳票サービス提供証明書6複数公費2作成
    ''' <summary>
    ''' Reads its inputs straight from open forms: 氏名, cbo実施年月 and txt整理番号 on 提供サービス_実績フォロー, and the
    ''' two public recipient-number boxes on 利用者登録. These must hold the client's values before the
    ''' call. Only the first row of the query result is used, so at least one record must match the
    ''' month and number.
    ''' </summary>
    Public Sub 様式第四2()
        Dim XlsApp As Microsoft.Office.Interop.Excel.Application
        Dim xlBook As Microsoft.Office.Interop.Excel.Workbook
        Dim xlBooks As Microsoft.Office.Interop.Excel.Workbooks
        Dim xlSheet As Microsoft.Office.Interop.Excel.Worksheet
        Dim xlSheets As Microsoft.Office.Interop.Excel.Sheets
        Dim xlShape As Microsoft.Office.Interop.Excel.Shape
        Dim xlShapes As Microsoft.Office.Interop.Excel.Shapes
        Dim strFolder As String
        Dim myOleDbConnection As System.Data.OleDb.OleDbConnection
        Dim myOleDbDataAdapter As System.Data.OleDb.OleDbDataAdapter
        Dim mydatatable As DataTable
        Dim datarow As DataRow
        Dim i, j, k, l, m, nn, ii, jj, kk, ll, mm, nnn, iii, jjj, kkk, lll, mmm As Integer
        Dim strPSaveName As String

        ' The Excel instance is created before Try, so a failure here leaves nothing to clean up.
        ' Once it exists, the Finally block quits it even if any later step throws.
        XlsApp = New Microsoft.Office.Interop.Excel.Application
        Try
        xlBooks = XlsApp.Workbooks

        ' The workbook must already exist in Documents under the client name and month. Opening
        ' throws if it is missing.
        Dim filename As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書6複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' Microsoft.Office.Interop.Excel.Workbook を開く
        xlBook = xlBooks.Open(filename, , False)
        ' Only the first worksheet is written. Excel collections are 1-based, so Item(1) is the
        ' leftmost sheet.
        xlSheets = xlBook.Worksheets
        xlSheet = xlSheets.Item(1)

        ' Excel stays hidden for the whole run. All cell writes and shape drawing happen
        ' off-screen.
        XlsApp.Visible = False

        XlsApp.Visible = False

        ' The Jet 4.0 OLE DB provider is available only to 32-bit processes, so this connection
        ' opens only when the program runs as x86.
        myOleDbConnection = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        'データベース接続を開く
        myOleDbConnection.Open()

        'データを抽出するためのSQL文を作成
        myOleDbDataAdapter = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第四 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), myOleDbConnection)
        ' OleDb binds parameters by position, not by name. This single value fills the one "?" in
        ' the WHERE clause. 整理番号 is instead concatenated after Val, so a non-numeric entry becomes
        ' 0.
        myOleDbDataAdapter.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)

        'データセットを作成する
        mydatatable = New DataTable

        'SQL文を実行し、取得したデータをデータセットに格納
        myOleDbDataAdapter.Fill(mydatatable)
        ' The connection is closed as soon as the table is filled. Every later read comes from the
        ' in-memory mydatatable.
        myOleDbConnection.Close()

        ' Every write below uses a row of the form base + 64 × (n − 1). With n = 1 it fills the
        ' upper copy, and with n = 2 the same box 64 rows lower. For example, row 15 becomes row
        ' 79.
        With xlSheet
            '入力
            '1 居宅
            '(1)計画作成
            '0 自己作成
            '1 居宅作成
            '2 介護
            '(2)居宅名
            '○○○○○○
            '(3)居宅番号
            '0123456789

            For i = 1 To 2
                '1 認定
                '(1)開始
                '1234/56/78
                .Cells(15 + (64 * (i - 1)), 28) = IIf(IsDBNull(mydatatable(0)("認定有効期間開始").ToString), "", Mid(mydatatable(0)("認定有効期間開始").ToString, 2, 1))
                ' Together with the line above, this splits the start date into six boxes taken
                ' from characters 2, 3, 5, 6, 8 and the last, skipping positions 1, 4 and 7. A
                ' value laid out as a12/34/56 fills the boxes 1, 2, 3, 4, 5, 6. A DBNull field
                ' becomes an empty string through ToString, so Mid and Right return empty and the
                ' boxes are blanked.
                .Cells(15 + (64 * (i - 1)), 32) = IIf(IsDBNull(mydatatable(0)("認定有効期間開始").ToString), "", Mid(mydatatable(0)("認定有効期間開始").ToString, 3, 1))
                .Cells(15 + (64 * (i - 1)), 40) = IIf(IsDBNull(mydatatable(0)("認定有効期間開始").ToString), "", Mid(mydatatable(0)("認定有効期間開始").ToString, 5, 1))
                .Cells(15 + (64 * (i - 1)), 44) = IIf(IsDBNull(mydatatable(0)("認定有効期間開始").ToString), "", Mid(mydatatable(0)("認定有効期間開始").ToString, 6, 1))
                .Cells(15 + (64 * (i - 1)), 52) = IIf(IsDBNull(mydatatable(0)("認定有効期間開始").ToString), "", Mid(mydatatable(0)("認定有効期間開始").ToString, 8, 1))
                .Cells(15 + (64 * (i - 1)), 56) = IIf(IsDBNull(mydatatable(0)("認定有効期間開始").ToString), "", Right(mydatatable(0)("認定有効期間開始").ToString, 1))
            Next
            ' (２)終了
            '1234/56/78

            For j = 1 To 2
                '1 認定
                '1234/56/78
                .Cells(16 + (64 * (j - 1)), 28) = IIf(IsDBNull(mydatatable(0)("認定有効期間終了").ToString), "", Mid(mydatatable(0)("認定有効期間終了").ToString, 2, 1))
                ' The end date uses the same six character positions and columns as the start
                ' date, one row lower on row 16.
                .Cells(16 + (64 * (j - 1)), 32) = IIf(IsDBNull(mydatatable(0)("認定有効期間終了").ToString), "", Mid(mydatatable(0)("認定有効期間終了").ToString, 3, 1))
                .Cells(16 + (64 * (j - 1)), 40) = IIf(IsDBNull(mydatatable(0)("認定有効期間終了").ToString), "", Mid(mydatatable(0)("認定有効期間終了").ToString, 5, 1))
                .Cells(16 + (64 * (j - 1)), 44) = IIf(IsDBNull(mydatatable(0)("認定有効期間終了").ToString), "", Mid(mydatatable(0)("認定有効期間終了").ToString, 6, 1))
                .Cells(16 + (64 * (j - 1)), 52) = IIf(IsDBNull(mydatatable(0)("認定有効期間終了").ToString), "", Mid(mydatatable(0)("認定有効期間終了").ToString, 8, 1))
                .Cells(16 + (64 * (j - 1)), 56) = IIf(IsDBNull(mydatatable(0)("認定有効期間終了").ToString), "", Right(mydatatable(0)("認定有効期間終了").ToString, 1))
            Next
            ' 2 申請
            '(1)事業所番号
            '0123456789

            For m = 1 To 2

                ' Ten boxes at columns 95 to 140, five apart, take one character each. Right fills
                ' the tenth box even from a shorter value: a nine-character 123456789 puts 9 in
                ' both column 135 and column 140.
                .Cells(7 + (64 * (m - 1)), 95) = IIf(IsDBNull(mydatatable(0)("請求事業者事業所番号").ToString), "", Left(mydatatable(0)("請求事業者事業所番号").ToString, 1))
                .Cells(7 + (64 * (m - 1)), 100) = IIf(IsDBNull(mydatatable(0)("請求事業者事業所番号").ToString), "", Mid(mydatatable(0)("請求事業者事業所番号").ToString, 2, 1))
                .Cells(7 + (64 * (m - 1)), 105) = IIf(IsDBNull(mydatatable(0)("請求事業者事業所番号").ToString), "", Mid(mydatatable(0)("請求事業者事業所番号").ToString, 3, 1))
                .Cells(7 + (64 * (m - 1)), 110) = IIf(IsDBNull(mydatatable(0)("請求事業者事業所番号").ToString), "", Mid(mydatatable(0)("請求事業者事業所番号").ToString, 4, 1))
                .Cells(7 + (64 * (m - 1)), 115) = IIf(IsDBNull(mydatatable(0)("請求事業者事業所番号").ToString), "", Mid(mydatatable(0)("請求事業者事業所番号").ToString, 5, 1))
                .Cells(7 + (64 * (m - 1)), 120) = IIf(IsDBNull(mydatatable(0)("請求事業者事業所番号").ToString), "", Mid(mydatatable(0)("請求事業者事業所番号").ToString, 6, 1))
                .Cells(7 + (64 * (m - 1)), 125) = IIf(IsDBNull(mydatatable(0)("請求事業者事業所番号").ToString), "", Mid(mydatatable(0)("請求事業者事業所番号").ToString, 7, 1))
                .Cells(7 + (64 * (m - 1)), 130) = IIf(IsDBNull(mydatatable(0)("請求事業者事業所番号").ToString), "", Mid(mydatatable(0)("請求事業者事業所番号").ToString, 8, 1))
                .Cells(7 + (64 * (m - 1)), 135) = IIf(IsDBNull(mydatatable(0)("請求事業者事業所番号").ToString), "", Mid(mydatatable(0)("請求事業者事業所番号").ToString, 9, 1))
                .Cells(7 + (64 * (m - 1)), 140) = IIf(IsDBNull(mydatatable(0)("請求事業者事業所番号").ToString), "", Right(mydatatable(0)("請求事業者事業所番号").ToString, 1))

            Next

            '    '(2)申請事業者
            '    '全角25文字
            For l = 1 To 2

                ' The whole name goes into the single cell at column 95 rather than being split
                ' into boxes.
                .Cells(9 + (64 * (l - 1)), 95) = IIf(IsDBNull(mydatatable(0)("請求事業者事業所名称").ToString), "", mydatatable(0)("請求事業者事業所名称").ToString)

            Next

            '    '(3)郵便番号
            '    '3桁-4桁
            '    '123-4567
            For k = 1 To 2

                ' The postal code is stored as "123-4567"; characters 1–3 and 5–8 fill the boxes.
                ' The jump from column 107 to 115 leaves room for the hyphen printed on the form.
                .Cells(11 + (64 * (k - 1)), 99) = IIf(IsDBNull(mydatatable(0)("請求事業者郵便番号").ToString), "", Left(mydatatable(0)("請求事業者郵便番号").ToString, 1))
                .Cells(11 + (64 * (k - 1)), 103) = IIf(IsDBNull(mydatatable(0)("請求事業者郵便番号").ToString), "", Mid(mydatatable(0)("請求事業者郵便番号").ToString, 2, 1))
                .Cells(11 + (64 * (k - 1)), 107) = IIf(IsDBNull(mydatatable(0)("請求事業者郵便番号").ToString), "", Mid(mydatatable(0)("請求事業者郵便番号").ToString, 3, 1))
                .Cells(11 + (64 * (k - 1)), 115) = IIf(IsDBNull(mydatatable(0)("請求事業者郵便番号").ToString), "", Mid(mydatatable(0)("請求事業者郵便番号").ToString, 5, 1))
                .Cells(11 + (64 * (k - 1)), 119) = IIf(IsDBNull(mydatatable(0)("請求事業者郵便番号").ToString), "", Mid(mydatatable(0)("請求事業者郵便番号").ToString, 6, 1))
                .Cells(11 + (64 * (k - 1)), 123) = IIf(IsDBNull(mydatatable(0)("請求事業者郵便番号").ToString), "", Mid(mydatatable(0)("請求事業者郵便番号").ToString, 7, 1))
                ' Right reads character 8 only when the value is exactly eight characters long. A
                ' seven-character value without the hyphen, such as 1234567, fills the boxes 1, 2,
                ' 3, 5, 6, 7, 7.
                .Cells(11 + (64 * (k - 1)), 127) = IIf(IsDBNull(mydatatable(0)("請求事業者郵便番号").ToString), "", Right(mydatatable(0)("請求事業者郵便番号").ToString, 1))
            Next

            '    '(4)申請者の所在地
            For nn = 1 To 2


                ' The address is written whole into one cell on row 12. It is not split into
                ' boxes.
                .Cells(12 + (64 * (nn - 1)), 95) = IIf(IsDBNull(mydatatable(0)("請求事業者所在地").ToString), "", mydatatable(0)("請求事業者所在地").ToString)
            Next
            '    '(5)申請者の連絡先
            '    '全9文字
            '    '01234567891

            For ii = 1 To 2

                ' The contact number is written whole into one cell at row 15, column 108.
                .Cells(15 + (64 * (ii - 1)), 108) = IIf(IsDBNull(mydatatable(0)("請求事業者連絡先").ToString), "", mydatatable(0)("請求事業者連絡先").ToString)

            Next

            ' ****************************
            '996　作成指定
            '    '作成担当者
            '    '(0)自己作成
            '    '(1)居宅介護支援事業者作成
            '    '(2)介護予防支援事業者作成
            xlShapes = xlSheet.Shapes()
            ' Shapes are added to the sheet, never replaced. Because the book is saved back to the
            ' same file, each run on that file leaves two more ovals on it.
            For jj = 1 To 2


                ' Either of the two 支援事業者作成 texts circles the option at 59.25 points from the
                ' left. Any other text, including an empty field, circles the option at 151.5.
                If mydatatable(0)("居宅サービス計画").ToString = "居宅介護支援事業者作成" Or mydatatable(0)("居宅サービス計画").ToString = "介護予防支援事業者作成" Then


                    '●'○を描く
                    xlShape = xlShapes.AddShape(MsoAutoShapeType.msoShapeOval, 59.25, 211.5 + (801.75 * (jj - 1)), 12, 12)

                    ' With the fill hidden, the 12 × 12 oval is only an outline, so the cell
                    ' contents beneath it stay visible.
                    xlShape.Fill.Visible = MsoTriState.msoFalse

                    xlShape.Line.ForeColor.SchemeColor = 0   '背景色（黒）
                    xlShape.Line.Weight = 0.75


                Else
                    ' This branch draws the same outline oval further right. Its top also moves
                    ' down 801.75 points for the second copy.
                    xlShape = xlShapes.AddShape(MsoAutoShapeType.msoShapeOval, 151.5, 211.5 + (801.75 * (jj - 1)), 12, 12)

                    xlShape.Fill.Visible = MsoTriState.msoFalse
                    xlShape.Line.ForeColor.SchemeColor = 0
                    xlShape.Line.Weight = 0.75
                End If
            Next

            '    '(2)居宅
            '    '(①居宅_事業所番号)
            For kk = 1 To 2

                ' This fills the same 請求事業者事業所番号 used on row 7 into a second ten-box row at
                ' columns 21 to 57, four apart. The last box again comes from Right.
                .Cells(19 + (64 * (kk - 1)), 21) = IIf(IsDBNull(mydatatable(0)("請求事業者事業所番号").ToString), "", Left(mydatatable(0)("請求事業者事業所番号").ToString, 1))
                .Cells(19 + (64 * (kk - 1)), 25) = IIf(IsDBNull(mydatatable(0)("請求事業者事業所番号").ToString), "", Mid(mydatatable(0)("請求事業者事業所番号").ToString, 2, 1))
                .Cells(19 + (64 * (kk - 1)), 29) = IIf(IsDBNull(mydatatable(0)("請求事業者事業所番号").ToString), "", Mid(mydatatable(0)("請求事業者事業所番号").ToString, 3, 1))
                .Cells(19 + (64 * (kk - 1)), 33) = IIf(IsDBNull(mydatatable(0)("請求事業者事業所番号").ToString), "", Mid(mydatatable(0)("請求事業者事業所番号").ToString, 4, 1))
                .Cells(19 + (64 * (kk - 1)), 37) = IIf(IsDBNull(mydatatable(0)("請求事業者事業所番号").ToString), "", Mid(mydatatable(0)("請求事業者事業所番号").ToString, 5, 1))
                .Cells(19 + (64 * (kk - 1)), 41) = IIf(IsDBNull(mydatatable(0)("請求事業者事業所番号").ToString), "", Mid(mydatatable(0)("請求事業者事業所番号").ToString, 6, 1))
                .Cells(19 + (64 * (kk - 1)), 45) = IIf(IsDBNull(mydatatable(0)("請求事業者事業所番号").ToString), "", Mid(mydatatable(0)("請求事業者事業所番号").ToString, 7, 1))
                .Cells(19 + (64 * (kk - 1)), 49) = IIf(IsDBNull(mydatatable(0)("請求事業者事業所番号").ToString), "", Mid(mydatatable(0)("請求事業者事業所番号").ToString, 8, 1))
                .Cells(19 + (64 * (kk - 1)), 53) = IIf(IsDBNull(mydatatable(0)("請求事業者事業所番号").ToString), "", Mid(mydatatable(0)("請求事業者事業所番号").ToString, 9, 1))
                .Cells(19 + (64 * (kk - 1)), 57) = IIf(IsDBNull(mydatatable(0)("請求事業者事業所番号").ToString), "", Right(mydatatable(0)("請求事業者事業所番号").ToString, 1))

                '    '(2)居宅_事業所名称
                '    '全角25文字
            Next
            For ll = 1 To 2

                ' The plan office name goes whole into one cell on row 20.
                .Cells(20 + (64 * (ll - 1)), 21) = IIf(IsDBNull(mydatatable(0)("居宅サービス計画事業所名称").ToString), "", mydatatable(0)("居宅サービス計画事業所名称").ToString)

            Next

            '    '(1)入所年月日
            '    '1234
            '    '56/78
            For mmm = 1 To 2
                ' The admission date uses the same character positions 2, 3, 5, 6, 8 and last as
                ' the certification dates, but on row 18 at columns 109 to 137. A DBNull field
                ' blanks all six boxes, as described above.
                If Not IsDBNull(mydatatable(0)("入所年月日").ToString) Then
                    .Cells(18 + (64 * (mmm - 1)), 109) = Mid(mydatatable(0)("入所年月日").ToString, 2, 1)
                    .Cells(18 + (64 * (mmm - 1)), 113) = Mid(mydatatable(0)("入所年月日").ToString, 3, 1)
                    .Cells(18 + (64 * (mmm - 1)), 121) = Mid(mydatatable(0)("入所年月日").ToString, 5, 1)
                    .Cells(18 + (64 * (mmm - 1)), 125) = Mid(mydatatable(0)("入所年月日").ToString, 6, 1)
                    .Cells(18 + (64 * (mmm - 1)), 133) = Mid(mydatatable(0)("入所年月日").ToString, 8, 1)
                    .Cells(18 + (64 * (mmm - 1)), 137) = Right(mydatatable(0)("入所年月日").ToString, 1)
                    '    '(2)退所年月日
                    '    '1234
                    '    '56/78
                End If
            Next

            For nnn = 1 To 2
                ' The discharge date repeats the admission layout one row lower, on row 19.
                If Not IsDBNull(mydatatable(0)("退所年月日").ToString) Then

                    .Cells(19 + (64 * (nnn - 1)), 109) = Mid(mydatatable(0)("退所年月日").ToString, 2, 1)
                    .Cells(19 + (64 * (nnn - 1)), 113) = Mid(mydatatable(0)("退所年月日").ToString, 3, 1)
                    .Cells(19 + (64 * (nnn - 1)), 121) = Mid(mydatatable(0)("退所年月日").ToString, 5, 1)
                    .Cells(19 + (64 * (nnn - 1)), 125) = Mid(mydatatable(0)("退所年月日").ToString, 6, 1)
                    .Cells(19 + (64 * (nnn - 1)), 133) = Mid(mydatatable(0)("退所年月日").ToString, 8, 1)
                    .Cells(19 + (64 * (nnn - 1)), 137) = Right(mydatatable(0)("退所年月日").ToString, 1)

                End If
            Next

            For iii = 1 To 2
                ' Days take two boxes filled from the right. For example, 15 gives 1 and 5, while
                ' 7 gives a blank box and 7. A three-character value such as 100 gives a blank box
                ' and 0, because only a length of exactly 2 fills the tens box.
                If Not IsDBNull(mydatatable(0)("短期入所実日数").ToString) Then
                    .Cells(20 + (64 * (iii - 1)), 137) = IIf(Len(mydatatable(0)("短期入所実日数").ToString) = 2, Left(mydatatable(0)("短期入所実日数").ToString, 1), "")
                    .Cells(20 + (64 * (iii - 1)), 141) = Right(mydatatable(0)("短期入所実日数").ToString, 1)

                End If
            Next
            '    '6単位数
            '    '(1)単位数
            '    '123456
            '    '12345
            '    '1234
            '    '123
            '    '12
            '    '1
            '　居宅サービス計画単位数
            For jjj = 1 To 2
                ' Six boxes at columns 25 to 50 are filled from the right. The nested IIf picks
                ' the character by length, so 1234 leaves columns 25 and 30 blank and puts 1, 2,
                ' 3, 4 in columns 35 to 50. A value longer than six characters matches no branch,
                ' so only its last digit is shown.
                If Not IsDBNull(mydatatable(0)("計画単位数").ToString) Then
                    .Cells(46 + (64 * (jjj - 1)), 25) = IIf(Len(mydatatable(0)("計画単位数").ToString) = 6, Left(mydatatable(0)("計画単位数").ToString, 1), "")
                    .Cells(46 + (64 * (jjj - 1)), 30) = IIf(Len(mydatatable(0)("計画単位数").ToString) = 6, Mid(mydatatable(0)("計画単位数").ToString, 2, 1), IIf(Len(mydatatable(0)("計画単位数").ToString) = 5, Left(mydatatable(0)("計画単位数").ToString, 1), ""))
                    .Cells(46 + (64 * (jjj - 1)), 35) = IIf(Len(mydatatable(0)("計画単位数").ToString) = 6, Mid(mydatatable(0)("計画単位数").ToString, 3, 1), IIf(Len(mydatatable(0)("計画単位数").ToString) = 5, Mid(mydatatable(0)("計画単位数").ToString, 2, 1), IIf(Len(mydatatable(0)("計画単位数").ToString) = 4, Left(mydatatable(0)("計画単位数").ToString, 1), "")))
                    .Cells(46 + (64 * (jjj - 1)), 40) = IIf(Len(mydatatable(0)("計画単位数").ToString) = 6, Mid(mydatatable(0)("計画単位数").ToString, 4, 1), IIf(Len(mydatatable(0)("計画単位数").ToString) = 5, Mid(mydatatable(0)("計画単位数").ToString, 3, 1), IIf(Len(mydatatable(0)("計画単位数").ToString) = 4, Mid(mydatatable(0)("計画単位数").ToString, 2, 1), IIf(Len(mydatatable(0)("計画単位数").ToString) = 3, Left(mydatatable(0)("計画単位数").ToString, 1), ""))))
                    .Cells(46 + (64 * (jjj - 1)), 45) = IIf(Len(mydatatable(0)("計画単位数").ToString) = 6, Mid(mydatatable(0)("計画単位数").ToString, 5, 1), IIf(Len(mydatatable(0)("計画単位数").ToString) = 5, Mid(mydatatable(0)("計画単位数").ToString, 4, 1), IIf(Len(mydatatable(0)("計画単位数").ToString) = 4, Mid(mydatatable(0)("計画単位数").ToString, 3, 1), IIf(Len(mydatatable(0)("計画単位数").ToString) = 3, Mid(mydatatable(0)("計画単位数").ToString, 2, 1), IIf(Len(mydatatable(0)("計画単位数").ToString) = 2, Left(mydatatable(0)("計画単位数").ToString, 1), "")))))

                    ' The ones box is always written from Right, whatever the length. A
                    ' one-character value such as 5 therefore fills column 50 only.
                    .Cells(46 + (64 * (jjj - 1)), 50) = Right(mydatatable(0)("計画単位数").ToString, 1)
                End If
            Next

            '    '居宅サービス計画区分支給限度基準管理対象単位数
            For jjj = 1 To 2
                ' The limit-managed units use the same six-box right-aligned scheme on row 47.
                If Not IsDBNull(mydatatable(0)("限度額管理対象単位数").ToString) Then
                    .Cells(47 + (64 * (jjj - 1)), 25) = IIf(Len(mydatatable(0)("限度額管理対象単位数").ToString) = 6, Left(mydatatable(0)("限度額管理対象単位数").ToString, 1), "")
                    .Cells(47 + (64 * (jjj - 1)), 30) = IIf(Len(mydatatable(0)("限度額管理対象単位数").ToString) = 6, Mid(mydatatable(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(mydatatable(0)("限度額管理対象単位数").ToString) = 5, Left(mydatatable(0)("限度額管理対象単位数").ToString, 1), ""))
                    .Cells(47 + (64 * (jjj - 1)), 35) = IIf(Len(mydatatable(0)("限度額管理対象単位数").ToString) = 6, Mid(mydatatable(0)("限度額管理対象単位数").ToString, 3, 1), IIf(Len(mydatatable(0)("限度額管理対象単位数").ToString) = 5, Mid(mydatatable(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(mydatatable(0)("限度額管理対象単位数").ToString) = 4, Left(mydatatable(0)("限度額管理対象単位数").ToString, 1), "")))
                    .Cells(47 + (64 * (jjj - 1)), 40) = IIf(Len(mydatatable(0)("限度額管理対象単位数").ToString) = 6, Mid(mydatatable(0)("限度額管理対象単位数").ToString, 4, 1), IIf(Len(mydatatable(0)("限度額管理対象単位数").ToString) = 5, Mid(mydatatable(0)("限度額管理対象単位数").ToString, 3, 1), IIf(Len(mydatatable(0)("限度額管理対象単位数").ToString) = 4, Mid(mydatatable(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(mydatatable(0)("限度額管理対象単位数").ToString) = 3, Left(mydatatable(0)("限度額管理対象単位数").ToString, 1), ""))))
                    .Cells(47 + (64 * (jjj - 1)), 45) = IIf(Len(mydatatable(0)("限度額管理対象単位数").ToString) = 6, Mid(mydatatable(0)("限度額管理対象単位数").ToString, 5, 1), IIf(Len(mydatatable(0)("限度額管理対象単位数").ToString) = 5, Mid(mydatatable(0)("限度額管理対象単位数").ToString, 4, 1), IIf(Len(mydatatable(0)("限度額管理対象単位数").ToString) = 4, Mid(mydatatable(0)("限度額管理対象単位数").ToString, 3, 1), IIf(Len(mydatatable(0)("限度額管理対象単位数").ToString) = 3, Mid(mydatatable(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(mydatatable(0)("限度額管理対象単位数").ToString) = 2, Left(mydatatable(0)("限度額管理対象単位数").ToString, 1), "")))))
                    .Cells(47 + (64 * (jjj - 1)), 50) = Right(mydatatable(0)("限度額管理対象単位数").ToString, 1)
                End If
                '    '居宅サービス計画区分支給限度基準管理対象外単位数
            Next
            For jjj = 1 To 2
                ' The units outside limit management use the same scheme on row 48.
                If Not IsDBNull(mydatatable(0)("限度額管理対象外単位数").ToString) Then
                    .Cells(48 + (64 * (jjj - 1)), 25) = IIf(Len(mydatatable(0)("限度額管理対象外単位数").ToString) = 6, Left(mydatatable(0)("限度額管理対象外単位数").ToString, 1), "")
                    .Cells(48 + (64 * (jjj - 1)), 30) = IIf(Len(mydatatable(0)("限度額管理対象外単位数").ToString) = 6, Mid(mydatatable(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(mydatatable(0)("限度額管理対象外単位数").ToString) = 5, Left(mydatatable(0)("限度額管理対象外単位数").ToString, 1), ""))
                    .Cells(48 + (64 * (jjj - 1)), 35) = IIf(Len(mydatatable(0)("限度額管理対象外単位数").ToString) = 6, Mid(mydatatable(0)("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(mydatatable(0)("限度額管理対象外単位数").ToString) = 5, Mid(mydatatable(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(mydatatable(0)("限度額管理対象外単位数").ToString) = 4, Left(mydatatable(0)("限度額管理対象外単位数").ToString, 1), "")))
                    .Cells(48 + (64 * (jjj - 1)), 40) = IIf(Len(mydatatable(0)("限度額管理対象外単位数").ToString) = 6, Mid(mydatatable(0)("限度額管理対象外単位数").ToString, 4, 1), IIf(Len(mydatatable(0)("限度額管理対象外単位数").ToString) = 5, Mid(mydatatable(0)("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(mydatatable(0)("限度額管理対象外単位数").ToString) = 4, Mid(mydatatable(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(mydatatable(0)("限度額管理対象外単位数").ToString) = 3, Left(mydatatable(0)("限度額管理対象外単位数").ToString, 1), ""))))
                    .Cells(48 + (64 * (jjj - 1)), 45) = IIf(Len(mydatatable(0)("限度額管理対象外単位数").ToString) = 6, Mid(mydatatable(0)("限度額管理対象外単位数").ToString, 5, 1), IIf(Len(mydatatable(0)("限度額管理対象外単位数").ToString) = 5, Mid(mydatatable(0)("限度額管理対象外単位数").ToString, 4, 1), IIf(Len(mydatatable(0)("限度額管理対象外単位数").ToString) = 4, Mid(mydatatable(0)("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(mydatatable(0)("限度額管理対象外単位数").ToString) = 3, Mid(mydatatable(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(mydatatable(0)("限度額管理対象外単位数").ToString) = 2, Left(mydatatable(0)("限度額管理対象外単位数").ToString, 1), "")))))
                    .Cells(48 + (64 * (jjj - 1)), 50) = Right(mydatatable(0)("限度額管理対象外単位数").ToString, 1)
                End If
                '    '給付単位数保険分
            Next

            For jjj = 1 To 2
                ' The insurance share of benefit units fills columns 25 to 50 of row 49. The
                ' public share fills columns 55 to 80 on the same row next.
                If Not IsDBNull(mydatatable(0)("給付単位数保険分").ToString) Then
                    .Cells(49 + (64 * (jjj - 1)), 25) = IIf(Len(mydatatable(0)("給付単位数保険分").ToString) = 6, Left(mydatatable(0)("給付単位数保険分").ToString, 1), "")
                    .Cells(49 + (64 * (jjj - 1)), 30) = IIf(Len(mydatatable(0)("給付単位数保険分").ToString) = 6, Mid(mydatatable(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(mydatatable(0)("給付単位数保険分").ToString) = 5, Left(mydatatable(0)("給付単位数保険分").ToString, 1), ""))
                    .Cells(49 + (64 * (jjj - 1)), 35) = IIf(Len(mydatatable(0)("給付単位数保険分").ToString) = 6, Mid(mydatatable(0)("給付単位数保険分").ToString, 3, 1), IIf(Len(mydatatable(0)("給付単位数保険分").ToString) = 5, Mid(mydatatable(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(mydatatable(0)("給付単位数保険分").ToString) = 4, Left(mydatatable(0)("給付単位数保険分").ToString, 1), "")))
                    .Cells(49 + (64 * (jjj - 1)), 40) = IIf(Len(mydatatable(0)("給付単位数保険分").ToString) = 6, Mid(mydatatable(0)("給付単位数保険分").ToString, 4, 1), IIf(Len(mydatatable(0)("給付単位数保険分").ToString) = 5, Mid(mydatatable(0)("給付単位数保険分").ToString, 3, 1), IIf(Len(mydatatable(0)("給付単位数保険分").ToString) = 4, Mid(mydatatable(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(mydatatable(0)("給付単位数保険分").ToString) = 3, Left(mydatatable(0)("給付単位数保険分").ToString, 1), ""))))
                    .Cells(49 + (64 * (jjj - 1)), 45) = IIf(Len(mydatatable(0)("給付単位数保険分").ToString) = 6, Mid(mydatatable(0)("給付単位数保険分").ToString, 5, 1), IIf(Len(mydatatable(0)("給付単位数保険分").ToString) = 5, Mid(mydatatable(0)("給付単位数保険分").ToString, 4, 1), IIf(Len(mydatatable(0)("給付単位数保険分").ToString) = 4, Mid(mydatatable(0)("給付単位数保険分").ToString, 3, 1), IIf(Len(mydatatable(0)("給付単位数保険分").ToString) = 3, Mid(mydatatable(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(mydatatable(0)("給付単位数保険分").ToString) = 2, Left(mydatatable(0)("給付単位数保険分").ToString, 1), "")))))
                    .Cells(49 + (64 * (jjj - 1)), 50) = Right(mydatatable(0)("給付単位数保険分").ToString, 1)
                    '    '給付単位数公費分
                End If
            Next
            For jjj = 1 To 2
                ' The public share is right-aligned like the others, shifted 30 columns right. For
                ' example, 980 puts 9, 8, 0 in columns 70, 75 and 80.
                If Not IsDBNull(mydatatable(0)("給付単位数公費分").ToString) Then
                    .Cells(49 + (64 * (jjj - 1)), 55) = IIf(Len(mydatatable(0)("給付単位数公費分").ToString) = 6, Left(mydatatable(0)("給付単位数公費分").ToString, 1), "")
                    .Cells(49 + (64 * (jjj - 1)), 60) = IIf(Len(mydatatable(0)("給付単位数公費分").ToString) = 6, Mid(mydatatable(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(mydatatable(0)("給付単位数公費分").ToString) = 5, Left(mydatatable(0)("給付単位数公費分").ToString, 1), ""))
                    .Cells(49 + (64 * (jjj - 1)), 65) = IIf(Len(mydatatable(0)("給付単位数公費分").ToString) = 6, Mid(mydatatable(0)("給付単位数公費分").ToString, 3, 1), IIf(Len(mydatatable(0)("給付単位数公費分").ToString) = 5, Mid(mydatatable(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(mydatatable(0)("給付単位数公費分").ToString) = 4, Left(mydatatable(0)("給付単位数公費分").ToString, 1), "")))
                    .Cells(49 + (64 * (jjj - 1)), 70) = IIf(Len(mydatatable(0)("給付単位数公費分").ToString) = 6, Mid(mydatatable(0)("給付単位数公費分").ToString, 4, 1), IIf(Len(mydatatable(0)("給付単位数公費分").ToString) = 5, Mid(mydatatable(0)("給付単位数公費分").ToString, 3, 1), IIf(Len(mydatatable(0)("給付単位数公費分").ToString) = 4, Mid(mydatatable(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(mydatatable(0)("給付単位数公費分").ToString) = 3, Left(mydatatable(0)("給付単位数公費分").ToString, 1), ""))))
                    .Cells(49 + (64 * (jjj - 1)), 75) = IIf(Len(mydatatable(0)("給付単位数公費分").ToString) = 6, Mid(mydatatable(0)("給付単位数公費分").ToString, 5, 1), IIf(Len(mydatatable(0)("給付単位数公費分").ToString) = 5, Mid(mydatatable(0)("給付単位数公費分").ToString, 4, 1), IIf(Len(mydatatable(0)("給付単位数公費分").ToString) = 4, Mid(mydatatable(0)("給付単位数公費分").ToString, 3, 1), IIf(Len(mydatatable(0)("給付単位数公費分").ToString) = 3, Mid(mydatatable(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(mydatatable(0)("給付単位数公費分").ToString) = 2, Left(mydatatable(0)("給付単位数公費分").ToString, 1), "")))))
                    .Cells(49 + (64 * (jjj - 1)), 80) = Right(mydatatable(0)("給付単位数公費分").ToString, 1)

                    '    '単位数単価
                    '    '(2)えん単価
                    '    '12.34
                    '    '0.12
                End If
            Next
            For jjj = 1 To 2
                ' The unit price is read as two integer digits, a point and two decimals. 10.84
                ' fills 1, 0, 8, 4. 10.8 (length 4) fills 1, 0, 8, 0, because character 4 is 8 and
                ' the last box is forced to 0. 10 (length 2) fills 1, 0, 0, 0.
                .Cells(50 + (64 * (jjj - 1)), 25) = Left(mydatatable(0)("単位数単価").ToString, 1)
                .Cells(50 + (64 * (jjj - 1)), 30) = Mid(mydatatable(0)("単位数単価").ToString, 2, 1)
                .Cells(50 + (64 * (jjj - 1)), 35) = IIf(Len(mydatatable(0)("単位数単価").ToString) = 2, 0, Mid(mydatatable(0)("単位数単価").ToString, 4, 1))
                .Cells(50 + (64 * (jjj - 1)), 40) = IIf(Len(mydatatable(0)("単位数単価").ToString) = 4, 0, Right(mydatatable(0)("単位数単価").ToString, 1))
            Next

            '6単位数単価
            '    '(1)保険給付率
            '    '全5文字
            '    '100
            '    '90.0'
            For jjj = 1 To 2
                ' 保険給付率 is stored as a percentage and is compared through implicit
                ' string-to-number conversion. For example, 90 fills blank, 9, 0,
                ' while 100 fills 1, 0, 0. Any other value of three
                ' digits would also reach the last box only through Right.
                .Cells(51 + (64 * (jjj - 1)), 25) = IIf(mydatatable(0)("保険給付率").ToString = 100, 1, "")
                .Cells(51 + (64 * (jjj - 1)), 30) = IIf(mydatatable(0)("保険給付率").ToString < 100, Left(mydatatable(0)("保険給付率").ToString, 1), 0)
                .Cells(51 + (64 * (jjj - 1)), 35) = Right(mydatatable(0)("保険給付率").ToString, 1)
            Next
            '    '(2)公費給付率




            For jjj = 1 To 2

                ' The first copy shows payer 1's rate and the second copy shows payer 2's. This is
                ' the first of two places where the copies differ.
                If jjj = 1 Then
                    ' The check reads the recipient-number text box on 利用者登録, not the database.
                    ' When it is empty the three boxes are not written and keep whatever the
                    ' workbook already held.
                    If 利用者登録.txt公費1受給者番号.Text <> "" Then
                        ' Unlike most checks here, IsDBNull is applied to the field itself, so a
                        ' null rate skips the boxes.
                        If Not IsDBNull(mydatatable(0)("公費1給付率")) Then
                            ' Like the insurance rate, the public rates are stored as
                            ' percentages and are not multiplied by 100. For example, 100 fills 1,
                            ' 0, 0 and 90 fills blank, 9, 0.
                            .Cells(51 + (64 * (jjj - 1)), 55) = IIf(mydatatable(0)("公費1給付率").ToString = 100, 1, "")
                            .Cells(51 + (64 * (jjj - 1)), 60) = IIf(mydatatable(0)("公費1給付率").ToString < 100, Left(mydatatable(0)("公費1給付率").ToString, 1), 0)
                            .Cells(51 + (64 * (jjj - 1)), 65) = Right(mydatatable(0)("公費1給付率").ToString, 1)

                        End If
                    End If
                End If

                ' For the second copy, payer 2's rate goes into the same columns 55 to 65, 64 rows
                ' lower on row 115.
                If jjj = 2 Then
                    If 利用者登録.txt公費2受給者番号.Text <> "" Then
                        If Not IsDBNull(mydatatable(0)("公費2給付率")) Then
                            .Cells(51 + (64 * (jjj - 1)), 55) = IIf(mydatatable(0)("公費2給付率").ToString = 100, 1, "")
                            .Cells(51 + (64 * (jjj - 1)), 60) = IIf(mydatatable(0)("公費2給付率").ToString < 100, Left(mydatatable(0)("公費2給付率").ToString, 1), 0)
                            .Cells(51 + (64 * (jjj - 1)), 65) = Right(mydatatable(0)("公費2給付率").ToString, 1)

                        End If
                    End If
                End If
            Next
            '    '6額　請求額集計欄
            '    '(1)保険請求額保険分
            For jjj = 1 To 2
                ' The insurance claim amount fills row 52, columns 25 to 50, right-aligned in six
                ' boxes on both copies.
                If Not IsDBNull(mydatatable(0)("保険請求額保険分").ToString) Then
                    .Cells(52 + (64 * (jjj - 1)), 25) = IIf(Len(mydatatable(0)("保険請求額保険分").ToString) = 6, Left(mydatatable(0)("保険請求額保険分").ToString, 1), "")
                    .Cells(52 + (64 * (jjj - 1)), 30) = IIf(Len(mydatatable(0)("保険請求額保険分").ToString) = 6, Mid(mydatatable(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(mydatatable(0)("保険請求額保険分").ToString) = 5, Left(mydatatable(0)("保険請求額保険分").ToString, 1), ""))
                    .Cells(52 + (64 * (jjj - 1)), 35) = IIf(Len(mydatatable(0)("保険請求額保険分").ToString) = 6, Mid(mydatatable(0)("保険請求額保険分").ToString, 3, 1), IIf(Len(mydatatable(0)("保険請求額保険分").ToString) = 5, Mid(mydatatable(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(mydatatable(0)("保険請求額保険分").ToString) = 4, Left(mydatatable(0)("保険請求額保険分").ToString, 1), "")))
                    .Cells(52 + (64 * (jjj - 1)), 40) = IIf(Len(mydatatable(0)("保険請求額保険分").ToString) = 6, Mid(mydatatable(0)("保険請求額保険分").ToString, 4, 1), IIf(Len(mydatatable(0)("保険請求額保険分").ToString) = 5, Mid(mydatatable(0)("保険請求額保険分").ToString, 3, 1), IIf(Len(mydatatable(0)("保険請求額保険分").ToString) = 4, Mid(mydatatable(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(mydatatable(0)("保険請求額保険分").ToString) = 3, Left(mydatatable(0)("保険請求額保険分").ToString, 1), ""))))
                    .Cells(52 + (64 * (jjj - 1)), 45) = IIf(Len(mydatatable(0)("保険請求額保険分").ToString) = 6, Mid(mydatatable(0)("保険請求額保険分").ToString, 5, 1), IIf(Len(mydatatable(0)("保険請求額保険分").ToString) = 5, Mid(mydatatable(0)("保険請求額保険分").ToString, 4, 1), IIf(Len(mydatatable(0)("保険請求額保険分").ToString) = 4, Mid(mydatatable(0)("保険請求額保険分").ToString, 3, 1), IIf(Len(mydatatable(0)("保険請求額保険分").ToString) = 3, Mid(mydatatable(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(mydatatable(0)("保険請求額保険分").ToString) = 2, Left(mydatatable(0)("保険請求額保険分").ToString, 1), "")))))
                    .Cells(52 + (64 * (jjj - 1)), 50) = Right(mydatatable(0)("保険請求額保険分").ToString, 1)
                End If
                '    '(2)保険請求額公費分
            Next
            For jjj = 1 To 2

                ' Only the first copy takes the stored public claim amount. The second copy's
                ' amount is worked out in the branch below.
                If jjj = 1 Then
                    If Not IsDBNull(mydatatable(0)("保険請求額公費分").ToString) Then
                        .Cells(52 + (64 * (jjj - 1)), 55) = IIf(Len(mydatatable(0)("保険請求額公費分").ToString) = 6, Left(mydatatable(0)("保険請求額公費分").ToString, 1), "")
                        .Cells(52 + (64 * (jjj - 1)), 60) = IIf(Len(mydatatable(0)("保険請求額公費分").ToString) = 6, Mid(mydatatable(0)("保険請求額公費分").ToString, 2, 1), IIf(Len(mydatatable(0)("保険請求額公費分").ToString) = 5, Left(mydatatable(0)("保険請求額公費分").ToString, 1), ""))
                        .Cells(52 + (64 * (jjj - 1)), 65) = IIf(Len(mydatatable(0)("保険請求額公費分").ToString) = 6, Mid(mydatatable(0)("保険請求額公費分").ToString, 3, 1), IIf(Len(mydatatable(0)("保険請求額公費分").ToString) = 5, Mid(mydatatable(0)("保険請求額公費分").ToString, 2, 1), IIf(Len(mydatatable(0)("保険請求額公費分").ToString) = 4, Left(mydatatable(0)("保険請求額公費分").ToString, 1), "")))
                        .Cells(52 + (64 * (jjj - 1)), 70) = IIf(Len(mydatatable(0)("保険請求額公費分").ToString) = 6, Mid(mydatatable(0)("保険請求額公費分").ToString, 4, 1), IIf(Len(mydatatable(0)("保険請求額公費分").ToString) = 5, Mid(mydatatable(0)("保険請求額公費分").ToString, 3, 1), IIf(Len(mydatatable(0)("保険請求額公費分").ToString) = 4, Mid(mydatatable(0)("保険請求額公費分").ToString, 2, 1), IIf(Len(mydatatable(0)("保険請求額公費分").ToString) = 3, Left(mydatatable(0)("保険請求額公費分").ToString, 1), ""))))
                        .Cells(52 + (64 * (jjj - 1)), 75) = IIf(Len(mydatatable(0)("保険請求額公費分").ToString) = 6, Mid(mydatatable(0)("保険請求額公費分").ToString, 5, 1), IIf(Len(mydatatable(0)("保険請求額公費分").ToString) = 5, Mid(mydatatable(0)("保険請求額公費分").ToString, 4, 1), IIf(Len(mydatatable(0)("保険請求額公費分").ToString) = 4, Mid(mydatatable(0)("保険請求額公費分").ToString, 3, 1), IIf(Len(mydatatable(0)("保険請求額公費分").ToString) = 3, Mid(mydatatable(0)("保険請求額公費分").ToString, 2, 1), IIf(Len(mydatatable(0)("保険請求額公費分").ToString) = 2, Left(mydatatable(0)("保険請求額公費分").ToString, 1), "")))))
                        .Cells(52 + (64 * (jjj - 1)), 80) = Right(mydatatable(0)("保険請求額公費分").ToString, 1)
                    End If
                End If

                If jjj = 2 Then
                    Dim strbox As String
                    ' On the second copy the public claim amount is worked out, not read:
                    ' floor(public units × unit price × (payer-2 rate − insurance rate) /
                    ' 100) − public user burden. For example, 1000 units at 10.84 with payer-2
                    ' rate 100 and insurance rate 90 gives 10840 × 10 / 100 = 1084, minus a
                    ' burden of 0, so 1084. Int rounds toward negative infinity before CInt. Val
                    ' turns blank public units or burden (no 公費) into 0; a blank unit price throws.
                    strbox = CInt(Int(Val(mydatatable(0)("給付単位数公費分").ToString) * mydatatable(0)("単位数単価").ToString * (Val(mydatatable(0)("公費2給付率").ToString) - Val(mydatatable(0)("保険給付率").ToString)) / 100) - Val(mydatatable(0)("利用者負担額公費分").ToString))


                    ' The computed amount is split into boxes by its string length. A result of
                    ' 1084 puts 1, 0, 8, 4 in columns 65 to 80. A negative result such as -5 puts
                    ' the minus sign in column 75 and 5 in column 80.
                    If Not IsDBNull(strbox) Then
                        .Cells(52 + (64 * (jjj - 1)), 55) = IIf(Len(strbox) = 6, Left(strbox, 1), "")
                        .Cells(52 + (64 * (jjj - 1)), 60) = IIf(Len(strbox) = 6, Mid(strbox, 2, 1), IIf(Len(strbox) = 5, Left(strbox, 1), ""))
                        .Cells(52 + (64 * (jjj - 1)), 65) = IIf(Len(strbox) = 6, Mid(strbox, 3, 1), IIf(Len(strbox) = 5, Mid(strbox, 2, 1), IIf(Len(strbox) = 4, Left(strbox, 1), "")))
                        .Cells(52 + (64 * (jjj - 1)), 70) = IIf(Len(strbox) = 6, Mid(strbox, 4, 1), IIf(Len(strbox) = 5, Mid(strbox, 3, 1), IIf(Len(strbox) = 4, Mid(strbox, 2, 1), IIf(Len(strbox) = 3, Left(strbox, 1), ""))))
                        .Cells(52 + (64 * (jjj - 1)), 75) = IIf(Len(strbox) = 6, Mid(strbox, 5, 1), IIf(Len(strbox) = 5, Mid(strbox, 4, 1), IIf(Len(strbox) = 4, Mid(strbox, 3, 1), IIf(Len(strbox) = 3, Mid(strbox, 2, 1), IIf(Len(strbox) = 2, Left(strbox, 1), "")))))
                        .Cells(52 + (64 * (jjj - 1)), 80) = Right(strbox, 1)
                    End If

                End If
            Next
            '    '(3)利用者負担額保険分
            For jjj = 1 To 2

                ' The user burden, insurance share, fills row 53 columns 25 to 50 on both copies
                ' with the same six-box scheme.
                If Not IsDBNull(mydatatable(0)("利用者負担額保険分").ToString) Then

                    .Cells(53 + (64 * (jjj - 1)), 25) = IIf(Len(mydatatable(0)("利用者負担額保険分").ToString) = 6, Left(mydatatable(0)("利用者負担額保険分").ToString, 1), "")
                    .Cells(53 + (64 * (jjj - 1)), 30) = IIf(Len(mydatatable(0)("利用者負担額保険分").ToString) = 6, Mid(mydatatable(0)("利用者負担額保険分").ToString, 2, 1), IIf(Len(mydatatable(0)("利用者負担額保険分").ToString) = 5, Left(mydatatable(0)("利用者負担額保険分").ToString, 1), ""))
                    .Cells(53 + (64 * (jjj - 1)), 35) = IIf(Len(mydatatable(0)("利用者負担額保険分").ToString) = 6, Mid(mydatatable(0)("利用者負担額保険分").ToString, 3, 1), IIf(Len(mydatatable(0)("利用者負担額保険分").ToString) = 5, Mid(mydatatable(0)("利用者負担額保険分").ToString, 2, 1), IIf(Len(mydatatable(0)("利用者負担額保険分").ToString) = 4, Left(mydatatable(0)("利用者負担額保険分").ToString, 1), "")))
                    .Cells(53 + (64 * (jjj - 1)), 40) = IIf(Len(mydatatable(0)("利用者負担額保険分").ToString) = 6, Mid(mydatatable(0)("利用者負担額保険分").ToString, 4, 1), IIf(Len(mydatatable(0)("利用者負担額保険分").ToString) = 5, Mid(mydatatable(0)("利用者負担額保険分").ToString, 3, 1), IIf(Len(mydatatable(0)("利用者負担額保険分").ToString) = 4, Mid(mydatatable(0)("利用者負担額保険分").ToString, 2, 1), IIf(Len(mydatatable(0)("利用者負担額保険分").ToString) = 3, Left(mydatatable(0)("利用者負担額保険分").ToString, 1), ""))))
                    .Cells(53 + (64 * (jjj - 1)), 45) = IIf(Len(mydatatable(0)("利用者負担額保険分").ToString) = 6, Mid(mydatatable(0)("利用者負担額保険分").ToString, 5, 1), IIf(Len(mydatatable(0)("利用者負担額保険分").ToString) = 5, Mid(mydatatable(0)("利用者負担額保険分").ToString, 4, 1), IIf(Len(mydatatable(0)("利用者負担額保険分").ToString) = 4, Mid(mydatatable(0)("利用者負担額保険分").ToString, 3, 1), IIf(Len(mydatatable(0)("利用者負担額保険分").ToString) = 3, Mid(mydatatable(0)("利用者負担額保険分").ToString, 2, 1), IIf(Len(mydatatable(0)("利用者負担額保険分").ToString) = 2, Left(mydatatable(0)("利用者負担額保険分").ToString, 1), "")))))
                    .Cells(53 + (64 * (jjj - 1)), 50) = Right(mydatatable(0)("利用者負担額保険分").ToString, 1)
                    '    '(4)利用者負担額公費分
                End If

            Next

            For jjj = 1 To 2

                ' The public user burden is the same on both copies, unlike the public claim
                ' amount on row 52 above it. It fills columns 55 to 80.
                If Not IsDBNull(mydatatable(0)("利用者負担額公費分").ToString) Then

                    .Cells(53 + (64 * (jjj - 1)), 55) = IIf(Len(mydatatable(0)("利用者負担額公費分").ToString) = 6, Left(mydatatable(0)("利用者負担額公費分").ToString, 1), "")
                    .Cells(53 + (64 * (jjj - 1)), 60) = IIf(Len(mydatatable(0)("利用者負担額公費分").ToString) = 6, Mid(mydatatable(0)("利用者負担額公費分").ToString, 2, 1), IIf(Len(mydatatable(0)("利用者負担額公費分").ToString) = 5, Left(mydatatable(0)("利用者負担額公費分").ToString, 1), ""))
                    .Cells(53 + (64 * (jjj - 1)), 65) = IIf(Len(mydatatable(0)("利用者負担額公費分").ToString) = 6, Mid(mydatatable(0)("利用者負担額公費分").ToString, 3, 1), IIf(Len(mydatatable(0)("利用者負担額公費分").ToString) = 5, Mid(mydatatable(0)("利用者負担額公費分").ToString, 2, 1), IIf(Len(mydatatable(0)("利用者負担額公費分").ToString) = 4, Left(mydatatable(0)("利用者負担額公費分").ToString, 1), "")))
                    .Cells(53 + (64 * (jjj - 1)), 70) = IIf(Len(mydatatable(0)("利用者負担額公費分").ToString) = 6, Mid(mydatatable(0)("利用者負担額公費分").ToString, 4, 1), IIf(Len(mydatatable(0)("利用者負担額公費分").ToString) = 5, Mid(mydatatable(0)("利用者負担額公費分").ToString, 3, 1), IIf(Len(mydatatable(0)("利用者負担額公費分").ToString) = 4, Mid(mydatatable(0)("利用者負担額公費分").ToString, 2, 1), IIf(Len(mydatatable(0)("利用者負担額公費分").ToString) = 3, Left(mydatatable(0)("利用者負担額公費分").ToString, 1), ""))))
                    .Cells(53 + (64 * (jjj - 1)), 75) = IIf(Len(mydatatable(0)("利用者負担額公費分").ToString) = 6, Mid(mydatatable(0)("利用者負担額公費分").ToString, 5, 1), IIf(Len(mydatatable(0)("利用者負担額公費分").ToString) = 5, Mid(mydatatable(0)("利用者負担額公費分").ToString, 4, 1), IIf(Len(mydatatable(0)("利用者負担額公費分").ToString) = 4, Mid(mydatatable(0)("利用者負担額公費分").ToString, 3, 1), IIf(Len(mydatatable(0)("利用者負担額公費分").ToString) = 3, Mid(mydatatable(0)("利用者負担額公費分").ToString, 2, 1), IIf(Len(mydatatable(0)("利用者負担額公費分").ToString) = 2, Left(mydatatable(0)("利用者負担額公費分").ToString, 1), "")))))
                    .Cells(53 + (64 * (jjj - 1)), 80) = Right(mydatatable(0)("利用者負担額公費分").ToString, 1)
                    '    'サービス単位数合計
                    '    '12345
                    '    '1234
                    '    '123
                    '    '12
                    '    '1


                End If
            Next
            ' The total service units go on row 31 in six boxes three columns apart, from 71 to
            ' 86, right-aligned as elsewhere. For example, 23456 leaves column 71 blank.
            For jjj = 1 To 2
                .Cells(31 + (64 * (jjj - 1)), 71) = IIf(Len(mydatatable(0)("サービス単位数合計").ToString) = 6, Left(mydatatable(0)("サービス単位数合計").ToString, 1), "")
                .Cells(31 + (64 * (jjj - 1)), 74) = IIf(Len(mydatatable(0)("サービス単位数合計").ToString) = 6, Mid(mydatatable(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(mydatatable(0)("サービス単位数合計").ToString) = 5, Left(mydatatable(0)("サービス単位数合計").ToString, 1), ""))
                .Cells(31 + (64 * (jjj - 1)), 77) = IIf(Len(mydatatable(0)("サービス単位数合計").ToString) = 6, Mid(mydatatable(0)("サービス単位数合計").ToString, 3, 1), IIf(Len(mydatatable(0)("サービス単位数合計").ToString) = 5, Mid(mydatatable(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(mydatatable(0)("サービス単位数合計").ToString) = 4, Left(mydatatable(0)("サービス単位数合計").ToString, 1), "")))
                .Cells(31 + (64 * (jjj - 1)), 80) = IIf(Len(mydatatable(0)("サービス単位数合計").ToString) = 6, Mid(mydatatable(0)("サービス単位数合計").ToString, 4, 1), IIf(Len(mydatatable(0)("サービス単位数合計").ToString) = 5, Mid(mydatatable(0)("サービス単位数合計").ToString, 3, 1), IIf(Len(mydatatable(0)("サービス単位数合計").ToString) = 4, Mid(mydatatable(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(mydatatable(0)("サービス単位数合計").ToString) = 3, Left(mydatatable(0)("サービス単位数合計").ToString, 1), ""))))
                .Cells(31 + (64 * (jjj - 1)), 83) = IIf(Len(mydatatable(0)("サービス単位数合計").ToString) = 6, Mid(mydatatable(0)("サービス単位数合計").ToString, 5, 1), IIf(Len(mydatatable(0)("サービス単位数合計").ToString) = 5, Mid(mydatatable(0)("サービス単位数合計").ToString, 4, 1), IIf(Len(mydatatable(0)("サービス単位数合計").ToString) = 4, Mid(mydatatable(0)("サービス単位数合計").ToString, 3, 1), IIf(Len(mydatatable(0)("サービス単位数合計").ToString) = 3, Mid(mydatatable(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(mydatatable(0)("サービス単位数合計").ToString) = 2, Left(mydatatable(0)("サービス単位数合計").ToString, 1), "")))))
                .Cells(31 + (64 * (jjj - 1)), 86) = Right(mydatatable(0)("サービス単位数合計").ToString, 1)

                '    '公費対象単位数合計
                '    '12345
                '    '1234
                '    '123
                '    '12
                '    '1
            Next

            ' The public total has only five boxes, at columns 95 to 107, three apart. A six-digit
            ' total matches no length branch, so only its last digit reaches column 107.
            For jjj = 1 To 2

                .Cells(31 + (64 * (jjj - 1)), 95) = IIf(Len(mydatatable(0)("公費対象単位数合計").ToString) = 5, Left(mydatatable(0)("公費対象単位数合計").ToString, 1), "")
                .Cells(31 + (64 * (jjj - 1)), 98) = IIf(Len(mydatatable(0)("公費対象単位数合計").ToString) = 5, Mid(mydatatable(0)("公費対象単位数合計").ToString, 2, 1), IIf(Len(mydatatable(0)("公費対象単位数合計").ToString) = 4, Left(mydatatable(0)("公費対象単位数合計").ToString, 1), ""))
                .Cells(31 + (64 * (jjj - 1)), 101) = IIf(Len(mydatatable(0)("公費対象単位数合計").ToString) = 5, Mid(mydatatable(0)("公費対象単位数合計").ToString, 3, 1), IIf(Len(mydatatable(0)("公費対象単位数合計").ToString) = 4, Mid(mydatatable(0)("公費対象単位数合計").ToString, 2, 1), IIf(Len(mydatatable(0)("公費対象単位数合計").ToString) = 3, Left(mydatatable(0)("公費対象単位数合計").ToString, 1), "")))
                .Cells(31 + (64 * (jjj - 1)), 104) = IIf(Len(mydatatable(0)("公費対象単位数合計").ToString) = 5, Mid(mydatatable(0)("公費対象単位数合計").ToString, 4, 1), IIf(Len(mydatatable(0)("公費対象単位数合計").ToString) = 4, Mid(mydatatable(0)("公費対象単位数合計").ToString, 3, 1), IIf(Len(mydatatable(0)("公費対象単位数合計").ToString) = 3, Mid(mydatatable(0)("公費対象単位数合計").ToString, 2, 1), IIf(Len(mydatatable(0)("公費対象単位数合計").ToString) = 2, Left(mydatatable(0)("公費対象単位数合計").ToString, 1), ""))))
                .Cells(31 + (64 * (jjj - 1)), 107) = Right(mydatatable(0)("公費対象単位数合計").ToString, 1)
                ' The string is compared with 0 through implicit numeric conversion. A zero total
                ' clears all five boxes, so it prints as empty boxes rather than a lone 0 in
                ' column 107.
                If mydatatable(0)("公費対象単位数合計").ToString = 0 Then
                    .Cells(31 + (64 * (jjj - 1)), 95) = ""
                    .Cells(31 + (64 * (jjj - 1)), 98) = ""
                    .Cells(31 + (64 * (jjj - 1)), 101) = ""
                    .Cells(31 + (64 * (jjj - 1)), 104) = ""
                    .Cells(31 + (64 * (jjj - 1)), 107) = ""
                End If

            Next
        End With


        ' Alerts are turned off so that SaveAs over the workbook's own path does not stop on an
        ' overwrite prompt while Excel is hidden.
        XlsApp.DisplayAlerts = False
        ' Version is a string compared numerically here. Below 12, nothing is saved or closed, and
        ' the Quit in Finally discards the filled cells without a prompt.
        If XlsApp.Version >= 12 Then
            'ファイルに名前を付けて保存
            strPSaveName = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\サービス提供証明書6複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' SaveAs writes the open book back to its path in My Documents.
            XlsApp.ActiveWorkbook.SaveAs(strPSaveName)
            提供サービス_実績フォロー.Cursor = System.Windows.Forms.Cursors.Default
            ' After SaveAs there are no unsaved edits, so Close(True) only writes the same file
            ' again before closing.
            XlsApp.ActiveWorkbook.Close(True)
        End If
        ' This line is skipped when anything above throws. The Finally block sets alerts off again
        ' in either case.
        XlsApp.DisplayAlerts = True
        Finally
            ' Alerts are set off here so that Quit cannot stop on a save prompt when an exception
            ' left the workbook open and modified.
            XlsApp.DisplayAlerts = False
            ' Quit runs before XlsApp is handed to MRComObject.
            XlsApp.Quit()
            MRComObject(XlsApp)
        End Try

    End Sub


End Module
