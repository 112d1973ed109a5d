''' <summary>
''' Writes one database row onto both copies of a two-copy form and saves the workbook. The routine
''' opens a workbook that must already exist in Documents, reads the matching row from the 様式第三
''' table of a fixed Access file, and fills the first worksheet. Each block reads row 0 of the same
''' DataTable and writes to its own cells, so the order of the blocks does not change the result.
''' Text fields go whole into one cell, while codes, dates and numbers are split one character per
''' cell, with numbers right-aligned into six cells. Options are marked by drawing unfilled circles
''' over the printed choices, and the two copies differ only in the public-funding rate. Excel is
''' quit in the Finally block on every path out of the Try.
''' </summary>
Module 帳票様式第三の二複数公費2作成

    ''' <summary>
    ''' This fills the workbook opened from Documents with the first 様式第三 row for the month and
    ''' 整理番号 chosen on 提供サービス_実績フォロー. It then saves the result under the same file name in
    ''' Documents. Both copies of the form are on one sheet: cell rows for the second copy are 62
    ''' lower, and shapes are 821.25 points lower.
    ''' </summary>
    Public Sub 様式第三の二2()
        Dim con As System.Data.OleDb.OleDbConnection
        Dim da As System.Data.OleDb.OleDbDataAdapter
        Dim dt As DataTable

        '変数の宣言
        Dim oExcel As Microsoft.Office.Interop.Excel.Application
        Dim oBooks As Microsoft.Office.Interop.Excel.Workbooks
        Dim oBook As Microsoft.Office.Interop.Excel.Workbook
        Dim oSheet As Microsoft.Office.Interop.Excel.Worksheet
        Dim oSheets As Microsoft.Office.Interop.Excel.Sheets
        ' The sheet's Shapes collection. Circles added through it are saved with the book, so
        ' running this twice on the same file leaves two sets of circles on each copy.
        Dim myControl As Microsoft.Office.Interop.Excel.Shapes
        Dim FileName As String

        ' Excel is started before the Try, so the Finally block can quit it even when the open,
        ' the query or a cell write throws.
        oExcel = New Microsoft.Office.Interop.Excel.Application
        Try

        oBooks = oExcel.Workbooks
        ' The file name is built from the person's name and the month text on the form. If no such
        ' workbook exists, Open throws and control goes straight to Finally.
        FileName = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第三の二複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The third argument is ReadOnly, and passing False opens the book for writing.
        oBook = oBooks.Open(FileName, , False)
        oSheets = oBook.Worksheets
        ' Both copies of the form sit on this first worksheet, so every write below goes to this
        ' one sheet.
        oSheet = oSheets.Item(1)

        '印刷プレビューを表示しない
        oExcel.Visible = False
        '要注意。これがないと印刷中にエラーになる
        oExcel.Visible = False

        ' The database path is fixed. The connection stays open only for the single Fill below.
        con = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        con.Open()
        ' Only 実施年月 goes through a parameter. 整理番号 is put into the SQL text through Val, so text
        ' that does not begin with a number becomes 0 and the query then looks for 整理番号 = 0.
        da = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第三 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), con)
        ' OleDb placeholders are positional, so this value binds to the single ? whatever name is
        ' given. Any added parameter would have to be added in the same order as its ? in the SQL.
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        dt = New DataTable
        ' Every block below reads only row 0, so extra matching rows are ignored. If nothing
        ' matches, the first read of row 0 throws and only the Finally block runs.
        da.Fill(dt)
        con.Close()


        With oSheet
            ' Shapes are placed in points measured from the sheet's top-left corner and are not
            ' tied to cells. Changing row heights or column widths in the template therefore moves
            ' the printed options away from where the circles land.
            myControl = oSheet.Shapes

            ' Each pass fills one copy. For i = 2 the label goes to row 76 and the circle's top to
            ' 202.25 + 821.25 = 1023.5 points.
            For i As Integer = 1 To 2
                ' Only an exact match with one of the seven values writes anything. Any other
                ' value, including an empty one, leaves the label cell untouched and draws no
                ' circle.
                If dt(0)("要介護状態区分").ToString = "要支援1" Then
                    .Cells(14 + 62 * (i - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    ' The circle is a 12-point outline with its fill hidden, so the printed number
                    ' underneath stays readable. Its left edge picks the number, moving about 21
                    ' points per step from 135.75.
                    Dim oval As Microsoft.Office.Interop.Excel.Shape = myControl.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, 202.25 + 821.25 * (i - 1), 12, 12)
                    oval.Fill.Visible = False
                    oval.Line.ForeColor.SchemeColor = 0
                    oval.Line.Weight = 0.75
                End If
                ' 要支援2 shares the left edge 156 with 要介護2, and 要支援1 shares 135.75 with 要介護1. Only
                ' the label text differs between the two groups.
                If dt(0)("要介護状態区分").ToString = "要支援2" Then
                    .Cells(14 + 62 * (i - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    .Cells(14 + 62 * (i - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    Dim oval As Microsoft.Office.Interop.Excel.Shape = myControl.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156, 202.25 + 821.25 * (i - 1), 12, 12)
                    oval.Fill.Visible = False
                    oval.Line.ForeColor.SchemeColor = 0
                    oval.Line.Weight = 0.75
                End If
                If dt(0)("要介護状態区分").ToString = "要介護1" Then
                    .Cells(14 + 62 * (i - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    Dim oval As Microsoft.Office.Interop.Excel.Shape = myControl.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, 202.25 + 821.25 * (i - 1), 12, 12)
                    oval.Fill.Visible = False
                    oval.Line.ForeColor.SchemeColor = 0
                    oval.Line.Weight = 0.75
                End If
                If dt(0)("要介護状態区分").ToString = "要介護2" Then
                    .Cells(14 + 62 * (i - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    .Cells(14 + 62 * (i - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    .Cells(14 + 62 * (i - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    Dim oval As Microsoft.Office.Interop.Excel.Shape = myControl.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156, 202.25 + 821.25 * (i - 1), 12, 12)
                    oval.Fill.Visible = False
                    oval.Line.ForeColor.SchemeColor = 0
                    oval.Line.Weight = 0.75
                End If
                If dt(0)("要介護状態区分").ToString = "要介護3" Then
                    .Cells(14 + 62 * (i - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    Dim oval As Microsoft.Office.Interop.Excel.Shape = myControl.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 177.75, 202.25 + 821.25 * (i - 1), 12, 12)
                    oval.Fill.Visible = False
                    oval.Line.ForeColor.SchemeColor = 0
                    oval.Line.Weight = 0.75
                End If
                If dt(0)("要介護状態区分").ToString = "要介護4" Then
                    .Cells(14 + 62 * (i - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    Dim oval As Microsoft.Office.Interop.Excel.Shape = myControl.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 198.75, 202.25 + 821.25 * (i - 1), 12, 12)
                    oval.Fill.Visible = False
                    oval.Line.ForeColor.SchemeColor = 0
                    oval.Line.Weight = 0.75
                End If
                If dt(0)("要介護状態区分").ToString = "要介護5" Then
                    .Cells(14 + 62 * (i - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    Dim oval As Microsoft.Office.Interop.Excel.Shape = myControl.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 219.75, 202.25 + 821.25 * (i - 1), 12, 12)
                    oval.Fill.Visible = False
                    oval.Line.ForeColor.SchemeColor = 0
                    oval.Line.Weight = 0.75
                End If
            Next

        End With

        For i As Integer = 1 To 2
            With oSheet
                ' The date is split by fixed character positions, skipping position 1 and the
                ' separators at 4 and 7. A nine-character value such as X27.04.01 gives 2, 7, 0,
                ' 4, 0, 1 in columns 28 to 56. The last cell always takes the final character, so
                ' other lengths misplace digits. A null field becomes an empty string here, so
                ' every cell gets empty text.
                .Cells(15 + 62 * (i - 1), 28) = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString), "", Mid(dt(0)("認定有効期間開始").ToString, 2, 1))
                .Cells(15 + 62 * (i - 1), 32) = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString), "", Mid(dt(0)("認定有効期間開始").ToString, 3, 1))
                .Cells(15 + 62 * (i - 1), 40) = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString), "", Mid(dt(0)("認定有効期間開始").ToString, 5, 1))
                .Cells(15 + 62 * (i - 1), 44) = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString), "", Mid(dt(0)("認定有効期間開始").ToString, 6, 1))
                .Cells(15 + 62 * (i - 1), 52) = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString), "", Mid(dt(0)("認定有効期間開始").ToString, 8, 1))
                .Cells(15 + 62 * (i - 1), 56) = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString), "", Right(dt(0)("認定有効期間開始").ToString, 1))

            End With
        Next

        For i As Integer = 1 To 2
            With oSheet

                ' This is the same six-cell split as the start date, one row lower.
                .Cells(16 + 62 * (i - 1), 28) = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString), "", Mid(dt(0)("認定有効期間終了").ToString, 2, 1))
                .Cells(16 + 62 * (i - 1), 32) = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString), "", Mid(dt(0)("認定有効期間終了").ToString, 3, 1))
                .Cells(16 + 62 * (i - 1), 40) = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString), "", Mid(dt(0)("認定有効期間終了").ToString, 5, 1))
                .Cells(16 + 62 * (i - 1), 44) = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString), "", Mid(dt(0)("認定有効期間終了").ToString, 6, 1))
                .Cells(16 + 62 * (i - 1), 52) = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString), "", Mid(dt(0)("認定有効期間終了").ToString, 8, 1))
                .Cells(16 + 62 * (i - 1), 56) = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString), "", Right(dt(0)("認定有効期間終了").ToString, 1))
            End With
        Next

        For i As Integer = 1 To 2
            With oSheet
                ' The ten characters go one per cell, starting at column 95 and moving in steps of
                ' 5. Because the last cell uses Right, a nine-character value shows its ninth
                ' character in both column 135 and column 140. An empty value gives ten blank
                ' cells.
                .Cells(7 + 62 * (i - 1), 95) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Left(dt(0)("請求事業者事業所番号").ToString, 1))
                .Cells(7 + 62 * (i - 1), 100) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 2, 1))
                .Cells(7 + 62 * (i - 1), 105) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 3, 1))
                .Cells(7 + 62 * (i - 1), 110) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 4, 1))
                .Cells(7 + 62 * (i - 1), 115) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 5, 1))
                .Cells(7 + 62 * (i - 1), 120) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 6, 1))
                .Cells(7 + 62 * (i - 1), 125) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 7, 1))
                .Cells(7 + 62 * (i - 1), 130) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 8, 1))
                .Cells(7 + 62 * (i - 1), 135) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 9, 1))
                .Cells(7 + 62 * (i - 1), 140) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Right(dt(0)("請求事業者事業所番号").ToString, 1))
            End With
        Next

        For i As Integer = 1 To 2
            With oSheet
                ' The name is written whole into one cell. A null value comes through as empty
                ' text.
                .Cells(9 + 62 * (i - 1), 95) = IIf(IsDBNull(dt(0)("請求事業者事業所名称").ToString), "", dt(0)("請求事業者事業所名称").ToString)
            End With
        Next

        For i As Integer = 1 To 2
            With oSheet
                ' Position 4 is skipped along with column 111. For example, 123-4567 gives 1, 2, 3
                ' and then 4, 5, 6, 7 in columns 99 to 127.
                .Cells(11 + 62 * (i - 1), 99) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Left(dt(0)("請求事業者郵便番号").ToString, 1))
                .Cells(11 + 62 * (i - 1), 103) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Mid(dt(0)("請求事業者郵便番号").ToString, 2, 1))
                .Cells(11 + 62 * (i - 1), 107) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Mid(dt(0)("請求事業者郵便番号").ToString, 3, 1))
                .Cells(11 + 62 * (i - 1), 115) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Mid(dt(0)("請求事業者郵便番号").ToString, 5, 1))
                .Cells(11 + 62 * (i - 1), 119) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Mid(dt(0)("請求事業者郵便番号").ToString, 6, 1))
                .Cells(11 + 62 * (i - 1), 123) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Mid(dt(0)("請求事業者郵便番号").ToString, 7, 1))
                .Cells(11 + 62 * (i - 1), 127) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Right(dt(0)("請求事業者郵便番号").ToString, 1))
            End With
        Next

        For i As Integer = 1 To 2
            With oSheet
                .Cells(12 + 62 * (i - 1), 95) = IIf(IsDBNull(dt(0)("請求事業者所在地").ToString), "", dt(0)("請求事業者所在地").ToString)
            End With
        Next

        For i As Integer = 1 To 2
            With oSheet
                ' The contact text shares row 15 with the start date but uses its own columns, so
                ' the two never overwrite each other.
                .Cells(15 + 62 * (i - 1), 108) = IIf(IsDBNull(dt(0)("請求事業者連絡先").ToString), "", dt(0)("請求事業者連絡先").ToString)
            End With
        Next

        myControl = oSheet.Shapes
        For i As Integer = 1 To 2
            ' Each copy gets exactly one circle. Either 作成 value circles the left option at 58.5
            ' points. Any other value, including an empty one, circles the option at 150.75.
            If dt(0)("居宅サービス計画").ToString = "居宅介護支援事業者作成" Or dt(0)("居宅サービス計画").ToString = "介護予防支援事業者作成" Then
                Dim oval As Microsoft.Office.Interop.Excel.Shape = myControl.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 58.5, 258.5 + 821.25 * (i - 1), 12, 12)
                oval.Fill.Visible = False
                oval.Line.ForeColor.SchemeColor = 0
                oval.Line.Weight = 0.75
            Else
                Dim oval As Microsoft.Office.Interop.Excel.Shape = myControl.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 150.75, 258.5 + 821.25 * (i - 1), 12, 12)
                oval.Fill.Visible = False
                oval.Line.ForeColor.SchemeColor = 0
                oval.Line.Weight = 0.75
            End If
        Next

        For i As Integer = 1 To 2
            With oSheet
                ' 請求事業者事業所番号 from the same row is spread again here. It goes to row 19, from
                ' column 21 in steps of 4, with the same ten-character layout as above.
                .Cells(19 + 62 * (i - 1), 21) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Left(dt(0)("請求事業者事業所番号").ToString, 1))
                .Cells(19 + 62 * (i - 1), 25) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 2, 1))
                .Cells(19 + 62 * (i - 1), 29) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 3, 1))
                .Cells(19 + 62 * (i - 1), 33) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 4, 1))
                .Cells(19 + 62 * (i - 1), 37) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 5, 1))
                .Cells(19 + 62 * (i - 1), 41) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 6, 1))
                .Cells(19 + 62 * (i - 1), 45) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 7, 1))
                .Cells(19 + 62 * (i - 1), 49) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 8, 1))
                .Cells(19 + 62 * (i - 1), 53) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 9, 1))
                .Cells(19 + 62 * (i - 1), 57) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Right(dt(0)("請求事業者事業所番号").ToString, 1))
            End With
        Next

        For i As Integer = 1 To 2
            With oSheet
                .Cells(20 + 62 * (i - 1), 21) = IIf(IsDBNull(dt(0)("居宅サービス計画事業所名称").ToString), "", dt(0)("居宅サービス計画事業所名称").ToString)
            End With
        Next

        For j As Integer = 1 To 2
            ' A null date becomes an empty string, so all six cells are written empty. A present
            ' date uses the same position split as the certification dates, here in row 18,
            ' columns 109 to 137.
            If IsDBNull(dt(0)("入所年月日").ToString) = False Then
                With oSheet
                    .Cells(18 + 62 * (j - 1), 109) = Mid(dt(0)("入所年月日").ToString, 2, 1)
                    .Cells(18 + 62 * (j - 1), 113) = Mid(dt(0)("入所年月日").ToString, 3, 1)
                    .Cells(18 + 62 * (j - 1), 121) = Mid(dt(0)("入所年月日").ToString, 5, 1)
                    .Cells(18 + 62 * (j - 1), 125) = Mid(dt(0)("入所年月日").ToString, 6, 1)
                    .Cells(18 + 62 * (j - 1), 133) = Mid(dt(0)("入所年月日").ToString, 8, 1)
                    .Cells(18 + 62 * (j - 1), 137) = Right(dt(0)("入所年月日").ToString, 1)
                End With

            End If
        Next


        For j As Integer = 1 To 2
            ' The same split is used for this date, one row lower.
            If IsDBNull(dt(0)("退所年月日").ToString) = False Then
                With oSheet
                    .Cells(19 + 62 * (j - 1), 109) = Mid(dt(0)("退所年月日").ToString, 2, 1)
                    .Cells(19 + 62 * (j - 1), 113) = Mid(dt(0)("退所年月日").ToString, 3, 1)
                    .Cells(19 + 62 * (j - 1), 121) = Mid(dt(0)("退所年月日").ToString, 5, 1)
                    .Cells(19 + 62 * (j - 1), 125) = Mid(dt(0)("退所年月日").ToString, 6, 1)
                    .Cells(19 + 62 * (j - 1), 133) = Mid(dt(0)("退所年月日").ToString, 8, 1)
                    .Cells(19 + 62 * (j - 1), 137) = Right(dt(0)("退所年月日").ToString, 1)
                End With
            End If
        Next

        For j As Integer = 1 To 2
            With oSheet
                ' The day count takes two cells, so 15 gives 1 and 5, and 7 gives a blank and 7. A
                ' value of three or more characters shows only its last digit, in column 141.
                .Cells(20 + 62 * (j - 1), 137) = IIf(Len(dt(0)("短期入所実日数").ToString) = 2, Left(dt(0)("短期入所実日数").ToString, 1), "")
                .Cells(20 + 62 * (j - 1), 141) = Right(dt(0)("短期入所実日数").ToString, 1)
            End With
        Next

        For j As Integer = 1 To 2
            If IsDBNull(dt(0)("計画単位数").ToString) = False Then
                With oSheet
                    ' Numbers are right-aligned into six cells, columns 25 to 50 in steps of 5.
                    ' For each cell, the nested IIf picks the character that lands there for the
                    ' value's length, so 1234 gives blank, blank, 1, 2, 3, 4. IIf evaluates every
                    ' branch, and Mid past the end of the text simply returns empty text. A value
                    ' longer than six characters fills only the last cell.
                    .Cells(35 + 62 * (j - 1), 25) = IIf(Len(dt(0)("計画単位数").ToString) = 6, Left(dt(0)("計画単位数").ToString, 1), "")
                    .Cells(35 + 62 * (j - 1), 30) = IIf(Len(dt(0)("計画単位数").ToString) = 6, Mid(dt(0)("計画単位数").ToString, 2, 1), IIf(Len(dt(0)("計画単位数").ToString) = 5, Left(dt(0)("計画単位数").ToString, 1), ""))
                    .Cells(35 + 62 * (j - 1), 35) = IIf(Len(dt(0)("計画単位数").ToString) = 6, Mid(dt(0)("計画単位数").ToString, 3, 1), IIf(Len(dt(0)("計画単位数").ToString) = 5, Mid(dt(0)("計画単位数").ToString, 2, 1), IIf(Len(dt(0)("計画単位数").ToString) = 4, Left(dt(0)("計画単位数").ToString, 1), "")))
                    .Cells(35 + 62 * (j - 1), 40) = IIf(Len(dt(0)("計画単位数").ToString) = 6, Mid(dt(0)("計画単位数").ToString, 4, 1), IIf(Len(dt(0)("計画単位数").ToString) = 5, Mid(dt(0)("計画単位数").ToString, 3, 1), IIf(Len(dt(0)("計画単位数").ToString) = 4, Mid(dt(0)("計画単位数").ToString, 2, 1), IIf(Len(dt(0)("計画単位数").ToString) = 3, Left(dt(0)("計画単位数").ToString, 1), ""))))
                    .Cells(35 + 62 * (j - 1), 45) = IIf(Len(dt(0)("計画単位数").ToString) = 6, Mid(dt(0)("計画単位数").ToString, 5, 1), IIf(Len(dt(0)("計画単位数").ToString) = 5, Mid(dt(0)("計画単位数").ToString, 4, 1), IIf(Len(dt(0)("計画単位数").ToString) = 4, Mid(dt(0)("計画単位数").ToString, 3, 1), IIf(Len(dt(0)("計画単位数").ToString) = 3, Mid(dt(0)("計画単位数").ToString, 2, 1), IIf(Len(dt(0)("計画単位数").ToString) = 2, Left(dt(0)("計画単位数").ToString, 1), "")))))
                    ' Right always runs, so a one-character value such as 0 lands alone in column
                    ' 50.
                    .Cells(35 + 62 * (j - 1), 50) = Right(dt(0)("計画単位数").ToString, 1)
                End With

            End If
        Next


        For j As Integer = 1 To 2
            ' This uses the same six-cell right-aligned split, on row 36.
            If IsDBNull(dt(0)("限度額管理対象単位数").ToString) = False Then
                With oSheet
                    .Cells(36 + 62 * (j - 1), 25) = IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 6, Left(dt(0)("限度額管理対象単位数").ToString, 1), "")
                    .Cells(36 + 62 * (j - 1), 30) = IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 6, Mid(dt(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 5, Left(dt(0)("限度額管理対象単位数").ToString, 1), ""))
                    .Cells(36 + 62 * (j - 1), 35) = IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 6, Mid(dt(0)("限度額管理対象単位数").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 5, Mid(dt(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 4, Left(dt(0)("限度額管理対象単位数").ToString, 1), "")))
                    .Cells(36 + 62 * (j - 1), 40) = IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 6, Mid(dt(0)("限度額管理対象単位数").ToString, 4, 1), IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 5, Mid(dt(0)("限度額管理対象単位数").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 4, Mid(dt(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 3, Left(dt(0)("限度額管理対象単位数").ToString, 1), ""))))
                    .Cells(36 + 62 * (j - 1), 45) = IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 6, Mid(dt(0)("限度額管理対象単位数").ToString, 5, 1), IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 5, Mid(dt(0)("限度額管理対象単位数").ToString, 4, 1), IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 4, Mid(dt(0)("限度額管理対象単位数").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 3, Mid(dt(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 2, Left(dt(0)("限度額管理対象単位数").ToString, 1), "")))))
                    .Cells(36 + 62 * (j - 1), 50) = Right(dt(0)("限度額管理対象単位数").ToString, 1)
                End With
            End If
        Next

        For j As Integer = 1 To 2
            If IsDBNull(dt(0)("限度額管理対象外単位数").ToString) = False Then
                With oSheet
                    .Cells(37 + 62 * (j - 1), 25) = IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 6, Left(dt(0)("限度額管理対象外単位数").ToString, 1), "")
                    .Cells(37 + 62 * (j - 1), 30) = IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 6, Mid(dt(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 5, Left(dt(0)("限度額管理対象外単位数").ToString, 1), ""))
                    .Cells(37 + 62 * (j - 1), 35) = IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 6, Mid(dt(0)("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 5, Mid(dt(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 4, Left(dt(0)("限度額管理対象外単位数").ToString, 1), "")))
                    .Cells(37 + 62 * (j - 1), 40) = IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 6, Mid(dt(0)("限度額管理対象外単位数").ToString, 4, 1), IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 5, Mid(dt(0)("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 4, Mid(dt(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 3, Left(dt(0)("限度額管理対象外単位数").ToString, 1), ""))))
                    .Cells(37 + 62 * (j - 1), 45) = IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 6, Mid(dt(0)("限度額管理対象外単位数").ToString, 5, 1), IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 5, Mid(dt(0)("限度額管理対象外単位数").ToString, 4, 1), IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 4, Mid(dt(0)("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 3, Mid(dt(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 2, Left(dt(0)("限度額管理対象外単位数").ToString, 1), "")))))
                    .Cells(37 + 62 * (j - 1), 50) = Right(dt(0)("限度額管理対象外単位数").ToString, 1)
                End With
            End If
        Next

        For j As Integer = 1 To 2
            If IsDBNull(dt(0)("給付単位数保険分").ToString) = False Then
                With oSheet
                    .Cells(38 + 62 * (j - 1), 25) = IIf(Len(dt(0)("給付単位数保険分").ToString) = 6, Left(dt(0)("給付単位数保険分").ToString, 1), "")
                    .Cells(38 + 62 * (j - 1), 30) = IIf(Len(dt(0)("給付単位数保険分").ToString) = 6, Mid(dt(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(dt(0)("給付単位数保険分").ToString) = 5, Left(dt(0)("給付単位数保険分").ToString, 1), ""))
                    .Cells(38 + 62 * (j - 1), 35) = IIf(Len(dt(0)("給付単位数保険分").ToString) = 6, Mid(dt(0)("給付単位数保険分").ToString, 3, 1), IIf(Len(dt(0)("給付単位数保険分").ToString) = 5, Mid(dt(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(dt(0)("給付単位数保険分").ToString) = 4, Left(dt(0)("給付単位数保険分").ToString, 1), "")))
                    .Cells(38 + 62 * (j - 1), 40) = IIf(Len(dt(0)("給付単位数保険分").ToString) = 6, Mid(dt(0)("給付単位数保険分").ToString, 4, 1), IIf(Len(dt(0)("給付単位数保険分").ToString) = 5, Mid(dt(0)("給付単位数保険分").ToString, 3, 1), IIf(Len(dt(0)("給付単位数保険分").ToString) = 4, Mid(dt(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(dt(0)("給付単位数保険分").ToString) = 3, Left(dt(0)("給付単位数保険分").ToString, 1), ""))))
                    .Cells(38 + 62 * (j - 1), 45) = IIf(Len(dt(0)("給付単位数保険分").ToString) = 6, Mid(dt(0)("給付単位数保険分").ToString, 5, 1), IIf(Len(dt(0)("給付単位数保険分").ToString) = 5, Mid(dt(0)("給付単位数保険分").ToString, 4, 1), IIf(Len(dt(0)("給付単位数保険分").ToString) = 4, Mid(dt(0)("給付単位数保険分").ToString, 3, 1), IIf(Len(dt(0)("給付単位数保険分").ToString) = 3, Mid(dt(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(dt(0)("給付単位数保険分").ToString) = 2, Left(dt(0)("給付単位数保険分").ToString, 1), "")))))
                    .Cells(38 + 62 * (j - 1), 50) = Right(dt(0)("給付単位数保険分").ToString, 1)
                End With
            End If
        Next


        For j As Integer = 1 To 2
            If IsDBNull(dt(0)("給付単位数公費分").ToString) = False Then
                With oSheet
                    ' The public share uses the same right-aligned split in the right-hand block,
                    ' columns 55 to 80 of row 38.
                    .Cells(38 + 62 * (j - 1), 55) = IIf(Len(dt(0)("給付単位数公費分").ToString) = 6, Left(dt(0)("給付単位数公費分").ToString, 1), "")
                    .Cells(38 + 62 * (j - 1), 60) = IIf(Len(dt(0)("給付単位数公費分").ToString) = 6, Mid(dt(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(dt(0)("給付単位数公費分").ToString) = 5, Left(dt(0)("給付単位数公費分").ToString, 1), ""))
                    .Cells(38 + 62 * (j - 1), 65) = IIf(Len(dt(0)("給付単位数公費分").ToString) = 6, Mid(dt(0)("給付単位数公費分").ToString, 3, 1), IIf(Len(dt(0)("給付単位数公費分").ToString) = 5, Mid(dt(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(dt(0)("給付単位数公費分").ToString) = 4, Left(dt(0)("給付単位数公費分").ToString, 1), "")))
                    .Cells(38 + 62 * (j - 1), 70) = IIf(Len(dt(0)("給付単位数公費分").ToString) = 6, Mid(dt(0)("給付単位数公費分").ToString, 4, 1), IIf(Len(dt(0)("給付単位数公費分").ToString) = 5, Mid(dt(0)("給付単位数公費分").ToString, 3, 1), IIf(Len(dt(0)("給付単位数公費分").ToString) = 4, Mid(dt(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(dt(0)("給付単位数公費分").ToString) = 3, Left(dt(0)("給付単位数公費分").ToString, 1), ""))))
                    .Cells(38 + 62 * (j - 1), 75) = IIf(Len(dt(0)("給付単位数公費分").ToString) = 6, Mid(dt(0)("給付単位数公費分").ToString, 5, 1), IIf(Len(dt(0)("給付単位数公費分").ToString) = 5, Mid(dt(0)("給付単位数公費分").ToString, 4, 1), IIf(Len(dt(0)("給付単位数公費分").ToString) = 4, Mid(dt(0)("給付単位数公費分").ToString, 3, 1), IIf(Len(dt(0)("給付単位数公費分").ToString) = 3, Mid(dt(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(dt(0)("給付単位数公費分").ToString) = 2, Left(dt(0)("給付単位数公費分").ToString, 1), "")))))
                    .Cells(38 + 62 * (j - 1), 80) = Right(dt(0)("給付単位数公費分").ToString, 1)
                End With
            End If
        Next


        For j As Integer = 1 To 2

            With oSheet
                ' Position 3 is skipped. A value of 10 gives 1, 0, 0, 0. A four-character value
                ' such as 10.9 gives 1, 0, 9, 0, and a five-character one such as 10.72 gives 1,
                ' 0, 7, 2. An empty value leaves all four cells blank.
                .Cells(39 + 62 * (j - 1), 25) = Left(dt(0)("単位数単価").ToString, 1)
                .Cells(39 + 62 * (j - 1), 30) = Mid(dt(0)("単位数単価").ToString, 2, 1)
                .Cells(39 + 62 * (j - 1), 35) = IIf(Len(dt(0)("単位数単価").ToString) = 2, 0, Mid(dt(0)("単位数単価").ToString, 4, 1))
                .Cells(39 + 62 * (j - 1), 40) = IIf(Len(dt(0)("単位数単価").ToString) = 4, 0, Right(dt(0)("単位数単価").ToString, 1))
            End With
        Next

        For j As Integer = 1 To 2
            With oSheet
                ' 保険給付率 is read as the percentage the builders store, with the string
                ' converted implicitly. 90 gives blank, 9, 0, and 100 gives 1, 0, 0.
                .Cells(40 + 62 * (j - 1), 25) = IIf(dt(0)("保険給付率").ToString = 100, 1, "")
                .Cells(40 + 62 * (j - 1), 30) = IIf(dt(0)("保険給付率").ToString < 100, Left(dt(0)("保険給付率").ToString, 1), 0)
                .Cells(40 + 62 * (j - 1), 35) = Right(dt(0)("保険給付率").ToString, 1)

            End With
        Next

        For j As Integer = 1 To 2
            ' Only the first pass writes 公費1's rate, and only the second writes 公費2's, so the two
            ' copies differ here. Each rate is written only when the matching 受給者番号 box is not
            ' empty and the field is not null. Otherwise that copy's cells keep whatever the
            ' template holds.
            If j = 1 Then
                ' The gate reads a text box on 利用者登録 rather than a column of the row, so that
                ' form's current contents decide whether the rate is printed.
                If VALLATO.利用者登録.txt公費1受給者番号.Text <> "" Then
                    If IsDBNull(dt(0)("公費1給付率")) = False Then
                        With oSheet
                            ' 公費1給付率 is compared with 100 directly, with no scaling, so it must
                            ' already be a percentage, like 保険給付率. For 90 the cells get blank,
                            ' 9, 0. A non-numeric value throws on the comparison.
                            .Cells(40 + 62 * (j - 1), 55) = IIf(dt(0)("公費1給付率").ToString = 100, 1, "")
                            .Cells(40 + 62 * (j - 1), 60) = IIf(dt(0)("公費1給付率").ToString < 100, Left(dt(0)("公費1給付率").ToString, 1), 0)
                            .Cells(40 + 62 * (j - 1), 65) = Right(dt(0)("公費1給付率").ToString, 1)
                        End With
                    End If
                    If IsDBNull(dt(0)("公費1給付率")) = False Then
                        With oSheet
                            .Cells(40 + 62 * (j - 1), 55) = IIf(dt(0)("公費1給付率").ToString = 100, 1, "")
                            .Cells(40 + 62 * (j - 1), 60) = IIf(dt(0)("公費1給付率").ToString < 100, Left(dt(0)("公費1給付率").ToString, 1), 0)
                            .Cells(40 + 62 * (j - 1), 65) = Right(dt(0)("公費1給付率").ToString, 1)
                        End With
                    End If
                End If
            End If

            If j = 2 Then
                If VALLATO.利用者登録.txt公費2受給者番号.Text <> "" Then
                    If IsDBNull(dt(0)("公費2給付率")) = False Then
                        With oSheet
                            ' On the second copy these cells sit in row 102. A rate of 100 reads
                            ' 1, 0, 0 there.
                            .Cells(40 + 62 * (j - 1), 55) = IIf(dt(0)("公費2給付率").ToString = 100, 1, "")
                            .Cells(40 + 62 * (j - 1), 60) = IIf(dt(0)("公費2給付率").ToString < 100, Left(dt(0)("公費2給付率").ToString, 1), 0)
                            .Cells(40 + 62 * (j - 1), 65) = Right(dt(0)("公費2給付率").ToString, 1)
                        End With
                    End If
                    If IsDBNull(dt(0)("公費2給付率")) = False Then
                        With oSheet
                            .Cells(40 + 62 * (j - 1), 55) = IIf(dt(0)("公費2給付率").ToString = 100, 1, "")
                            .Cells(40 + 62 * (j - 1), 60) = IIf(dt(0)("公費2給付率").ToString < 100, Left(dt(0)("公費2給付率").ToString, 1), 0)
                            .Cells(40 + 62 * (j - 1), 65) = Right(dt(0)("公費2給付率").ToString, 1)
                        End With
                    End If
                End If
            End If
        Next

        For j As Integer = 1 To 2
            ' Claim amounts use the six-cell split on row 41, columns 25 to 50 for 保険分 and 55 to
            ' 80 for 公費分. Both copies get the same values.
            If IsDBNull(dt(0)("保険請求額保険分").ToString) = False Then
                With oSheet
                    .Cells(41 + 62 * (j - 1), 25) = IIf(Len(dt(0)("保険請求額保険分").ToString) = 6, Left(dt(0)("保険請求額保険分").ToString, 1), "")
                    .Cells(41 + 62 * (j - 1), 30) = IIf(Len(dt(0)("保険請求額保険分").ToString) = 6, Mid(dt(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(dt(0)("保険請求額保険分").ToString) = 5, Left(dt(0)("保険請求額保険分").ToString, 1), ""))
                    .Cells(41 + 62 * (j - 1), 35) = IIf(Len(dt(0)("保険請求額保険分").ToString) = 6, Mid(dt(0)("保険請求額保険分").ToString, 3, 1), IIf(Len(dt(0)("保険請求額保険分").ToString) = 5, Mid(dt(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(dt(0)("保険請求額保険分").ToString) = 4, Left(dt(0)("保険請求額保険分").ToString, 1), "")))
                    .Cells(41 + 62 * (j - 1), 40) = IIf(Len(dt(0)("保険請求額保険分").ToString) = 6, Mid(dt(0)("保険請求額保険分").ToString, 4, 1), IIf(Len(dt(0)("保険請求額保険分").ToString) = 5, Mid(dt(0)("保険請求額保険分").ToString, 3, 1), IIf(Len(dt(0)("保険請求額保険分").ToString) = 4, Mid(dt(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(dt(0)("保険請求額保険分").ToString) = 3, Left(dt(0)("保険請求額保険分").ToString, 1), ""))))
                    .Cells(41 + 62 * (j - 1), 45) = IIf(Len(dt(0)("保険請求額保険分").ToString) = 6, Mid(dt(0)("保険請求額保険分").ToString, 5, 1), IIf(Len(dt(0)("保険請求額保険分").ToString) = 5, Mid(dt(0)("保険請求額保険分").ToString, 4, 1), IIf(Len(dt(0)("保険請求額保険分").ToString) = 4, Mid(dt(0)("保険請求額保険分").ToString, 3, 1), IIf(Len(dt(0)("保険請求額保険分").ToString) = 3, Mid(dt(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(dt(0)("保険請求額保険分").ToString) = 2, Left(dt(0)("保険請求額保険分").ToString, 1), "")))))
                    .Cells(41 + 62 * (j - 1), 50) = Right(dt(0)("保険請求額保険分").ToString, 1)
                End With
            End If
            If IsDBNull(dt(0)("保険請求額公費分").ToString) = False Then
                With oSheet
                    .Cells(41 + 62 * (j - 1), 55) = IIf(Len(dt(0)("保険請求額公費分").ToString) = 6, Left(dt(0)("保険請求額公費分").ToString, 1), "")
                    .Cells(41 + 62 * (j - 1), 60) = IIf(Len(dt(0)("保険請求額公費分").ToString) = 6, Mid(dt(0)("保険請求額公費分").ToString, 2, 1), IIf(Len(dt(0)("保険請求額公費分").ToString) = 5, Left(dt(0)("保険請求額公費分").ToString, 1), ""))
                    .Cells(41 + 62 * (j - 1), 65) = IIf(Len(dt(0)("保険請求額公費分").ToString) = 6, Mid(dt(0)("保険請求額公費分").ToString, 3, 1), IIf(Len(dt(0)("保険請求額公費分").ToString) = 5, Mid(dt(0)("保険請求額公費分").ToString, 2, 1), IIf(Len(dt(0)("保険請求額公費分").ToString) = 4, Left(dt(0)("保険請求額公費分").ToString, 1), "")))
                    .Cells(41 + 62 * (j - 1), 70) = IIf(Len(dt(0)("保険請求額公費分").ToString) = 6, Mid(dt(0)("保険請求額公費分").ToString, 4, 1), IIf(Len(dt(0)("保険請求額公費分").ToString) = 5, Mid(dt(0)("保険請求額公費分").ToString, 3, 1), IIf(Len(dt(0)("保険請求額公費分").ToString) = 4, Mid(dt(0)("保険請求額公費分").ToString, 2, 1), IIf(Len(dt(0)("保険請求額公費分").ToString) = 3, Left(dt(0)("保険請求額公費分").ToString, 1), ""))))
                    .Cells(41 + 62 * (j - 1), 75) = IIf(Len(dt(0)("保険請求額公費分").ToString) = 6, Mid(dt(0)("保険請求額公費分").ToString, 5, 1), IIf(Len(dt(0)("保険請求額公費分").ToString) = 5, Mid(dt(0)("保険請求額公費分").ToString, 4, 1), IIf(Len(dt(0)("保険請求額公費分").ToString) = 4, Mid(dt(0)("保険請求額公費分").ToString, 3, 1), IIf(Len(dt(0)("保険請求額公費分").ToString) = 3, Mid(dt(0)("保険請求額公費分").ToString, 2, 1), IIf(Len(dt(0)("保険請求額公費分").ToString) = 2, Left(dt(0)("保険請求額公費分").ToString, 1), "")))))
                    .Cells(41 + 62 * (j - 1), 80) = Right(dt(0)("保険請求額公費分").ToString, 1)
                End With
            End If
        Next

        ' The sheet variable is cleared here, so any write added after this point would have to
        ' fetch the sheet again.
        oSheet = Nothing
        ' With alerts off, SaveAs replaces the opened file without a prompt. Personal and
        ' MyDocuments are the same SpecialFolder value, so the save path matches the one opened.
        oExcel.DisplayAlerts = False
        '<8.Book?のSaveAs>名前を付けて、エクセルファイル作成
        If oExcel.Version >= 12 Then
            FileName = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments) & "\居宅サービス介護給付費明細書（様式第三の二複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' ActiveWorkbook here is the book opened above, the only one this routine opens in the
            ' new instance.
            oExcel.ActiveWorkbook.SaveAs(FileName)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' Closing here means that, on the normal path, Quit in Finally runs with no book of
            ' this routine still open.
            oExcel.ActiveWorkbook.Close(True)
        End If
        oExcel.DisplayAlerts = True
        Finally
            ' Alerts are switched off again because the normal path turned them back on and an
            ' exception may have skipped the earlier switch. Either way, Quit does not stop on a
            ' prompt.
            oExcel.DisplayAlerts = False
            oExcel.Quit()
            MRComObject(oExcel)
        End Try
    End Sub
End Module
