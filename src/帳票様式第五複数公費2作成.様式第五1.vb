' Fills one billing statement workbook for the person and month chosen on the 提供サービス_実績フォロー form.
' It first deletes any earlier output with the same name, then opens the Excel template through
' COM interop, reads the matching row of table 様式第五 from an Access database, and writes that row
' into the first worksheet. Every field is written twice: once into a block starting at row 3 and
' once into an identical block 61 rows lower, with ovals drawn over printed choices at fixed point
' positions. The workbook is then saved as .xlsx in the user's Documents folder, and once Excel
' has started, a Finally block quits it whether or not the steps succeeded.
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Data.OleDb
Partial Module 帳票様式第五複数公費2作成

    ''' <summary>
    ''' Reads its inputs from the 提供サービス_実績フォロー and 利用者登録 forms at call time, so both forms must
    ''' already hold the selected person's data. The queried row supplies the printed values, but
    ''' the public funding text boxes on 利用者登録 decide whether the 公費 numbers are written at all.
    ''' </summary>
    Public Sub 様式第五1()

        Dim cn As OleDbConnection
        Dim da As OleDbDataAdapter
        Dim dt As DataTable

        Dim xlApp As Excel.Application
        Dim xlBook As Excel.Workbook
        Dim xlBooks As Excel.Workbooks
        Dim xlSheet As Excel.Worksheet
        Dim xlSheets As Excel.Sheets
        Dim objShape As Microsoft.Office.Interop.Excel.Shape
        Dim objShapes As Microsoft.Office.Interop.Excel.Shapes
        ' Each counter from i to AB drives one loop that runs from 1 to 2; pass 1 writes the upper
        ' copy of the form and pass 2 the lower copy.
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim l As Integer
        Dim m As Integer
        Dim n As Integer
        Dim o As Integer
        Dim p As Integer
        Dim q As Integer
        Dim r As Integer
        Dim s As Integer
        Dim t As Integer
        Dim u As Integer
        Dim V As Integer
        Dim W As Integer
        Dim X As Integer
        Dim Y As Integer
        Dim Z As Integer
        Dim AA As Integer
        Dim AB As Integer

        Dim xlFileName As String


        ' The output path is built here from 氏名 and cbo実施年月 and built again before SaveAs. Both
        ' expressions must stay identical so that this check and delete target the same file the
        ' save later writes.
        If System.IO.File.Exists(System.Environment.GetFolderPath( _
          System.Environment.SpecialFolder.Personal) _
          & "\居宅サービス介護給付費明細書（様式第五複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx") = True Then
            ' Kill removes the previous output, so a rerun for the same name and month replaces
            ' the old file instead of leaving it beside the new one.
            Kill(System.Environment.GetFolderPath( _
          System.Environment.SpecialFolder.Personal) _
          & "\居宅サービス介護給付費明細書（様式第五複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")
        End If

        ' Excel is created before the outer Try, so a failure to start it has nothing to clean up.
        ' Any failure after this point still reaches the Finally that quits Excel, including a
        ' missing template, a database error or an empty query result.
        xlApp = New Excel.Application
        Try
        xlBooks = xlApp.Workbooks
        xlFileName = "C:\介護給付費請求業務体験版\居宅サービス介護給付費明細書（様式第五複数公費）.xltx"
        ' The .xltx template is opened for editing in memory, with the third argument False
        ' meaning not read-only. The later SaveAs writes to a new .xlsx path, so the template file
        ' on disk is not saved over.
        xlBook = xlBooks.Open(xlFileName, , False)
        xlSheets = xlBook.Worksheets
        ' Both copies of the statement live on this first worksheet, and every cell and shape
        ' below is placed on it.
        xlSheet = CType(xlSheets(1), Excel.Worksheet)

        ' Keeps the new Excel instance hidden while cells and shapes are written.
        xlApp.Visible = False
        ' The Jet 4.0 OLE DB provider is available only to 32-bit processes, so the program must
        ' run as 32-bit for this connection to open.
        cn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        cn.Open()
        Try
        提供サービス_実績フォロー.ToolStripProgressBar1.Visible = True
        ' OleDb binds each ? placeholder by position, not by name. The two AddWithValue calls
        ' below must therefore stay in the same order as 実施年月 and 整理番号 appear in the SQL.
        da = New OleDbDataAdapter("SELECT * FROM 様式第五 WHERE 実施年月=? AND 整理番号 =?", cn)
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val reads leading digits and returns 0 when there are none. For example, "12a" becomes
        ' 12 and "" becomes 0.
        da.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
        dt = New DataTable
        ' Fill copies all matching rows into the DataTable, but only the first row, dt(0), is used
        ' below. With no rows, the first dt(0) access throws, and control passes to the outer
        ' Finally.
        da.Fill(dt)
        Finally
            ' Closing the connection right after Fill is fine because the DataTable keeps its own
            ' copy of the rows.
            cn.Close()
        End Try

        ' Most values below are split into single characters, each placed in its own boxed cell. A
        ' null column becomes an empty string through ToString, so Left, Mid and Right return
        ' empty strings and the boxes stay blank.
        With (xlSheet)

            For i = 1 To 2
                ' Row 3 + 61*(i-1) gives row 3 for the upper copy and row 64 for the lower. The
                ' month value skips its first and fourth characters: for a six-character value
                ' such as "X12.34", positions 2 and 3 give "1" and "2", position 5 gives "3" and
                ' Right gives "4".
                .Cells(3 + 61 * (i - 1), 113) = IIf(IsDBNull(dt(0)("実施年月").ToString), "", Mid(dt(0)("実施年月").ToString, 2, 1))
                .Cells(3 + 61 * (i - 1), 117) = IIf(IsDBNull(dt(0)("実施年月").ToString), "", Mid(dt(0)("実施年月").ToString, 3, 1))
                .Cells(3 + 61 * (i - 1), 129) = IIf(IsDBNull(dt(0)("実施年月").ToString), "", Mid(dt(0)("実施年月").ToString, 5, 1))
                .Cells(3 + 61 * (i - 1), 133) = IIf(IsDBNull(dt(0)("実施年月").ToString), "", Right(dt(0)("実施年月").ToString, 1))
            Next

            ' The upper copy (j = 1) gets public funding 1's payer number and the lower copy (j =
            ' 2) gets public funding 2's, so each copy carries one of the two schemes. Each number
            ' is written only when the matching 利用者登録 text box is non-empty, regardless of what
            ' the queried row holds.
            For j = 1 To 2
                If j = 1 Then
                    If 利用者登録.txt公費1負担者番号.Text <> "" Then
                        ' Eight boxes sit 5 columns apart, from column 24 to 59, filled with
                        ' characters 1 to 7 and then the last character. An eight-character number
                        ' fills every box exactly; a longer one loses the characters between the
                        ' seventh and the last.
                        .Cells(3 + 61 * (j - 1), 24) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString), "", Left(dt(0)("公費1負担者番号").ToString, 1))
                        .Cells(3 + 61 * (j - 1), 29) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString), "", Mid(dt(0)("公費1負担者番号").ToString, 2, 1))
                        .Cells(3 + 61 * (j - 1), 34) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString), "", Mid(dt(0)("公費1負担者番号").ToString, 3, 1))
                        .Cells(3 + 61 * (j - 1), 39) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString), "", Mid(dt(0)("公費1負担者番号").ToString, 4, 1))
                        .Cells(3 + 61 * (j - 1), 44) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString), "", Mid(dt(0)("公費1負担者番号").ToString, 5, 1))
                        .Cells(3 + 61 * (j - 1), 49) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString), "", Mid(dt(0)("公費1負担者番号").ToString, 6, 1))
                        .Cells(3 + 61 * (j - 1), 54) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString), "", Mid(dt(0)("公費1負担者番号").ToString, 7, 1))
                        .Cells(3 + 61 * (j - 1), 59) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString), "", Right(dt(0)("公費1負担者番号").ToString, 1))
                    End If
                End If

                If j = 2 Then
                    If 利用者登録.txt公費2負担者番号.Text <> "" Then
                        .Cells(3 + 61 * (j - 1), 24) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString), "", Left(dt(0)("公費2負担者番号").ToString, 1))
                        .Cells(3 + 61 * (j - 1), 29) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString), "", Mid(dt(0)("公費2負担者番号").ToString, 2, 1))
                        .Cells(3 + 61 * (j - 1), 34) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString), "", Mid(dt(0)("公費2負担者番号").ToString, 3, 1))
                        .Cells(3 + 61 * (j - 1), 39) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString), "", Mid(dt(0)("公費2負担者番号").ToString, 4, 1))
                        .Cells(3 + 61 * (j - 1), 44) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString), "", Mid(dt(0)("公費2負担者番号").ToString, 5, 1))
                        .Cells(3 + 61 * (j - 1), 49) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString), "", Mid(dt(0)("公費2負担者番号").ToString, 6, 1))
                        .Cells(3 + 61 * (j - 1), 54) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString), "", Mid(dt(0)("公費2負担者番号").ToString, 7, 1))
                        .Cells(3 + 61 * (j - 1), 59) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString), "", Right(dt(0)("公費2負担者番号").ToString, 1))
                    End If
                End If
            Next

            ' Uses the same per-copy scheme split as the payer numbers, but on row 4 (row 65 in
            ' the lower copy) with seven boxes. Characters 1 to 6 plus the last character fill
            ' them, which fits a seven-character recipient number exactly.
            For k = 1 To 2
                If k = 1 Then
                    If 利用者登録.txt公費1受給者番号.Text <> "" Then
                        .Cells(4 + 61 * (k - 1), 24) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString), "", Left(dt(0)("公費1受給者番号").ToString, 1))
                        .Cells(4 + 61 * (k - 1), 29) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString), "", Mid(dt(0)("公費1受給者番号").ToString, 2, 1))
                        .Cells(4 + 61 * (k - 1), 34) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString), "", Mid(dt(0)("公費1受給者番号").ToString, 3, 1))
                        .Cells(4 + 61 * (k - 1), 39) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString), "", Mid(dt(0)("公費1受給者番号").ToString, 4, 1))
                        .Cells(4 + 61 * (k - 1), 44) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString), "", Mid(dt(0)("公費1受給者番号").ToString, 5, 1))
                        .Cells(4 + 61 * (k - 1), 49) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString), "", Mid(dt(0)("公費1受給者番号").ToString, 6, 1))
                        .Cells(4 + 61 * (k - 1), 54) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString), "", Right(dt(0)("公費1受給者番号").ToString, 1))
                    End If
                End If

                If k = 2 Then
                    If 利用者登録.txt公費2受給者番号.Text <> "" Then
                        .Cells(4 + 61 * (k - 1), 24) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString), "", Left(dt(0)("公費2受給者番号").ToString, 1))
                        .Cells(4 + 61 * (k - 1), 29) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString), "", Mid(dt(0)("公費2受給者番号").ToString, 2, 1))
                        .Cells(4 + 61 * (k - 1), 34) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString), "", Mid(dt(0)("公費2受給者番号").ToString, 3, 1))
                        .Cells(4 + 61 * (k - 1), 39) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString), "", Mid(dt(0)("公費2受給者番号").ToString, 4, 1))
                        .Cells(4 + 61 * (k - 1), 44) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString), "", Mid(dt(0)("公費2受給者番号").ToString, 5, 1))
                        .Cells(4 + 61 * (k - 1), 49) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString), "", Mid(dt(0)("公費2受給者番号").ToString, 6, 1))
                        .Cells(4 + 61 * (k - 1), 54) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString), "", Right(dt(0)("公費2受給者番号").ToString, 1))
                    End If
                End If
            Next

            ' Six boxes sit 4 columns apart starting at column 121, filled with characters 1 to 5
            ' plus the last character, which fits a six-character insurer number.
            For l = 1 To 2

                .Cells(5 + 61 * (l - 1), 121) = IIf(IsDBNull(dt(0)("保険者番号").ToString), "", Left(dt(0)("保険者番号").ToString, 1))
                .Cells(5 + 61 * (l - 1), 125) = IIf(IsDBNull(dt(0)("保険者番号").ToString), "", Mid(dt(0)("保険者番号").ToString, 2, 1))
                .Cells(5 + 61 * (l - 1), 129) = IIf(IsDBNull(dt(0)("保険者番号").ToString), "", Mid(dt(0)("保険者番号").ToString, 3, 1))
                .Cells(5 + 61 * (l - 1), 133) = IIf(IsDBNull(dt(0)("保険者番号").ToString), "", Mid(dt(0)("保険者番号").ToString, 4, 1))
                .Cells(5 + 61 * (l - 1), 137) = IIf(IsDBNull(dt(0)("保険者番号").ToString), "", Mid(dt(0)("保険者番号").ToString, 5, 1))
                .Cells(5 + 61 * (l - 1), 141) = IIf(IsDBNull(dt(0)("保険者番号").ToString), "", Right(dt(0)("保険者番号").ToString, 1))

            Next

            ' Ten boxes start at column 21 in steps of 5, filled with characters 1 to 9 and the
            ' last character of a ten-character insured number.
            For m = 1 To 2

                .Cells(7 + 61 * (m - 1), 21) = IIf(IsDBNull(dt(0)("被保険者番号").ToString), "", Left(dt(0)("被保険者番号").ToString, 1))
                .Cells(7 + 61 * (m - 1), 26) = IIf(IsDBNull(dt(0)("被保険者番号").ToString), "", Mid(dt(0)("被保険者番号").ToString, 2, 1))
                .Cells(7 + 61 * (m - 1), 31) = IIf(IsDBNull(dt(0)("被保険者番号").ToString), "", Mid(dt(0)("被保険者番号").ToString, 3, 1))
                .Cells(7 + 61 * (m - 1), 36) = IIf(IsDBNull(dt(0)("被保険者番号").ToString), "", Mid(dt(0)("被保険者番号").ToString, 4, 1))
                .Cells(7 + 61 * (m - 1), 41) = IIf(IsDBNull(dt(0)("被保険者番号").ToString), "", Mid(dt(0)("被保険者番号").ToString, 5, 1))
                .Cells(7 + 61 * (m - 1), 46) = IIf(IsDBNull(dt(0)("被保険者番号").ToString), "", Mid(dt(0)("被保険者番号").ToString, 6, 1))
                .Cells(7 + 61 * (m - 1), 51) = IIf(IsDBNull(dt(0)("被保険者番号").ToString), "", Mid(dt(0)("被保険者番号").ToString, 7, 1))
                .Cells(7 + 61 * (m - 1), 56) = IIf(IsDBNull(dt(0)("被保険者番号").ToString), "", Mid(dt(0)("被保険者番号").ToString, 8, 1))
                .Cells(7 + 61 * (m - 1), 61) = IIf(IsDBNull(dt(0)("被保険者番号").ToString), "", Mid(dt(0)("被保険者番号").ToString, 9, 1))
                .Cells(7 + 61 * (m - 1), 66) = IIf(IsDBNull(dt(0)("被保険者番号").ToString), "", Right(dt(0)("被保険者番号").ToString, 1))

            Next

            ' The reading and the name each go whole into one cell, at rows 9 and 10 (rows 70 and
            ' 71 in the lower copy).
            For n = 1 To 2

                .Cells(9 + 61 * (n - 1), 21) = IIf(IsDBNull(dt(0)("フリガナ").ToString), "", dt(0)("フリガナ").ToString)

            Next

            For o = 1 To 2

                .Cells(10 + 61 * (o - 1), 21) = IIf(IsDBNull(dt(0)("氏名").ToString), "", dt(0)("氏名").ToString)

            Next

            ' Ovals are placed by absolute point positions, not cell addresses, so moving rows or
            ' columns in the template leaves them misplaced. In this block and the next two, the
            ' lower copy's ovals sit 821.25 points below the upper ones.
            objShapes = xlSheet.Shapes
            For p = 1 To 2

                ' The first character of 生年月日 decides which printed letter gets circled: M at x
                ' 74.75, T at 108, S at 141.75. Any other first character, or an empty value,
                ' draws nothing, though the digits below are still written. Each oval is 12 by 12
                ' points, unfilled, with a 0.75-point outline.
                If Left(dt(0)("生年月日").ToString, 1) = "M" Then
                    objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, _
                     74.75, 136.25 + (821.25 * (p - 1)), 12, 12)
                    objShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    objShape.Line.ForeColor.SchemeColor = 0
                    objShape.Line.Weight = 0.75
                End If

                If Left(dt(0)("生年月日").ToString, 1) = "T" Then
                    objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, _
                     108, 136.5 + (821.25 * (p - 1)), 12, 12)
                    objShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    objShape.Line.ForeColor.SchemeColor = 0
                    objShape.Line.Weight = 0.75
                End If

                If Left(dt(0)("生年月日").ToString, 1) = "S" Then
                    objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, _
                     141.75, 136.5 + (821.25 * (p - 1)), 12, 12)
                    objShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    objShape.Line.ForeColor.SchemeColor = 0
                    objShape.Line.Weight = 0.75
                End If

            Next


            ' The date digits skip characters 1, 4 and 7. For "S45.06.12", positions 2 and 3 give
            ' "4" and "5", positions 5 and 6 give "0" and "6", position 8 gives "1" and Right
            ' gives "2".
            For q = 1 To 2

                .Cells(13 + 61 * (q - 1), 21) = IIf(IsDBNull(dt(0)("生年月日").ToString), "", Mid(dt(0)("生年月日").ToString, 2, 1))
                .Cells(13 + 61 * (q - 1), 24) = IIf(IsDBNull(dt(0)("生年月日").ToString), "", Mid(dt(0)("生年月日").ToString, 3, 1))
                .Cells(13 + 61 * (q - 1), 30) = IIf(IsDBNull(dt(0)("生年月日").ToString), "", Mid(dt(0)("生年月日").ToString, 5, 1))
                .Cells(13 + 61 * (q - 1), 33) = IIf(IsDBNull(dt(0)("生年月日").ToString), "", Mid(dt(0)("生年月日").ToString, 6, 1))
                .Cells(13 + 61 * (q - 1), 39) = IIf(IsDBNull(dt(0)("生年月日").ToString), "", Mid(dt(0)("生年月日").ToString, 8, 1))
                .Cells(13 + 61 * (q - 1), 42) = IIf(IsDBNull(dt(0)("生年月日").ToString), "", Right(dt(0)("生年月日").ToString, 1))

            Next

            For r = 1 To 2

                objShapes = xlSheet.Shapes
                ' "男" is circled at x 197.25 and "女" at x 228.75, both at y 143.5. Any other value
                ' leaves this field unmarked.
                If dt(0)("性別").ToString = "男" Then
                    objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, _
                     197.25, 143.5 + (821.25 * (r - 1)), 12, 12)
                    objShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    objShape.Line.ForeColor.SchemeColor = 0
                    objShape.Line.Weight = 0.75
                End If

                If dt(0)("性別").ToString = "女" Then
                    objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, _
                     228.75, 143.5 + (821.25 * (r - 1)), 12, 12)
                    objShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    objShape.Line.ForeColor.SchemeColor = 0
                    objShape.Line.Weight = 0.75
                End If

            Next

            objShapes = xlSheet.Shapes
            For s = 1 To 2

                ' For a support level, the cell text is replaced with the 要支援 label line before
                ' circling. Level 1 is circled at x 135.75 and level 2 at x 156.
                If dt(0)("要介護状態区分").ToString = "要支援1" Then
                    .Cells(14 + 61 * (s - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, _
                  135.75, 169.5 + (821.25 * (s - 1)), 12, 12)
                    objShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    objShape.Line.ForeColor.SchemeColor = 0
                    objShape.Line.Weight = 0.75
                End If

                If dt(0)("要介護状態区分").ToString = "要支援2" Then
                    .Cells(14 + 61 * (s - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    .Cells(14 + 61 * (s - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, _
                  156, 169.5 + (821.25 * (s - 1)), 12, 12)
                    objShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    objShape.Line.ForeColor.SchemeColor = 0
                    objShape.Line.Weight = 0.75
                End If

                ' Care levels 1 to 5 are circled at x 135.75, 156, 177.75, 198.75 and 219.75, all
                ' at y 169.5 (990.75 in the lower copy). A value matching none of the seven
                ' strings leaves the template's label text unchanged and draws no oval.
                If dt(0)("要介護状態区分").ToString = "要介護1" Then
                    .Cells(14 + 61 * (s - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, _
                  135.75, 169.5 + (821.25 * (s - 1)), 12, 12)
                    objShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    objShape.Line.ForeColor.SchemeColor = 0
                    objShape.Line.Weight = 0.75
                End If

                If dt(0)("要介護状態区分").ToString = "要介護2" Then
                    .Cells(14 + 61 * (s - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    .Cells(14 + 61 * (s - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    .Cells(14 + 61 * (s - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, _
                  156, 169.5 + (821.25 * (s - 1)), 12, 12)
                    objShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    objShape.Line.ForeColor.SchemeColor = 0
                    objShape.Line.Weight = 0.75
                End If

                If dt(0)("要介護状態区分").ToString = "要介護3" Then
                    .Cells(14 + 61 * (s - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, _
                  177.75, 169.5 + (821.25 * (s - 1)), 12, 12)
                    objShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    objShape.Line.ForeColor.SchemeColor = 0
                    objShape.Line.Weight = 0.75
                End If

                If dt(0)("要介護状態区分").ToString = "要介護4" Then
                    .Cells(14 + 61 * (s - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, _
                  198.75, 169.5 + (821.25 * (s - 1)), 12, 12)
                    objShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    objShape.Line.ForeColor.SchemeColor = 0
                    objShape.Line.Weight = 0.75
                End If

                If dt(0)("要介護状態区分").ToString = "要介護5" Then
                    .Cells(14 + 61 * (s - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, _
                  219.75, 169.5 + (821.25 * (s - 1)), 12, 12)
                    objShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    objShape.Line.ForeColor.SchemeColor = 0
                    objShape.Line.Weight = 0.75
                End If

            Next

            ' The certification start and end dates, on rows 15 and 16, use the same character
            ' positions as the birth date (2, 3, 5, 6, 8 and last). They are placed at columns 28,
            ' 32, 40, 44, 52 and 56.
            For t = 1 To 2

                .Cells(15 + 61 * (t - 1), 28) = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString), "", Mid(dt(0)("認定有効期間開始").ToString, 2, 1))
                .Cells(15 + 61 * (t - 1), 32) = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString), "", Mid(dt(0)("認定有効期間開始").ToString, 3, 1))
                .Cells(15 + 61 * (t - 1), 40) = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString), "", Mid(dt(0)("認定有効期間開始").ToString, 5, 1))
                .Cells(15 + 61 * (t - 1), 44) = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString), "", Mid(dt(0)("認定有効期間開始").ToString, 6, 1))
                .Cells(15 + 61 * (t - 1), 52) = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString), "", Mid(dt(0)("認定有効期間開始").ToString, 8, 1))
                .Cells(15 + 61 * (t - 1), 56) = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString), "", Right(dt(0)("認定有効期間開始").ToString, 1))

            Next

            For u = 1 To 2

                .Cells(16 + 61 * (u - 1), 28) = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString), "", Mid(dt(0)("認定有効期間終了").ToString, 2, 1))
                .Cells(16 + 61 * (u - 1), 32) = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString), "", Mid(dt(0)("認定有効期間終了").ToString, 3, 1))
                .Cells(16 + 61 * (u - 1), 40) = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString), "", Mid(dt(0)("認定有効期間終了").ToString, 5, 1))
                .Cells(16 + 61 * (u - 1), 44) = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString), "", Mid(dt(0)("認定有効期間終了").ToString, 6, 1))
                .Cells(16 + 61 * (u - 1), 52) = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString), "", Mid(dt(0)("認定有効期間終了").ToString, 8, 1))
                .Cells(16 + 61 * (u - 1), 56) = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString), "", Right(dt(0)("認定有効期間終了").ToString, 1))

            Next

            ' The ten-character office number goes to row 7 starting at column 95, in steps of 5
            ' columns. The same number is written again on row 19.
            For V = 1 To 2

                .Cells(7 + 61 * (V - 1), 95) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Left(dt(0)("請求事業者事業所番号").ToString, 1))
                .Cells(7 + 61 * (V - 1), 100) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 2, 1))
                .Cells(7 + 61 * (V - 1), 105) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 3, 1))
                .Cells(7 + 61 * (V - 1), 110) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 4, 1))
                .Cells(7 + 61 * (V - 1), 115) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 5, 1))
                .Cells(7 + 61 * (V - 1), 120) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 6, 1))
                .Cells(7 + 61 * (V - 1), 125) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 7, 1))
                .Cells(7 + 61 * (V - 1), 130) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 8, 1))
                .Cells(7 + 61 * (V - 1), 135) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 9, 1))
                .Cells(7 + 61 * (V - 1), 140) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Right(dt(0)("請求事業者事業所番号").ToString, 1))

            Next

            ' The office name is written whole into row 9, column 95.
            For W = 1 To 2

                .Cells(9 + 61 * (W - 1), 95) = IIf(IsDBNull(dt(0)("請求事業者事業所名称").ToString), "", dt(0)("請求事業者事業所名称").ToString)

            Next

            ' Postal code boxes step 4 columns starting at column 99. The fourth character of the
            ' stored value is never written.
            For X = 1 To 2

                .Cells(11 + 61 * (X - 1), 99) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Left(dt(0)("請求事業者郵便番号").ToString, 1))
                .Cells(11 + 61 * (X - 1), 103) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Mid(dt(0)("請求事業者郵便番号").ToString, 2, 1))
                .Cells(11 + 61 * (X - 1), 107) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Mid(dt(0)("請求事業者郵便番号").ToString, 3, 1))
                ' After the third digit the columns jump from 107 to 115 to leave the gap between
                ' the two groups in the printed box. The stored "123-4567" gives characters 1–3 and
                ' 5–8; the hyphen takes no box.
                .Cells(11 + 61 * (X - 1), 115) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Mid(dt(0)("請求事業者郵便番号").ToString, 5, 1))
                .Cells(11 + 61 * (X - 1), 119) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Mid(dt(0)("請求事業者郵便番号").ToString, 6, 1))
                .Cells(11 + 61 * (X - 1), 123) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Mid(dt(0)("請求事業者郵便番号").ToString, 7, 1))
                .Cells(11 + 61 * (X - 1), 127) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Right(dt(0)("請求事業者郵便番号").ToString, 1))

            Next

            ' The address and the contact number each go whole into one cell, at row 12 column 95
            ' and at row 15 column 108.
            For Y = 1 To 2

                .Cells(12 + 61 * (Y - 1), 95) = IIf(IsDBNull(dt(0)("請求事業者所在地").ToString), "", dt(0)("請求事業者所在地").ToString)

            Next

            For Z = 1 To 2

                .Cells(15 + 61 * (Z - 1), 108) = IIf(IsDBNull(dt(0)("請求事業者連絡先").ToString), "", dt(0)("請求事業者連絡先").ToString)

            Next

            objShapes = xlSheet.Shapes
            ' Exactly one oval is drawn per copy: "1" is circled at x 58.5, and any other value,
            ' including empty, at x 151.5. The lower copy here is offset by 801.75 points rather
            ' than the 821.25 used above.
            For AA = 1 To 2

                If dt(0)("居宅サービス計画").ToString = "1" Then
                    objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, _
                     58.5, 224.5 + (801.75 * (AA - 1)), 12, 12)
                    objShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    objShape.Line.ForeColor.SchemeColor = 0
                    objShape.Line.Weight = 0.75
                Else
                    objShape = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, _
                                      151.5, 224.5 + (801.75 * (AA - 1)), 12, 12)
                    objShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    objShape.Line.ForeColor.SchemeColor = 0
                    objShape.Line.Weight = 0.75
                End If

            Next

            ' Row 19 repeats the office number with boxes 4 columns apart starting at column 21,
            ' using the same ten-character split as row 7.
            For AB = 1 To 2

                .Cells(19 + 61 * (AB - 1), 21) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Left(dt(0)("請求事業者事業所番号").ToString, 1))
                .Cells(19 + 61 * (AB - 1), 25) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 2, 1))
                .Cells(19 + 61 * (AB - 1), 29) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 3, 1))
                .Cells(19 + 61 * (AB - 1), 33) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 4, 1))
                .Cells(19 + 61 * (AB - 1), 37) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 5, 1))
                .Cells(19 + 61 * (AB - 1), 41) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 6, 1))
                .Cells(19 + 61 * (AB - 1), 45) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 7, 1))
                .Cells(19 + 61 * (AB - 1), 49) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 8, 1))
                .Cells(19 + 61 * (AB - 1), 53) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 9, 1))
                .Cells(19 + 61 * (AB - 1), 57) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Right(dt(0)("請求事業者事業所番号").ToString, 1))

            Next

        End With

        ' With alerts off, SaveAs cannot stop on a confirmation dialog that nobody can see in the
        ' hidden instance.
        xlApp.DisplayAlerts = False
        ' The workbook is saved only when Excel reports version 12 or higher. Otherwise nothing is
        ' written and the Finally simply quits Excel.
        If xlApp.Version >= 12 Then
            Dim G2 As String
            G2 = System.Environment.GetFolderPath( _
            System.Environment.SpecialFolder.Personal) _
                & "\居宅サービス介護給付費明細書（様式第五複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

            ' ActiveWorkbook is the template opened above, the only workbook this new instance has
            ' opened. After SaveAs it is bound to G2, so the Close below saves to G2 and not to
            ' the template.
            xlApp.ActiveWorkbook.SaveAs(G2)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            xlApp.ActiveWorkbook.Close(saveChanges:=True)     ' ワークブックを保存して閉じる
        End If
        xlApp.DisplayAlerts = True
        Finally
            ' Alerts are turned off again here because this Finally also runs after an exception,
            ' when the earlier assignment may not have been reached. This keeps Quit from stopping
            ' on a save prompt for the unsaved workbook.
            xlApp.DisplayAlerts = False
            xlApp.Quit()
            MRComObject(xlApp)
        End Try

    End Sub


End Module
