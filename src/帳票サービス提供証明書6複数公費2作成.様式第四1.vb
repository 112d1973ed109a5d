' Fills a two-copy paper form for one person and one month, taking the data from the 様式第四 table of
' an Access database and writing it into an Excel template on the first worksheet, then saves the
' result as an .xlsx file in My Documents. The flow is: delete any earlier output, start a hidden
' Excel instance, open the template, query the database, write each field, draw ovals that mark
' the choices, save, and quit. The inputs are the name, month and 整理番号 entered on the
' 提供サービス_実績フォロー form. Every field is written twice: once for the first copy, and again 64 rows
' lower (801.75 points lower for shapes) for the second copy. The two copies differ only in which
' public-expense numbers they carry. The Finally block quits Excel and hands the application
' object to MRComObject even when filling fails.
Partial Module 帳票サービス提供証明書6複数公費2作成

    ''' <summary>
    ''' Takes no arguments and returns nothing; its only result is the saved workbook. It needs the
    ''' template and database files at the fixed paths below, and the query must return at least one
    ''' row, because only row 0 of the result is ever read.
    ''' </summary>
    Public Sub 様式第四1()

        Dim oCnn As OleDb.OleDbConnection
        Dim oAdp As OleDb.OleDbDataAdapter
        Dim 様式第四Tbl As DataTable

        Dim エクセルアプリケーション As Microsoft.Office.Interop.Excel.Application
        Dim excelBook As Microsoft.Office.Interop.Excel.Workbook
        Dim excelBooks As Microsoft.Office.Interop.Excel.Workbooks
        Dim Path As String
        Dim excelWorksheet2 As Microsoft.Office.Interop.Excel.Worksheet
        Dim excelWorksheets As Microsoft.Office.Interop.Excel.Sheets

        Dim 図形 As Microsoft.Office.Interop.Excel.Shape
        Dim 図形s As Microsoft.Office.Interop.Excel.Shapes
        Dim iRow1 As Integer
        Dim 選択ファイル As String

        ' The output path is built from My Documents, the 氏名 text and the cbo実施年月 text. It is
        ' built the same way again for SaveAs, so an earlier file with the same name is removed
        ' before the new one is written. Any change to the naming must be made in both places.
        If System.IO.File.Exists(System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\サービス提供証明書6複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx") Then
            Kill(System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\サービス提供証明書6複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")
        End If

        'Excelオブジェクト作成
        エクセルアプリケーション = New Microsoft.Office.Interop.Excel.Application
        ' The Try starts only after Excel has been created, so the Finally can always call Quit on
        ' a live instance. A failure in the Kill above leaves no Excel process behind.
        Try
        'ブック(Excelファイル)オブジェクト作成
        excelBooks = エクセルアプリケーション.Workbooks


        'テンプレートファイル
        Path = "C:\介護給付費請求業務体験版\サービス提供証明書6複数公費.xltx"
        ' The third positional argument of Workbooks.Open is ReadOnly. The filled book is later
        ' written to a new name with SaveAs, so the template's own file is not the save target.
        excelBook = excelBooks.Open(Path, , False)

        'シートオブジェクト作成
        excelWorksheets = excelBook.Worksheets
        ' Both copies of the form live on this first worksheet; no other sheet is written.
        excelWorksheet2 = excelWorksheets.Item(1)


        'Excelアプリケーションを非表示にする
        エクセルアプリケーション.Visible = False


        'データベースに接続
        oCnn = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The connection is closed only at the end of the Try body, after the workbook has been
        ' saved.
        oCnn.Open()
        '進行状況バーの表示
        提供サービス_実績フォロー.ToolStripProgressBar1.Visible = True

        ' DBからデータ抽出
        oAdp = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第四 " &
                                                  "WHERE 実施年月=?" & _
                                                  " AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), oCnn)
        ' OleDb binds parameters by position to the ? placeholders, so the name "@実施年月" is not
        ' used for matching. 整理番号 is inserted with Val instead: "12abc" becomes 12, and empty or
        ' non-numeric text becomes 0.
        oAdp.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        様式第四Tbl = New DataTable
        ' All matching rows are loaded, but every write below reads only the first row,
        ' 様式第四Tbl(0).
        oAdp.Fill(様式第四Tbl)

        '実施年月
        With excelWorksheet2
            ' The row offset (65 - 1) * (iRow1 - 1) is 0 on the first pass and 64 on the second,
            ' so this block writes row 3 and then row 67. The same pattern places every field in
            ' both copies.
            For iRow1 = 1 To 2
                ' A DBNull field turns into an empty string through ToString, so the cell receives
                ' empty text. Characters 2, 3, 5 and the last one go to columns 113, 117, 129 and
                ' 133. In an 8-character value, characters 1, 4, 6 and 7 are never written.
                .Cells(3 + (65 - 1) * (iRow1 - 1), 113) = IIf(IsDBNull(様式第四Tbl(0).Item("実施年月").ToString), "", Mid(様式第四Tbl(0).Item("実施年月").ToString, 2, 1))
                .Cells(3 + (65 - 1) * (iRow1 - 1), 117) = IIf(IsDBNull(様式第四Tbl(0).Item("実施年月").ToString), "", Mid(様式第四Tbl(0).Item("実施年月").ToString, 3, 1))
                .Cells(3 + (65 - 1) * (iRow1 - 1), 129) = IIf(IsDBNull(様式第四Tbl(0).Item("実施年月").ToString), "", Mid(様式第四Tbl(0).Item("実施年月").ToString, 5, 1))
                .Cells(3 + (65 - 1) * (iRow1 - 1), 133) = IIf(IsDBNull(様式第四Tbl(0).Item("実施年月").ToString), "", Right(様式第四Tbl(0).Item("実施年月").ToString, 1))
            Next iRow1

            '負担者番号
            For iRow1 = 1 To 2
                ' The first copy gets 公費1 and the second gets 公費2. The eight boxes are columns 24
                ' to 59 in steps of 5. With a 7-character value, column 54 (Mid 7) and column 59
                ' (Right 1) both show character 7. With a value longer than 8, the characters
                ' between 7 and the last are dropped.
                If iRow1 = 1 Then
                    ' 公費1負担者番号
                    .Cells(3 + (65 - 1) * (iRow1 - 1), 24) = IIf(IsDBNull(様式第四Tbl(0).Item("公費1負担者番号").ToString), "", Left(様式第四Tbl(0).Item("公費1負担者番号").ToString, 1))
                    .Cells(3 + (65 - 1) * (iRow1 - 1), 29) = IIf(IsDBNull(様式第四Tbl(0).Item("公費1負担者番号").ToString), "", Mid(様式第四Tbl(0).Item("公費1負担者番号").ToString, 2, 1))
                    .Cells(3 + (65 - 1) * (iRow1 - 1), 34) = IIf(IsDBNull(様式第四Tbl(0).Item("公費1負担者番号").ToString), "", Mid(様式第四Tbl(0).Item("公費1負担者番号").ToString, 3, 1))
                    .Cells(3 + (65 - 1) * (iRow1 - 1), 39) = IIf(IsDBNull(様式第四Tbl(0).Item("公費1負担者番号").ToString), "", Mid(様式第四Tbl(0).Item("公費1負担者番号").ToString, 4, 1))
                    .Cells(3 + (65 - 1) * (iRow1 - 1), 44) = IIf(IsDBNull(様式第四Tbl(0).Item("公費1負担者番号").ToString), "", Mid(様式第四Tbl(0).Item("公費1負担者番号").ToString, 5, 1))
                    .Cells(3 + (65 - 1) * (iRow1 - 1), 49) = IIf(IsDBNull(様式第四Tbl(0).Item("公費1負担者番号").ToString), "", Mid(様式第四Tbl(0).Item("公費1負担者番号").ToString, 6, 1))
                    .Cells(3 + (65 - 1) * (iRow1 - 1), 54) = IIf(IsDBNull(様式第四Tbl(0).Item("公費1負担者番号").ToString), "", Mid(様式第四Tbl(0).Item("公費1負担者番号").ToString, 7, 1))
                    .Cells(3 + (65 - 1) * (iRow1 - 1), 59) = IIf(IsDBNull(様式第四Tbl(0).Item("公費1負担者番号").ToString), "", Right(様式第四Tbl(0).Item("公費1負担者番号").ToString, 1))

                End If
                ' The second pass is at row 67, so the 公費2 number lands in the lower copy's boxes.
                If iRow1 = 2 Then
                    ' 公費2負担者番号
                    .Cells(3 + (65 - 1) * (iRow1 - 1), 24) = IIf(IsDBNull(様式第四Tbl(0).Item("公費2負担者番号").ToString), "", Left(様式第四Tbl(0).Item("公費2負担者番号").ToString, 1))
                    .Cells(3 + (65 - 1) * (iRow1 - 1), 29) = IIf(IsDBNull(様式第四Tbl(0).Item("公費2負担者番号").ToString), "", Mid(様式第四Tbl(0).Item("公費2負担者番号").ToString, 2, 1))
                    .Cells(3 + (65 - 1) * (iRow1 - 1), 34) = IIf(IsDBNull(様式第四Tbl(0).Item("公費2負担者番号").ToString), "", Mid(様式第四Tbl(0).Item("公費2負担者番号").ToString, 3, 1))
                    .Cells(3 + (65 - 1) * (iRow1 - 1), 39) = IIf(IsDBNull(様式第四Tbl(0).Item("公費2負担者番号").ToString), "", Mid(様式第四Tbl(0).Item("公費2負担者番号").ToString, 4, 1))
                    .Cells(3 + (65 - 1) * (iRow1 - 1), 44) = IIf(IsDBNull(様式第四Tbl(0).Item("公費2負担者番号").ToString), "", Mid(様式第四Tbl(0).Item("公費2負担者番号").ToString, 5, 1))
                    .Cells(3 + (65 - 1) * (iRow1 - 1), 49) = IIf(IsDBNull(様式第四Tbl(0).Item("公費2負担者番号").ToString), "", Mid(様式第四Tbl(0).Item("公費2負担者番号").ToString, 6, 1))
                    .Cells(3 + (65 - 1) * (iRow1 - 1), 54) = IIf(IsDBNull(様式第四Tbl(0).Item("公費2負担者番号").ToString), "", Mid(様式第四Tbl(0).Item("公費2負担者番号").ToString, 7, 1))
                    .Cells(3 + (65 - 1) * (iRow1 - 1), 59) = IIf(IsDBNull(様式第四Tbl(0).Item("公費2負担者番号").ToString), "", Right(様式第四Tbl(0).Item("公費2負担者番号").ToString, 1))
                End If

            Next iRow1


            '受給者番号
            For iRow1 = 1 To 2
                ' 受給者番号 uses seven boxes at row 4 (row 68 in the second copy), columns 24 to 54 in
                ' steps of 5. As above, the first copy takes 公費1 and the second takes 公費2.
                If iRow1 = 1 Then


                    ' 公費1受給者番号
                    .Cells(4 + (65 - 1) * (iRow1 - 1), 24) = IIf(IsDBNull(様式第四Tbl(0).Item("公費1受給者番号").ToString), "", Left(様式第四Tbl(0).Item("公費1受給者番号").ToString, 1))
                    .Cells(4 + (65 - 1) * (iRow1 - 1), 29) = IIf(IsDBNull(様式第四Tbl(0).Item("公費1受給者番号").ToString), "", Mid(様式第四Tbl(0).Item("公費1受給者番号").ToString, 2, 1))
                    .Cells(4 + (65 - 1) * (iRow1 - 1), 34) = IIf(IsDBNull(様式第四Tbl(0).Item("公費1受給者番号").ToString), "", Mid(様式第四Tbl(0).Item("公費1受給者番号").ToString, 3, 1))
                    .Cells(4 + (65 - 1) * (iRow1 - 1), 39) = IIf(IsDBNull(様式第四Tbl(0).Item("公費1受給者番号").ToString), "", Mid(様式第四Tbl(0).Item("公費1受給者番号").ToString, 4, 1))
                    .Cells(4 + (65 - 1) * (iRow1 - 1), 44) = IIf(IsDBNull(様式第四Tbl(0).Item("公費1受給者番号").ToString), "", Mid(様式第四Tbl(0).Item("公費1受給者番号").ToString, 5, 1))
                    .Cells(4 + (65 - 1) * (iRow1 - 1), 49) = IIf(IsDBNull(様式第四Tbl(0).Item("公費1受給者番号").ToString), "", Mid(様式第四Tbl(0).Item("公費1受給者番号").ToString, 6, 1))
                    .Cells(4 + (65 - 1) * (iRow1 - 1), 54) = IIf(IsDBNull(様式第四Tbl(0).Item("公費1受給者番号").ToString), "", Right(様式第四Tbl(0).Item("公費1受給者番号").ToString, 1))

                End If
                ' The lower copy, at row 68, receives the 公費2 受給者番号.
                If iRow1 = 2 Then
                    ' 公費2受給者番号
                    .Cells(4 + (65 - 1) * (iRow1 - 1), 24) = IIf(IsDBNull(様式第四Tbl(0).Item("公費2受給者番号").ToString), "", Left(様式第四Tbl(0).Item("公費2受給者番号").ToString, 1))
                    .Cells(4 + (65 - 1) * (iRow1 - 1), 29) = IIf(IsDBNull(様式第四Tbl(0).Item("公費2受給者番号").ToString), "", Mid(様式第四Tbl(0).Item("公費2受給者番号").ToString, 2, 1))
                    .Cells(4 + (65 - 1) * (iRow1 - 1), 34) = IIf(IsDBNull(様式第四Tbl(0).Item("公費2受給者番号").ToString), "", Mid(様式第四Tbl(0).Item("公費2受給者番号").ToString, 3, 1))
                    .Cells(4 + (65 - 1) * (iRow1 - 1), 39) = IIf(IsDBNull(様式第四Tbl(0).Item("公費2受給者番号").ToString), "", Mid(様式第四Tbl(0).Item("公費2受給者番号").ToString, 4, 1))
                    .Cells(4 + (65 - 1) * (iRow1 - 1), 44) = IIf(IsDBNull(様式第四Tbl(0).Item("公費2受給者番号").ToString), "", Mid(様式第四Tbl(0).Item("公費2受給者番号").ToString, 5, 1))
                    .Cells(4 + (65 - 1) * (iRow1 - 1), 49) = IIf(IsDBNull(様式第四Tbl(0).Item("公費2受給者番号").ToString), "", Mid(様式第四Tbl(0).Item("公費2受給者番号").ToString, 6, 1))
                    .Cells(4 + (65 - 1) * (iRow1 - 1), 54) = IIf(IsDBNull(様式第四Tbl(0).Item("公費2受給者番号").ToString), "", Right(様式第四Tbl(0).Item("公費2受給者番号").ToString, 1))

                End If
            Next iRow1


            '保険者番号
            For iRow1 = 1 To 2
                ' The six boxes for 保険者番号 are columns 121 to 141 in steps of 4, at row 5 or 69.
                ' Both copies get the same value.
                .Cells(5 + (65 - 1) * (iRow1 - 1), 121) = IIf(IsDBNull(様式第四Tbl(0).Item("保険者番号").ToString), "", Left(様式第四Tbl(0).Item("保険者番号").ToString, 1))
                .Cells(5 + (65 - 1) * (iRow1 - 1), 125) = IIf(IsDBNull(様式第四Tbl(0).Item("保険者番号").ToString), "", Mid(様式第四Tbl(0).Item("保険者番号").ToString, 2, 1))
                .Cells(5 + (65 - 1) * (iRow1 - 1), 129) = IIf(IsDBNull(様式第四Tbl(0).Item("保険者番号").ToString), "", Mid(様式第四Tbl(0).Item("保険者番号").ToString, 3, 1))
                .Cells(5 + (65 - 1) * (iRow1 - 1), 133) = IIf(IsDBNull(様式第四Tbl(0).Item("保険者番号").ToString), "", Mid(様式第四Tbl(0).Item("保険者番号").ToString, 4, 1))
                .Cells(5 + (65 - 1) * (iRow1 - 1), 137) = IIf(IsDBNull(様式第四Tbl(0).Item("保険者番号").ToString), "", Mid(様式第四Tbl(0).Item("保険者番号").ToString, 5, 1))
                .Cells(5 + (65 - 1) * (iRow1 - 1), 141) = IIf(IsDBNull(様式第四Tbl(0).Item("保険者番号").ToString), "", Right(様式第四Tbl(0).Item("保険者番号").ToString, 1))
            Next iRow1


            '被保険者番号
            For iRow1 = 1 To 2
                ' 被保険者番号 uses ten boxes at row 7 or 71, columns 21 to 66 in steps of 5. Left fills
                ' the first box and Right fills the tenth.
                .Cells(7 + (65 - 1) * (iRow1 - 1), 21) = IIf(IsDBNull(様式第四Tbl(0).Item("被保険者番号").ToString), "", Left(様式第四Tbl(0).Item("被保険者番号").ToString, 1))
                .Cells(7 + (65 - 1) * (iRow1 - 1), 26) = IIf(IsDBNull(様式第四Tbl(0).Item("被保険者番号").ToString), "", Mid(様式第四Tbl(0).Item("被保険者番号").ToString, 2, 1))
                .Cells(7 + (65 - 1) * (iRow1 - 1), 31) = IIf(IsDBNull(様式第四Tbl(0).Item("被保険者番号").ToString), "", Mid(様式第四Tbl(0).Item("被保険者番号").ToString, 3, 1))
                .Cells(7 + (65 - 1) * (iRow1 - 1), 36) = IIf(IsDBNull(様式第四Tbl(0).Item("被保険者番号").ToString), "", Mid(様式第四Tbl(0).Item("被保険者番号").ToString, 4, 1))
                .Cells(7 + (65 - 1) * (iRow1 - 1), 41) = IIf(IsDBNull(様式第四Tbl(0).Item("被保険者番号").ToString), "", Mid(様式第四Tbl(0).Item("被保険者番号").ToString, 5, 1))
                .Cells(7 + (65 - 1) * (iRow1 - 1), 46) = IIf(IsDBNull(様式第四Tbl(0).Item("被保険者番号").ToString), "", Mid(様式第四Tbl(0).Item("被保険者番号").ToString, 6, 1))
                .Cells(7 + (65 - 1) * (iRow1 - 1), 51) = IIf(IsDBNull(様式第四Tbl(0).Item("被保険者番号").ToString), "", Mid(様式第四Tbl(0).Item("被保険者番号").ToString, 7, 1))
                .Cells(7 + (65 - 1) * (iRow1 - 1), 56) = IIf(IsDBNull(様式第四Tbl(0).Item("被保険者番号").ToString), "", Mid(様式第四Tbl(0).Item("被保険者番号").ToString, 8, 1))
                .Cells(7 + (65 - 1) * (iRow1 - 1), 61) = IIf(IsDBNull(様式第四Tbl(0).Item("被保険者番号").ToString), "", Mid(様式第四Tbl(0).Item("被保険者番号").ToString, 9, 1))
                .Cells(7 + (65 - 1) * (iRow1 - 1), 66) = IIf(IsDBNull(様式第四Tbl(0).Item("被保険者番号").ToString), "", Right(様式第四Tbl(0).Item("被保険者番号").ToString, 1))

            Next iRow1

            'フリガナ
            For iRow1 = 1 To 2
                ' フリガナ is written as one whole string into column 21 rather than character by
                ' character.
                .Cells(9 + (65 - 1) * (iRow1 - 1), 21) = IIf(IsDBNull(様式第四Tbl(0).Item("フリガナ").ToString), "", 様式第四Tbl(0).Item("フリガナ").ToString)
            Next iRow1

            '氏名
            For iRow1 = 1 To 2
                ' 氏名 is likewise written whole, at row 10 or 74.
                .Cells(10 + (65 - 1) * (iRow1 - 1), 21) = IIf(IsDBNull(様式第四Tbl(0).Item("氏名").ToString), "", 様式第四Tbl(0).Item("氏名").ToString)
            Next iRow1



            図形s = excelWorksheet2.Shapes
            '生年月日の元号に〇
            For iRow1 = 1 To 2
                ' Ovals are placed in absolute points, not in cells, so they line up only with the
                ' template's current column widths and row heights. The first character of 生年月日
                ' picks the x position: M is 75, T is 108, S is 141. Any other first character
                ' draws no oval.
                If Left(様式第四Tbl(0).Item("生年月日").ToString, 1) = "M" Then
                    図形 = 図形s.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 75, 126.75 + (801.75 * (iRow1 - 1)), 12, 12)
                    図形.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse '透過
                    図形.Line.ForeColor.SchemeColor = 0 '外枠:黒
                    図形.Line.Weight = 0.75 '太さ
                End If
                If Left(様式第四Tbl(0).Item("生年月日").ToString, 1) = "T" Then
                    図形 = 図形s.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 108, 126.75 + (801.75 * (iRow1 - 1)), 12, 12)
                    図形.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse '透過
                    図形.Line.ForeColor.SchemeColor = 0 '外枠:黒
                    図形.Line.Weight = 0.75 '太さ
                End If
                If Left(様式第四Tbl(0).Item("生年月日").ToString, 1) = "S" Then
                    図形 = 図形s.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 141, 126.75 + (801.75 * (iRow1 - 1)), 12, 12)
                    図形.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse '透過
                    図形.Line.ForeColor.SchemeColor = 0 '外枠:黒
                    図形.Line.Weight = 0.75 '太さ
                End If
            Next iRow1

            '生年月日
            For iRow1 = 1 To 2
                ' Characters 2, 3, 5, 6, 8 and the last go to columns 21, 24, 30, 33, 39 and 42 of
                ' row 13 or 77. For a nine-character value, the pairs 2–3, 5–6 and 8–9 are written
                ' and characters 1, 4 and 7 are skipped. Character 1 is used instead by the oval
                ' block above.
                .Cells(13 + (65 - 1) * (iRow1 - 1), 21) = IIf(IsDBNull(様式第四Tbl(0).Item("生年月日").ToString), "", Mid(様式第四Tbl(0).Item("生年月日").ToString, 2, 1))
                .Cells(13 + (65 - 1) * (iRow1 - 1), 24) = IIf(IsDBNull(様式第四Tbl(0).Item("生年月日").ToString), "", Mid(様式第四Tbl(0).Item("生年月日").ToString, 3, 1))
                .Cells(13 + (65 - 1) * (iRow1 - 1), 30) = IIf(IsDBNull(様式第四Tbl(0).Item("生年月日").ToString), "", Mid(様式第四Tbl(0).Item("生年月日").ToString, 5, 1))
                .Cells(13 + (65 - 1) * (iRow1 - 1), 33) = IIf(IsDBNull(様式第四Tbl(0).Item("生年月日").ToString), "", Mid(様式第四Tbl(0).Item("生年月日").ToString, 6, 1))
                .Cells(13 + (65 - 1) * (iRow1 - 1), 39) = IIf(IsDBNull(様式第四Tbl(0).Item("生年月日").ToString), "", Mid(様式第四Tbl(0).Item("生年月日").ToString, 8, 1))
                .Cells(13 + (65 - 1) * (iRow1 - 1), 42) = IIf(IsDBNull(様式第四Tbl(0).Item("生年月日").ToString), "", Right(様式第四Tbl(0).Item("生年月日").ToString, 1))
            Next iRow1

            '男女
            For iRow1 = 1 To 2
                図形s = excelWorksheet2.Shapes
                ' Only the exact values "男" (x 198) and "女" (x 228.75) draw an oval, at y 132.75
                ' in the first copy or 934.5 in the second. Any other 性別 value leaves both
                ' unmarked.
                If 様式第四Tbl(0).Item("性別").ToString = "男" Then
                    図形 = 図形s.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 198, 132.75 + (801.75 * (iRow1 - 1)), 12, 12)
                    図形.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse '透過
                    図形.Line.ForeColor.SchemeColor = 0 '外枠:黒
                    図形.Line.Weight = 0.75 '太さ
                End If
                If 様式第四Tbl(0).Item("性別").ToString = "女" Then
                    図形 = 図形s.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 228.75, 132.75 + (801.75 * (iRow1 - 1)), 12, 12)
                    図形.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse '透過
                    図形.Line.ForeColor.SchemeColor = 0 '外枠:黒
                    図形.Line.Weight = 0.75 '太さ
                End If
            Next iRow1

            '要介護状態区分
            図形s = excelWorksheet2.Shapes
            ' Each matching level first overwrites the label cell in column 21 with either the 要支援
            ' or the 要介護 line, then circles one digit on it. A value that matches none of the six
            ' cases leaves the template's label unchanged and draws nothing.
            For iRow1 = 1 To 2
                ' The x positions step through 135.75, 156, 177.75, 198.75 and 219.75 for digits 1
                ' to 5. 要支援1 and 要介護1 share 135.75, and 要支援2 and 要介護2 share 156, because only the
                ' label text differs between them.
                If 様式第四Tbl(0).Item("要介護状態区分").ToString = "要支援1" Then
                    .Cells(14 + (65 - 1) * (iRow1 - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    図形 = 図形s.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, 158.25 + (801.75 * (iRow1 - 1)), 12, 12)
                    図形.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse '透過
                    図形.Line.ForeColor.SchemeColor = 0 '外枠:黒
                    図形.Line.Weight = 0.75 '太さ
                End If
                If 様式第四Tbl(0).Item("要介護状態区分").ToString = "要支援2" Then
                    .Cells(14 + (65 - 1) * (iRow1 - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    .Cells(14 + (65 - 1) * (iRow1 - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    図形 = 図形s.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156, 158.25 + (801.75 * (iRow1 - 1)), 12, 12)
                    図形.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse '透過
                    図形.Line.ForeColor.SchemeColor = 0 '外枠:黒
                    図形.Line.Weight = 0.75 '太さ
                End If
                ' 要介護 levels 1 to 5 all write the same 要介護 label and differ only in the oval's x
                ' position.
                If 様式第四Tbl(0).Item("要介護状態区分").ToString = "要介護1" Then
                    .Cells(14 + (65 - 1) * (iRow1 - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    図形 = 図形s.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, 158.25 + (801.75 * (iRow1 - 1)), 12, 12)
                    図形.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse '透過
                    図形.Line.ForeColor.SchemeColor = 0 '外枠:黒
                    図形.Line.Weight = 0.75 '太さ
                End If
                If 様式第四Tbl(0).Item("要介護状態区分").ToString = "要介護2" Then
                    .Cells(14 + (65 - 1) * (iRow1 - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    .Cells(14 + (65 - 1) * (iRow1 - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    .Cells(14 + (65 - 1) * (iRow1 - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    図形 = 図形s.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156, 158.25 + (801.75 * (iRow1 - 1)), 12, 12)
                    図形.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse '透過
                    図形.Line.ForeColor.SchemeColor = 0 '外枠:黒
                    図形.Line.Weight = 0.75 '太さ
                End If
                If 様式第四Tbl(0).Item("要介護状態区分").ToString = "要介護3" Then
                    .Cells(14 + (65 - 1) * (iRow1 - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    図形 = 図形s.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 177.75, 158.25 + (801.75 * (iRow1 - 1)), 12, 12)
                    図形.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse '透過
                    図形.Line.ForeColor.SchemeColor = 0 '外枠:黒
                    図形.Line.Weight = 0.75 '太さ
                End If
                If 様式第四Tbl(0).Item("要介護状態区分").ToString = "要介護4" Then
                    .Cells(14 + (65 - 1) * (iRow1 - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    図形 = 図形s.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 198.75, 158.25 + (801.75 * (iRow1 - 1)), 12, 12)
                    図形.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse '透過
                    図形.Line.ForeColor.SchemeColor = 0 '外枠:黒
                    図形.Line.Weight = 0.75 '太さ
                End If
                ' 要介護5 uses the rightmost position, 219.75. The y position, 158.25 or 960, puts
                ' the oval on row 14 or 78.
                If 様式第四Tbl(0).Item("要介護状態区分").ToString = "要介護5" Then
                    .Cells(14 + (65 - 1) * (iRow1 - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    図形 = 図形s.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 219.75, 158.25 + (801.75 * (iRow1 - 1)), 12, 12)
                    図形.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse '透過
                    図形.Line.ForeColor.SchemeColor = 0 '外枠:黒
                    図形.Line.Weight = 0.75 '太さ
                End If
            Next iRow1

        End With


        'ブックの保存
        エクセルアプリケーション.DisplayAlerts = False ' ファイルの上書き許可
        ' The book is saved and closed only when Excel's Version compares as at least 12.
        ' Otherwise nothing is saved, and the Finally block quits Excel with the filled book
        ' discarded. DisplayAlerts is False here, so SaveAs does not stop to ask about
        ' overwriting. ActiveWorkbook is the book opened from the template, the only one this code
        ' opens in the new instance. Close(True) saves once more, into the new .xlsx.
        If エクセルアプリケーション.Version >= 12 Then
            選択ファイル = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\サービス提供証明書6複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            エクセルアプリケーション.ActiveWorkbook.SaveAs(選択ファイル)
            提供サービス_実績フォロー.Cursor = System.Windows.Forms.Cursors.Default
            エクセルアプリケーション.ActiveWorkbook.Close(True)
        End If
        エクセルアプリケーション.DisplayAlerts = True
        oCnn.Close()
        Finally
            エクセルアプリケーション.DisplayAlerts = False
            エクセルアプリケーション.Quit()
            ' DisplayAlerts is turned off again so that Quit does not wait on a save prompt for an
            ' unsaved book, as happens when the version check fails or an error interrupts
            ' filling. MRComObject then receives the application object after Quit.
            MRComObject(エクセルアプリケーション)
        End Try
    End Sub

End Module
