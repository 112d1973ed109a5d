' Fills one Excel template with a single care-service record and saves it as a new workbook in the
' user's Documents folder. The record is read from an Access database, using the month and number
' entered on the 提供サービス_実績フォロー form. Each field is written twice, once for each copy of the form
' on the sheet: the second copy sits 61 rows lower, and its ovals sit lower by a fixed point
' offset. Number fields are split into one character per cell, and choice fields are marked by
' drawing an empty oval over the matching printed option. Excel always quits in the Finally block,
' whether or not the fill and save succeed.
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop

Partial Module 帳票サービス提供証明書7複数公費2作成
    ''' <summary>
    ''' Takes no arguments and returns nothing; the output is the saved file. Inputs come from
    ''' controls on two forms, 提供サービス_実績フォロー and 利用者登録, so both must hold the current user's values
    ''' before the call. The method assumes the query returns at least one row; only the first row
    ''' is used. With no rows, the first field read fails, the exception leaves the method, and the
    ''' Finally block still quits Excel.
    ''' </summary>
    Public Sub 様式第五1()
        Dim da As OleDb.OleDbDataAdapter
        Dim dt As DataTable
        Dim ExcelApp As Microsoft.Office.Interop.Excel.Application
        Dim ExcelBook As Microsoft.Office.Interop.Excel.Workbook
        Dim ExcelBooks As Microsoft.Office.Interop.Excel.Workbooks
        Dim 起動パス As String
        Dim ExcelSheet As Microsoft.Office.Interop.Excel.Worksheet
        Dim myXlSheet As Microsoft.Office.Interop.Excel.Sheets
        Dim o As Microsoft.Office.Interop.Excel.Shape
        Dim m As Microsoft.Office.Interop.Excel.Shapes
        Dim i As Integer
        Dim ii As Integer
        Dim 新ファイル名 As String

        ' The name built here matches the one used at save time, so an earlier output for the same
        ' name and month is deleted before regeneration rather than overwritten.
        If System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" & "サービス提供証明書7複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx") Then
            Kill(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" & "サービス提供証明書7複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")
        End If
        ' Excel is started before the Try, so the Finally block can always reach ExcelApp to quit
        ' it, even if opening the template or the database fails.
        ExcelApp = New Microsoft.Office.Interop.Excel.Application
        ' There is no Catch, so errors from any step below still reach the caller, after the
        ' Finally block has run.
        Try
        ExcelBooks = ExcelApp.Workbooks

        起動パス = "C:\介護給付費請求業務体験版\サービス提供証明書7複数公費.xltx"
        ' The template is opened from a fixed install folder with read-only set to False; the
        ' filled book is later written out under a new name with SaveAs.
        ExcelBook = ExcelBooks.Open(起動パス, , False)

        myXlSheet = ExcelBook.Worksheets
        ' All cells and shapes below go to the first worksheet of the template.
        ExcelSheet = myXlSheet.Item(1)

        ExcelApp.Visible = False

        'データベース接続
        Dim cn As OleDb.OleDbConnection = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The connection stays open only long enough for Fill; every later read comes from the
        ' in-memory DataTable.
        cn.Open()
        提供サービス_実績フォロー.ToolStripProgressBar1.Visible = True

        ' 整理番号 is concatenated into the SQL as a number by Val, so text with no leading digits
        ' becomes 0 and matches that number. 実施年月 goes in through the positional ? placeholder
        ' instead.
        da = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第五 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
        ' OleDb binds parameters by position, not by name, so this must remain the only parameter
        ' added, matching the single ? in the query.
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        dt = New DataTable()
        ' Fill copies the matching rows into dt; every field below is read from
        ' dt.AsEnumerable(0), the first row.
        da.Fill(dt)
        ' Closing here is safe because Fill has already materialised the rows.
        cn.Close()

        ' Rows use 3 + (ii - 1) * 61 and similar forms, so each loop writes the same field to both
        ' copies; for example, ii = 2 puts the month at row 64 instead of row 3.
        With ExcelSheet
            ' Positions 1 and 4 of 実施年月 are skipped. For a stored text shaped like "X12.34", the
            ' four cells at columns 113, 117, 129 and 133 receive 1, 2, 3 and 4.
            For i = 1 To 2
                .Cells(3 + (i - 1) * 61, 113) = IIf(IsDBNull(dt.AsEnumerable(0).Item("実施年月").ToString), "", Mid(dt.AsEnumerable(0).Item("実施年月").ToString, 2, 1))
                .Cells(3 + (i - 1) * 61, 117) = IIf(IsDBNull(dt.AsEnumerable(0).Item("実施年月").ToString), "", Mid(dt.AsEnumerable(0).Item("実施年月").ToString, 3, 1))
                .Cells(3 + (i - 1) * 61, 129) = IIf(IsDBNull(dt.AsEnumerable(0).Item("実施年月").ToString), "", Mid(dt.AsEnumerable(0).Item("実施年月").ToString, 5, 1))
                .Cells(3 + (i - 1) * 61, 133) = IIf(IsDBNull(dt.AsEnumerable(0).Item("実施年月").ToString), "", Right(dt.AsEnumerable(0).Item("実施年月").ToString, 1))
            Next
            ' The two iterations fill different fields: ii = 1 writes 公費1負担者番号 into the first
            ' copy, and ii = 2 writes 公費2負担者番号 into the second copy, at the same columns.
            For ii = 1 To 2
                If ii = 1 Then
                    ' The gate is the 利用者登録 text box, not the database field, so an empty box
                    ' leaves the template cells as they are even when the row holds a number.
                    If 利用者登録.txt公費1負担者番号.Text <> "" Then
                        ' Characters 1 to 7 go into cells five columns apart, starting at column
                        ' 24, and the eighth box takes the last character. A longer value
                        ' therefore drops its middle characters, and a shorter one repeats its
                        ' final character.
                        .Cells(3 + (ii - 1) * 61, 24) = IIf(IsDBNull(dt.AsEnumerable(0).Item("公費1負担者番号").ToString), "", Left(dt.AsEnumerable(0).Item("公費1負担者番号").ToString, 1))
                        .Cells(3 + (ii - 1) * 61, 29) = IIf(IsDBNull(dt.AsEnumerable(0).Item("公費1負担者番号").ToString), "", Mid(dt.AsEnumerable(0).Item("公費1負担者番号").ToString, 2, 1))
                        .Cells(3 + (ii - 1) * 61, 34) = IIf(IsDBNull(dt.AsEnumerable(0).Item("公費1負担者番号").ToString), "", Mid(dt.AsEnumerable(0).Item("公費1負担者番号").ToString, 3, 1))
                        .Cells(3 + (ii - 1) * 61, 39) = IIf(IsDBNull(dt.AsEnumerable(0).Item("公費1負担者番号").ToString), "", Mid(dt.AsEnumerable(0).Item("公費1負担者番号").ToString, 4, 1))
                        .Cells(3 + (ii - 1) * 61, 44) = IIf(IsDBNull(dt.AsEnumerable(0).Item("公費1負担者番号").ToString), "", Mid(dt.AsEnumerable(0).Item("公費1負担者番号").ToString, 5, 1))
                        .Cells(3 + (ii - 1) * 61, 49) = IIf(IsDBNull(dt.AsEnumerable(0).Item("公費1負担者番号").ToString), "", Mid(dt.AsEnumerable(0).Item("公費1負担者番号").ToString, 6, 1))
                        .Cells(3 + (ii - 1) * 61, 54) = IIf(IsDBNull(dt.AsEnumerable(0).Item("公費1負担者番号").ToString), "", Mid(dt.AsEnumerable(0).Item("公費1負担者番号").ToString, 7, 1))
                        ' Right rather than Mid fills the final box, so a null field, which reads
                        ' as empty text, leaves every box blank instead of failing.
                        .Cells(3 + (ii - 1) * 61, 59) = IIf(IsDBNull(dt.AsEnumerable(0).Item("公費1負担者番号").ToString), "", Right(dt.AsEnumerable(0).Item("公費1負担者番号").ToString, 1))
                    End If
                End If
                If ii = 2 Then
                    If 利用者登録.txt公費2負担者番号.Text <> "" Then
                        .Cells(3 + (ii - 1) * 61, 24) = IIf(IsDBNull(dt.AsEnumerable(0).Item("公費2負担者番号").ToString), "", Left(dt.AsEnumerable(0).Item("公費2負担者番号").ToString, 1))
                        .Cells(3 + (ii - 1) * 61, 29) = IIf(IsDBNull(dt.AsEnumerable(0).Item("公費2負担者番号").ToString), "", Mid(dt.AsEnumerable(0).Item("公費2負担者番号").ToString, 2, 1))
                        .Cells(3 + (ii - 1) * 61, 34) = IIf(IsDBNull(dt.AsEnumerable(0).Item("公費2負担者番号").ToString), "", Mid(dt.AsEnumerable(0).Item("公費2負担者番号").ToString, 3, 1))
                        .Cells(3 + (ii - 1) * 61, 39) = IIf(IsDBNull(dt.AsEnumerable(0).Item("公費2負担者番号").ToString), "", Mid(dt.AsEnumerable(0).Item("公費2負担者番号").ToString, 4, 1))
                        .Cells(3 + (ii - 1) * 61, 44) = IIf(IsDBNull(dt.AsEnumerable(0).Item("公費2負担者番号").ToString), "", Mid(dt.AsEnumerable(0).Item("公費2負担者番号").ToString, 5, 1))
                        .Cells(3 + (ii - 1) * 61, 49) = IIf(IsDBNull(dt.AsEnumerable(0).Item("公費2負担者番号").ToString), "", Mid(dt.AsEnumerable(0).Item("公費2負担者番号").ToString, 6, 1))
                        .Cells(3 + (ii - 1) * 61, 54) = IIf(IsDBNull(dt.AsEnumerable(0).Item("公費2負担者番号").ToString), "", Mid(dt.AsEnumerable(0).Item("公費2負担者番号").ToString, 7, 1))
                        .Cells(3 + (ii - 1) * 61, 59) = IIf(IsDBNull(dt.AsEnumerable(0).Item("公費2負担者番号").ToString), "", Right(dt.AsEnumerable(0).Item("公費2負担者番号").ToString, 1))
                    End If
                End If
            Next
            ' Same split as above, for the 受給者番号 pair on the next row down (row 4 / row 65).
            For ii = 1 To 2
                If ii = 1 Then
                    If 利用者登録.txt公費1受給者番号.Text <> "" Then
                        ' Seven boxes here: characters 1 to 6 by position, then the last
                        ' character, in columns 24 to 54.
                        .Cells(4 + (ii - 1) * 61, 24) = IIf(IsDBNull(dt.AsEnumerable(0).Item("公費1受給者番号").ToString), "", Left(dt.AsEnumerable(0).Item("公費1受給者番号").ToString, 1))
                        .Cells(4 + (ii - 1) * 61, 29) = IIf(IsDBNull(dt.AsEnumerable(0).Item("公費1受給者番号").ToString), "", Mid(dt.AsEnumerable(0).Item("公費1受給者番号").ToString, 2, 1))
                        .Cells(4 + (ii - 1) * 61, 34) = IIf(IsDBNull(dt.AsEnumerable(0).Item("公費1受給者番号").ToString), "", Mid(dt.AsEnumerable(0).Item("公費1受給者番号").ToString, 3, 1))
                        .Cells(4 + (ii - 1) * 61, 39) = IIf(IsDBNull(dt.AsEnumerable(0).Item("公費1受給者番号").ToString), "", Mid(dt.AsEnumerable(0).Item("公費1受給者番号").ToString, 4, 1))
                        .Cells(4 + (ii - 1) * 61, 44) = IIf(IsDBNull(dt.AsEnumerable(0).Item("公費1受給者番号").ToString), "", Mid(dt.AsEnumerable(0).Item("公費1受給者番号").ToString, 5, 1))
                        .Cells(4 + (ii - 1) * 61, 49) = IIf(IsDBNull(dt.AsEnumerable(0).Item("公費1受給者番号").ToString), "", Mid(dt.AsEnumerable(0).Item("公費1受給者番号").ToString, 6, 1))
                        .Cells(4 + (ii - 1) * 61, 54) = IIf(IsDBNull(dt.AsEnumerable(0).Item("公費1受給者番号").ToString), "", Right(dt.AsEnumerable(0).Item("公費1受給者番号").ToString, 1))
                    End If
                End If
                If ii = 2 Then
                    If 利用者登録.txt公費2受給者番号.Text <> "" Then
                        .Cells(4 + (ii - 1) * 61, 24) = IIf(IsDBNull(dt.AsEnumerable(0).Item("公費2受給者番号").ToString), "", Left(dt.AsEnumerable(0).Item("公費2受給者番号").ToString, 1))
                        .Cells(4 + (ii - 1) * 61, 29) = IIf(IsDBNull(dt.AsEnumerable(0).Item("公費2受給者番号").ToString), "", Mid(dt.AsEnumerable(0).Item("公費2受給者番号").ToString, 2, 1))
                        .Cells(4 + (ii - 1) * 61, 34) = IIf(IsDBNull(dt.AsEnumerable(0).Item("公費2受給者番号").ToString), "", Mid(dt.AsEnumerable(0).Item("公費2受給者番号").ToString, 3, 1))
                        .Cells(4 + (ii - 1) * 61, 39) = IIf(IsDBNull(dt.AsEnumerable(0).Item("公費2受給者番号").ToString), "", Mid(dt.AsEnumerable(0).Item("公費2受給者番号").ToString, 4, 1))
                        .Cells(4 + (ii - 1) * 61, 44) = IIf(IsDBNull(dt.AsEnumerable(0).Item("公費2受給者番号").ToString), "", Mid(dt.AsEnumerable(0).Item("公費2受給者番号").ToString, 5, 1))
                        .Cells(4 + (ii - 1) * 61, 49) = IIf(IsDBNull(dt.AsEnumerable(0).Item("公費2受給者番号").ToString), "", Mid(dt.AsEnumerable(0).Item("公費2受給者番号").ToString, 6, 1))
                        .Cells(4 + (ii - 1) * 61, 54) = IIf(IsDBNull(dt.AsEnumerable(0).Item("公費2受給者番号").ToString), "", Right(dt.AsEnumerable(0).Item("公費2受給者番号").ToString, 1))
                    End If
                End If
            Next
            ' 保険者番号 fills six boxes four columns apart at columns 121–141: characters 1 to 5, then
            ' the last character.
            For ii = 1 To 2
                .Cells(5 + (ii - 1) * 61, 121) = IIf(IsDBNull(dt.AsEnumerable(0).Item("保険者番号").ToString), "", Left(dt.AsEnumerable(0).Item("保険者番号").ToString, 1))
                .Cells(5 + (ii - 1) * 61, 125) = IIf(IsDBNull(dt.AsEnumerable(0).Item("保険者番号").ToString), "", Mid(dt.AsEnumerable(0).Item("保険者番号").ToString, 2, 1))
                .Cells(5 + (ii - 1) * 61, 129) = IIf(IsDBNull(dt.AsEnumerable(0).Item("保険者番号").ToString), "", Mid(dt.AsEnumerable(0).Item("保険者番号").ToString, 3, 1))
                .Cells(5 + (ii - 1) * 61, 133) = IIf(IsDBNull(dt.AsEnumerable(0).Item("保険者番号").ToString), "", Mid(dt.AsEnumerable(0).Item("保険者番号").ToString, 4, 1))
                .Cells(5 + (ii - 1) * 61, 137) = IIf(IsDBNull(dt.AsEnumerable(0).Item("保険者番号").ToString), "", Mid(dt.AsEnumerable(0).Item("保険者番号").ToString, 5, 1))
                .Cells(5 + (ii - 1) * 61, 141) = IIf(IsDBNull(dt.AsEnumerable(0).Item("保険者番号").ToString), "", Right(dt.AsEnumerable(0).Item("保険者番号").ToString, 1))
            Next
            ' 被保険者番号 fills ten boxes at columns 21–66 (characters 1 to 9, then the last
            ' character), on row 7 and row 68.
            For ii = 1 To 2
                .Cells(7 + (ii - 1) * 61, 21) = IIf(IsDBNull(dt.AsEnumerable(0).Item("被保険者番号").ToString), "", Left(dt.AsEnumerable(0).Item("被保険者番号").ToString, 1))
                .Cells(7 + (ii - 1) * 61, 26) = IIf(IsDBNull(dt.AsEnumerable(0).Item("被保険者番号").ToString), "", Mid(dt.AsEnumerable(0).Item("被保険者番号").ToString, 2, 1))
                .Cells(7 + (ii - 1) * 61, 31) = IIf(IsDBNull(dt.AsEnumerable(0).Item("被保険者番号").ToString), "", Mid(dt.AsEnumerable(0).Item("被保険者番号").ToString, 3, 1))
                .Cells(7 + (ii - 1) * 61, 36) = IIf(IsDBNull(dt.AsEnumerable(0).Item("被保険者番号").ToString), "", Mid(dt.AsEnumerable(0).Item("被保険者番号").ToString, 4, 1))
                .Cells(7 + (ii - 1) * 61, 41) = IIf(IsDBNull(dt.AsEnumerable(0).Item("被保険者番号").ToString), "", Mid(dt.AsEnumerable(0).Item("被保険者番号").ToString, 5, 1))
                .Cells(7 + (ii - 1) * 61, 46) = IIf(IsDBNull(dt.AsEnumerable(0).Item("被保険者番号").ToString), "", Mid(dt.AsEnumerable(0).Item("被保険者番号").ToString, 6, 1))
                .Cells(7 + (ii - 1) * 61, 51) = IIf(IsDBNull(dt.AsEnumerable(0).Item("被保険者番号").ToString), "", Mid(dt.AsEnumerable(0).Item("被保険者番号").ToString, 7, 1))
                .Cells(7 + (ii - 1) * 61, 56) = IIf(IsDBNull(dt.AsEnumerable(0).Item("被保険者番号").ToString), "", Mid(dt.AsEnumerable(0).Item("被保険者番号").ToString, 8, 1))
                .Cells(7 + (ii - 1) * 61, 61) = IIf(IsDBNull(dt.AsEnumerable(0).Item("被保険者番号").ToString), "", Mid(dt.AsEnumerable(0).Item("被保険者番号").ToString, 9, 1))
                .Cells(7 + (ii - 1) * 61, 66) = IIf(IsDBNull(dt.AsEnumerable(0).Item("被保険者番号").ToString), "", Right(dt.AsEnumerable(0).Item("被保険者番号").ToString, 1))
            Next
            ' フリガナ and 氏名 below are written whole into one cell each, not split.
            For ii = 1 To 2
                .Cells(9 + (ii - 1) * 61, 21) = IIf(IsDBNull(dt.AsEnumerable(0).Item("フリガナ").ToString), "", dt.AsEnumerable(0).Item("フリガナ").ToString)
            Next
            For ii = 1 To 2
                .Cells(10 + (ii - 1) * 61, 21) = IIf(IsDBNull(dt.AsEnumerable(0).Item("氏名").ToString), "", dt.AsEnumerable(0).Item("氏名").ToString)
            Next
            ' Ovals are added to the sheet's Shapes collection at point coordinates, independent
            ' of the cell grid. The second copy's ovals in this section sit 821.25 points lower.
            m = ExcelSheet.Shapes

            ' Only the first character of 生年月日 selects the oval: M, T or S picks one of three x
            ' positions, and any other character draws nothing.
            For ii = 1 To 2
                If Left(dt.AsEnumerable(0).Item("生年月日").ToString, 1) = "M" Then
                    ' Every oval here is 12 by 12 points. For ii = 2, the top becomes 136.25 +
                    ' 821.25 = 957.5.
                    o = m.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 74.75, 136.25 + (821.25 * (ii - 1)), 12, 12)
                    ' With the fill hidden and a thin line, the printed option under the oval
                    ' stays readable.
                    o.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    o.Line.ForeColor.SchemeColor = 0
                    o.Line.Weight = 0.75
                End If
                If Left(dt.AsEnumerable(0).Item("生年月日").ToString, 1) = "T" Then
                    o = m.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 108, 136.5 + (821.25 * (ii - 1)), 12, 12)
                    o.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    o.Line.ForeColor.SchemeColor = 0
                    o.Line.Weight = 0.75
                End If
                If Left(dt.AsEnumerable(0).Item("生年月日").ToString, 1) = "S" Then
                    o = m.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 141.75, 136.5 + (821.25 * (ii - 1)), 12, 12)
                    o.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    o.Line.ForeColor.SchemeColor = 0
                    o.Line.Weight = 0.75
                End If
            Next
            ' Positions 1, 4 and 7 are skipped. A stored text shaped like "X12.34.56" puts 1, 2,
            ' 3, 4, 5 and 6 into columns 21, 24, 30, 33, 39 and 42.
            For ii = 1 To 2
                .Cells(13 + (ii - 1) * 61, 21) = IIf(IsDBNull(dt.AsEnumerable(0).Item("生年月日").ToString), "", Mid(dt.AsEnumerable(0).Item("生年月日").ToString, 2, 1))
                .Cells(13 + (ii - 1) * 61, 24) = IIf(IsDBNull(dt.AsEnumerable(0).Item("生年月日").ToString), "", Mid(dt.AsEnumerable(0).Item("生年月日").ToString, 3, 1))
                .Cells(13 + (ii - 1) * 61, 30) = IIf(IsDBNull(dt.AsEnumerable(0).Item("生年月日").ToString), "", Mid(dt.AsEnumerable(0).Item("生年月日").ToString, 5, 1))
                .Cells(13 + (ii - 1) * 61, 33) = IIf(IsDBNull(dt.AsEnumerable(0).Item("生年月日").ToString), "", Mid(dt.AsEnumerable(0).Item("生年月日").ToString, 6, 1))
                .Cells(13 + (ii - 1) * 61, 39) = IIf(IsDBNull(dt.AsEnumerable(0).Item("生年月日").ToString), "", Mid(dt.AsEnumerable(0).Item("生年月日").ToString, 8, 1))
                .Cells(13 + (ii - 1) * 61, 42) = IIf(IsDBNull(dt.AsEnumerable(0).Item("生年月日").ToString), "", Right(dt.AsEnumerable(0).Item("生年月日").ToString, 1))
            Next

            ' 性別 must equal 男 or 女 exactly for an oval to be drawn; any other value leaves both
            ' options unmarked.
            For ii = 1 To 2
                m = ExcelSheet.Shapes
                If dt.AsEnumerable(0).Item("性別").ToString = "男" Then
                    o = m.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 197.25, 143.5 + (821.25 * (ii - 1)), 12, 12)
                    o.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    o.Line.ForeColor.SchemeColor = 0
                    o.Line.Weight = 0.75
                End If
                If dt.AsEnumerable(0).Item("性別").ToString = "女" Then
                    o = m.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 228.75, 143.5 + (821.25 * (ii - 1)), 12, 12)
                    o.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    o.Line.ForeColor.SchemeColor = 0
                    o.Line.Weight = 0.75
                End If
            Next
            ' Each 要介護状態区分 value rewrites the label cell with either the 要支援 or the 要介護 line, then
            ' circles a digit on it.
            m = ExcelSheet.Shapes
            For ii = 1 To 2
                ' 要支援1 and 要介護1 share x = 135.75, and 要支援2 and 要介護2 share x = 156, because the
                ' label cell text decides which level the circled digit belongs to.
                If dt.AsEnumerable(0).Item("要介護状態区分").ToString = "要支援1" Then
                    ' An unmatched value writes neither label nor oval, so the cell keeps whatever
                    ' the template holds.
                    .Cells(14 + (ii - 1) * 61, 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    o = m.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, 169.5 + (821.25 * (ii - 1)), 12, 12)
                    o.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    o.Line.ForeColor.SchemeColor = 0
                    o.Line.Weight = 0.75
                End If
                If dt.AsEnumerable(0).Item("要介護状態区分").ToString = "要支援2" Then
                    .Cells(14 + (ii - 1) * 61, 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    .Cells(14 + (ii - 1) * 61, 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    o = m.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156, 169.5 + (821.25 * (ii - 1)), 12, 12)
                    o.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    o.Line.ForeColor.SchemeColor = 0
                    o.Line.Weight = 0.75
                End If
                ' From 要介護3 on, each level moves the oval about 21 points right: 177.75, 198.75,
                ' 219.75.
                If dt.AsEnumerable(0).Item("要介護状態区分").ToString = "要介護1" Then
                    .Cells(14 + (ii - 1) * 61, 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    o = m.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, 169.5 + (821.25 * (ii - 1)), 12, 12)
                    o.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    o.Line.ForeColor.SchemeColor = 0
                    o.Line.Weight = 0.75
                End If
                If dt.AsEnumerable(0).Item("要介護状態区分").ToString = "要介護2" Then
                    .Cells(14 + (ii - 1) * 61, 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    o = m.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156, 169.5 + (821.25 * (ii - 1)), 12, 12)
                    o.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    o.Line.ForeColor.SchemeColor = 0
                    o.Line.Weight = 0.75
                End If
                If dt.AsEnumerable(0).Item("要介護状態区分").ToString = "要介護3" Then
                    .Cells(14 + (ii - 1) * 61, 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    o = m.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 177.75, 169.5 + (821.25 * (ii - 1)), 12, 12)
                    o.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    o.Line.ForeColor.SchemeColor = 0
                    o.Line.Weight = 0.75
                End If
                If dt.AsEnumerable(0).Item("要介護状態区分").ToString = "要介護4" Then
                    .Cells(14 + (ii - 1) * 61, 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    o = m.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 198.75, 169.5 + (821.25 * (ii - 1)), 12, 12)
                    o.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    o.Line.ForeColor.SchemeColor = 0
                    o.Line.Weight = 0.75
                End If
                If dt.AsEnumerable(0).Item("要介護状態区分").ToString = "要介護5" Then
                    .Cells(14 + (ii - 1) * 61, 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    o = m.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 219.75, 169.5 + (821.25 * (ii - 1)), 12, 12)
                    o.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    o.Line.ForeColor.SchemeColor = 0
                    o.Line.Weight = 0.75
                End If
            Next
            ' Uses the same character positions as the birth date (2, 3, 5, 6, 8 and the last
            ' character), split over columns 28, 32, 40, 44, 52 and 56.
            For ii = 1 To 2
                .Cells(15 + (ii - 1) * 61, 28) = IIf(IsDBNull(dt.AsEnumerable(0).Item("認定有効期間開始").ToString), "", Mid(dt.AsEnumerable(0).Item("認定有効期間開始").ToString, 2, 1))
                .Cells(15 + (ii - 1) * 61, 32) = IIf(IsDBNull(dt.AsEnumerable(0).Item("認定有効期間開始").ToString), "", Mid(dt.AsEnumerable(0).Item("認定有効期間開始").ToString, 3, 1))
                .Cells(15 + (ii - 1) * 61, 40) = IIf(IsDBNull(dt.AsEnumerable(0).Item("認定有効期間開始").ToString), "", Mid(dt.AsEnumerable(0).Item("認定有効期間開始").ToString, 5, 1))
                .Cells(15 + (ii - 1) * 61, 44) = IIf(IsDBNull(dt.AsEnumerable(0).Item("認定有効期間開始").ToString), "", Mid(dt.AsEnumerable(0).Item("認定有効期間開始").ToString, 6, 1))
                .Cells(15 + (ii - 1) * 61, 52) = IIf(IsDBNull(dt.AsEnumerable(0).Item("認定有効期間開始").ToString), "", Mid(dt.AsEnumerable(0).Item("認定有効期間開始").ToString, 8, 1))
                .Cells(15 + (ii - 1) * 61, 56) = IIf(IsDBNull(dt.AsEnumerable(0).Item("認定有効期間開始").ToString), "", Right(dt.AsEnumerable(0).Item("認定有効期間開始").ToString, 1))
            Next
            ' Same layout one row lower, for the end of the validity period.
            For ii = 1 To 2
                .Cells(16 + (ii - 1) * 61, 28) = IIf(IsDBNull(dt.AsEnumerable(0).Item("認定有効期間終了").ToString), "", Mid(dt.AsEnumerable(0).Item("認定有効期間終了").ToString, 2, 1))
                .Cells(16 + (ii - 1) * 61, 32) = IIf(IsDBNull(dt.AsEnumerable(0).Item("認定有効期間終了").ToString), "", Mid(dt.AsEnumerable(0).Item("認定有効期間終了").ToString, 3, 1))
                .Cells(16 + (ii - 1) * 61, 40) = IIf(IsDBNull(dt.AsEnumerable(0).Item("認定有効期間終了").ToString), "", Mid(dt.AsEnumerable(0).Item("認定有効期間終了").ToString, 5, 1))
                .Cells(16 + (ii - 1) * 61, 44) = IIf(IsDBNull(dt.AsEnumerable(0).Item("認定有効期間終了").ToString), "", Mid(dt.AsEnumerable(0).Item("認定有効期間終了").ToString, 6, 1))
                .Cells(16 + (ii - 1) * 61, 52) = IIf(IsDBNull(dt.AsEnumerable(0).Item("認定有効期間終了").ToString), "", Mid(dt.AsEnumerable(0).Item("認定有効期間終了").ToString, 8, 1))
                .Cells(16 + (ii - 1) * 61, 56) = IIf(IsDBNull(dt.AsEnumerable(0).Item("認定有効期間終了").ToString), "", Right(dt.AsEnumerable(0).Item("認定有効期間終了").ToString, 1))
            Next
            ' 請求事業者事業所番号 fills ten boxes five columns apart at columns 95–140. The same number is
            ' written again at row 19 further down.
            For ii = 1 To 2
                .Cells(7 + (ii - 1) * 61, 95) = IIf(IsDBNull(dt.AsEnumerable(0).Item("請求事業者事業所番号").ToString), "", Left(dt.AsEnumerable(0).Item("請求事業者事業所番号").ToString, 1))
                .Cells(7 + (ii - 1) * 61, 100) = IIf(IsDBNull(dt.AsEnumerable(0).Item("請求事業者事業所番号").ToString), "", Mid(dt.AsEnumerable(0).Item("請求事業者事業所番号").ToString, 2, 1))
                .Cells(7 + (ii - 1) * 61, 105) = IIf(IsDBNull(dt.AsEnumerable(0).Item("請求事業者事業所番号").ToString), "", Mid(dt.AsEnumerable(0).Item("請求事業者事業所番号").ToString, 3, 1))
                .Cells(7 + (ii - 1) * 61, 110) = IIf(IsDBNull(dt.AsEnumerable(0).Item("請求事業者事業所番号").ToString), "", Mid(dt.AsEnumerable(0).Item("請求事業者事業所番号").ToString, 4, 1))
                .Cells(7 + (ii - 1) * 61, 115) = IIf(IsDBNull(dt.AsEnumerable(0).Item("請求事業者事業所番号").ToString), "", Mid(dt.AsEnumerable(0).Item("請求事業者事業所番号").ToString, 5, 1))
                .Cells(7 + (ii - 1) * 61, 120) = IIf(IsDBNull(dt.AsEnumerable(0).Item("請求事業者事業所番号").ToString), "", Mid(dt.AsEnumerable(0).Item("請求事業者事業所番号").ToString, 6, 1))
                .Cells(7 + (ii - 1) * 61, 125) = IIf(IsDBNull(dt.AsEnumerable(0).Item("請求事業者事業所番号").ToString), "", Mid(dt.AsEnumerable(0).Item("請求事業者事業所番号").ToString, 7, 1))
                .Cells(7 + (ii - 1) * 61, 130) = IIf(IsDBNull(dt.AsEnumerable(0).Item("請求事業者事業所番号").ToString), "", Mid(dt.AsEnumerable(0).Item("請求事業者事業所番号").ToString, 8, 1))
                .Cells(7 + (ii - 1) * 61, 135) = IIf(IsDBNull(dt.AsEnumerable(0).Item("請求事業者事業所番号").ToString), "", Mid(dt.AsEnumerable(0).Item("請求事業者事業所番号").ToString, 9, 1))
                .Cells(7 + (ii - 1) * 61, 140) = IIf(IsDBNull(dt.AsEnumerable(0).Item("請求事業者事業所番号").ToString), "", Right(dt.AsEnumerable(0).Item("請求事業者事業所番号").ToString, 1))
            Next
            ' The name, address and contact fields below each go whole into a single cell.
            For ii = 1 To 2
                .Cells(9 + (ii - 1) * 61, 95) = IIf(IsDBNull(dt.AsEnumerable(0).Item("請求事業者事業所名称").ToString), "", dt.AsEnumerable(0).Item("請求事業者事業所名称").ToString)
            Next
            ' The wider gap after the third box follows the form's 3 + 4 split. Of the stored
            ' "123-4567", characters 1–3 and 5–8 are read; the hyphen takes no box.
            For ii = 1 To 2
                .Cells(11 + (ii - 1) * 61, 99) = IIf(IsDBNull(dt.AsEnumerable(0).Item("請求事業者郵便番号").ToString), "", Left(dt.AsEnumerable(0).Item("請求事業者郵便番号").ToString, 1))
                .Cells(11 + (ii - 1) * 61, 103) = IIf(IsDBNull(dt.AsEnumerable(0).Item("請求事業者郵便番号").ToString), "", Mid(dt.AsEnumerable(0).Item("請求事業者郵便番号").ToString, 2, 1))
                .Cells(11 + (ii - 1) * 61, 107) = IIf(IsDBNull(dt.AsEnumerable(0).Item("請求事業者郵便番号").ToString), "", Mid(dt.AsEnumerable(0).Item("請求事業者郵便番号").ToString, 3, 1))
                .Cells(11 + (ii - 1) * 61, 115) = IIf(IsDBNull(dt.AsEnumerable(0).Item("請求事業者郵便番号").ToString), "", Mid(dt.AsEnumerable(0).Item("請求事業者郵便番号").ToString, 5, 1))
                .Cells(11 + (ii - 1) * 61, 119) = IIf(IsDBNull(dt.AsEnumerable(0).Item("請求事業者郵便番号").ToString), "", Mid(dt.AsEnumerable(0).Item("請求事業者郵便番号").ToString, 6, 1))
                .Cells(11 + (ii - 1) * 61, 123) = IIf(IsDBNull(dt.AsEnumerable(0).Item("請求事業者郵便番号").ToString), "", Mid(dt.AsEnumerable(0).Item("請求事業者郵便番号").ToString, 7, 1))
                .Cells(11 + (ii - 1) * 61, 127) = IIf(IsDBNull(dt.AsEnumerable(0).Item("請求事業者郵便番号").ToString), "", Right(dt.AsEnumerable(0).Item("請求事業者郵便番号").ToString, 1))
            Next
            ' Address on row 12, right after the postal code boxes on row 11.
            For ii = 1 To 2
                .Cells(12 + (ii - 1) * 61, 95) = IIf(IsDBNull(dt.AsEnumerable(0).Item("請求事業者所在地").ToString), "", dt.AsEnumerable(0).Item("請求事業者所在地").ToString)
            Next
            ' 請求事業者連絡先 starts at column 108, to the right of the other 請求事業者 fields at column 95.
            For ii = 1 To 2
                .Cells(15 + (ii - 1) * 61, 108) = IIf(IsDBNull(dt.AsEnumerable(0).Item("請求事業者連絡先").ToString), "", dt.AsEnumerable(0).Item("請求事業者連絡先").ToString)
            Next
            ' The second copy's ovals in this section sit 801.75 points lower, unlike the 821.25
            ' used above; for ii = 2, the top is 1026.25.
            m = ExcelSheet.Shapes
            For ii = 1 To 2
                ' Only the exact text "1" picks the left oval at x = 58.5. Any other value,
                ' including empty, circles the option at x = 151.5, so one of the two ovals is
                ' drawn every time.
                If dt.AsEnumerable(0).Item("居宅サービス計画").ToString = "1" Then
                    o = m.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 58.5, 224.5 + (801.75 * (ii - 1)), 12, 12)
                    o.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    o.Line.ForeColor.SchemeColor = 0
                    o.Line.Weight = 0.75
                Else
                    o = m.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 151.5, 224.5 + (801.75 * (ii - 1)), 12, 12)
                    o.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    o.Line.ForeColor.SchemeColor = 0
                    o.Line.Weight = 0.75
                End If
            Next
            ' Repeats 請求事業者事業所番号 in ten boxes four columns apart at columns 21–57.
            For ii = 1 To 2
                .Cells(19 + (ii - 1) * 61, 21) = IIf(IsDBNull(dt.AsEnumerable(0).Item("請求事業者事業所番号").ToString), "", Left(dt.AsEnumerable(0).Item("請求事業者事業所番号").ToString, 1))
                .Cells(19 + (ii - 1) * 61, 25) = IIf(IsDBNull(dt.AsEnumerable(0).Item("請求事業者事業所番号").ToString), "", Mid(dt.AsEnumerable(0).Item("請求事業者事業所番号").ToString, 2, 1))
                .Cells(19 + (ii - 1) * 61, 29) = IIf(IsDBNull(dt.AsEnumerable(0).Item("請求事業者事業所番号").ToString), "", Mid(dt.AsEnumerable(0).Item("請求事業者事業所番号").ToString, 3, 1))
                .Cells(19 + (ii - 1) * 61, 33) = IIf(IsDBNull(dt.AsEnumerable(0).Item("請求事業者事業所番号").ToString), "", Mid(dt.AsEnumerable(0).Item("請求事業者事業所番号").ToString, 4, 1))
                .Cells(19 + (ii - 1) * 61, 37) = IIf(IsDBNull(dt.AsEnumerable(0).Item("請求事業者事業所番号").ToString), "", Mid(dt.AsEnumerable(0).Item("請求事業者事業所番号").ToString, 5, 1))
                .Cells(19 + (ii - 1) * 61, 41) = IIf(IsDBNull(dt.AsEnumerable(0).Item("請求事業者事業所番号").ToString), "", Mid(dt.AsEnumerable(0).Item("請求事業者事業所番号").ToString, 6, 1))
                .Cells(19 + (ii - 1) * 61, 45) = IIf(IsDBNull(dt.AsEnumerable(0).Item("請求事業者事業所番号").ToString), "", Mid(dt.AsEnumerable(0).Item("請求事業者事業所番号").ToString, 7, 1))
                .Cells(19 + (ii - 1) * 61, 49) = IIf(IsDBNull(dt.AsEnumerable(0).Item("請求事業者事業所番号").ToString), "", Mid(dt.AsEnumerable(0).Item("請求事業者事業所番号").ToString, 8, 1))
                .Cells(19 + (ii - 1) * 61, 53) = IIf(IsDBNull(dt.AsEnumerable(0).Item("請求事業者事業所番号").ToString), "", Mid(dt.AsEnumerable(0).Item("請求事業者事業所番号").ToString, 9, 1))
                .Cells(19 + (ii - 1) * 61, 57) = IIf(IsDBNull(dt.AsEnumerable(0).Item("請求事業者事業所番号").ToString), "", Right(dt.AsEnumerable(0).Item("請求事業者事業所番号").ToString, 1))
            Next
        End With

        ' Suppresses Excel's prompts so SaveAs can write without waiting on a dialog that nobody
        ' sees while Excel is hidden.
        ExcelApp.DisplayAlerts = False

        ' Version is compared numerically with 12; below that, nothing is saved and the unsaved
        ' book is dropped when the Finally block quits Excel.
        If ExcelApp.Version >= 12 Then
            新ファイル名 = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" & "サービス提供証明書7複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' The target name is rebuilt the same way as the deleted one, so each person and month
            ' maps to one file in Documents.
            ExcelApp.ActiveWorkbook.SaveAs(新ファイル名)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            'ファイルを閉じる
            ExcelApp.ActiveWorkbook.Close(True)
        End If
        ' Restored only when no error occurred; the Finally block then turns prompts off again
        ' before quitting.
        ExcelApp.DisplayAlerts = True
        Finally
            ' Turning prompts off before Quit stops Excel from waiting on a save prompt for a book
            ' that is still open after an error.
            ExcelApp.DisplayAlerts = False
            ' Quit runs on both the success path and the error path, so no hidden Excel process is
            ' left behind by this method.
            ExcelApp.Quit()
            ' ExcelApp is handed to MRComObject after Quit, as the last step in this method.
            MRComObject(ExcelApp)
        End Try
    End Sub
End Module
