' Fills the first worksheet of an existing workbook in the user's Documents folder with one record
' from the 様式第二 table, then saves it back under the same name. The record is chosen by 実施年月 and
' 整理番号 taken from controls on the 提供サービス_実績フォロー form, and every value is then read from dt(0).
' Each item is written twice, into two copies of the form stacked 62 rows apart, mostly one
' character per cell. Choice marks are drawn as unfilled ovals placed 821.25 points apart. The
' Excel instance started here is quit and released in the Finally block on both the normal and the
' exception path.
Imports Microsoft.Office.Interop
Imports Office = Microsoft.Office.Core
Partial Module 帳票サービス提供証明書2複数公費2作成
    ''' <summary>
    ''' Takes no arguments. Its inputs are the text of 提供サービス_実績フォロー.氏名, cbo実施年月 and txt整理番号 and the
    ''' Checked state of 利用者登録.opt介護予防支援事業所作成. The workbook named from 氏名 and cbo実施年月 must already
    ''' exist in the Documents folder, because it is opened here, not created.
    ''' </summary>
    Public Sub 様式第二2()

        ' The connection points at a fixed Access file through the Jet 4.0 OLE DB provider. It is
        ' opened just before the query and closed near the end of the Try block.
        Dim cn As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' da and dt are only created after the connection is opened. dt receives the rows returned
        ' for one 実施年月 and 整理番号.
        Dim da As System.Data.OleDb.OleDbDataAdapter
        Dim dt As DataTable
        ' A new Excel instance is started on every call. The Finally block quits and releases it,
        ' so it is shut down even when filling the sheet fails part way.
        Dim ex As New Excel.Application
        Try
        Dim wb As Excel.Workbook
        ' wbc is this instance's Workbooks collection and is used only to open the target file.
        Dim wbc As Excel.Workbooks = ex.Workbooks
        ' The file name is built from the recipient name and month shown on the form. If no file
        ' with that name exists in Documents, Open raises and control goes straight to Finally.
        Dim ファイル As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書2複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The third argument is ReadOnly = False, which opens the workbook for editing. The result
        ' is saved back to this file below.
        wb = wbc.Open(ファイル, , False)
        '各ワークシートをオブジェクト化
        Dim shs As Excel.Sheets = wb.Worksheets
        ' Every cell and shape below goes to the first worksheet only, and any other sheets in the
        ' workbook are left as they are.
        Dim sh1 As Excel.Worksheet = CType(shs.Item(1), Excel.Worksheet)
        ' The instance stays hidden while the sheet is filled and saved.
        ex.Visible = False

        ex.Visible = False

        Dim strSelect As String
        Dim strFROM As String
        Dim strWhere As String
        Dim strOrder As String
        Dim strSQL As String

        'SQL文書作成
        strSelect = "SELECT * "
        strFROM = "FROM 様式第二 "
        ' 実施年月 is passed as a positional ? parameter, while 整理番号 is concatenated into the text as
        ' the number returned by Val. Text such as "12a" becomes 12, and text with no leading
        ' digits becomes 0, so the raw text of that box never reaches the SQL.
        strWhere = "WHERE " & _
                      "実施年月=?" & _
                     " AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)

        ' With no ORDER BY, the provider decides which matching row comes first when several
        ' match, and only dt(0) is read below. Each SQL piece ends with a space, so the keywords
        ' stay separated when joined.
        strOrder = ""
        strSQL = strSelect & strFROM & strWhere & strOrder

        ' The connection is opened before the adapter is built, and it stays open until the
        ' explicit Close after saving.
        cn.Open()
        da = New System.Data.OleDb.OleDbDataAdapter(strSQL, cn)
        ' OLE DB binds parameters by position, not by name, so this value fills the single ? in
        ' the WHERE clause. The name given here has no effect on matching.
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        dt = New DataTable
        ' Fill loads every matching row into dt. All later reads take fields from dt(0) only, so
        ' the query must return at least one row for anything to be written.
        da.Fill(dt)

        ' Inside this block, .Cells is sh1.Cells. Each item loop runs 明細行 = 1 and 2, and the
        ' offset 62 * (明細行 - 1) is 0 and then 62. Row 16 is therefore written as row 16 and row
        ' 78, putting the same data into both copies of the form.
        With sh1
            '認定有効期間終了
            For 明細行 As Integer = 1 To 2
                ' A DBNull field turns into an empty string through ToString, and Mid or Right of
                ' an empty string is empty, so such a field leaves these cells blank. Characters
                ' 2, 3, 5, 6 and 8 and the last character go to columns 28, 32, 40, 44, 52 and 56.
                ' For the value "a12b34c56" the cells get 1, 2, 3, 4, 5 and 6, and characters 1, 4
                ' and 7 are never written.
                .Cells(16 + 62 * (明細行 - 1), 28).Value = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString), "", Mid(dt(0)("認定有効期間終了").ToString, 2, 1))
                .Cells(16 + 62 * (明細行 - 1), 32).Value = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString), "", Mid(dt(0)("認定有効期間終了").ToString, 3, 1))
                .Cells(16 + 62 * (明細行 - 1), 40).Value = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString), "", Mid(dt(0)("認定有効期間終了").ToString, 5, 1))
                .Cells(16 + 62 * (明細行 - 1), 44).Value = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString), "", Mid(dt(0)("認定有効期間終了").ToString, 6, 1))
                .Cells(16 + 62 * (明細行 - 1), 52).Value = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString), "", Mid(dt(0)("認定有効期間終了").ToString, 8, 1))
                ' Right is used for the last cell, so a value longer than nine characters still
                ' puts its final character in column 56, and the characters between position 8 and
                ' the end are skipped.
                .Cells(16 + 62 * (明細行 - 1), 56).Value = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString), "", Right(dt(0)("認定有効期間終了").ToString, 1))
            Next

            '請求事業者事業所番号
            For 明細行 As Integer = 1 To 2
                ' The ten characters fill columns 95 to 140 in steps of 5, with Left for the first
                ' and Right for the last. A shorter value still puts its last character in column
                ' 140. For example, "12345" gives 1, 2, 3, 4, 5, then four blanks, then 5 again.
                .Cells(7 + 62 * (明細行 - 1), 95).Value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Left(dt(0)("請求事業者事業所番号").ToString, 1))
                .Cells(7 + 62 * (明細行 - 1), 100).Value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 2, 1))
                .Cells(7 + 62 * (明細行 - 1), 105).Value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 3, 1))
                .Cells(7 + 62 * (明細行 - 1), 110).Value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 4, 1))
                .Cells(7 + 62 * (明細行 - 1), 115).Value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 5, 1))
                .Cells(7 + 62 * (明細行 - 1), 120).Value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 6, 1))
                .Cells(7 + 62 * (明細行 - 1), 125).Value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 7, 1))
                .Cells(7 + 62 * (明細行 - 1), 130).Value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 8, 1))
                .Cells(7 + 62 * (明細行 - 1), 135).Value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 9, 1))
                .Cells(7 + 62 * (明細行 - 1), 140).Value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Right(dt(0)("請求事業者事業所番号").ToString, 1))
            Next

            '請求事業者事業所名称
            For 明細行 As Integer = 1 To 2
                ' The name goes whole into one cell, at row 9 and row 71. The code sets no
                ' formatting, so wrapping or clipping depends on the template cell.
                .Cells(9 + 62 * (明細行 - 1), 95).Value = IIf(IsDBNull(dt(0)("請求事業者事業所名称").ToString), "", dt(0)("請求事業者事業所名称").ToString)
            Next

            '請求事業者郵便番号
            For 明細行 As Integer = 1 To 2
                ' Positions 1, 2 and 3 go to columns 99, 103 and 107. Position 4 is skipped, and
                ' positions 5, 6 and 7 and the last character go to 115, 119, 123 and 127.
                ' Changing the stored format of this field shifts every digit after the first
                ' three.
                .Cells(11 + 62 * (明細行 - 1), 99).Value = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Left(dt(0)("請求事業者郵便番号").ToString, 1))
                .Cells(11 + 62 * (明細行 - 1), 103).Value = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Mid(dt(0)("請求事業者郵便番号").ToString, 2, 1))
                .Cells(11 + 62 * (明細行 - 1), 107).Value = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Mid(dt(0)("請求事業者郵便番号").ToString, 3, 1))
                .Cells(11 + 62 * (明細行 - 1), 115).Value = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Mid(dt(0)("請求事業者郵便番号").ToString, 5, 1))
                .Cells(11 + 62 * (明細行 - 1), 119).Value = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Mid(dt(0)("請求事業者郵便番号").ToString, 6, 1))
                .Cells(11 + 62 * (明細行 - 1), 123).Value = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Mid(dt(0)("請求事業者郵便番号").ToString, 7, 1))
                .Cells(11 + 62 * (明細行 - 1), 127).Value = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Right(dt(0)("請求事業者郵便番号").ToString, 1))
            Next

            '請求事業者所在地
            For 明細行 As Integer = 1 To 2
                ' The address is written whole into a single cell at column 95, on row 12 and row
                ' 74.
                .Cells(12 + 62 * (明細行 - 1), 95).Value = IIf(IsDBNull(dt(0)("請求事業者所在地").ToString), "", dt(0)("請求事業者所在地").ToString)
            Next

            '請求事業者連絡先
            For 明細行 As Integer = 1 To 2
                ' The contact text starts at column 108, not at column 95 like the other 請求事業者
                ' text cells, and is written on rows 15 and 77.
                .Cells(15 + 62 * (明細行 - 1), 108).Value = IIf(IsDBNull(dt(0)("請求事業者連絡先").ToString), "", dt(0)("請求事業者連絡先").ToString)
            Next


            '認定済
            Dim sh2 As Excel.Shapes = sh1.Shapes
            ' One oval is drawn per copy. Its left edge is at 83.25 points when the 利用者登録 option
            ' is unchecked and at 211.5 when it is checked. The tops are 230.25 and 230.25 +
            ' 821.25 = 1051.5 points. Shapes are placed in points, independent of the cell loops,
            ' so moving rows in the template means changing these numbers by hand.
            For 明細行 As Integer = 1 To 2
                If 利用者登録.opt介護予防支援事業所作成.Checked = False Then
                    ' Each oval is 12 by 12 points with its fill hidden, so only a 0.75-point
                    ' outline shows over the printed choice. Shapes are added to whatever the file
                    ' already holds, and the file is saved back to the same path, so running this
                    ' again on that file adds further ovals.
                    Dim sp44 As Excel.Shape = sh2.AddShape(Office.MsoAutoShapeType.msoShapeOval, 83.25, 230.25 + 821.25 * (明細行 - 1), 12, 12)
                    sp44.Fill.Visible = Office.MsoTriState.msoFalse
                    sp44.Line.ForeColor.SchemeColor = False
                    sp44.Line.Weight = 0.75
                Else
                    Dim sp44 As Excel.Shape = sh2.AddShape(Office.MsoAutoShapeType.msoShapeOval, 211.5, 230.25 + 821.25 * (明細行 - 1), 12, 12)
                    sp44.Fill.Visible = Office.MsoTriState.msoFalse
                    sp44.Line.ForeColor.SchemeColor = False
                    sp44.Line.Weight = 0.75
                End If
            Next

            '被保険者番号
            For 明細行 As Integer = 1 To 2
                ' Row 19 (and row 81), columns 37 to 73 in steps of 4, take ten characters of
                ' 請求事業者事業所番号. This is the same field written to row 7 above, placed one character
                ' per cell by the same Left, Mid and Right rule.
                .Cells(19 + 62 * (明細行 - 1), 37).Value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Left(dt(0)("請求事業者事業所番号").ToString, 1))
                .Cells(19 + 62 * (明細行 - 1), 41).Value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 2, 1))
                .Cells(19 + 62 * (明細行 - 1), 45).Value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 3, 1))
                .Cells(19 + 62 * (明細行 - 1), 49).Value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 4, 1))
                .Cells(19 + 62 * (明細行 - 1), 53).Value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 5, 1))
                .Cells(19 + 62 * (明細行 - 1), 57).Value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 6, 1))
                .Cells(19 + 62 * (明細行 - 1), 61).Value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 7, 1))
                .Cells(19 + 62 * (明細行 - 1), 65).Value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 8, 1))
                .Cells(19 + 62 * (明細行 - 1), 69).Value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 9, 1))
                .Cells(19 + 62 * (明細行 - 1), 73).Value = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Right(dt(0)("請求事業者事業所番号").ToString, 1))
            Next

            '氏名
            For 明細行 As Integer = 1 To 2
                ' Column 96 of the same row takes the whole 居宅サービス計画事業所名称 text in one cell.
                .Cells(19 + 62 * (明細行 - 1), 96).Value = IIf(IsDBNull(dt(0)("居宅サービス計画事業所名称").ToString), "", dt(0)("居宅サービス計画事業所名称").ToString)
            Next

            '資格取得日までに受給認定日の記載がある場合
            For 明細行 As Integer = 1 To 2
                ' The character positions match the row 16 block. Characters 2, 3, 5, 6 and 8 and
                ' the last character of 受給開始日 go to columns 19, 25, 37, 43, 55 and 61 of row 22.
                .Cells(22 + 62 * (明細行 - 1), 19).Value = IIf(IsDBNull(dt(0)("受給開始日").ToString), "", Mid(dt(0)("受給開始日").ToString, 2, 1))
                .Cells(22 + 62 * (明細行 - 1), 25).Value = IIf(IsDBNull(dt(0)("受給開始日").ToString), "", Mid(dt(0)("受給開始日").ToString, 3, 1))
                .Cells(22 + 62 * (明細行 - 1), 37).Value = IIf(IsDBNull(dt(0)("受給開始日").ToString), "", Mid(dt(0)("受給開始日").ToString, 5, 1))
                .Cells(22 + 62 * (明細行 - 1), 43).Value = IIf(IsDBNull(dt(0)("受給開始日").ToString), "", Mid(dt(0)("受給開始日").ToString, 6, 1))
                .Cells(22 + 62 * (明細行 - 1), 55).Value = IIf(IsDBNull(dt(0)("受給開始日").ToString), "", Mid(dt(0)("受給開始日").ToString, 8, 1))
                .Cells(22 + 62 * (明細行 - 1), 61).Value = IIf(IsDBNull(dt(0)("受給開始日").ToString), "", Right(dt(0)("受給開始日").ToString, 1))
            Next

            '資格喪失日までに受給認定日の記載がある場合
            For 明細行 As Integer = 1 To 2
                ' 受給中止日 uses the same character positions, placed in columns 91, 97, 109, 115, 127
                ' and 133, so both dates share row 22 (and row 84).
                .Cells(22 + 62 * (明細行 - 1), 91).Value = IIf(IsDBNull(dt(0)("受給中止日").ToString), "", Mid(dt(0)("受給中止日").ToString, 2, 1))
                .Cells(22 + 62 * (明細行 - 1), 97).Value = IIf(IsDBNull(dt(0)("受給中止日").ToString), "", Mid(dt(0)("受給中止日").ToString, 3, 1))
                .Cells(22 + 62 * (明細行 - 1), 109).Value = IIf(IsDBNull(dt(0)("受給中止日").ToString), "", Mid(dt(0)("受給中止日").ToString, 5, 1))
                .Cells(22 + 62 * (明細行 - 1), 115).Value = IIf(IsDBNull(dt(0)("受給中止日").ToString), "", Mid(dt(0)("受給中止日").ToString, 6, 1))
                .Cells(22 + 62 * (明細行 - 1), 127).Value = IIf(IsDBNull(dt(0)("受給中止日").ToString), "", Mid(dt(0)("受給中止日").ToString, 8, 1))
                .Cells(22 + 62 * (明細行 - 1), 133).Value = IIf(IsDBNull(dt(0)("受給中止日").ToString), "", Right(dt(0)("受給中止日").ToString, 1))
            Next

            '中止の理由
            For 明細行 As Integer = 1 To 2
                ' The reason code picks the left edge of one oval, with tops at 296.25 and 1117.5
                ' points: "1" at 45, "3" at 85.5, "4" at 151.5, "5" at 183.75, "6" at 225, "7" at
                ' 324 and "8" at 423. Any other value, including "2" or an empty field, matches no
                ' Case and draws nothing.
                If IsDBNull(dt(0)("中止理由").ToString) = False Then
                    Select Case dt(0)("中止理由").ToString
                        Case "1"
                            Dim sp44 As Excel.Shape = sh2.AddShape(Office.MsoAutoShapeType.msoShapeOval, 45, 296.25 + 821.25 * (明細行 - 1), 12, 12)
                            sp44.Fill.Visible = Office.MsoTriState.msoFalse
                            sp44.Line.ForeColor.SchemeColor = False
                            sp44.Line.Weight = 0.75
                        Case "3"
                            Dim sp44 As Excel.Shape = sh2.AddShape(Office.MsoAutoShapeType.msoShapeOval, 85.5, 296.25 + 821.25 * (明細行 - 1), 12, 12)
                            sp44.Fill.Visible = Office.MsoTriState.msoFalse
                            sp44.Line.ForeColor.SchemeColor = False
                            sp44.Line.Weight = 0.75
                        Case "4"
                            Dim sp44 As Excel.Shape = sh2.AddShape(Office.MsoAutoShapeType.msoShapeOval, 151.5, 296.25 + 821.25 * (明細行 - 1), 12, 12)
                            sp44.Fill.Visible = Office.MsoTriState.msoFalse
                            sp44.Line.ForeColor.SchemeColor = False
                            sp44.Line.Weight = 0.75
                        Case "5"
                            Dim sp44 As Excel.Shape = sh2.AddShape(Office.MsoAutoShapeType.msoShapeOval, 183.75, 296.25 + 821.25 * (明細行 - 1), 12, 12)
                            sp44.Fill.Visible = Office.MsoTriState.msoFalse
                            sp44.Line.ForeColor.SchemeColor = False
                            sp44.Line.Weight = 0.75
                        Case "6"
                            Dim sp44 As Excel.Shape = sh2.AddShape(Office.MsoAutoShapeType.msoShapeOval, 225, 296.25 + 821.25 * (明細行 - 1), 12, 12)
                            sp44.Fill.Visible = Office.MsoTriState.msoFalse
                            sp44.Line.ForeColor.SchemeColor = False
                            sp44.Line.Weight = 0.75
                        Case "7"
                            Dim sp44 As Excel.Shape = sh2.AddShape(Office.MsoAutoShapeType.msoShapeOval, 324, 296.25 + 821.25 * (明細行 - 1), 12, 12)
                            sp44.Fill.Visible = Office.MsoTriState.msoFalse
                            sp44.Line.ForeColor.SchemeColor = False
                            sp44.Line.Weight = 0.75
                        Case "8"
                            Dim sp44 As Excel.Shape = sh2.AddShape(Office.MsoAutoShapeType.msoShapeOval, 423, 296.25 + 821.25 * (明細行 - 1), 12, 12)
                            sp44.Fill.Visible = Office.MsoTriState.msoFalse
                            sp44.Line.ForeColor.SchemeColor = False
                            sp44.Line.Weight = 0.75
                    End Select
                End If
            Next

            '旧措置入所者特例
            For 明細行 As Integer = 1 To 2
                ' Slot k of the four service slots starts at column 25 + 24 * (k - 1), so slot 3
                ' starts at column 73. The first and last characters of サービス種類k go to that column
                ' and to the column four to its right. A two-character code fills both cells, and
                ' a one-character code appears in both.
                If IsDBNull(dt(0)("サービス種類1").ToString) = False Then
                    ' Assigning to .Cells without .Value sets the cell's default Value property,
                    ' which has the same effect as the .Value form used elsewhere.
                    .Cells(41 + 62 * (明細行 - 1), 25) = Left(dt(0)("サービス種類1").ToString, 1)
                    .Cells(41 + 62 * (明細行 - 1), 29) = Right(dt(0)("サービス種類1").ToString, 1)
                Else
                    .Cells(41 + 62 * (明細行 - 1), 25) = ""
                    .Cells(41 + 62 * (明細行 - 1), 29) = ""
                End If
            Next
            For 明細行 As Integer = 1 To 2
                If IsDBNull(dt(0)("サービス種類2").ToString) = False Then
                    .Cells(41 + 62 * (明細行 - 1), 49) = Left(dt(0)("サービス種類2").ToString, 1)
                    .Cells(41 + 62 * (明細行 - 1), 53) = Right(dt(0)("サービス種類2").ToString, 1)
                Else
                    .Cells(41 + 62 * (明細行 - 1), 49) = ""
                    .Cells(41 + 62 * (明細行 - 1), 53) = ""
                End If
            Next
            For 明細行 As Integer = 1 To 2
                If IsDBNull(dt(0)("サービス種類3").ToString) = False Then
                    .Cells(41 + 62 * (明細行 - 1), 73) = Left(dt(0)("サービス種類3").ToString, 1)
                    .Cells(41 + 62 * (明細行 - 1), 77) = Right(dt(0)("サービス種類3").ToString, 1)
                Else
                    .Cells(41 + 62 * (明細行 - 1), 73) = ""
                    .Cells(41 + 62 * (明細行 - 1), 77) = ""
                End If
            Next
            For 明細行 As Integer = 1 To 2
                If IsDBNull(dt(0)("サービス種類4").ToString) = False Then
                    .Cells(41 + 62 * (明細行 - 1), 97) = Left(dt(0)("サービス種類4").ToString, 1)
                    .Cells(41 + 62 * (明細行 - 1), 101) = Right(dt(0)("サービス種類4").ToString, 1)
                Else
                    .Cells(41 + 62 * (明細行 - 1), 97) = ""
                    .Cells(41 + 62 * (明細行 - 1), 101) = ""
                End If
            Next

            'サービス内容名称
            For 明細行 As Integer = 1 To 2
                ' 名称k goes whole into the cell eight columns right of its slot start, at columns
                ' 33, 57, 81 and 105 of row 41.
                If IsDBNull(dt(0)("名称1").ToString) = False Then
                    .Cells(41 + 62 * (明細行 - 1), 33) = dt(0)("名称1").ToString
                Else
                    .Cells(41 + 62 * (明細行 - 1), 33) = ""
                End If
            Next
            For 明細行 As Integer = 1 To 2
                If IsDBNull(dt(0)("名称2").ToString) = False Then
                    .Cells(41 + 62 * (明細行 - 1), 57) = dt(0)("名称2").ToString
                Else
                    .Cells(41 + 62 * (明細行 - 1), 57) = ""
                End If
            Next
            For 明細行 As Integer = 1 To 2
                If IsDBNull(dt(0)("名称3").ToString) = False Then
                    .Cells(41 + 62 * (明細行 - 1), 81) = dt(0)("名称3").ToString
                Else
                    .Cells(41 + 62 * (明細行 - 1), 81) = ""
                End If
            Next
            For 明細行 As Integer = 1 To 2
                If IsDBNull(dt(0)("名称4").ToString) = False Then
                    .Cells(41 + 62 * (明細行 - 1), 105) = dt(0)("名称4").ToString
                Else
                    .Cells(41 + 62 * (明細行 - 1), 105) = ""
                End If
            Next

            'サービス種類別の実日数及び提供実績
            For 明細行 As Integer = 1 To 2
                ' The day count for slot k goes to row 42 at the slot's two columns. A value
                ' longer than two characters fills only the units cell with its last character, so
                ' "123" gives a blank and 3.
                If IsDBNull(dt(0)("サービス実日数1").ToString) = False Then
                    ' The day count goes to a tens cell and a units cell; a one-character count
                    ' leaves the tens cell blank.
                    .Cells(42 + 62 * (明細行 - 1), 25) = IIf(Len(dt(0)("サービス実日数1").ToString) = 2, Left(dt(0)("サービス実日数1").ToString, 1), "")
                    .Cells(42 + 62 * (明細行 - 1), 29) = Right(dt(0)("サービス実日数1").ToString, 1)
                Else
                    .Cells(42 + 62 * (明細行 - 1), 25) = ""
                    .Cells(42 + 62 * (明細行 - 1), 29) = ""
                End If
            Next
            For 明細行 As Integer = 1 To 2
                If IsDBNull(dt(0)("サービス実日数2").ToString) = False Then
                    .Cells(42 + 62 * (明細行 - 1), 49) = IIf(Len(dt(0)("サービス実日数2").ToString) = 2, Left(dt(0)("サービス実日数2").ToString, 1), "")
                    .Cells(42 + 62 * (明細行 - 1), 53) = Right(dt(0)("サービス実日数2").ToString, 1)
                End If
            Next
            For 明細行 As Integer = 1 To 2
                If IsDBNull(dt(0)("サービス実日数3").ToString) = False Then
                    ' Slot 3 writes its tens and units to columns 73 and 77, and slot 4 below
                    ' writes to columns 97 and 101.
                    .Cells(42 + 62 * (明細行 - 1), 73) = IIf(Len(dt(0)("サービス実日数3").ToString) = 2, Left(dt(0)("サービス実日数3").ToString, 1), "")
                    .Cells(42 + 62 * (明細行 - 1), 77) = Right(dt(0)("サービス実日数3").ToString, 1)
                Else
                    .Cells(42 + 62 * (明細行 - 1), 73) = ""
                    .Cells(42 + 62 * (明細行 - 1), 77) = ""
                End If
            Next
            For 明細行 As Integer = 1 To 2
                If IsDBNull(dt(0)("サービス実日数4").ToString) = False Then
                    .Cells(42 + 62 * (明細行 - 1), 97) = IIf(Len(dt(0)("サービス実日数4").ToString) = 2, Left(dt(0)("サービス実日数4").ToString, 1), "")
                    .Cells(42 + 62 * (明細行 - 1), 101) = Right(dt(0)("サービス実日数4").ToString, 1)
                Else
                    .Cells(42 + 62 * (明細行 - 1), 97) = ""
                    .Cells(42 + 62 * (明細行 - 1), 101) = ""
                End If
            Next

            '単位数
            For 明細行 As Integer = 1 To 2
                ' The first slot uses explicit length branches, while slots 2 to 4 use nested IIf.
                ' For lengths 1 to 6 both forms give the same right-aligned digits in the six
                ' cells.
                If IsDBNull(dt(0)("計画単位数1").ToString) = False Then
                    ' The length checks cover lengths 6, 5 and 4, and the last branch takes 3 or
                    ' less, right-aligned into row 43, columns 25 to 45, with blanks to its left.
                    If Len(dt(0)("計画単位数1").ToString) = 6 Then
                        ' Example: "123456" puts 1 to 6 in columns 25, 29, 33, 37, 41 and 45.
                        .Cells(43 + 62 * (明細行 - 1), 25) = Left(dt(0)("計画単位数1").ToString, 1)
                        .Cells(43 + 62 * (明細行 - 1), 29) = Mid(dt(0)("計画単位数1").ToString, 2, 1)
                        .Cells(43 + 62 * (明細行 - 1), 33) = Mid(dt(0)("計画単位数1").ToString, 3, 1)
                        .Cells(43 + 62 * (明細行 - 1), 37) = Mid(dt(0)("計画単位数1").ToString, 4, 1)
                        .Cells(43 + 62 * (明細行 - 1), 41) = Mid(dt(0)("計画単位数1").ToString, 5, 1)
                        .Cells(43 + 62 * (明細行 - 1), 45) = Right(dt(0)("計画単位数1").ToString, 1)
                    End If
                    ' Example: "12345" blanks column 25 and puts 1 to 5 in columns 29 to 45. A
                    ' value longer than six characters matches none of the four length checks, so
                    ' the six cells keep whatever the template held.
                    If Len(dt(0)("計画単位数1").ToString) = 5 Then
                        .Cells(43 + 62 * (明細行 - 1), 25) = ""
                        .Cells(43 + 62 * (明細行 - 1), 29) = Left(dt(0)("計画単位数1").ToString, 1)
                        .Cells(43 + 62 * (明細行 - 1), 33) = Mid(dt(0)("計画単位数1").ToString, 2, 1)
                        .Cells(43 + 62 * (明細行 - 1), 37) = Mid(dt(0)("計画単位数1").ToString, 3, 1)
                        .Cells(43 + 62 * (明細行 - 1), 41) = Mid(dt(0)("計画単位数1").ToString, 4, 1)
                        .Cells(43 + 62 * (明細行 - 1), 45) = Right(dt(0)("計画単位数1").ToString, 1)
                    End If
                    If Len(dt(0)("計画単位数1").ToString) = 4 Then
                        .Cells(43 + 62 * (明細行 - 1), 25) = ""
                        .Cells(43 + 62 * (明細行 - 1), 29) = ""
                        .Cells(43 + 62 * (明細行 - 1), 33) = Left(dt(0)("計画単位数1").ToString, 1)
                        .Cells(43 + 62 * (明細行 - 1), 37) = Mid(dt(0)("計画単位数1").ToString, 2, 1)
                        .Cells(43 + 62 * (明細行 - 1), 41) = Mid(dt(0)("計画単位数1").ToString, 3, 1)
                        .Cells(43 + 62 * (明細行 - 1), 45) = Right(dt(0)("計画単位数1").ToString, 1)
                    End If
                    ' Lengths 0 to 3 land here. For example, "7" gives five blanks and then 7. An
                    ' empty value blanks all six cells, because Right of an empty string is empty.
                    If Len(dt(0)("計画単位数1").ToString) <= 3 Then
                        .Cells(43 + 62 * (明細行 - 1), 25) = ""
                        .Cells(43 + 62 * (明細行 - 1), 29) = ""
                        .Cells(43 + 62 * (明細行 - 1), 33) = ""
                        .Cells(43 + 62 * (明細行 - 1), 37) = IIf(Len(dt(0)("計画単位数1").ToString) = 3, Left(dt(0)("計画単位数1").ToString, 1), "")
                        ' Column 41 takes the middle character of a three-character value or the
                        ' first character of a two-character value. For "45" the row reads four
                        ' blanks, then 4 and 5.
                        .Cells(43 + 62 * (明細行 - 1), 41) = IIf(Len(dt(0)("計画単位数1").ToString) = 3, Mid(dt(0)("計画単位数1").ToString, 2, 1), IIf(Len(dt(0)("計画単位数1").ToString) = 2, Left(dt(0)("計画単位数1").ToString, 1), ""))
                        .Cells(43 + 62 * (明細行 - 1), 45) = Right(dt(0)("計画単位数1").ToString, 1)
                    End If
                End If
            Next

            For 明細行 As Integer = 1 To 2
                If IsDBNull(dt(0)("計画単位数2").ToString) = False Then
                    ' Each cell holds the character whose distance from the end of the value
                    ' equals the cell's distance from column 69. For "4321", columns 49 and 53 are
                    ' blank, and 4, 3, 2 and 1 go to columns 57, 61, 65 and 69. IIf evaluates
                    ' every argument before choosing, and Mid past the end of a string returns an
                    ' empty string, so short values do not raise.
                    .Cells(43 + 62 * (明細行 - 1), 49).Value = IIf(Len(dt(0)("計画単位数2").ToString) = 6, Left(dt(0)("計画単位数2").ToString, 1), "")
                    .Cells(43 + 62 * (明細行 - 1), 53).Value = IIf(Len(dt(0)("計画単位数2").ToString) = 6, Mid(dt(0)("計画単位数2").ToString, 2, 1), IIf(Len(dt(0)("計画単位数2").ToString) = 5, Left(dt(0)("計画単位数2").ToString, 1), ""))
                    .Cells(43 + 62 * (明細行 - 1), 57).Value = IIf(Len(dt(0)("計画単位数2").ToString) = 6, Mid(dt(0)("計画単位数2").ToString, 3, 1), IIf(Len(dt(0)("計画単位数2").ToString) = 5, Mid(dt(0)("計画単位数2").ToString, 2, 1), IIf(Len(dt(0)("計画単位数2").ToString) = 4, Left(dt(0)("計画単位数2").ToString, 1), "")))
                    .Cells(43 + 62 * (明細行 - 1), 61).Value = IIf(Len(dt(0)("計画単位数2").ToString) = 6, Mid(dt(0)("計画単位数2").ToString, 4, 1), IIf(Len(dt(0)("計画単位数2").ToString) = 5, Mid(dt(0)("計画単位数2").ToString, 3, 1), IIf(Len(dt(0)("計画単位数2").ToString) = 4, Mid(dt(0)("計画単位数2").ToString, 2, 1), IIf(Len(dt(0)("計画単位数2").ToString) = 3, Left(dt(0)("計画単位数2").ToString, 1), ""))))
                    .Cells(43 + 62 * (明細行 - 1), 65).Value = IIf(Len(dt(0)("計画単位数2").ToString) = 6, Mid(dt(0)("計画単位数2").ToString, 5, 1), IIf(Len(dt(0)("計画単位数2").ToString) = 5, Mid(dt(0)("計画単位数2").ToString, 4, 1), IIf(Len(dt(0)("計画単位数2").ToString) = 4, Mid(dt(0)("計画単位数2").ToString, 3, 1), IIf(Len(dt(0)("計画単位数2").ToString) = 3, Mid(dt(0)("計画単位数2").ToString, 2, 1), IIf(Len(dt(0)("計画単位数2").ToString) = 2, Left(dt(0)("計画単位数2").ToString, 1), "")))))
                    ' The last cell is always set from Right. For a value over six characters,
                    ' none of the length tests above match, so column 69 is the only cell that is
                    ' not blank.
                    .Cells(43 + 62 * (明細行 - 1), 69) = Right(dt(0)("計画単位数2").ToString, 1)
                End If
            Next

            For 明細行 As Integer = 1 To 2
                If IsDBNull(dt(0)("計画単位数3").ToString) = False Then
                    ' Slot 3 repeats the slot 2 pattern shifted 24 columns to end at column 93,
                    ' and slot 4 below ends at column 117.
                    .Cells(43 + 62 * (明細行 - 1), 73).Value = IIf(Len(dt(0)("計画単位数3").ToString) = 6, Left(dt(0)("計画単位数3").ToString, 1), "")
                    .Cells(43 + 62 * (明細行 - 1), 77).Value = IIf(Len(dt(0)("計画単位数3").ToString) = 6, Mid(dt(0)("計画単位数3").ToString, 2, 1), IIf(Len(dt(0)("計画単位数3").ToString) = 5, Left(dt(0)("計画単位数3").ToString, 1), ""))
                    .Cells(43 + 62 * (明細行 - 1), 81).Value = IIf(Len(dt(0)("計画単位数3").ToString) = 6, Mid(dt(0)("計画単位数3").ToString, 3, 1), IIf(Len(dt(0)("計画単位数3").ToString) = 5, Mid(dt(0)("計画単位数3").ToString, 2, 1), IIf(Len(dt(0)("計画単位数3").ToString) = 4, Left(dt(0)("計画単位数3").ToString, 1), "")))
                    .Cells(43 + 62 * (明細行 - 1), 85).Value = IIf(Len(dt(0)("計画単位数3").ToString) = 6, Mid(dt(0)("計画単位数3").ToString, 4, 1), IIf(Len(dt(0)("計画単位数3").ToString) = 5, Mid(dt(0)("計画単位数3").ToString, 3, 1), IIf(Len(dt(0)("計画単位数3").ToString) = 4, Mid(dt(0)("計画単位数3").ToString, 2, 1), IIf(Len(dt(0)("計画単位数3").ToString) = 3, Left(dt(0)("計画単位数3").ToString, 1), ""))))
                    .Cells(43 + 62 * (明細行 - 1), 89).Value = IIf(Len(dt(0)("計画単位数3").ToString) = 6, Mid(dt(0)("計画単位数3").ToString, 5, 1), IIf(Len(dt(0)("計画単位数3").ToString) = 5, Mid(dt(0)("計画単位数3").ToString, 4, 1), IIf(Len(dt(0)("計画単位数3").ToString) = 4, Mid(dt(0)("計画単位数3").ToString, 3, 1), IIf(Len(dt(0)("計画単位数3").ToString) = 3, Mid(dt(0)("計画単位数3").ToString, 2, 1), IIf(Len(dt(0)("計画単位数3").ToString) = 2, Left(dt(0)("計画単位数3").ToString, 1), "")))))
                    .Cells(43 + 62 * (明細行 - 1), 93) = Right(dt(0)("計画単位数3").ToString, 1)
                End If
            Next

            For 明細行 As Integer = 1 To 2
                If IsDBNull(dt(0)("計画単位数4").ToString) = False Then
                    .Cells(43 + 62 * (明細行 - 1), 97).Value = IIf(Len(dt(0)("計画単位数4").ToString) = 6, Left(dt(0)("計画単位数4").ToString, 1), "")
                    .Cells(43 + 62 * (明細行 - 1), 101).Value = IIf(Len(dt(0)("計画単位数4").ToString) = 6, Mid(dt(0)("計画単位数4").ToString, 2, 1), IIf(Len(dt(0)("計画単位数4").ToString) = 5, Left(dt(0)("計画単位数4").ToString, 1), ""))
                    .Cells(43 + 62 * (明細行 - 1), 105).Value = IIf(Len(dt(0)("計画単位数4").ToString) = 6, Mid(dt(0)("計画単位数4").ToString, 3, 1), IIf(Len(dt(0)("計画単位数4").ToString) = 5, Mid(dt(0)("計画単位数4").ToString, 2, 1), IIf(Len(dt(0)("計画単位数4").ToString) = 4, Left(dt(0)("計画単位数4").ToString, 1), "")))
                    .Cells(43 + 62 * (明細行 - 1), 109).Value = IIf(Len(dt(0)("計画単位数4").ToString) = 6, Mid(dt(0)("計画単位数4").ToString, 4, 1), IIf(Len(dt(0)("計画単位数4").ToString) = 5, Mid(dt(0)("計画単位数4").ToString, 3, 1), IIf(Len(dt(0)("計画単位数4").ToString) = 4, Mid(dt(0)("計画単位数4").ToString, 2, 1), IIf(Len(dt(0)("計画単位数4").ToString) = 3, Left(dt(0)("計画単位数4").ToString, 1), ""))))
                    .Cells(43 + 62 * (明細行 - 1), 113).Value = IIf(Len(dt(0)("計画単位数4").ToString) = 6, Mid(dt(0)("計画単位数4").ToString, 5, 1), IIf(Len(dt(0)("計画単位数4").ToString) = 5, Mid(dt(0)("計画単位数4").ToString, 4, 1), IIf(Len(dt(0)("計画単位数4").ToString) = 4, Mid(dt(0)("計画単位数4").ToString, 3, 1), IIf(Len(dt(0)("計画単位数4").ToString) = 3, Mid(dt(0)("計画単位数4").ToString, 2, 1), IIf(Len(dt(0)("計画単位数4").ToString) = 2, Left(dt(0)("計画単位数4").ToString, 1), "")))))
                    .Cells(43 + 62 * (明細行 - 1), 117) = Right(dt(0)("計画単位数4").ToString, 1)
                End If
            Next

            '限度額管理対象単位数
            For 明細行 As Integer = 1 To 2
                ' This follows the same length rule as 計画単位数1 above, into row 44, columns 25
                ' to 45.
                If IsDBNull(dt(0)("限度額管理対象単位数1").ToString) = False Then
                    If Len(dt(0)("限度額管理対象単位数1").ToString) = 6 Then
                        .Cells(44 + 62 * (明細行 - 1), 25) = Left(dt(0)("限度額管理対象単位数1").ToString, 1)
                        .Cells(44 + 62 * (明細行 - 1), 29) = Mid(dt(0)("限度額管理対象単位数1").ToString, 2, 1)
                        .Cells(44 + 62 * (明細行 - 1), 33) = Mid(dt(0)("限度額管理対象単位数1").ToString, 3, 1)
                        .Cells(44 + 62 * (明細行 - 1), 37) = Mid(dt(0)("限度額管理対象単位数1").ToString, 4, 1)
                        .Cells(44 + 62 * (明細行 - 1), 41) = Mid(dt(0)("限度額管理対象単位数1").ToString, 5, 1)
                        .Cells(44 + 62 * (明細行 - 1), 45) = Right(dt(0)("限度額管理対象単位数1").ToString, 1)
                    End If
                    If Len(dt(0)("限度額管理対象単位数1").ToString) = 5 Then
                        .Cells(44 + 62 * (明細行 - 1), 25) = ""
                        .Cells(44 + 62 * (明細行 - 1), 29) = Left(dt(0)("限度額管理対象単位数1").ToString, 1)
                        .Cells(44 + 62 * (明細行 - 1), 33) = Mid(dt(0)("限度額管理対象単位数1").ToString, 2, 1)
                        .Cells(44 + 62 * (明細行 - 1), 37) = Mid(dt(0)("限度額管理対象単位数1").ToString, 3, 1)
                        .Cells(44 + 62 * (明細行 - 1), 41) = Mid(dt(0)("限度額管理対象単位数1").ToString, 4, 1)
                        .Cells(44 + 62 * (明細行 - 1), 45) = Right(dt(0)("限度額管理対象単位数1").ToString, 1)
                    End If
                    ' Example: "1200" gives blank, blank, 1, 2, 0 and 0 in columns 25 to 45 of row
                    ' 44 (and row 106).
                    If Len(dt(0)("限度額管理対象単位数1").ToString) = 4 Then
                        .Cells(44 + 62 * (明細行 - 1), 25) = ""
                        .Cells(44 + 62 * (明細行 - 1), 29) = ""
                        .Cells(44 + 62 * (明細行 - 1), 33) = Left(dt(0)("限度額管理対象単位数1").ToString, 1)
                        .Cells(44 + 62 * (明細行 - 1), 37) = Mid(dt(0)("限度額管理対象単位数1").ToString, 2, 1)
                        .Cells(44 + 62 * (明細行 - 1), 41) = Mid(dt(0)("限度額管理対象単位数1").ToString, 3, 1)
                        .Cells(44 + 62 * (明細行 - 1), 45) = Right(dt(0)("限度額管理対象単位数1").ToString, 1)
                    End If
                    ' As in row 43, a value longer than six characters reaches none of these
                    ' branches, and the six cells keep their template content.
                    If Len(dt(0)("限度額管理対象単位数1").ToString) <= 3 Then
                        .Cells(44 + 62 * (明細行 - 1), 25) = ""
                        .Cells(44 + 62 * (明細行 - 1), 29) = ""
                        .Cells(44 + 62 * (明細行 - 1), 33) = ""
                        .Cells(44 + 62 * (明細行 - 1), 37) = IIf(Len(dt(0)("限度額管理対象単位数1").ToString) = 3, Left(dt(0)("限度額管理対象単位数1").ToString, 1), "")
                        .Cells(44 + 62 * (明細行 - 1), 41) = IIf(Len(dt(0)("限度額管理対象単位数1").ToString) = 3, Mid(dt(0)("限度額管理対象単位数1").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数1").ToString) = 2, Left(dt(0)("限度額管理対象単位数1").ToString, 1), ""))
                        .Cells(44 + 62 * (明細行 - 1), 45) = Right(dt(0)("限度額管理対象単位数1").ToString, 1)
                    End If
                End If
            Next
            For 明細行 As Integer = 1 To 2
                ' Slots 2 to 4 of row 44 repeat the nested-IIf form of row 43, so their columns
                ' are 49 to 69, 73 to 93 and 97 to 117.
                If IsDBNull(dt(0)("限度額管理対象単位数2").ToString) = False Then
                    .Cells(44 + 62 * (明細行 - 1), 49).Value = IIf(Len(dt(0)("限度額管理対象単位数2").ToString) = 6, Left(dt(0)("限度額管理対象単位数2").ToString, 1), "")
                    .Cells(44 + 62 * (明細行 - 1), 53).Value = IIf(Len(dt(0)("限度額管理対象単位数2").ToString) = 6, Mid(dt(0)("限度額管理対象単位数2").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数2").ToString) = 5, Left(dt(0)("限度額管理対象単位数2").ToString, 1), ""))
                    .Cells(44 + 62 * (明細行 - 1), 57).Value = IIf(Len(dt(0)("限度額管理対象単位数2").ToString) = 6, Mid(dt(0)("限度額管理対象単位数2").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象単位数2").ToString) = 5, Mid(dt(0)("限度額管理対象単位数2").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数2").ToString) = 4, Left(dt(0)("限度額管理対象単位数2").ToString, 1), "")))
                    .Cells(44 + 62 * (明細行 - 1), 61).Value = IIf(Len(dt(0)("限度額管理対象単位数2").ToString) = 6, Mid(dt(0)("限度額管理対象単位数2").ToString, 4, 1), IIf(Len(dt(0)("限度額管理対象単位数2").ToString) = 5, Mid(dt(0)("限度額管理対象単位数2").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象単位数2").ToString) = 4, Mid(dt(0)("限度額管理対象単位数2").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数2").ToString) = 3, Left(dt(0)("限度額管理対象単位数2").ToString, 1), ""))))
                    .Cells(44 + 62 * (明細行 - 1), 65).Value = IIf(Len(dt(0)("限度額管理対象単位数2").ToString) = 6, Mid(dt(0)("限度額管理対象単位数2").ToString, 5, 1), IIf(Len(dt(0)("限度額管理対象単位数2").ToString) = 5, Mid(dt(0)("限度額管理対象単位数2").ToString, 4, 1), IIf(Len(dt(0)("限度額管理対象単位数2").ToString) = 4, Mid(dt(0)("限度額管理対象単位数2").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象単位数2").ToString) = 3, Mid(dt(0)("限度額管理対象単位数2").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数2").ToString) = 2, Left(dt(0)("限度額管理対象単位数2").ToString, 1), "")))))
                    .Cells(44 + 62 * (明細行 - 1), 69) = Right(dt(0)("限度額管理対象単位数2").ToString, 1)
                End If
            Next
            For 明細行 As Integer = 1 To 2
                If IsDBNull(dt(0)("限度額管理対象単位数3").ToString) = False Then
                    .Cells(44 + 62 * (明細行 - 1), 73).Value = IIf(Len(dt(0)("限度額管理対象単位数3").ToString) = 6, Left(dt(0)("限度額管理対象単位数3").ToString, 1), "")
                    .Cells(44 + 62 * (明細行 - 1), 77).Value = IIf(Len(dt(0)("限度額管理対象単位数3").ToString) = 6, Mid(dt(0)("限度額管理対象単位数3").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数3").ToString) = 5, Left(dt(0)("限度額管理対象単位数3").ToString, 1), ""))
                    .Cells(44 + 62 * (明細行 - 1), 81).Value = IIf(Len(dt(0)("限度額管理対象単位数3").ToString) = 6, Mid(dt(0)("限度額管理対象単位数3").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象単位数3").ToString) = 5, Mid(dt(0)("限度額管理対象単位数3").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数3").ToString) = 4, Left(dt(0)("限度額管理対象単位数3").ToString, 1), "")))
                    .Cells(44 + 62 * (明細行 - 1), 85).Value = IIf(Len(dt(0)("限度額管理対象単位数3").ToString) = 6, Mid(dt(0)("限度額管理対象単位数3").ToString, 4, 1), IIf(Len(dt(0)("限度額管理対象単位数3").ToString) = 5, Mid(dt(0)("限度額管理対象単位数3").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象単位数3").ToString) = 4, Mid(dt(0)("限度額管理対象単位数3").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数3").ToString) = 3, Left(dt(0)("限度額管理対象単位数3").ToString, 1), ""))))
                    .Cells(44 + 62 * (明細行 - 1), 89).Value = IIf(Len(dt(0)("限度額管理対象単位数3").ToString) = 6, Mid(dt(0)("限度額管理対象単位数3").ToString, 5, 1), IIf(Len(dt(0)("限度額管理対象単位数3").ToString) = 5, Mid(dt(0)("限度額管理対象単位数3").ToString, 4, 1), IIf(Len(dt(0)("限度額管理対象単位数3").ToString) = 4, Mid(dt(0)("限度額管理対象単位数3").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象単位数3").ToString) = 3, Mid(dt(0)("限度額管理対象単位数3").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数3").ToString) = 2, Left(dt(0)("限度額管理対象単位数3").ToString, 1), "")))))
                    .Cells(44 + 62 * (明細行 - 1), 93) = Right(dt(0)("限度額管理対象単位数3").ToString, 1)
                End If
            Next
            For 明細行 As Integer = 1 To 2
                If IsDBNull(dt(0)("限度額管理対象単位数4").ToString) = False Then
                    .Cells(44 + 62 * (明細行 - 1), 97).Value = IIf(Len(dt(0)("限度額管理対象単位数4").ToString) = 6, Left(dt(0)("限度額管理対象単位数4").ToString, 1), "")
                    .Cells(44 + 62 * (明細行 - 1), 101).Value = IIf(Len(dt(0)("限度額管理対象単位数4").ToString) = 6, Mid(dt(0)("限度額管理対象単位数4").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数4").ToString) = 5, Left(dt(0)("限度額管理対象単位数4").ToString, 1), ""))
                    .Cells(44 + 62 * (明細行 - 1), 105).Value = IIf(Len(dt(0)("限度額管理対象単位数4").ToString) = 6, Mid(dt(0)("限度額管理対象単位数4").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象単位数4").ToString) = 5, Mid(dt(0)("限度額管理対象単位数4").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数4").ToString) = 4, Left(dt(0)("限度額管理対象単位数4").ToString, 1), "")))
                    .Cells(44 + 62 * (明細行 - 1), 109).Value = IIf(Len(dt(0)("限度額管理対象単位数4").ToString) = 6, Mid(dt(0)("限度額管理対象単位数4").ToString, 4, 1), IIf(Len(dt(0)("限度額管理対象単位数4").ToString) = 5, Mid(dt(0)("限度額管理対象単位数4").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象単位数4").ToString) = 4, Mid(dt(0)("限度額管理対象単位数4").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数4").ToString) = 3, Left(dt(0)("限度額管理対象単位数4").ToString, 1), ""))))
                    .Cells(44 + 62 * (明細行 - 1), 113).Value = IIf(Len(dt(0)("限度額管理対象単位数4").ToString) = 6, Mid(dt(0)("限度額管理対象単位数4").ToString, 5, 1), IIf(Len(dt(0)("限度額管理対象単位数4").ToString) = 5, Mid(dt(0)("限度額管理対象単位数4").ToString, 4, 1), IIf(Len(dt(0)("限度額管理対象単位数4").ToString) = 4, Mid(dt(0)("限度額管理対象単位数4").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象単位数4").ToString) = 3, Mid(dt(0)("限度額管理対象単位数4").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数4").ToString) = 2, Left(dt(0)("限度額管理対象単位数4").ToString, 1), "")))))
                    .Cells(44 + 62 * (明細行 - 1), 117) = Right(dt(0)("限度額管理対象単位数4").ToString, 1)
                End If
            Next

            '給付単位数
            For 明細行 As Integer = 1 To 2
                ' 給付単位数1 to 4 go to row 48 and row 110, in the same four slot positions as rows 43
                ' and 44.
                If IsDBNull(dt(0)("給付単位数1").ToString) = False Then
                    ' All four slots of this row use the nested-IIf right-alignment, including
                    ' slot 1. Every length from 1 to 6 is therefore written.
                    .Cells(48 + 62 * (明細行 - 1), 25).Value = IIf(Len(dt(0)("給付単位数1").ToString) = 6, Left(dt(0)("給付単位数1").ToString, 1), "")
                    .Cells(48 + 62 * (明細行 - 1), 29).Value = IIf(Len(dt(0)("給付単位数1").ToString) = 6, Mid(dt(0)("給付単位数1").ToString, 2, 1), IIf(Len(dt(0)("給付単位数1").ToString) = 5, Left(dt(0)("給付単位数1").ToString, 1), ""))
                    .Cells(48 + 62 * (明細行 - 1), 33).Value = IIf(Len(dt(0)("給付単位数1").ToString) = 6, Mid(dt(0)("給付単位数1").ToString, 3, 1), IIf(Len(dt(0)("給付単位数1").ToString) = 5, Mid(dt(0)("給付単位数1").ToString, 2, 1), IIf(Len(dt(0)("給付単位数1").ToString) = 4, Left(dt(0)("給付単位数1").ToString, 1), "")))
                    .Cells(48 + 62 * (明細行 - 1), 37).Value = IIf(Len(dt(0)("給付単位数1").ToString) = 6, Mid(dt(0)("給付単位数1").ToString, 4, 1), IIf(Len(dt(0)("給付単位数1").ToString) = 5, Mid(dt(0)("給付単位数1").ToString, 3, 1), IIf(Len(dt(0)("給付単位数1").ToString) = 4, Mid(dt(0)("給付単位数1").ToString, 2, 1), IIf(Len(dt(0)("給付単位数1").ToString) = 3, Left(dt(0)("給付単位数1").ToString, 1), ""))))
                    .Cells(48 + 62 * (明細行 - 1), 41).Value = IIf(Len(dt(0)("給付単位数1").ToString) = 6, Mid(dt(0)("給付単位数1").ToString, 5, 1), IIf(Len(dt(0)("給付単位数1").ToString) = 5, Mid(dt(0)("給付単位数1").ToString, 4, 1), IIf(Len(dt(0)("給付単位数1").ToString) = 4, Mid(dt(0)("給付単位数1").ToString, 3, 1), IIf(Len(dt(0)("給付単位数1").ToString) = 3, Mid(dt(0)("給付単位数1").ToString, 2, 1), IIf(Len(dt(0)("給付単位数1").ToString) = 2, Left(dt(0)("給付単位数1").ToString, 1), "")))))
                    ' Example: "850" reads blank, blank, blank, 8, 5 and 0 across columns 25 to
                    ' 45.
                    .Cells(48 + 62 * (明細行 - 1), 45) = Right(dt(0)("給付単位数1").ToString, 1)
                End If
            Next
            For 明細行 As Integer = 1 To 2
                If IsDBNull(dt(0)("給付単位数2").ToString) = False Then
                    .Cells(48 + 62 * (明細行 - 1), 49).Value = IIf(Len(dt(0)("給付単位数2").ToString) = 6, Left(dt(0)("給付単位数2").ToString, 1), "")
                    .Cells(48 + 62 * (明細行 - 1), 53).Value = IIf(Len(dt(0)("給付単位数2").ToString) = 6, Mid(dt(0)("給付単位数2").ToString, 2, 1), IIf(Len(dt(0)("給付単位数2").ToString) = 5, Left(dt(0)("給付単位数2").ToString, 1), ""))
                    .Cells(48 + 62 * (明細行 - 1), 57).Value = IIf(Len(dt(0)("給付単位数2").ToString) = 6, Mid(dt(0)("給付単位数2").ToString, 3, 1), IIf(Len(dt(0)("給付単位数2").ToString) = 5, Mid(dt(0)("給付単位数2").ToString, 2, 1), IIf(Len(dt(0)("給付単位数2").ToString) = 4, Left(dt(0)("給付単位数2").ToString, 1), "")))
                    .Cells(48 + 62 * (明細行 - 1), 61).Value = IIf(Len(dt(0)("給付単位数2").ToString) = 6, Mid(dt(0)("給付単位数2").ToString, 4, 1), IIf(Len(dt(0)("給付単位数2").ToString) = 5, Mid(dt(0)("給付単位数2").ToString, 3, 1), IIf(Len(dt(0)("給付単位数2").ToString) = 4, Mid(dt(0)("給付単位数2").ToString, 2, 1), IIf(Len(dt(0)("給付単位数2").ToString) = 3, Left(dt(0)("給付単位数2").ToString, 1), ""))))
                    .Cells(48 + 62 * (明細行 - 1), 65).Value = IIf(Len(dt(0)("給付単位数2").ToString) = 6, Mid(dt(0)("給付単位数2").ToString, 5, 1), IIf(Len(dt(0)("給付単位数2").ToString) = 5, Mid(dt(0)("給付単位数2").ToString, 4, 1), IIf(Len(dt(0)("給付単位数2").ToString) = 4, Mid(dt(0)("給付単位数2").ToString, 3, 1), IIf(Len(dt(0)("給付単位数2").ToString) = 3, Mid(dt(0)("給付単位数2").ToString, 2, 1), IIf(Len(dt(0)("給付単位数2").ToString) = 2, Left(dt(0)("給付単位数2").ToString, 1), "")))))
                    .Cells(48 + 62 * (明細行 - 1), 69) = Right(dt(0)("給付単位数2").ToString, 1)
                End If
            Next
            For 明細行 As Integer = 1 To 2
                If IsDBNull(dt(0)("給付単位数3").ToString) = False Then
                    .Cells(48 + 62 * (明細行 - 1), 73).Value = IIf(Len(dt(0)("給付単位数3").ToString) = 6, Left(dt(0)("給付単位数3").ToString, 1), "")
                    .Cells(48 + 62 * (明細行 - 1), 77).Value = IIf(Len(dt(0)("給付単位数3").ToString) = 6, Mid(dt(0)("給付単位数3").ToString, 2, 1), IIf(Len(dt(0)("給付単位数3").ToString) = 5, Left(dt(0)("給付単位数3").ToString, 1), ""))
                    .Cells(48 + 62 * (明細行 - 1), 81).Value = IIf(Len(dt(0)("給付単位数3").ToString) = 6, Mid(dt(0)("給付単位数3").ToString, 3, 1), IIf(Len(dt(0)("給付単位数3").ToString) = 5, Mid(dt(0)("給付単位数3").ToString, 2, 1), IIf(Len(dt(0)("給付単位数3").ToString) = 4, Left(dt(0)("給付単位数3").ToString, 1), "")))
                    .Cells(48 + 62 * (明細行 - 1), 85).Value = IIf(Len(dt(0)("給付単位数3").ToString) = 6, Mid(dt(0)("給付単位数3").ToString, 4, 1), IIf(Len(dt(0)("給付単位数3").ToString) = 5, Mid(dt(0)("給付単位数3").ToString, 3, 1), IIf(Len(dt(0)("給付単位数3").ToString) = 4, Mid(dt(0)("給付単位数3").ToString, 2, 1), IIf(Len(dt(0)("給付単位数3").ToString) = 3, Left(dt(0)("給付単位数3").ToString, 1), ""))))
                    .Cells(48 + 62 * (明細行 - 1), 89).Value = IIf(Len(dt(0)("給付単位数3").ToString) = 6, Mid(dt(0)("給付単位数3").ToString, 5, 1), IIf(Len(dt(0)("給付単位数3").ToString) = 5, Mid(dt(0)("給付単位数3").ToString, 4, 1), IIf(Len(dt(0)("給付単位数3").ToString) = 4, Mid(dt(0)("給付単位数3").ToString, 3, 1), IIf(Len(dt(0)("給付単位数3").ToString) = 3, Mid(dt(0)("給付単位数3").ToString, 2, 1), IIf(Len(dt(0)("給付単位数3").ToString) = 2, Left(dt(0)("給付単位数3").ToString, 1), "")))))
                    .Cells(48 + 62 * (明細行 - 1), 93) = Right(dt(0)("給付単位数3").ToString, 1)
                End If
            Next
            For 明細行 As Integer = 1 To 2
                If IsDBNull(dt(0)("給付単位数4").ToString) = False Then
                    ' Slot 4 of row 48 ends at column 117, the same end column as the last slot of
                    ' rows 43 and 44.
                    .Cells(48 + 62 * (明細行 - 1), 97).Value = IIf(Len(dt(0)("給付単位数4").ToString) = 6, Left(dt(0)("給付単位数4").ToString, 1), "")
                    .Cells(48 + 62 * (明細行 - 1), 101).Value = IIf(Len(dt(0)("給付単位数4").ToString) = 6, Mid(dt(0)("給付単位数4").ToString, 2, 1), IIf(Len(dt(0)("給付単位数4").ToString) = 5, Left(dt(0)("給付単位数4").ToString, 1), ""))
                    .Cells(48 + 62 * (明細行 - 1), 105).Value = IIf(Len(dt(0)("給付単位数4").ToString) = 6, Mid(dt(0)("給付単位数4").ToString, 3, 1), IIf(Len(dt(0)("給付単位数4").ToString) = 5, Mid(dt(0)("給付単位数4").ToString, 2, 1), IIf(Len(dt(0)("給付単位数4").ToString) = 4, Left(dt(0)("給付単位数4").ToString, 1), "")))
                    .Cells(48 + 62 * (明細行 - 1), 109).Value = IIf(Len(dt(0)("給付単位数4").ToString) = 6, Mid(dt(0)("給付単位数4").ToString, 4, 1), IIf(Len(dt(0)("給付単位数4").ToString) = 5, Mid(dt(0)("給付単位数4").ToString, 3, 1), IIf(Len(dt(0)("給付単位数4").ToString) = 4, Mid(dt(0)("給付単位数4").ToString, 2, 1), IIf(Len(dt(0)("給付単位数4").ToString) = 3, Left(dt(0)("給付単位数4").ToString, 1), ""))))
                    .Cells(48 + 62 * (明細行 - 1), 113).Value = IIf(Len(dt(0)("給付単位数4").ToString) = 6, Mid(dt(0)("給付単位数4").ToString, 5, 1), IIf(Len(dt(0)("給付単位数4").ToString) = 5, Mid(dt(0)("給付単位数4").ToString, 4, 1), IIf(Len(dt(0)("給付単位数4").ToString) = 4, Mid(dt(0)("給付単位数4").ToString, 3, 1), IIf(Len(dt(0)("給付単位数4").ToString) = 3, Mid(dt(0)("給付単位数4").ToString, 2, 1), IIf(Len(dt(0)("給付単位数4").ToString) = 2, Left(dt(0)("給付単位数4").ToString, 1), "")))))
                    .Cells(48 + 62 * (明細行 - 1), 117) = Right(dt(0)("給付単位数4").ToString, 1)
                End If
            Next
        End With

        ' Alerts are switched off so that SaveAs over the existing file of the same name does not
        ' stop on an overwrite prompt in the hidden instance.
        ex.DisplayAlerts = False
        ' The workbook is saved only when Version reads as 12 or above. For a lower version
        ' nothing is saved, and Finally quits with alerts off, so the edits made above are
        ' discarded.
        If CDbl(ex.Version) >= 12 Then
            ' The output name repeats the name the workbook was opened under, recipient and month,
            ' in the user's Documents folder.
            Dim 保存ファイル As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書2複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' SaveAs writes to the same path the workbook was opened from, and xlNoChange keeps
            ' the access mode. ActiveWorkbook here is the workbook opened above in this instance.
            ' After saving, the form's cursor is reset to the default.
            ex.ActiveWorkbook.SaveAs(保存ファイル, , , , , , Excel.XlSaveAsAccessMode.xlNoChange)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' Closing here leaves the instance with no open workbook before Quit runs in Finally.
            ex.ActiveWorkbook.Close(True)
        End If
        ' Alerts are restored and the connection is closed once the workbook is saved. Finally
        ' then turns alerts off again before quitting.
        ex.DisplayAlerts = True
        cn.Close()
        Finally
            ' This block runs on both the normal and the exception path. Alerts are off so that
            ' Quit does not wait on a save prompt for an unsaved workbook. ReleaseComObject then
            ' drops this runtime's reference to the Application object so the Excel process can
            ' end.
            ex.DisplayAlerts = False
            ex.Quit()
            If System.Runtime.InteropServices.Marshal.IsComObject(ex) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(ex)
        End Try

    End Sub

End Module
