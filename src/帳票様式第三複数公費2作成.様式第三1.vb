' Fills a fixed Excel template for the statement form with one record from the 様式第三 table and
' saves the result as an .xlsx file in the user's Documents folder. 様式第三1 reads the record chosen
' by the month and 整理番号 on the 提供サービス_実績フォロー form. It writes values digit by digit into cells of
' the first worksheet and draws ovals to mark choices. The sheet holds two copies of the form 56
' rows apart, so most fields are written twice, with rows offset by 56 and shape positions by
' 821.25 points. Excel starts hidden and is quit in a Finally block even when a step in between
' throws.
Imports Microsoft.Office.Interop

Partial Module 帳票様式第三複数公費2作成

    '******************************************************************************
    '機能      :様式第三帳票作成
    '
    '返り値    :無し
    '******************************************************************************
    Public Sub 様式第三1()
        Dim cn1 As OleDb.OleDbConnection
        Dim da1 As OleDb.OleDbDataAdapter
        Dim dt1 As DataTable

        Dim エクセル As Excel.Application
        Dim ブック As Excel.Workbook
        Dim ブックス As Excel.Workbooks
        Dim ファイル名 As String
        Dim ページ As Excel.Worksheet
        Dim シート As Excel.Sheets
        Dim シェイプ As Excel.Shape
        Dim シェイプス As Excel.Shapes
        ' Each two-copy loop below has its own counter, except k, which the month loop and the
        ' sex-oval loop both use; every loop goes from 1 to 2, where 1 is the upper copy and 2 the
        ' lower one.
        Dim i, j, k, L, m, n, w, v, x, y As Integer
        Dim Path As String

        ' The output path is kept as parts and joined with String.Concat wherever a full path is
        ' needed, giving Documents\居宅サービス介護給付費明細書（様式第三複数公費）(氏名_実施年月).xlsx from the current text of
        ' the two form controls.
        Dim FileName() As String
        FileName = {System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) _
                 , "\居宅サービス介護給付費明細書（様式第三複数公費）(" _
                 , 提供サービス_実績フォロー.氏名.Text _
                 , "_" _
                 , 提供サービス_実績フォロー.cbo実施年月.Text _
                 , ").xlsx"}

        ' Any earlier output for the same person and month is deleted first, so the later SaveAs
        ' writes to a free path instead of meeting an existing file.
        If System.IO.File.Exists(String.Concat(FileName)) = True Then
            FileName = {System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) _
                 , "\居宅サービス介護給付費明細書（様式第三複数公費）(" _
                 , 提供サービス_実績フォロー.氏名.Text _
                 , "_" _
                 , 提供サービス_実績フォロー.cbo実施年月.Text _
                 , ").xlsx"}
            Kill(String.Concat(FileName))
        End If

        ' This ProgId must name an Excel application class, because the created object is used
        ' as Excel.Application below.
        Dim ProcID As System.Guid = New System.Guid("00024500-0000-0000-C000-000000000046")
        エクセル = CreateObject("Excel.Application")
        ' Everything from opening the template to saving is inside Try, so the Finally block
        ' reaches Excel.Quit even when the database query or a row access throws. The template
        ' path is fixed, and the workbook is opened from it, not created new.
        Try
        ブックス = エクセル.Workbooks
        ファイル名 = "C:\介護給付費請求業務体験版\居宅サービス介護給付費明細書（様式第三複数公費）.xltx"
        ブック = ブックス.Open(Filename:=ファイル名, ReadOnly:=False)
        シート = ブック.Worksheets
        ページ = シート.Item(1)
        エクセル.Visible = False

        'データベースオープン
        cn1 = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The Jet database path is fixed; the connection stays open only for the one Fill below.
        cn1.Open()

        '提供サービス＿実績フォローの表示
        提供サービス_実績フォロー.ToolStripProgressBar1.Visible = True

        'データアダプタ
        da1 = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第三 WHERE 実施年月=?" _
                                       & " AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn1)
        ' OleDb binds parameters by position to each ? in the SQL, so the order of the parameters
        ' counts, not their name. 整理番号 is put into the text through Val instead: "12" gives 12,
        ' "12abc" gives 12, and text that is not a number gives 0.
        da1.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)

        'データテーブル
        dt1 = New DataTable
        ' At least one row must match, because each field below reads dt1(0); with no rows that
        ' access throws and control goes straight to the Finally block. If there are several rows,
        ' only the first is used.
        da1.Fill(dt1)
        ' The table is filled in memory, so the connection can close before the slow Excel work
        ' starts.
        cn1.Close()

        ' Every .Cells call below writes to the first worksheet. The row number is the field's row
        ' in the upper copy plus 56 for the lower copy, e.g. row 3 becomes 59.
        With ページ
            ' Only some characters of 実施年月 are written: characters 2 and 3 go to the year boxes,
            ' and character 5 and the last character go to the month boxes. For a six-character
            ' value, characters 1 and 4 never appear on the sheet. Mid past the end of a short
            ' string gives empty text, so the cell is left blank.
            For k = 1 To 2
                '請求年月（年）上位
                .Cells(3 + 56 * (k - 1), 113) = IIf(IsDBNull(dt1(0)("実施年月").ToString) = True, "", Mid(dt1(0)("実施年月").ToString, 2, 1))
                '請求年月（年）下位
                .Cells(3 + 56 * (k - 1), 117) = IIf(IsDBNull(dt1(0)("実施年月").ToString) = True, "", Mid(dt1(0)("実施年月").ToString, 3, 1))
                '請求年月（月）上位
                .Cells(3 + 56 * (k - 1), 129) = IIf(IsDBNull(dt1(0)("実施年月").ToString) = True, "", Mid(dt1(0)("実施年月").ToString, 5, 1))
                '請求年月（月）下位
                .Cells(3 + 56 * (k - 1), 133) = IIf(IsDBNull(dt1(0)("実施年月").ToString) = True, "", Right(dt1(0)("実施年月").ToString, 1))
            Next

            ' This condition reads the text box on the 利用者登録 form, not the record. The first
            ' funder number goes into row 3 of the upper copy only, one character per box, in
            ' columns 24 to 59 in steps of 5.
            If 利用者登録.txt公費1負担者番号.Text <> "" Then

                '第一公費負担者番号１
                .Cells(3, 24) = IIf(IsDBNull(dt1(0)("公費1負担者番号").ToString) = True, "", Left(dt1(0)("公費1負担者番号").ToString, 1))
                '第一公費負担者番号２
                .Cells(3, 29) = IIf(IsDBNull(dt1(0)("公費1負担者番号").ToString) = True, "", Mid(dt1(0)("公費1負担者番号").ToString, 2, 1))
                '第一公費負担者番号３
                .Cells(3, 34) = IIf(IsDBNull(dt1(0)("公費1負担者番号").ToString) = True, "", Mid(dt1(0)("公費1負担者番号").ToString, 3, 1))
                '第一公費負担者番号４
                .Cells(3, 39) = IIf(IsDBNull(dt1(0)("公費1負担者番号").ToString) = True, "", Mid(dt1(0)("公費1負担者番号").ToString, 4, 1))
                '第一公費負担者番号５
                .Cells(3, 44) = IIf(IsDBNull(dt1(0)("公費1負担者番号").ToString) = True, "", Mid(dt1(0)("公費1負担者番号").ToString, 5, 1))
                '第一公費負担者番号６
                .Cells(3, 49) = IIf(IsDBNull(dt1(0)("公費1負担者番号").ToString) = True, "", Mid(dt1(0)("公費1負担者番号").ToString, 6, 1))
                '第一公費負担者番号７
                .Cells(3, 54) = IIf(IsDBNull(dt1(0)("公費1負担者番号").ToString) = True, "", Mid(dt1(0)("公費1負担者番号").ToString, 7, 1))
                '第一公費負担者番号８
                .Cells(3, 59) = IIf(IsDBNull(dt1(0)("公費1負担者番号").ToString) = True, "", Right(dt1(0)("公費1負担者番号").ToString, 1))
            End If


            ' The second funder number goes into row 59, the lower copy only, in the same eight
            ' columns. So each copy of the form carries a different funder.
            If 利用者登録.txt公費2負担者番号.Text <> "" Then

            '第二公費負担者番号１
            .Cells(59, 24) = IIf(IsDBNull(dt1(0)("公費2負担者番号").ToString) = True, "", Left(dt1(0)("公費2負担者番号").ToString, 1))
            '第二公費負担者番号２
            .Cells(59, 29) = IIf(IsDBNull(dt1(0)("公費2負担者番号").ToString) = True, "", Mid(dt1(0)("公費2負担者番号").ToString, 2, 1))
            '第二公費負担者番号３
            .Cells(59, 34) = IIf(IsDBNull(dt1(0)("公費2負担者番号").ToString) = True, "", Mid(dt1(0)("公費2負担者番号").ToString, 3, 1))
            '第二公費負担者番号４
            .Cells(59, 39) = IIf(IsDBNull(dt1(0)("公費2負担者番号").ToString) = True, "", Mid(dt1(0)("公費2負担者番号").ToString, 4, 1))
            '第二公費負担者番号５
            .Cells(59, 44) = IIf(IsDBNull(dt1(0)("公費2負担者番号").ToString) = True, "", Mid(dt1(0)("公費2負担者番号").ToString, 5, 1))
            '第二公費負担者番号６
            .Cells(59, 49) = IIf(IsDBNull(dt1(0)("公費2負担者番号").ToString) = True, "", Mid(dt1(0)("公費2負担者番号").ToString, 6, 1))
            '第二公費負担者番号７
            .Cells(59, 54) = IIf(IsDBNull(dt1(0)("公費2負担者番号").ToString) = True, "", Mid(dt1(0)("公費2負担者番号").ToString, 7, 1))
            '第二公費負担者番号８
            .Cells(59, 59) = IIf(IsDBNull(dt1(0)("公費2負担者番号").ToString) = True, "", Right(dt1(0)("公費2負担者番号").ToString, 1))

            End If

            ' Unlike the other two-copy loops, n picks the source column here: n=1 writes 公費1受給者番号
            ' to row 4 and n=2 writes 公費2受給者番号 to row 60. Each one is gated by its own text box on
            ' 利用者登録.
            For n = 1 To 2
                If n = 1 Then
                    ' Seven boxes go from column 24 to column 54; the last box takes the final
                    ' character, so a longer value drops its middle characters after the sixth.
                    If 利用者登録.txt公費1受給者番号.Text <> "" Then

                        '第一公費受給者番号１
                        .Cells(4 + 56 * (n - 1), 24) = IIf(IsDBNull(dt1(0)("公費1受給者番号").ToString) = True, "", Left(dt1(0)("公費1受給者番号").ToString, 1))
                        '第一公費受給者番号２
                        .Cells(4 + 56 * (n - 1), 29) = IIf(IsDBNull(dt1(0)("公費1受給者番号").ToString) = True, "", Mid(dt1(0)("公費1受給者番号").ToString, 2, 1))
                        '第一公費受給者番号３
                        .Cells(4 + 56 * (n - 1), 34) = IIf(IsDBNull(dt1(0)("公費1受給者番号").ToString) = True, "", Mid(dt1(0)("公費1受給者番号").ToString, 3, 1))
                        '第一公費受給者番号４
                        .Cells(4 + 56 * (n - 1), 39) = IIf(IsDBNull(dt1(0)("公費1受給者番号").ToString) = True, "", Mid(dt1(0)("公費1受給者番号").ToString, 4, 1))
                        '第一公費受給者番号５
                        .Cells(4 + 56 * (n - 1), 44) = IIf(IsDBNull(dt1(0)("公費1受給者番号").ToString) = True, "", Mid(dt1(0)("公費1受給者番号").ToString, 5, 1))
                        '第一公費受給者番号６
                        .Cells(4 + 56 * (n - 1), 49) = IIf(IsDBNull(dt1(0)("公費1受給者番号").ToString) = True, "", Mid(dt1(0)("公費1受給者番号").ToString, 6, 1))
                        '第一公費受給者番号７
                        .Cells(4 + 56 * (n - 1), 54) = IIf(IsDBNull(dt1(0)("公費1受給者番号").ToString) = True, "", Right(dt1(0)("公費1受給者番号").ToString, 1))
                    End If
                End If
                If n = 2 Then
                    If 利用者登録.txt公費2受給者番号.Text <> "" Then

                        '第二公費受給者番号１
                        .Cells(4 + 56 * (n - 1), 24) = IIf(IsDBNull(dt1(0)("公費2受給者番号").ToString) = True, "", Left(dt1(0)("公費2受給者番号").ToString, 1))
                        '第二公費受給者番号２
                        .Cells(4 + 56 * (n - 1), 29) = IIf(IsDBNull(dt1(0)("公費2受給者番号").ToString) = True, "", Mid(dt1(0)("公費2受給者番号").ToString, 2, 1))
                        '第二公費受給者番号３
                        .Cells(4 + 56 * (n - 1), 34) = IIf(IsDBNull(dt1(0)("公費2受給者番号").ToString) = True, "", Mid(dt1(0)("公費2受給者番号").ToString, 3, 1))
                        '第二公費受給者番号４
                        .Cells(4 + 56 * (n - 1), 39) = IIf(IsDBNull(dt1(0)("公費2受給者番号").ToString) = True, "", Mid(dt1(0)("公費2受給者番号").ToString, 4, 1))
                        '第二公費受給者番号５
                        .Cells(4 + 56 * (n - 1), 44) = IIf(IsDBNull(dt1(0)("公費2受給者番号").ToString) = True, "", Mid(dt1(0)("公費2受給者番号").ToString, 5, 1))
                        '第二公費受給者番号６
                        .Cells(4 + 56 * (n - 1), 49) = IIf(IsDBNull(dt1(0)("公費2受給者番号").ToString) = True, "", Mid(dt1(0)("公費2受給者番号").ToString, 6, 1))
                        '第二公費受給者番号７
                        .Cells(4 + 56 * (n - 1), 54) = IIf(IsDBNull(dt1(0)("公費2受給者番号").ToString) = True, "", Right(dt1(0)("公費2受給者番号").ToString, 1))
                    End If
                End If
            Next

            ' The six characters of 保険者番号 go to columns 121 to 141 in steps of 4, on rows 5 and
            ' 61.
            For v = 1 To 2
                '保険者番号上位１
                .Cells(5 + 56 * (v - 1), 121) = IIf(IsDBNull(dt1(0)("保険者番号").ToString) = True, "", Left(dt1(0)("保険者番号").ToString, 1))
                '保険者番号上位２
                .Cells(5 + 56 * (v - 1), 125) = IIf(IsDBNull(dt1(0)("保険者番号").ToString) = True, "", Mid(dt1(0)("保険者番号").ToString, 2, 1))
                '保険者番号上位３
                .Cells(5 + 56 * (v - 1), 129) = IIf(IsDBNull(dt1(0)("保険者番号").ToString) = True, "", Mid(dt1(0)("保険者番号").ToString, 3, 1))
                '保険者番号下位１
                .Cells(5 + 56 * (v - 1), 133) = IIf(IsDBNull(dt1(0)("保険者番号").ToString) = True, "", Mid(dt1(0)("保険者番号").ToString, 4, 1))
                '保険者番号下位２
                .Cells(5 + 56 * (v - 1), 137) = IIf(IsDBNull(dt1(0)("保険者番号").ToString) = True, "", Mid(dt1(0)("保険者番号").ToString, 5, 1))
                '保険者番号下位３
                .Cells(5 + 56 * (v - 1), 141) = IIf(IsDBNull(dt1(0)("保険者番号").ToString) = True, "", Right(dt1(0)("保険者番号").ToString, 1))
            Next

            ' The ten characters of 被保険者番号 go to columns 21 to 66 in steps of 5, on rows 7 and 63.
            For w = 1 To 2
                '被保険者番号１
                .Cells(7 + 56 * (w - 1), 21) = IIf(IsDBNull(dt1(0)("被保険者番号").ToString) = True, "", Left(dt1(0)("被保険者番号").ToString, 1))
                '被保険者番号２
                .Cells(7 + 56 * (w - 1), 26) = IIf(IsDBNull(dt1(0)("被保険者番号").ToString) = True, "", Mid(dt1(0)("被保険者番号").ToString, 2, 1))
                '被保険者番号３
                .Cells(7 + 56 * (w - 1), 31) = IIf(IsDBNull(dt1(0)("被保険者番号").ToString) = True, "", Mid(dt1(0)("被保険者番号").ToString, 3, 1))
                '被保険者番号４
                .Cells(7 + 56 * (w - 1), 36) = IIf(IsDBNull(dt1(0)("被保険者番号").ToString) = True, "", Mid(dt1(0)("被保険者番号").ToString, 4, 1))
                '被保険者番号５
                .Cells(7 + 56 * (w - 1), 41) = IIf(IsDBNull(dt1(0)("被保険者番号").ToString) = True, "", Mid(dt1(0)("被保険者番号").ToString, 5, 1))
                '被保険者番号６
                .Cells(7 + 56 * (w - 1), 46) = IIf(IsDBNull(dt1(0)("被保険者番号").ToString) = True, "", Mid(dt1(0)("被保険者番号").ToString, 6, 1))
                '被保険者番号７
                .Cells(7 + 56 * (w - 1), 51) = IIf(IsDBNull(dt1(0)("被保険者番号").ToString) = True, "", Mid(dt1(0)("被保険者番号").ToString, 7, 1))
                '被保険者番号８
                .Cells(7 + 56 * (w - 1), 56) = IIf(IsDBNull(dt1(0)("被保険者番号").ToString) = True, "", Mid(dt1(0)("被保険者番号").ToString, 8, 1))
                '被保険者番号９
                .Cells(7 + 56 * (w - 1), 61) = IIf(IsDBNull(dt1(0)("被保険者番号").ToString) = True, "", Mid(dt1(0)("被保険者番号").ToString, 9, 1))
                '被保険者番号１０
                .Cells(7 + 56 * (w - 1), 66) = IIf(IsDBNull(dt1(0)("被保険者番号").ToString) = True, "", Right(dt1(0)("被保険者番号").ToString, 1))
            Next

            ' フリガナ and, in the next loop, 氏名 are written whole into a single cell each (rows 9/65
            ' and 10/66), not split into boxes.
            For x = 1 To 2
                '被保険者フリガナ
                .Cells(9 + 56 * (x - 1), 21) = IIf(IsDBNull(dt1(0)("フリガナ").ToString) = True, "", dt1(0)("フリガナ").ToString)
            Next

            For y = 1 To 2
                '被保険者氏名
                .Cells(10 + 56 * (y - 1), 21) = IIf(IsDBNull(dt1(0)("氏名").ToString) = True, "", dt1(0)("氏名").ToString)
            Next

            シェイプス = ページ.Shapes
            '生年月日チェックボックス
            For i = 1 To 2
                ' Marks are drawn as shapes placed in points on the sheet, not in cells. The first
                ' character of 生年月日 picks the x position of a 12×12 unfilled oval: M at 74.75, T
                ' at 108.75 and S at 141. Any other first character, or an empty value, draws
                ' nothing. The lower copy's oval sits 821.25 points lower, e.g. y = 150.75 +
                ' 821.25 = 972.
                If Left(dt1(0)("生年月日").ToString, 1) = "M" Then
                    シェイプ = シェイプス.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 74.75, 150.75 + 821.25 * (i - 1), 12, 12)
                    シェイプ.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    シェイプ.Line.ForeColor.SchemeColor = 0
                    シェイプ.Line.Weight = 0.75
                End If
                If Left(dt1(0)("生年月日").ToString, 1) = "T" Then
                    シェイプ = シェイプス.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 108.75, 150.75 + 821.25 * (i - 1), 12, 12)
                    シェイプ.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    シェイプ.Line.ForeColor.SchemeColor = 0
                    シェイプ.Line.Weight = 0.75
                End If
                If Left(dt1(0)("生年月日").ToString, 1) = "S" Then
                    シェイプ = シェイプス.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 141, 150.75 + 821.25 * (i - 1), 12, 12)
                    シェイプ.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    シェイプ.Line.ForeColor.SchemeColor = 0
                    シェイプ.Line.Weight = 0.75
                End If
            Next

            '生年月日
            For j = 1 To 2
                '生年月日年上位
                .Cells(13 + 56 * (j - 1), 21) = IIf(IsDBNull(dt1(0)("生年月日").ToString) = True, "", Mid(dt1(0)("生年月日").ToString, 2, 1))
                '生年月日年下位
                .Cells(13 + 56 * (j - 1), 24) = IIf(IsDBNull(dt1(0)("生年月日").ToString) = True, "", Mid(dt1(0)("生年月日").ToString, 3, 1))
                '生年月日月上位
                .Cells(13 + 56 * (j - 1), 30) = IIf(IsDBNull(dt1(0)("生年月日").ToString) = True, "", Mid(dt1(0)("生年月日").ToString, 5, 1))
                '生年月日月下位
                .Cells(13 + 56 * (j - 1), 33) = IIf(IsDBNull(dt1(0)("生年月日").ToString) = True, "", Mid(dt1(0)("生年月日").ToString, 6, 1))
                '生年月日日上位
                .Cells(13 + 56 * (j - 1), 39) = IIf(IsDBNull(dt1(0)("生年月日").ToString) = True, "", Mid(dt1(0)("生年月日").ToString, 8, 1))
                '生年月日日下位
                .Cells(13 + 56 * (j - 1), 42) = IIf(IsDBNull(dt1(0)("生年月日").ToString) = True, "", Right(dt1(0)("生年月日").ToString, 1))
            Next

            '性別チェックボックス
            For k = 1 To 2
                シェイプス = ページ.Shapes
                ' 性別 must equal 男 or 女 exactly; any other text leaves both boxes unmarked. The
                ' ovals go at x 198 or 228.75 and y 158.25, plus 821.25 for the lower copy.
                If dt1(0)("性別").ToString = "男" Then
                    シェイプ = シェイプス.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 198, 158.25 + 821.25 * (k - 1), 12, 12)
                    シェイプ.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    シェイプ.Line.ForeColor.SchemeColor = 0
                    シェイプ.Line.Weight = 0.75
                End If
                If dt1(0)("性別").ToString = "女" Then
                    シェイプ = シェイプス.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 228.75, 158.25 + 821.25 * (k - 1), 12, 12)
                    シェイプ.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    シェイプ.Line.ForeColor.SchemeColor = 0
                    シェイプ.Line.Weight = 0.75
                End If
            Next

            シェイプス = ページ.Shapes
            ' For each recognised 要介護状態区分 value, row 14/70 column 21 is overwritten with a label
            ' line, and an oval at y 202.25 (+821.25) marks the level. 要支援1 and 要介護1 both use x
            ' 135.75, and 要支援2 and 要介護2 both use x 156, so the label text is what tells them
            ' apart. Levels 3 to 5 are only matched for 要介護, at x 177.75, 198.75 and 219.75. Any
            ' other value leaves the template text in place and draws no oval.
            For L = 1 To 2
                If DirectCast(dt1(0)("要介護状態区分").ToString, String) = "要支援1" Then
                    .Cells(14 + 56 * (L - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    シェイプ = シェイプス.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, 202.25 + 821.25 * (L - 1), 12, 12)
                    シェイプ.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    シェイプ.Line.ForeColor.SchemeColor = 0
                    シェイプ.Line.Weight = 0.75

                End If
                If DirectCast(dt1(0)("要介護状態区分").ToString, String) = "要支援2" Then
                    .Cells(14 + 56 * (L - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    .Cells(14 + 56 * (L - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    シェイプ = シェイプス.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156, 202.25 + 821.25 * (L - 1), 12, 12)
                    シェイプ.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    シェイプ.Line.ForeColor.SchemeColor = 0
                    シェイプ.Line.Weight = 0.75
                End If
                If DirectCast(dt1(0)("要介護状態区分").ToString, String) = "要介護1" Then
                    .Cells(14 + 56 * (L - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    シェイプ = シェイプス.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, 202.25 + 821.25 * (L - 1), 12, 12)
                    シェイプ.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    シェイプ.Line.ForeColor.SchemeColor = 0
                    シェイプ.Line.Weight = 0.75
                End If
                If DirectCast(dt1(0)("要介護状態区分").ToString, String) = "要介護2" Then
                    .Cells(14 + 56 * (L - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    シェイプ = シェイプス.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156, 202.25 + 821.25 * (L - 1), 12, 12)
                    シェイプ.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    シェイプ.Line.ForeColor.SchemeColor = 0
                    シェイプ.Line.Weight = 0.75
                End If
                If DirectCast(dt1(0)("要介護状態区分").ToString, String) = "要介護3" Then
                    .Cells(14 + 56 * (L - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    シェイプ = シェイプス.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 177.75, 202.25 + 821.25 * (L - 1), 12, 12)
                    シェイプ.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    シェイプ.Line.ForeColor.SchemeColor = 0
                    シェイプ.Line.Weight = 0.75
                End If
                If DirectCast(dt1(0)("要介護状態区分").ToString, String) = "要介護4" Then
                    .Cells(14 + 56 * (L - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    シェイプ = シェイプス.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 198.75, 202.25 + 821.25 * (L - 1), 12, 12)
                    シェイプ.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    シェイプ.Line.ForeColor.SchemeColor = 0
                    シェイプ.Line.Weight = 0.75
                End If

                If DirectCast(dt1(0)("要介護状態区分").ToString, String) = "要介護5" Then
                    .Cells(14 + 56 * (L - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    シェイプ = シェイプス.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 219.75, 202.25 + 821.25 * (L - 1), 12, 12)
                    シェイプ.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    シェイプ.Line.ForeColor.SchemeColor = 0
                    シェイプ.Line.Weight = 0.75
                End If
            Next

        End With

        エクセル.DisplayAlerts = False
        ' With Excel older than version 12 the workbook is not saved.
        If エクセル.Version >= 12 Then

            ' This is the same path that was checked and deleted at the start. DisplayAlerts is
            ' off, so SaveAs asks nothing, and the open template file is not overwritten. The
            ' cursor is reset and the workbook closed only when this save branch runs.
            Path = String.Concat(FileName)
            エクセル.ActiveWorkbook.SaveAs(Path)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            エクセル.ActiveWorkbook.Close(True)
        End If
        エクセル.DisplayAlerts = True
        Finally
            エクセル.DisplayAlerts = False
            エクセル.Quit()
            ' Quit runs first, with alerts off so no save prompt can stop it, whether the code
            ' above finished or threw. The application reference is then passed to MRComObject as
            ' the last step, and nothing uses エクセル after that.
            MRComObject(エクセル)
        End Try

    End Sub

End Module
