' Fills an Excel form for one record of the 様式第三 table, selected by the 実施年月 and 整理番号 shown on the
' 提供サービス_実績フォロー form, and saves the result as an .xlsx file in My Documents. The template's first
' sheet holds two copies of the same form, 56 rows and 821.25 points apart. Every loop over H or i
' writes one value into both copies. Single characters of each code go into separate cells, and
' ovals are drawn over printed choices to mark them. The data is read once into a DataTable before
' any cell is written, and Excel is always shut down in the Finally block.
Imports Microsoft.Office.Interop

Imports System.Data.OleDb
Partial Module 帳票サービス提供証明書3複数公費2作成

    ''' <summary>
    ''' Takes no arguments; everything it needs is read from the 提供サービス_実績フォロー and 利用者登録 forms.
    ''' </summary>
    Public Sub 様式第三1()

        Dim cnt As OleDbConnection
        Dim da As OleDbDataAdapter
        Dim dt As DataTable

        Dim appXls As Excel.Application
        Dim wb As Excel.Workbook
        Dim Wbs As Excel.Workbooks
        Dim modelBook As String

        ' Only index 1 of this two-element array is used, to hold the first worksheet.
        Dim xlSheet(1) As Excel.Worksheet
        Dim xlShts As Excel.Sheets
        Dim AutoShape As Excel.Shape
        Dim AutoShapes As Excel.Shapes

        Dim i As Integer
        Dim H As Integer

        Dim SaveFilePath As String
        ' Any earlier output with the same name and month is deleted first, so the SaveAs below
        ' writes a new file instead of meeting an existing one.
        If (System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\サービス提供証明書3複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")) = True Then
            Kill(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\サービス提供証明書3複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")
        End If
        ' The Excel instance is created before the Try, so the Finally block can always call Quit
        ' on it, even when opening the template or reading the database fails.
        appXls = New Excel.Application
        Try
        Wbs = appXls.Workbooks
        modelBook = "C:\介護給付費請求業務体験版\サービス提供証明書3複数公費.xltx"
        ' Opens the .xltx template by path, so the cells below are filled in a workbook built from
        ' the template rather than in a blank book.
        wb = Wbs.Open(modelBook, , False)
        xlShts = wb.Worksheets
        xlSheet(1) = xlShts(1)

        appXls.Visible = False 'Excelの表示

        cnt = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        cnt.Open()
        提供サービス_実績フォロー.ToolStripProgressBar1.Visible = True
        ' OleDb matches the ? placeholders by position, not by name, so the two AddWithValue calls
        ' must stay in this order: 実施年月 first, then 整理番号.
        da = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第三 WHERE 実施年月=? AND 整理番号 =?", cnt)
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val turns the text box into a number and stops at the first character that is not
        ' numeric, so text such as "12a" is sent as 12.
        da.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
        dt = New DataTable
        ' Every write below reads row dt(0) only. If no row matches, that first access throws, and
        ' the Finally block still closes Excel.
        da.Fill(dt)
        cnt.Close()

        ' Row 3 + 56*(H-1) gives row 3 for the first copy and row 59 for the second. For a
        ' 6-character value abcdef, columns 113, 117, 129 and 133 get b, c, e and f, and the first
        ' and fourth characters are not written.
        For H = 1 To 2
            xlSheet(1).Cells(3 + 56 * (H - 1), 113).Value = IIf(IsDBNull(dt(0)("実施年月").ToString), "", Mid(dt(0)("実施年月").ToString, 2, 1))
            xlSheet(1).Cells(3 + 56 * (H - 1), 117).Value = IIf(IsDBNull(dt(0)("実施年月").ToString), "", Mid(dt(0)("実施年月").ToString, 3, 1))
            xlSheet(1).Cells(3 + 56 * (H - 1), 129).Value = IIf(IsDBNull(dt(0)("実施年月").ToString), "", Mid(dt(0)("実施年月").ToString, 5, 1))
            xlSheet(1).Cells(3 + 56 * (H - 1), 133).Value = IIf(IsDBNull(dt(0)("実施年月").ToString), "", Right(dt(0)("実施年月").ToString, 1))
        Next

        ' Whether the first 公費 block is printed depends on the 利用者登録 form's text box, while the
        ' digits come from the database row. Its 8 characters go one per cell in columns 24 to 59,
        ' stepping by 5.
        If 利用者登録.txt公費1負担者番号.Text <> "" Then

            xlSheet(1).Cells(3, 24).Value = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString) = True, "", Left(dt(0)("公費1負担者番号").ToString, 1)) '公費--------------
            xlSheet(1).Cells(3, 29).Value = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString) = True, "", Mid(dt(0)("公費1負担者番号").ToString, 2, 1)) '公費--------------
            xlSheet(1).Cells(3, 34).Value = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString) = True, "", Mid(dt(0)("公費1負担者番号").ToString, 3, 1)) '公費--------------
            xlSheet(1).Cells(3, 39).Value = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString) = True, "", Mid(dt(0)("公費1負担者番号").ToString, 4, 1)) '公費--------------
            xlSheet(1).Cells(3, 44).Value = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString) = True, "", Mid(dt(0)("公費1負担者番号").ToString, 5, 1)) '公費--------------
            xlSheet(1).Cells(3, 49).Value = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString) = True, "", Mid(dt(0)("公費1負担者番号").ToString, 6, 1)) '公費--------------
            xlSheet(1).Cells(3, 54).Value = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString) = True, "", Mid(dt(0)("公費1負担者番号").ToString, 7, 1)) '公費--------------
            xlSheet(1).Cells(3, 59).Value = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString) = True, "", Right(dt(0)("公費1負担者番号").ToString, 1)) '公費--------------
        End If

        ' Same layout as the first 公費 block, on row 59, which is row 3 of the second copy. So 公費1
        ' appears only on the first copy and 公費2 only on the second.
        If 利用者登録.txt公費2負担者番号.Text <> "" Then
            xlSheet(1).Cells(59, 24).Value = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString) = True, "", Left(dt(0)("公費2負担者番号").ToString, 1)) '公費--------------
            xlSheet(1).Cells(59, 29).Value = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString) = True, "", Mid(dt(0)("公費2負担者番号").ToString, 2, 1)) '公費--------------
            xlSheet(1).Cells(59, 34).Value = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString) = True, "", Mid(dt(0)("公費2負担者番号").ToString, 3, 1)) '公費--------------
            xlSheet(1).Cells(59, 39).Value = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString) = True, "", Mid(dt(0)("公費2負担者番号").ToString, 4, 1)) '公費--------------
            xlSheet(1).Cells(59, 44).Value = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString) = True, "", Mid(dt(0)("公費2負担者番号").ToString, 5, 1)) '公費--------------
            xlSheet(1).Cells(59, 49).Value = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString) = True, "", Mid(dt(0)("公費2負担者番号").ToString, 6, 1)) '公費--------------
            xlSheet(1).Cells(59, 54).Value = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString) = True, "", Mid(dt(0)("公費2負担者番号").ToString, 7, 1)) '公費--------------
            xlSheet(1).Cells(59, 59).Value = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString) = True, "", Right(dt(0)("公費2負担者番号").ToString, 1)) '公費--------------
        End If

        ' The loop index chooses both the row and the source column. When i = 1, 公費1受給者番号 goes on
        ' row 4. When i = 2, 公費2受給者番号 goes on row 60. Each number fills 7 cells, columns 24 to 54.
        For i = 1 To 2
            If i = 1 Then
                If 利用者登録.txt公費1受給者番号.Text <> "" Then
                    xlSheet(1).Cells(4 + (i - 1) * 56, 24).Value = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString) = True, "", Left(dt(0)("公費1受給者番号").ToString, 1)) '公費--------------
                    xlSheet(1).Cells(4 + (i - 1) * 56, 29).Value = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString) = True, "", Mid(dt(0)("公費1受給者番号").ToString, 2, 1)) '公費--------------
                    xlSheet(1).Cells(4 + (i - 1) * 56, 34).Value = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString) = True, "", Mid(dt(0)("公費1受給者番号").ToString, 3, 1)) '公費--------------
                    xlSheet(1).Cells(4 + (i - 1) * 56, 39).Value = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString) = True, "", Mid(dt(0)("公費1受給者番号").ToString, 4, 1)) '公費--------------
                    xlSheet(1).Cells(4 + (i - 1) * 56, 44).Value = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString) = True, "", Mid(dt(0)("公費1受給者番号").ToString, 5, 1)) '公費--------------
                    xlSheet(1).Cells(4 + (i - 1) * 56, 49).Value = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString) = True, "", Mid(dt(0)("公費1受給者番号").ToString, 6, 1)) '公費--------------
                    xlSheet(1).Cells(4 + (i - 1) * 56, 54).Value = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString) = True, "", Right(dt(0)("公費1受給者番号").ToString, 1)) '公費--------------
                End If
            End If

            If i = 2 Then
                If 利用者登録.txt公費2受給者番号.Text <> "" Then
                    xlSheet(1).Cells(4 + (i - 1) * 56, 24).Value = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString) = True, "", Left(dt(0)("公費2受給者番号").ToString, 1)) '公費--------------
                    xlSheet(1).Cells(4 + (i - 1) * 56, 29).Value = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString) = True, "", Mid(dt(0)("公費2受給者番号").ToString, 2, 1)) '公費--------------
                    xlSheet(1).Cells(4 + (i - 1) * 56, 34).Value = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString) = True, "", Mid(dt(0)("公費2受給者番号").ToString, 3, 1)) '公費--------------
                    xlSheet(1).Cells(4 + (i - 1) * 56, 39).Value = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString) = True, "", Mid(dt(0)("公費2受給者番号").ToString, 4, 1)) '公費--------------
                    xlSheet(1).Cells(4 + (i - 1) * 56, 44).Value = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString) = True, "", Mid(dt(0)("公費2受給者番号").ToString, 5, 1)) '公費--------------
                    xlSheet(1).Cells(4 + (i - 1) * 56, 49).Value = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString) = True, "", Mid(dt(0)("公費2受給者番号").ToString, 6, 1)) '公費--------------
                    xlSheet(1).Cells(4 + (i - 1) * 56, 54).Value = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString) = True, "", Right(dt(0)("公費2受給者番号").ToString, 1)) '公費--------------
                End If
            End If
        Next

        ' 保険者番号 is split into 6 cells, columns 121 to 141 stepping by 4, on row 5 of the first
        ' copy and row 61 of the second.
        For H = 1 To 2
            xlSheet(1).Cells(5 + 56 * (H - 1), 121).Value = IIf(IsDBNull(dt(0)("保険者番号").ToString), "", Left(dt(0)("保険者番号").ToString, 1))
            xlSheet(1).Cells(5 + 56 * (H - 1), 125).Value = IIf(IsDBNull(dt(0)("保険者番号").ToString), "", Mid(dt(0)("保険者番号").ToString, 2, 1))
            xlSheet(1).Cells(5 + 56 * (H - 1), 129).Value = IIf(IsDBNull(dt(0)("保険者番号").ToString), "", Mid(dt(0)("保険者番号").ToString, 3, 1))
            xlSheet(1).Cells(5 + 56 * (H - 1), 133).Value = IIf(IsDBNull(dt(0)("保険者番号").ToString), "", Mid(dt(0)("保険者番号").ToString, 4, 1))
            xlSheet(1).Cells(5 + 56 * (H - 1), 137).Value = IIf(IsDBNull(dt(0)("保険者番号").ToString), "", Mid(dt(0)("保険者番号").ToString, 5, 1))
            xlSheet(1).Cells(5 + 56 * (H - 1), 141).Value = IIf(IsDBNull(dt(0)("保険者番号").ToString), "", Right(dt(0)("保険者番号").ToString, 1))
        Next

        ' 被保険者番号 is split into 10 cells, columns 21 to 66 stepping by 5. Positions 1 to 9 come
        ' from Left and Mid, and the last cell takes Right(…,1), so a value longer than 10
        ' characters loses its middle characters.
        For i = 1 To 2
            xlSheet(1).Cells(7 + 56 * (i - 1), 21).Value = IIf(IsDBNull(dt(0)("被保険者番号").ToString) = True, "", Left(dt(0)("被保険者番号").ToString, 1))

            xlSheet(1).Cells(7 + 56 * (i - 1), 26).Value = IIf(IsDBNull(dt(0)("被保険者番号").ToString) = True, "", Mid(dt(0)("被保険者番号").ToString, 2, 1))
            xlSheet(1).Cells(7 + 56 * (i - 1), 31).Value = IIf(IsDBNull(dt(0)("被保険者番号").ToString) = True, "", Mid(dt(0)("被保険者番号").ToString, 3, 1))
            xlSheet(1).Cells(7 + 56 * (i - 1), 36).Value = IIf(IsDBNull(dt(0)("被保険者番号").ToString) = True, "", Mid(dt(0)("被保険者番号").ToString, 4, 1))
            xlSheet(1).Cells(7 + 56 * (i - 1), 41).Value = IIf(IsDBNull(dt(0)("被保険者番号").ToString) = True, "", Mid(dt(0)("被保険者番号").ToString, 5, 1))
            xlSheet(1).Cells(7 + 56 * (i - 1), 46).Value = IIf(IsDBNull(dt(0)("被保険者番号").ToString) = True, "", Mid(dt(0)("被保険者番号").ToString, 6, 1))
            xlSheet(1).Cells(7 + 56 * (i - 1), 51).Value = IIf(IsDBNull(dt(0)("被保険者番号").ToString) = True, "", Mid(dt(0)("被保険者番号").ToString, 7, 1))
            xlSheet(1).Cells(7 + 56 * (i - 1), 56).Value = IIf(IsDBNull(dt(0)("被保険者番号").ToString) = True, "", Mid(dt(0)("被保険者番号").ToString, 8, 1))
            xlSheet(1).Cells(7 + 56 * (i - 1), 61).Value = IIf(IsDBNull(dt(0)("被保険者番号").ToString) = True, "", Mid(dt(0)("被保険者番号").ToString, 9, 1))
            xlSheet(1).Cells(7 + 56 * (i - 1), 66).Value = IIf(IsDBNull(dt(0)("被保険者番号").ToString) = True, "", Right(dt(0)("被保険者番号").ToString, 1))
        Next

        For i = 1 To 2
            ' フリガナ and 氏名 are written whole, not split, to column 21 of rows 9 and 10 in each
            ' copy.
            xlSheet(1).Cells(9 + 56 * (i - 1), 21).Value = IIf(IsDBNull(dt(0)("フリガナ").ToString) = True, "", dt(0)("フリガナ").ToString)
        Next

        For i = 1 To 2
            xlSheet(1).Cells(10 + 56 * (i - 1), 21).Value = IIf(IsDBNull(dt(0)("氏名").ToString) = True, "", dt(0)("氏名").ToString)
        Next

        ' The same Shapes collection is used by the three loops that follow; each AddShape call
        ' adds one oval to the sheet.
        AutoShapes = xlSheet(1).Shapes

        ' The first letter of 生年月日 picks the oval's left edge: M at 74.75, T at 108.75, S at 141.
        ' Any other letter draws nothing. The top is 150.75 for the first copy and 150.75 + 821.25
        ' = 972 for the second.
        For i = 1 To 2
            If Left(dt(0)("生年月日").ToString, 1) = "M" Then
                AutoShape = AutoShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 74.75, 150.75 + 821.25 * (i - 1), 12, 12)
                AutoShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                ' Each oval is 12 by 12 points with no fill, so the printed text under it stays
                ' visible; only the 0.75-point outline shows.
                AutoShape.Line.ForeColor.SchemeColor = 0
                AutoShape.Line.Weight = 0.75
            End If

            If Left(dt(0)("生年月日").ToString, 1) = "T" Then
                AutoShape = AutoShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 108.75, 150.75 + 821.25 * (i - 1), 12, 12)
                AutoShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                AutoShape.Line.ForeColor.SchemeColor = 0
                AutoShape.Line.Weight = 0.75
            End If

            If Left(dt(0)("生年月日").ToString, 1) = "S" Then
                AutoShape = AutoShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 141, 150.75 + 821.25 * (i - 1), 12, 12)
                AutoShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                AutoShape.Line.ForeColor.SchemeColor = 0
                AutoShape.Line.Weight = 0.75
            End If
        Next

        For i = 1 To 2
            ' Characters 2, 3, 5, 6, 8 and the last character of 生年月日 go to columns 21, 24, 30,
            ' 33, 39 and 42 of row 13 (or row 69). Positions 1, 4 and 7 are not written; position
            ' 1 was already used to place the oval above.
            xlSheet(1).Cells(13 + 56 * (i - 1), 21).Value = IIf(IsDBNull(dt(0)("生年月日").ToString) = True, "", Mid(dt(0)("生年月日").ToString, 2, 1)) '生年月日

            xlSheet(1).Cells(13 + 56 * (i - 1), 24).Value = IIf(IsDBNull(dt(0)("生年月日").ToString) = True, "", Mid(dt(0)("生年月日").ToString, 3, 1)) '生年月日
            xlSheet(1).Cells(13 + 56 * (i - 1), 30).Value = IIf(IsDBNull(dt(0)("生年月日").ToString) = True, "", Mid(dt(0)("生年月日").ToString, 5, 1)) '生年月日
            xlSheet(1).Cells(13 + 56 * (i - 1), 33).Value = IIf(IsDBNull(dt(0)("生年月日").ToString) = True, "", Mid(dt(0)("生年月日").ToString, 6, 1)) '生年月日
            xlSheet(1).Cells(13 + 56 * (i - 1), 39).Value = IIf(IsDBNull(dt(0)("生年月日").ToString) = True, "", Mid(dt(0)("生年月日").ToString, 8, 1)) '生年月日
            xlSheet(1).Cells(13 + 56 * (i - 1), 42).Value = IIf(IsDBNull(dt(0)("生年月日").ToString) = True, "", Right(dt(0)("生年月日").ToString, 1)) '生年月日
        Next

        For i = 1 To 2
            AutoShapes = xlSheet(1).Shapes

            ' A value of 男 puts the oval at x 198 and 女 at x 228.75, both 7.5 points lower than
            ' the 生年月日 ovals. Any other value draws no oval.
            If dt(0)("性別").ToString = "男" Then
                AutoShape = AutoShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 198, 158.25 + 821.25 * (i - 1), 12, 12)
                AutoShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                AutoShape.Line.ForeColor.SchemeColor = 0
                AutoShape.Line.Weight = 0.75
            End If

            If dt(0)("性別").ToString = "女" Then
                AutoShape = AutoShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 228.75, 158.25 + 821.25 * (i - 1), 12, 12)
                AutoShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                AutoShape.Line.ForeColor.SchemeColor = 0
                AutoShape.Line.Weight = 0.75
            End If
        Next

        AutoShapes = xlSheet(1).Shapes

        ' Seven values are matched. Each writes one of two label strings into row 14 column 21 and
        ' circles one number on it. The x positions 135.75, 156, 177.75, 198.75 and 219.75 line up
        ' with numbers 1 to 5, so 要支援1 and 要介護1 share a position, as do 要支援2 and 要介護2. Any other
        ' value leaves the template cell as it is and draws nothing.
        For i = 1 To 2
            If dt(0)("要介護状態区分").ToString = "要支援1" Then
                ' Assigning to the Range itself, with no .Value, sets its default property, which
                ' replaces the whole cell text.
                xlSheet(1).Cells(14 + 56 * (i - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                AutoShape = AutoShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, 202.25 + 821.25 * (i - 1), 12, 12)
                AutoShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                AutoShape.Line.ForeColor.SchemeColor = 0
                AutoShape.Line.Weight = 0.75
            End If

            If dt(0)("要介護状態区分").ToString = "要支援2" Then
                xlSheet(1).Cells(14 + 56 * (i - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                xlSheet(1).Cells(14 + 56 * (i - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"

                AutoShape = AutoShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156, 202.25 + 821.25 * (i - 1), 12, 12)
                AutoShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                AutoShape.Line.ForeColor.SchemeColor = 0
                AutoShape.Line.Weight = 0.75
            End If

            If dt(0)("要介護状態区分").ToString = "要介護1" Then
                xlSheet(1).Cells(14 + 56 * (i - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                AutoShape = AutoShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, 202.25 + 821.25 * (i - 1), 12, 12)
                AutoShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                AutoShape.Line.ForeColor.SchemeColor = 0
                AutoShape.Line.Weight = 0.75
            End If

            If dt(0)("要介護状態区分").ToString = "要介護2" Then
                xlSheet(1).Cells(14 + 56 * (i - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                AutoShape = AutoShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156, 202.25 + 821.25 * (i - 1), 12, 12)
                AutoShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                AutoShape.Line.ForeColor.SchemeColor = 0
                AutoShape.Line.Weight = 0.75
            End If

            If dt(0)("要介護状態区分").ToString = "要介護3" Then
                xlSheet(1).Cells(14 + 56 * (i - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                AutoShape = AutoShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 177.75, 202.25 + 821.25 * (i - 1), 12, 12)
                AutoShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                AutoShape.Line.ForeColor.SchemeColor = 0
                AutoShape.Line.Weight = 0.75
            End If

            If dt(0)("要介護状態区分").ToString = "要介護4" Then
                xlSheet(1).Cells(14 + 56 * (i - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                AutoShape = AutoShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 198.75, 202.25 + 821.25 * (i - 1), 12, 12)
                AutoShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                AutoShape.Line.ForeColor.SchemeColor = 0
                AutoShape.Line.Weight = 0.75
            End If

            If dt(0)("要介護状態区分").ToString = "要介護5" Then
                xlSheet(1).Cells(14 + 56 * (i - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                AutoShape = AutoShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 219.75, 202.25 + 821.25 * (i - 1), 12, 12)
                AutoShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                AutoShape.Line.ForeColor.SchemeColor = 0
                AutoShape.Line.Weight = 0.75
            End If
        Next

        ' Clears the local reference before saving; the save below goes through ActiveWorkbook,
        ' not through the sheet variable.
        xlSheet(1) = Nothing

        ' With alerts off, SaveAs and Close run without any Excel prompt that would block the
        ' hidden instance.
        appXls.DisplayAlerts = False

        ' The file is saved only when Excel reports version 12 or higher. On an older Excel,
        ' nothing is written and the filled workbook is discarded when Quit runs.
        If appXls.Version >= 12 Then
            ' This is the same path that was checked and deleted at the start, so one file is kept
            ' per 氏名 and 実施年月, and a new run replaces the old one.
            SaveFilePath = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\サービス提供証明書3複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

            appXls.ActiveWorkbook.SaveAs(SaveFilePath)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' Close(True) asks to save changes; the workbook was just saved under SaveFilePath, so
            ' no further prompt or write is expected.
            appXls.ActiveWorkbook.Close(True)
        End If

        ' Alerts are turned back on only on the normal path. The Finally block turns them off
        ' again before quitting, whichever path got there.
        appXls.DisplayAlerts = True
        Finally
            ' Runs after success or after any exception in the Try. Quit ends the hidden Excel
            ' instance, then appXls is passed to MRComObject.
            appXls.DisplayAlerts = False
            appXls.Quit()
            MRComObject(appXls)
        End Try
    End Sub

End Module
