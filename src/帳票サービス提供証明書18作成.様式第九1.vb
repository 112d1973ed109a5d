' Builds one filled-in Excel sheet for the person and month chosen on 提供サービス_実績フォロー. It opens a
' template workbook in a hidden Excel instance, reads the matching rows of the 様式第九 and 介護記録マスタ
' tables through OLE DB, and writes the first row of each into fixed cells, with most codes, dates
' and amounts split into one character per cell. Choices such as era, sex, care level and the
' before-stay and after-stay status are marked by drawing 12-point ovals at fixed coordinates
' rather than by writing text. After the header cells are filled, 帳票作成.様式第九明細書込 receives the same
' worksheet, and the workbook is then saved under My Documents with the person's name and month in
' the file name. Any earlier output with that name is deleted first, and the Finally block calls
' Quit on Excel whether or not the filling succeeded.
Partial Module 帳票サービス提供証明書18作成

    Public Sub 様式第九1()

        ' The Excel instance is created before Try so that the Finally block can reach it. Every
        ' exit from the Try, normal or by exception, therefore ends with Quit and MRComObject on
        ' this object. If creating the instance itself fails, nothing after this line runs and no
        ' Finally is involved.
        Dim appExcel As New Microsoft.Office.Interop.Excel.Application
        ' Everything after Excel starts, from the file delete to the save, sits inside this Try.
        ' An exception at any step skips the rest of the filling and the save and goes straight to
        ' the Quit in Finally.
        Try
        Dim wbook As Microsoft.Office.Interop.Excel.Workbook
        Dim wSheet As Microsoft.Office.Interop.Excel.Worksheet
        Dim strFName As String
        Dim StrFileName As String

        ' The output name embeds the 氏名 text and the 実施年月 combo text, so a name A and a month B
        ' give My Documents\サービス提供証明書18(A_B).xlsx. The same expression is rebuilt just before
        ' SaveAs. If one copy is changed without the other, the delete here and the later save
        ' would target different files.
        StrFileName = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\サービス提供証明書18(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' Deleting the earlier file for the same person and month makes each run replace it. Kill
        ' throws if the file is locked, for example while it is open in Excel. In that case
        ' control goes to the Finally block and no new sheet is produced.
        If System.IO.File.Exists(StrFileName) Then
            Kill(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\サービス提供証明書18(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")
        End If

        ' The template lives at a fixed path, and Open below throws if it is missing. The filled
        ' workbook is only written through SaveAs to the My Documents path. The template on disk
        ' therefore keeps its blank cells and carries no ovals from earlier runs.
        strFName = "C:\介護給付費請求業務体験版\サービス提供証明書18.xltx"
        ' Inside this With, a leading dot refers to the Excel application. The inner With blocks
        ' switch it first to the calling form and then to the worksheet.
        With appExcel
            ' The third argument of Workbooks.Open is ReadOnly, set to False here. The template
            ' file itself is opened rather than a new workbook being added from it. It becomes the
            ' active workbook, and that is the object the SaveAs and Close calls near the end act
            ' on through ActiveWorkbook.
            wbook = .Workbooks.Open(strFName, , False)
            ' Worksheets(1) is the first sheet by position. Every cell write, every oval and the
            ' detail writer below use this one sheet, so reordering sheets in the template would
            ' redirect the whole output.
            wSheet = wbook.Worksheets(1)
            ' Excel stays hidden for the whole run, so a failure shows no Excel window to the
            ' user. The process is still ended by the Quit in the Finally block.
            .Visible = False

            'データベース接続
            Dim Conn As New OleDb.OleDbConnection( _
                "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
            ' The connection is opened once and shared by both data adapters. Fill uses an
            ' already-open connection as it finds it and leaves it open. It is closed near the end
            ' of the outer With, after the save.
            Conn.Open() '接続オープン

            ' データアダプターで SELECT して、データテーブルに追加

            With 提供サービス_実績フォロー

                ' The progress bar on the calling form is made visible here. Nothing in this
                ' method advances it or hides it again.
                .ToolStripProgressBar1.Visible = True
                ' The month is bound as a parameter, while 整理番号 goes into the SQL text through
                ' Val. Val reads the leading number of the text box, so "12" and "12a" both give
                ' 12. An empty or non-numeric box gives 0, which matches a row only if a record
                ' has number 0.
                Dim DBcmd1 As New OleDb.OleDbDataAdapter( _
                "SELECT * FROM 様式第九 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), Conn)
                ' OLE DB binds parameters by position, so the name "@実施年月" is only a label and
                ' this value fills the single ? in the WHERE clause. The combo text is passed as a
                ' string. It must match the stored 実施年月 for the row to be returned.
                DBcmd1.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)

                ' Each query gets its own DataTable, so the two result sets stay apart. Fields are
                ' read by column name through Item below. Renaming a column in the database makes
                ' the matching Item call throw at run time.
                Dim DbDt1 As New DataTable
                ' All matching rows are loaded, but only the first one, ElementAtOrDefault(0), is
                ' read below. With no match, ElementAtOrDefault returns Nothing and the first Item
                ' access throws. The method therefore needs at least one 様式第九 row; otherwise
                ' control goes to Finally and nothing is saved.
                DBcmd1.Fill(DbDt1)

                ' The second query uses the same month and number filter on 介護記録マスタ. Its first row
                ' is read only for the 入所前の状況 and 退所後の状況 ovals. An empty result here still throws
                ' at that point and stops the sheet before it is saved.
                Dim DBcmd2 As New OleDb.OleDbDataAdapter( _
                "SELECT * FROM 介護記録マスタ WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), Conn)
                DBcmd2.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)

                Dim DbDt2 As New DataTable
                DBcmd2.Fill(DbDt2)

                ' Cells takes the row first and then the column, both counted from 1. Every
                ' position written below depends on the template's layout, so moving a box in the
                ' template means changing these numbers.
                With wSheet

                    ' Date-like fields are copied one character per cell, skipping fixed
                    ' positions. For 実施年月, characters 2, 3 and 5 and the last character go to
                    ' columns 113, 117, 129 and 133 of row 3; a six-character value c1…c6 puts c2,
                    ' c3, c5 and c6 in the boxes. IsDBNull receives the ToString result here. A
                    ' DBNull field becomes an empty string, for which Mid and Right return "", so
                    ' the cell is written blank.
                    .Cells(3, 113) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("実施年月").ToString), "", Mid((DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("実施年月").ToString), 2, 1))
                    .Cells(3, 117) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("実施年月").ToString), "", Mid((DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("実施年月").ToString), 3, 1))
                    .Cells(3, 129) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("実施年月").ToString), "", Mid((DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("実施年月").ToString), 5, 1))
                    .Cells(3, 133) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("実施年月").ToString), "", Right((DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("実施年月").ToString), 1))

                    ' The 公費1 boxes are filled or skipped according to the text box on the 利用者登録
                    ' form, not the database row, so that form must hold the same person's data
                    ' when this runs. Eight boxes five columns apart, 24 to 59, take characters 1
                    ' to 7 and then the last one. A nine-character value would lose its eighth
                    ' character. A shorter value leaves some middle boxes blank and shows its
                    ' final character again in column 59.
                    If 利用者登録.txt公費1負担者番号.Text <> "" Then
                        .Cells(3, 24) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費1負担者番号").ToString), "", Left((DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費1負担者番号").ToString), 1))
                        .Cells(3, 29) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費1負担者番号").ToString), "", Mid((DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費1負担者番号").ToString), 2, 1))
                        .Cells(3, 34) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費1負担者番号").ToString), "", Mid((DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費1負担者番号").ToString), 3, 1))
                        .Cells(3, 39) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費1負担者番号").ToString), "", Mid((DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費1負担者番号").ToString), 4, 1))
                        .Cells(3, 44) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費1負担者番号").ToString), "", Mid((DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費1負担者番号").ToString), 5, 1))
                        .Cells(3, 49) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費1負担者番号").ToString), "", Mid((DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費1負担者番号").ToString), 6, 1))
                        .Cells(3, 54) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費1負担者番号").ToString), "", Mid((DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費1負担者番号").ToString), 7, 1))
                        .Cells(3, 59) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費1負担者番号").ToString), "", Right(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費1負担者番号").ToString, 1))
                    End If

                    ' The same rule applies with seven boxes from column 24 to 54 on row 4, again
                    ' gated by a 利用者登録 text box. The boxes take characters 1 to 6 and the last
                    ' one, so a seven-character value fills each box once, in order.
                    If 利用者登録.txt公費1受給者番号.Text <> "" Then
                        .Cells(4, 24) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費1受給者番号").ToString), "", Left((DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費1受給者番号").ToString), 1))
                        .Cells(4, 29) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費1受給者番号").ToString), "", Mid((DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費1受給者番号").ToString), 2, 1))
                        .Cells(4, 34) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費1受給者番号").ToString), "", Mid((DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費1受給者番号").ToString), 3, 1))
                        .Cells(4, 39) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費1受給者番号").ToString), "", Mid((DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費1受給者番号").ToString), 4, 1))
                        .Cells(4, 44) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費1受給者番号").ToString), "", Mid((DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費1受給者番号").ToString), 5, 1))
                        .Cells(4, 49) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費1受給者番号").ToString), "", Mid((DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費1受給者番号").ToString), 6, 1))
                        .Cells(4, 54) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費1受給者番号").ToString), "", Right(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費1受給者番号").ToString, 1))
                    End If

                    '保険者番号
                    .Cells(5, 121) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険者番号").ToString), "", Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険者番号").ToString, 1))
                    .Cells(5, 125) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険者番号").ToString), "", Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険者番号").ToString, 2, 1))
                    .Cells(5, 129) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険者番号").ToString), "", Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険者番号").ToString, 3, 1))
                    .Cells(5, 133) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険者番号").ToString), "", Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険者番号").ToString, 4, 1))
                    .Cells(5, 137) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険者番号").ToString), "", Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険者番号").ToString, 5, 1))
                    ' The six 保険者番号 boxes in row 5 are four columns apart, 121 to 141, and take
                    ' characters 1 to 5 and the last one. A six-digit number fills each box with
                    ' one digit in order.
                    .Cells(5, 141) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険者番号").ToString), "", Right(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険者番号").ToString, 1))

                    '被保険者番号
                    .Cells(7, 21) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("被保険者番号").ToString), "", Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("被保険者番号").ToString, 1))
                    .Cells(7, 26) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("被保険者番号").ToString), "", Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("被保険者番号").ToString, 2, 1))
                    .Cells(7, 31) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("被保険者番号").ToString), "", Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("被保険者番号").ToString, 3, 1))
                    .Cells(7, 36) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("被保険者番号").ToString), "", Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("被保険者番号").ToString, 4, 1))
                    .Cells(7, 41) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("被保険者番号").ToString), "", Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("被保険者番号").ToString, 5, 1))
                    .Cells(7, 46) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("被保険者番号").ToString), "", Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("被保険者番号").ToString, 6, 1))
                    .Cells(7, 51) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("被保険者番号").ToString), "", Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("被保険者番号").ToString, 7, 1))
                    .Cells(7, 56) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("被保険者番号").ToString), "", Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("被保険者番号").ToString, 8, 1))
                    .Cells(7, 61) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("被保険者番号").ToString), "", Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("被保険者番号").ToString, 9, 1))
                    ' The ten 被保険者番号 boxes in row 7 run from column 21 to 66 in steps of five,
                    ' taking characters 1 to 9 and the last one. Unlike the 公費 numbers, these are
                    ' written for every record, with no check on another form.
                    .Cells(7, 66) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("被保険者番号").ToString), "", Right(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("被保険者番号").ToString, 1))

                    '氏名・生年月日
                    .Cells(9, 21) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("フリガナ").ToString), "", DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("フリガナ").ToString)
                    ' The name and its reading go in whole, one cell each, in rows 10 and 9 of
                    ' column 21, with no splitting into characters.
                    .Cells(10, 21) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("氏名").ToString), "", DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("氏名").ToString)

                    ' Worksheet図形の取得
                    Dim shapes As Microsoft.Office.Interop.Excel.Shapes = wSheet.Shapes

                    '年号
                    If Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("生年月日").ToString, 1) = "M" Then
                        ' 図形インスタンス生成
                        Dim shape As Microsoft.Office.Interop.Excel.Shape = shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 75, 126.75, 12, 12)
                        ' 図形のプロパティにアクセス
                        shape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse '塗りつぶし
                        ' The oval is left unfilled, so the cell text underneath stays readable.
                        ' Every oval in this method is set up with the same three property lines,
                        ' and only the line weight of the last 退所後の状況 oval differs.
                        shape.Line.ForeColor.SchemeColor = 0 '枠線の色:黒
                        shape.Line.Weight = 0.75            '枠線の太さ


                    End If

                    ' As with the M test above, only the first character of 生年月日 picks the era
                    ' oval. M, T and S draw a 12-by-12-point circle with its left edge at 75, 108
                    ' and 141.75 points and its top at 126.75, measured from the sheet's top-left
                    ' corner. Any other first character, or an empty value, draws nothing. A
                    ' single first character can match at most one of the three tests.
                    If Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("生年月日").ToString, 1) = "T" Then
                        ' 図形インスタンス生成
                        Dim shape As Microsoft.Office.Interop.Excel.Shape = shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 108, 126.75, 12, 12)
                        ' 図形のプロパティにアクセス
                        shape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse '塗りつぶし
                        shape.Line.ForeColor.SchemeColor = 0 '枠線の色:黒
                        shape.Line.Weight = 0.75            '枠線の太さ

                    End If

                    If Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("生年月日").ToString, 1) = "S" Then
                        ' 図形インスタンス生成
                        Dim shape As Microsoft.Office.Interop.Excel.Shape = shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 141.75, 126.75, 12, 12)
                        ' 図形のプロパティにアクセス
                        shape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse '塗りつぶし
                        shape.Line.ForeColor.SchemeColor = 0 '枠線の色:黒
                        shape.Line.Weight = 0.75            '枠線の太さ

                    End If

                    ' The birth-date digits use characters 2, 3, 5, 6, 8 and the last, skipping 1,
                    ' 4 and 7. For a value shaped like S12.34.56, columns 21, 24, 30, 33, 39 and
                    ' 42 of row 13 get 1, 2, 3, 4, 5 and 6. The leading letter appears only
                    ' through the era oval above.
                    .Cells(13, 21) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("生年月日").ToString), "", Mid((DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("生年月日").ToString), 2, 1))
                    .Cells(13, 24) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("生年月日").ToString), "", Mid((DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("生年月日").ToString), 3, 1))
                    .Cells(13, 30) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("生年月日").ToString), "", Mid((DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("生年月日").ToString), 5, 1))
                    .Cells(13, 33) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("生年月日").ToString), "", Mid((DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("生年月日").ToString), 6, 1))
                    .Cells(13, 39) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("生年月日").ToString), "", Mid((DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("生年月日").ToString), 8, 1))
                    .Cells(13, 42) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("生年月日").ToString), "", Right(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("生年月日").ToString, 1))

                    '性別
                    Dim shapes1 As Microsoft.Office.Interop.Excel.Shapes = wSheet.Shapes

                    ' Sex is matched against the exact strings 男 and 女, drawing an oval with its
                    ' left edge at 198 or 228.75 points and its top at 132.75. Any other stored
                    ' text, including an empty field, leaves both choices unmarked.
                    If (DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("性別").ToString) = "男" Then
                        ' 図形インスタンス生成
                        Dim shape1 As Microsoft.Office.Interop.Excel.Shape = shapes1.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 198, 132.75, 12, 12)
                        ' 図形のプロパティにアクセス
                        shape1.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse '塗りつぶし
                        shape1.Line.ForeColor.SchemeColor = 0 '枠線の色:黒
                        shape1.Line.Weight = 0.75            '枠線の太さ
                    End If

                    If (DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("性別").ToString) = "女" Then
                        ' 図形インスタンス生成
                        Dim shape1 As Microsoft.Office.Interop.Excel.Shape = shapes1.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 228.75, 132.75, 12, 12)
                        ' 図形のプロパティにアクセス
                        shape1.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse '塗りつぶし
                        shape1.Line.ForeColor.SchemeColor = 0 '枠線の色:黒
                        shape1.Line.Weight = 0.75            '枠線の太さ
                    End If

                    '要介護状態区分
                    Dim shapes2 As Microsoft.Office.Interop.Excel.Shapes = wSheet.Shapes

                    ' The care level both rewrites cell (14, 21) with a label line and circles one
                    ' digit of it. The label reads 要支援 for 要支援1 and 2 and 要介護 for 要介護1 to 5. The
                    ' oval's left edge steps about 21 points per level, at 135.75, 156, 177.75,
                    ' 198.75 and 219, all with the top at 158.25. Levels 1 and 2 use the same
                    ' positions under either label. A value outside these seven strings leaves the
                    ' template cell unchanged and draws no oval.
                    If (DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("要介護状態区分").ToString) = "要支援1" Then
                        .Cells(14, 21) = "要支援　１　・　２　・　３　・　４　・　５"
                        ' 図形インスタンス生成
                        Dim shape2 As Microsoft.Office.Interop.Excel.Shape = shapes2.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, 158.25, 12, 12)
                        ' 図形のプロパティにアクセス
                        shape2.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse '塗りつぶし
                        shape2.Line.ForeColor.SchemeColor = 0 '枠線の色:黒
                        shape2.Line.Weight = 0.75            '枠線の太さ
                    End If

                    ' 要支援2 writes the 要支援 label and circles the second digit at left 156, the same
                    ' spot used for 要介護2.
                    If (DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("要介護状態区分").ToString) = "要支援2" Then
                        .Cells(14, 21) = "要支援　１　・　２　・　３　・　４　・　５"
                        .Cells(14, 21) = "要支援　１　・　２　・　３　・　４　・　５"
                        ' 図形インスタンス生成
                        Dim shape2 As Microsoft.Office.Interop.Excel.Shape = shapes2.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156, 158.25, 12, 12)
                        ' 図形のプロパティにアクセス
                        shape2.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse '塗りつぶし
                        shape2.Line.ForeColor.SchemeColor = 0 '枠線の色:黒
                        shape2.Line.Weight = 0.75            '枠線の太さ

                    End If

                    If (DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("要介護状態区分").ToString) = "要介護1" Then
                        .Cells(14, 21) = "要介護　１　・　２　・　３　・　４　・　５"
                        ' 図形インスタンス生成
                        Dim shape2 As Microsoft.Office.Interop.Excel.Shape = shapes2.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, 158.25, 12, 12)
                        ' 図形のプロパティにアクセス
                        shape2.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse '塗りつぶし
                        shape2.Line.ForeColor.SchemeColor = 0 '枠線の色:黒
                        shape2.Line.Weight = 0.75            '枠線の太さ
                    End If

                    If (DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("要介護状態区分").ToString) = "要介護2" Then
                        .Cells(14, 21) = "要介護　１　・　２　・　３　・　４　・　５"
                        ' 図形インスタンス生成
                        Dim shape2 As Microsoft.Office.Interop.Excel.Shape = shapes2.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156, 158.25, 12, 12)
                        ' 図形のプロパティにアクセス
                        shape2.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse '塗りつぶし
                        shape2.Line.ForeColor.SchemeColor = 0 '枠線の色:黒
                        shape2.Line.Weight = 0.75            '枠線の太さ
                    End If

                    If (DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("要介護状態区分").ToString) = "要介護3" Then
                        .Cells(14, 21) = "要介護　１　・　２　・　３　・　４　・　５"
                        ' 図形インスタンス生成
                        Dim shape2 As Microsoft.Office.Interop.Excel.Shape = shapes2.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 177.75, 158.25, 12, 12)
                        ' 図形のプロパティにアクセス
                        shape2.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse '塗りつぶし
                        shape2.Line.ForeColor.SchemeColor = 0 '枠線の色:黒
                        shape2.Line.Weight = 0.75            '枠線の太さ
                    End If

                    If (DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("要介護状態区分").ToString) = "要介護4" Then
                        .Cells(14, 21) = "要介護　１　・　２　・　３　・　４　・　５"
                        ' 図形インスタンス生成
                        Dim shape2 As Microsoft.Office.Interop.Excel.Shape = shapes2.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 198.75, 158.25, 12, 12)
                        ' 図形のプロパティにアクセス
                        shape2.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse '塗りつぶし
                        shape2.Line.ForeColor.SchemeColor = 0 '枠線の色:黒
                        shape2.Line.Weight = 0.75            '枠線の太さ
                    End If

                    If (DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("要介護状態区分").ToString) = "要介護5" Then
                        .Cells(14, 21) = "要介護　１　・　２　・　３　・　４　・　５"
                        ' 図形インスタンス生成
                        Dim shape2 As Microsoft.Office.Interop.Excel.Shape = shapes2.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 219, 158.25, 12, 12)
                        ' 図形のプロパティにアクセス
                        shape2.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse '塗りつぶし
                        shape2.Line.ForeColor.SchemeColor = 0 '枠線の色:黒
                        shape2.Line.Weight = 0.75            '枠線の太さ
                    End If

                    '認定有効期間
                    .Cells(15, 28) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("認定有効期間開始").ToString), "", Mid((DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("認定有効期間開始").ToString), 2, 1))
                    ' The certification start date follows the birth-date pattern, characters 2,
                    ' 3, 5, 6, 8 and the last. They go into row 15, columns 28, 32, 40, 44, 52 and
                    ' 56. The wider eight-column gaps fall between the year, month and day pairs.
                    .Cells(15, 32) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("認定有効期間開始").ToString), "", Mid((DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("認定有効期間開始").ToString), 3, 1))
                    .Cells(15, 40) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("認定有効期間開始").ToString), "", Mid((DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("認定有効期間開始").ToString), 5, 1))
                    .Cells(15, 44) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("認定有効期間開始").ToString), "", Mid((DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("認定有効期間開始").ToString), 6, 1))
                    .Cells(15, 52) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("認定有効期間開始").ToString), "", Mid((DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("認定有効期間開始").ToString), 8, 1))
                    .Cells(15, 56) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("認定有効期間開始").ToString), "", Right(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("認定有効期間開始").ToString, 1))

                    ' The end date uses the same character positions and the same columns one row
                    ' lower, in row 16.
                    .Cells(16, 28) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("認定有効期間終了").ToString), "", Mid((DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("認定有効期間終了").ToString), 2, 1))
                    .Cells(16, 32) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("認定有効期間終了").ToString), "", Mid((DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("認定有効期間終了").ToString), 3, 1))
                    .Cells(16, 40) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("認定有効期間終了").ToString), "", Mid((DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("認定有効期間終了").ToString), 5, 1))
                    .Cells(16, 44) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("認定有効期間終了").ToString), "", Mid((DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("認定有効期間終了").ToString), 6, 1))
                    .Cells(16, 52) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("認定有効期間終了").ToString), "", Mid((DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("認定有効期間終了").ToString), 8, 1))
                    .Cells(16, 56) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("認定有効期間終了").ToString), "", Right(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("認定有効期間終了").ToString, 1))

                    '請求事業者番号
                    .Cells(7, 95) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString), "", Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString, 1))
                    .Cells(7, 100) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString), "", Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString, 2, 1))
                    .Cells(7, 105) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString), "", Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString, 3, 1))
                    .Cells(7, 110) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString), "", Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString, 4, 1))
                    .Cells(7, 115) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString), "", Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString, 5, 1))
                    .Cells(7, 120) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString), "", Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString, 6, 1))
                    .Cells(7, 125) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString), "", Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString, 7, 1))
                    .Cells(7, 130) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString), "", Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString, 8, 1))
                    .Cells(7, 135) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString), "", Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString, 9, 1))
                    ' The ten boxes of 請求事業者事業所番号 in row 7 run from column 95 to 140 in steps of
                    ' five, taking characters 1 to 9 and then the last one.
                    .Cells(7, 140) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString), "", Right(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所番号").ToString, 1))

                    ' 請求事業所名
                    .Cells(9, 95) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所名称").ToString), "", DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者事業所名称").ToString)

                    ' 請求事業所郵便番号
                    .Cells(11, 99) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者郵便番号").ToString), "", Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者郵便番号").ToString, 1))
                    ' Seven boxes take characters 1–3 and 5–8 of the stored "123-4567". The wider jump
                    ' from column 107 to 115 separates the first three boxes from the last four.
                    .Cells(11, 103) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者郵便番号").ToString), "", Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者郵便番号").ToString, 2, 1))
                    .Cells(11, 107) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者郵便番号").ToString), "", Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者郵便番号").ToString, 3, 1))
                    .Cells(11, 115) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者郵便番号").ToString), "", Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者郵便番号").ToString, 5, 1))
                    .Cells(11, 119) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者郵便番号").ToString), "", Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者郵便番号").ToString, 6, 1))
                    .Cells(11, 123) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者郵便番号").ToString), "", Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者郵便番号").ToString, 7, 1))
                    .Cells(11, 127) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者郵便番号").ToString), "", Right(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者郵便番号").ToString, 1))

                    ' 請求事業所所在地
                    .Cells(12, 95) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者所在地").ToString), "", DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者所在地").ToString)

                    ' 請求事業所連絡先
                    .Cells(15, 108) = IIf(IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者連絡先").ToString), "", DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求事業者連絡先").ToString)

                    ' 入所年月日
                    If IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("入所年月日")) = False Then
                        ' Unlike the fields above, the test here is on the raw field, not on its
                        ' text. A DBNull 入所年月日 therefore leaves all six cells as the template has
                        ' them instead of writing empty strings. A present date fills row 18 at
                        ' columns 16, 19, 25, 28, 34 and 37 from characters 2, 3, 5, 6, 8 and the
                        ' last.
                        .Cells(18, 16) = Mid((DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("入所年月日").ToString), 2, 1)
                        .Cells(18, 19) = Mid((DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("入所年月日").ToString), 3, 1)
                        .Cells(18, 25) = Mid((DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("入所年月日").ToString), 5, 1)
                        .Cells(18, 28) = Mid((DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("入所年月日").ToString), 6, 1)
                        .Cells(18, 34) = Mid((DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("入所年月日").ToString), 8, 1)
                        .Cells(18, 37) = Right(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("入所年月日").ToString, 1)
                    End If

                    ' 退所年月日
                    If IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("退所年月日")) = False Then
                        ' 退所年月日 is handled the same way and goes into row 18 at columns 52, 55,
                        ' 61, 64, 70 and 73. It is skipped entirely when the field is DBNull.
                        .Cells(18, 52) = Mid((DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("退所年月日").ToString), 2, 1)
                        .Cells(18, 55) = Mid((DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("退所年月日").ToString), 3, 1)
                        .Cells(18, 61) = Mid((DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("退所年月日").ToString), 5, 1)
                        .Cells(18, 64) = Mid((DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("退所年月日").ToString), 6, 1)
                        .Cells(18, 70) = Mid((DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("退所年月日").ToString), 8, 1)
                        .Cells(18, 73) = Right(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("退所年月日").ToString, 1)
                    End If

                    '入所実日数
                    .Cells(18, 97) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("入所実日数").ToString) = 2, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("入所実日数").ToString, 1), "")
                    ' Day counts use two boxes. The tens box at column 97 is filled only when the
                    ' text is exactly two characters long, and the units box always gets the last
                    ' character. So 15 gives 1 and 5, and 7 gives blank and 7. A DBNull field
                    ' becomes "" and leaves both boxes blank.
                    .Cells(18, 100) = Right(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("入所実日数").ToString, 1)

                    '外泊日数
                    .Cells(18, 114) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("外泊日数").ToString) = 2, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("外泊日数").ToString, 1), "")
                    ' 外泊日数 follows the same two-box rule in columns 114 and 117, so a stored 0
                    ' prints a single 0 in the units box.
                    .Cells(18, 117) = Right(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("外泊日数").ToString, 1)

                    ' 入所前の状況
                    If (DbDt2.AsEnumerable.ElementAtOrDefault(0).Item("入所前の状況").ToString).ToString = "居宅" Then
                        ' 図形インスタンス生成
                        Dim shape As Microsoft.Office.Interop.Excel.Shape = shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 260.25, 230.0, 12, 12)
                        ' 図形のプロパティにアクセス
                        shape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse '塗りつぶし
                        shape.Line.ForeColor.SchemeColor = 0 '枠線の色:黒
                        shape.Line.Weight = 0.75            '枠線の太さ
                    End If

                    ' The 入所前の状況 ovals come from the 介護記録マスタ row, not from 様式第九, and are chosen by
                    ' exact text. The first line of choices sits at top 230: 居宅 at left 260.25,
                    ' 医療機関 at 283.5, and the two facility types at 319.5 and 384. The second line
                    ' sits at top 239.25, at lefts 260.25, 331.5, 422.25 and 500.5. Text that
                    ' matches none of them draws no oval.
                    If (DbDt2.AsEnumerable.ElementAtOrDefault(0).Item("入所前の状況").ToString).ToString = "医療機関" Then
                        ' 図形インスタンス生成
                        Dim shape As Microsoft.Office.Interop.Excel.Shape = shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 283.5, 230.0, 12, 12)
                        ' 図形のプロパティにアクセス
                        shape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse '塗りつぶし
                        shape.Line.ForeColor.SchemeColor = 0 '枠線の色:黒
                        shape.Line.Weight = 0.75            '枠線の太さ
                    End If

                    If (DbDt2.AsEnumerable.ElementAtOrDefault(0).Item("入所前の状況").ToString).ToString = "介護老人福祉施設" Then
                        ' 図形インスタンス生成
                        Dim shape As Microsoft.Office.Interop.Excel.Shape = shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 319.5, 230.0, 12, 12)
                        ' 図形のプロパティにアクセス
                        shape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse '塗りつぶし
                        shape.Line.ForeColor.SchemeColor = 0 '枠線の色:黒
                        shape.Line.Weight = 0.75            '枠線の太さ
                    End If

                    If (DbDt2.AsEnumerable.ElementAtOrDefault(0).Item("入所前の状況").ToString).ToString = "介護老人保健施設" Then
                        ' 図形インスタンス生成
                        Dim shape As Microsoft.Office.Interop.Excel.Shape = shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 384, 230.0, 12, 12)
                        ' 図形のプロパティにアクセス
                        shape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse '塗りつぶし
                        shape.Line.ForeColor.SchemeColor = 0 '枠線の色:黒
                        shape.Line.Weight = 0.75            '枠線の太さ
                    End If

                    If (DbDt2.AsEnumerable.ElementAtOrDefault(0).Item("入所前の状況").ToString).ToString = "介護療養型医療施設" Then
                        ' 図形インスタンス生成
                        Dim shape As Microsoft.Office.Interop.Excel.Shape = shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 260.25, 239.25, 12, 12)
                        ' 図形のプロパティにアクセス
                        shape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse '塗りつぶし
                        shape.Line.ForeColor.SchemeColor = 0 '枠線の色:黒
                        shape.Line.Weight = 0.75            '枠線の太さ

                    End If

                    If (DbDt2.AsEnumerable.ElementAtOrDefault(0).Item("入所前の状況").ToString).ToString = "特定施設入居者生活介護" Then
                        ' 図形インスタンス生成
                        Dim shape As Microsoft.Office.Interop.Excel.Shape = shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 331.5, 239.25, 12, 12)
                        ' 図形のプロパティにアクセス
                        shape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse '塗りつぶし
                        shape.Line.ForeColor.SchemeColor = 0 '枠線の色:黒
                        shape.Line.Weight = 0.75            '枠線の太さ
                    End If

                    If (DbDt2.AsEnumerable.ElementAtOrDefault(0).Item("入所前の状況").ToString).ToString = "認知症対応型共同生活介護" Then
                        ' 図形インスタンス生成
                        Dim shape As Microsoft.Office.Interop.Excel.Shape = shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 422.25, 239.25, 12, 12)
                        ' 図形のプロパティにアクセス
                        shape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse '塗りつぶし
                        shape.Line.ForeColor.SchemeColor = 0 '枠線の色:黒
                        shape.Line.Weight = 0.75            '枠線の太さ
                    End If

                    If (DbDt2.AsEnumerable.ElementAtOrDefault(0).Item("入所前の状況").ToString).ToString = "その他" Then
                        ' 図形インスタンス生成
                        Dim shape As Microsoft.Office.Interop.Excel.Shape = shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 500.5, 239.25, 12, 12)
                        ' 図形のプロパティにアクセス
                        shape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse '塗りつぶし
                        shape.Line.ForeColor.SchemeColor = 0 '枠線の色:黒
                        shape.Line.Weight = 0.75            '枠線の太さ
                    End If

                    ' 退所後の状況
                    If (DbDt2.AsEnumerable.ElementAtOrDefault(0).Item("退所後の状況").ToString).ToString = "居宅" Then
                        ' 図形インスタンス生成
                        Dim shape As Microsoft.Office.Interop.Excel.Shape = shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 75.75, 257.75, 12, 12)
                        ' 図形のプロパティにアクセス
                        shape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse '塗りつぶし
                        shape.Line.ForeColor.SchemeColor = 0 '枠線の色:黒
                        shape.Line.Weight = 0.75            '枠線の太さ
                    End If

                    ' 退所後の状況 uses one line of options at top 257.75, with left edges from 75.75
                    ' for 居宅 to 511.5 for 介護療養型医療施設入院. As with the other status ovals, only an
                    ' exact text match draws one. A stored value spelled differently leaves the
                    ' whole row unmarked.
                    If (DbDt2.AsEnumerable.ElementAtOrDefault(0).Item("退所後の状況").ToString).ToString = "介護施設" Then
                        ' 図形インスタンス生成
                        Dim shape As Microsoft.Office.Interop.Excel.Shape = shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 104.25, 257.75, 12, 12)
                        ' 図形のプロパティにアクセス
                        shape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse '塗りつぶし
                        shape.Line.ForeColor.SchemeColor = 0 '枠線の色:黒
                        shape.Line.Weight = 0.75            '枠線の太さ
                    End If

                    If (DbDt2.AsEnumerable.ElementAtOrDefault(0).Item("退所後の状況").ToString).ToString = "医療機関入院" Then
                        ' 図形インスタンス生成
                        Dim shape As Microsoft.Office.Interop.Excel.Shape = shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 165, 257.75, 12, 12)
                        ' 図形のプロパティにアクセス
                        shape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse '塗りつぶし
                        shape.Line.ForeColor.SchemeColor = 0 '枠線の色:黒
                        shape.Line.Weight = 0.75            '枠線の太さ
                    End If

                    If (DbDt2.AsEnumerable.ElementAtOrDefault(0).Item("退所後の状況").ToString).ToString = "死亡" Then
                        ' 図形インスタンス生成
                        Dim shape As Microsoft.Office.Interop.Excel.Shape = shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 192.75, 257.75, 12, 12)
                        ' 図形のプロパティにアクセス
                        shape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse '塗りつぶし
                        shape.Line.ForeColor.SchemeColor = 0 '枠線の色:黒
                        shape.Line.Weight = 0.75            '枠線の太さ
                    End If

                    If (DbDt2.AsEnumerable.ElementAtOrDefault(0).Item("退所後の状況").ToString).ToString = "その他" Then
                        ' 図形インスタンス生成
                        Dim shape As Microsoft.Office.Interop.Excel.Shape = shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 228, 257.75, 12, 12)
                        ' 図形のプロパティにアクセス
                        shape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse '塗りつぶし
                        shape.Line.ForeColor.SchemeColor = 0 '枠線の色:黒
                        shape.Line.Weight = 0.75            '枠線の太さ
                    End If

                    If (DbDt2.AsEnumerable.ElementAtOrDefault(0).Item("退所後の状況").ToString).ToString = "介護福祉施設入所" Then
                        ' 図形インスタンス生成
                        Dim shape As Microsoft.Office.Interop.Excel.Shape = shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 321.0, 257.75, 12, 12)
                        ' 図形のプロパティにアクセス
                        shape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse '塗りつぶし
                        shape.Line.ForeColor.SchemeColor = 0 '枠線の色:黒
                        shape.Line.Weight = 0.75            '枠線の太さ
                    End If

                    If (DbDt2.AsEnumerable.ElementAtOrDefault(0).Item("退所後の状況").ToString).ToString = "介護保険施設入所" Then
                        ' 図形インスタンス生成
                        Dim shape As Microsoft.Office.Interop.Excel.Shape = shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 416.25, 257.75, 12, 12)
                        ' 図形のプロパティにアクセス
                        shape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse '塗りつぶし
                        shape.Line.ForeColor.SchemeColor = 0 '枠線の色:黒
                        shape.Line.Weight = 0.75            '枠線の太さ
                    End If

                    If (DbDt2.AsEnumerable.ElementAtOrDefault(0).Item("退所後の状況").ToString).ToString = "介護療養型医療施設入院" Then
                        ' 図形インスタンス生成
                        Dim shape As Microsoft.Office.Interop.Excel.Shape = shapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 511.5, 257.75, 12, 12)
                        ' 図形のプロパティにアクセス
                        shape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse '塗りつぶし
                        shape.Line.ForeColor.SchemeColor = 0 '枠線の色:黒
                        shape.Line.Weight = 1      '枠線の太さ
                    End If

                    ' Amounts of up to six digits are right-aligned into six boxes five columns
                    ' apart. Each box checks the text length and takes the character that lands
                    ' there. For 12345, which has length 5, columns 25 to 50 get blank, 1, 2, 3, 4
                    ' and 5; for 7, only column 50 gets 7. The last box always takes the final
                    ' character, so a zero total prints 0. A value longer than six characters
                    ' leaves every other box blank. IIf evaluates all its branches, but Mid past
                    ' the end returns "", so short values do not throw.
                    If IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計保険分")) = False Then
                        .Cells(48, 25) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計保険分").ToString) = 6, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計保険分").ToString, 1), "")
                        .Cells(48, 30) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計保険分").ToString) = 6, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計保険分").ToString, 2, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計保険分").ToString) = 5, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計保険分").ToString, 1), ""))
                        .Cells(48, 35) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計保険分").ToString) = 6, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計保険分").ToString, 3, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計保険分").ToString) = 5, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計保険分").ToString, 2, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計保険分").ToString) = 4, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計保険分").ToString, 1), "")))
                        .Cells(48, 40) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計保険分").ToString) = 6, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計保険分").ToString, 4, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計保険分").ToString) = 5, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計保険分").ToString, 3, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計保険分").ToString) = 4, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計保険分").ToString, 2, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計保険分").ToString) = 3, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計保険分").ToString, 1), ""))))
                        .Cells(48, 45) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計保険分").ToString) = 6, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計保険分").ToString, 5, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計保険分").ToString) = 5, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計保険分").ToString, 4, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計保険分").ToString) = 4, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計保険分").ToString, 3, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計保険分").ToString) = 3, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計保険分").ToString, 2, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計保険分").ToString) = 2, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計保険分").ToString, 1), "")))))
                        .Cells(48, 50) = Right(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計保険分").ToString, 1)
                    End If

                    ' The public-expense unit total uses the same right alignment in columns 55 to
                    ' 80, with one difference in the last box. That box compares the text with 0,
                    ' and under implicit conversion "0" equals 0, so a zero total prints nothing
                    ' at all. The insurance total above prints a single 0 instead.
                    If IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計公費分")) = False Then
                        .Cells(48, 55) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計公費分").ToString) = 6, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計公費分").ToString, 1), "")
                        .Cells(48, 60) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計公費分").ToString) = 6, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計公費分").ToString, 2, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計公費分").ToString) = 5, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計公費分").ToString, 1), ""))
                        .Cells(48, 65) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計公費分").ToString) = 6, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計公費分").ToString, 3, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計公費分").ToString) = 5, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計公費分").ToString, 2, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計公費分").ToString) = 4, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計公費分").ToString, 1), "")))
                        .Cells(48, 70) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計公費分").ToString) = 6, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計公費分").ToString, 4, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計公費分").ToString) = 5, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計公費分").ToString, 3, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計公費分").ToString) = 4, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計公費分").ToString, 2, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計公費分").ToString) = 3, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計公費分").ToString, 1), ""))))
                        .Cells(48, 75) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計公費分").ToString) = 6, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計公費分").ToString, 5, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計公費分").ToString) = 5, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計公費分").ToString, 4, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計公費分").ToString) = 4, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計公費分").ToString, 3, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計公費分").ToString) = 3, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計公費分").ToString, 2, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計公費分").ToString) = 2, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計公費分").ToString, 1), "")))))
                        .Cells(48, 80) = IIf(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計公費分").ToString = 0, "", (Right(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数合計公費分").ToString, 1)))

                    End If

                    ' The insured special-treatment unit total goes into columns 85 to 110 under
                    ' the same rules, including the blank result for a zero total.
                    If IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療単位数合計")) = False Then
                        .Cells(48, 85) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療単位数合計").ToString) = 6, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療単位数合計").ToString, 1), "")
                        .Cells(48, 90) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療単位数合計").ToString) = 6, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療単位数合計").ToString, 2, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療単位数合計").ToString) = 5, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療単位数合計").ToString, 1), ""))
                        .Cells(48, 95) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療単位数合計").ToString) = 6, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療単位数合計").ToString, 3, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療単位数合計").ToString) = 5, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療単位数合計").ToString, 2, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療単位数合計").ToString) = 4, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療単位数合計").ToString, 1), "")))
                        .Cells(48, 100) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療単位数合計").ToString) = 6, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療単位数合計").ToString, 4, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療単位数合計").ToString) = 5, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療単位数合計").ToString, 3, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療単位数合計").ToString) = 4, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療単位数合計").ToString, 2, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療単位数合計").ToString) = 3, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療単位数合計").ToString, 1), ""))))
                        .Cells(48, 105) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療単位数合計").ToString) = 6, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療単位数合計").ToString, 5, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療単位数合計").ToString) = 5, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療単位数合計").ToString, 4, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療単位数合計").ToString) = 4, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療単位数合計").ToString, 3, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療単位数合計").ToString) = 3, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療単位数合計").ToString, 2, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療単位数合計").ToString) = 2, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療単位数合計").ToString, 1), "")))))
                        .Cells(48, 110) = IIf(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療単位数合計").ToString = 0, "", (Right(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療単位数合計").ToString, 1)))

                    End If

                    ' The public-expense special-treatment unit total fills the last group of row
                    ' 48, columns 115 to 140, under the same rules.
                    If IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療単位数合計")) = False Then
                        .Cells(48, 115) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療単位数合計").ToString) = 6, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療単位数合計").ToString, 1), "")
                        .Cells(48, 120) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療単位数合計").ToString) = 6, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療単位数合計").ToString, 2, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療単位数合計").ToString) = 5, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療単位数合計").ToString, 1), ""))
                        .Cells(48, 125) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療単位数合計").ToString) = 6, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療単位数合計").ToString, 3, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療単位数合計").ToString) = 5, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療単位数合計").ToString, 2, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療単位数合計").ToString) = 4, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療単位数合計").ToString, 1), "")))
                        .Cells(48, 130) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療単位数合計").ToString) = 6, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療単位数合計").ToString, 4, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療単位数合計").ToString) = 5, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療単位数合計").ToString, 3, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療単位数合計").ToString) = 4, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療単位数合計").ToString, 2, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療単位数合計").ToString) = 3, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療単位数合計").ToString, 1), ""))))
                        .Cells(48, 135) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療単位数合計").ToString) = 6, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療単位数合計").ToString, 5, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療単位数合計").ToString) = 5, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療単位数合計").ToString, 4, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療単位数合計").ToString) = 4, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療単位数合計").ToString, 3, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療単位数合計").ToString) = 3, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療単位数合計").ToString, 2, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療単位数合計").ToString) = 2, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療単位数合計").ToString, 1), "")))))
                        .Cells(48, 140) = IIf(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療単位数合計").ToString = 0, "", (Right(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療単位数合計").ToString, 1)))

                    End If

                    ' The unit price goes into four boxes: characters 1 and 2, then character 4
                    ' and the last, with character 3 skipped. For the text 10.45 the boxes read 1,
                    ' 0, 4, 5. For 10.4 the last box is forced to 0, giving 1, 0, 4, 0. For 10 the
                    ' third box is forced to 0 and Right supplies the last 0, giving 1, 0, 0, 0.
                    .Cells(49, 25) = Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数単価保険分").ToString, 1)
                    .Cells(49, 30) = Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数単価保険分").ToString, 2, 1)
                    .Cells(49, 35) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数単価保険分").ToString) = 2, 0, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数単価保険分").ToString, 4, 1))
                    .Cells(49, 40) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数単価保険分").ToString) = 4, 0, (Right(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("単位数単価保険分").ToString, 1)))

                    ' Benefit rates use three boxes. A rate of 100 gives 1 in the first box, 0 in
                    ' the second because the < 100 test fails, and the final 0; a rate of 90 gives
                    ' blank, 9 and 0. Both tests compare the text with a number through implicit
                    ' conversion. A DBNull rate becomes "", and that comparison throws here rather
                    ' than leaving blanks.
                    .Cells(50, 25) = IIf(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険給付率").ToString = 100, 1, "")
                    .Cells(50, 30) = IIf(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険給付率").ToString < 100, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険給付率").ToString, 1), 0)
                    .Cells(50, 35) = Right(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険給付率").ToString, 1)

                    ' Each of the three remaining rate groups is gated by its own text box on
                    ' 利用者登録, read at the moment this runs. They follow the same three-box rule, in
                    ' columns 55 to 65, 85 to 95 and 115 to 125.
                    If 利用者登録.txt公費1受給者番号.Text <> "" Then
                        .Cells(50, 55) = IIf(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費1給付率").ToString = 100, 1, "")
                        .Cells(50, 60) = IIf(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費1給付率").ToString < 100, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費1給付率").ToString, 1), 0)
                        .Cells(50, 65) = Right(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費1給付率").ToString, 1)
                    End If
                    If 利用者登録.txt公費2受給者番号.Text <> "" Then
                        .Cells(50, 85) = IIf(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療給付率").ToString = 100, 1, "")
                        .Cells(50, 90) = IIf(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療給付率").ToString < 100, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療給付率").ToString, 1), 0)
                        .Cells(50, 95) = Right(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療給付率").ToString, 1)
                    End If
                    If 利用者登録.txt公費3受給者番号.Text <> "" Then
                        .Cells(50, 115) = IIf(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療給付率").ToString = 100, 1, "")
                        .Cells(50, 120) = IIf(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療給付率").ToString < 100, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療給付率").ToString, 1), 0)
                        .Cells(50, 125) = Right(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療給付率").ToString, 1)
                    End If


                    ' Billed amounts in row 51 use the six-box right alignment from row 48. For
                    ' the insurance share in columns 25 to 50, the last box always receives the
                    ' final character, so a zero amount prints 0.
                    If IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額保険分")) = False Then
                        .Cells(51, 25) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額保険分").ToString) = 6, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額保険分").ToString, 1), "")
                        .Cells(51, 30) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額保険分").ToString) = 6, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額保険分").ToString, 2, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額保険分").ToString) = 5, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額保険分").ToString, 1), ""))
                        .Cells(51, 35) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額保険分").ToString) = 6, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額保険分").ToString, 3, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額保険分").ToString) = 5, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額保険分").ToString, 2, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額保険分").ToString) = 4, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額保険分").ToString, 1), "")))
                        .Cells(51, 40) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額保険分").ToString) = 6, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額保険分").ToString, 4, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額保険分").ToString) = 5, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額保険分").ToString, 3, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額保険分").ToString) = 4, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額保険分").ToString, 2, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額保険分").ToString) = 3, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額保険分").ToString, 1), ""))))
                        .Cells(51, 45) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額保険分").ToString) = 6, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額保険分").ToString, 5, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額保険分").ToString) = 5, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額保険分").ToString, 4, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額保険分").ToString) = 4, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額保険分").ToString, 3, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額保険分").ToString) = 3, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額保険分").ToString, 2, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額保険分").ToString) = 2, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額保険分").ToString, 1), "")))))
                        .Cells(51, 50) = Right(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額保険分").ToString, 1)
                    End If

                    ' The public-expense billed amount fills columns 55 to 80. Its last box takes
                    ' the final character without the zero check, so 0 prints as 0, unlike the
                    ' public-expense unit total in row 48.
                    If IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額公費分")) = False Then
                        .Cells(51, 55) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額公費分").ToString) = 6, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額公費分").ToString, 1), "")
                        .Cells(51, 60) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額公費分").ToString) = 6, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額公費分").ToString, 2, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額公費分").ToString) = 5, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額公費分").ToString, 1), ""))
                        .Cells(51, 65) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額公費分").ToString) = 6, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額公費分").ToString, 3, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額公費分").ToString) = 5, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額公費分").ToString, 2, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額公費分").ToString) = 4, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額公費分").ToString, 1), "")))
                        .Cells(51, 70) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額公費分").ToString) = 6, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額公費分").ToString, 4, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額公費分").ToString) = 5, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額公費分").ToString, 3, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額公費分").ToString) = 4, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額公費分").ToString, 2, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額公費分").ToString) = 3, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額公費分").ToString, 1), ""))))
                        .Cells(51, 75) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額公費分").ToString) = 6, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額公費分").ToString, 5, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額公費分").ToString) = 5, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額公費分").ToString, 4, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額公費分").ToString) = 4, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額公費分").ToString, 3, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額公費分").ToString) = 3, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額公費分").ToString, 2, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額公費分").ToString) = 2, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額公費分").ToString, 1), "")))))
                        .Cells(51, 80) = Right(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("請求額公費分").ToString, 1)
                    End If


                    ' The insured special-treatment billed amount fills columns 85 to 110, and a
                    ' zero amount prints nothing.
                    If IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療請求額")) = False Then
                        .Cells(51, 85) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療請求額").ToString) = 6, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療請求額").ToString, 1), "")
                        .Cells(51, 90) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療請求額").ToString) = 6, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療請求額").ToString, 2, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療請求額").ToString) = 5, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療請求額").ToString, 1), ""))
                        .Cells(51, 95) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療請求額").ToString) = 6, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療請求額").ToString, 3, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療請求額").ToString) = 5, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療請求額").ToString, 2, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療請求額").ToString) = 4, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療請求額").ToString, 1), "")))
                        .Cells(51, 100) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療請求額").ToString) = 6, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療請求額").ToString, 4, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療請求額").ToString) = 5, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療請求額").ToString, 3, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療請求額").ToString) = 4, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療請求額").ToString, 2, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療請求額").ToString) = 3, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療請求額").ToString, 1), ""))))
                        .Cells(51, 105) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療請求額").ToString) = 6, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療請求額").ToString, 5, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療請求額").ToString) = 5, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療請求額").ToString, 4, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療請求額").ToString) = 4, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療請求額").ToString, 3, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療請求額").ToString) = 3, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療請求額").ToString, 2, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療請求額").ToString) = 2, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療請求額").ToString, 1), "")))))
                        .Cells(51, 110) = IIf(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療請求額").ToString = 0, "", (Right(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("保険分特定治療請求額").ToString, 1)))
                    End If

                    If IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療請求額")) = False Then
                        ' The public-expense special-treatment amount also depends on cell (45,
                        ' 112) of the sheet. None of the writes above touch row 45, and the detail
                        ' writer runs only later, so this reads whatever the template holds there.
                        ' An empty cell's Value is Nothing, which VB treats as equal to "". A
                        ' blank cell therefore clears all six boxes instead of writing the amount.
                        If .Cells(45, 112).value = "" Then
                            .Cells(51, 115) = ""
                            .Cells(51, 120) = ""
                            .Cells(51, 125) = ""
                            .Cells(51, 130) = ""
                            .Cells(51, 135) = ""
                            .Cells(51, 140) = ""
                        Else
                            ' When (45, 112) holds something, the amount is written with the same
                            ' right alignment, and a zero amount leaves the last box blank.
                            .Cells(51, 115) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療請求額").ToString) = 6, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療請求額").ToString, 1), "")
                            .Cells(51, 120) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療請求額").ToString) = 6, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療請求額").ToString, 2, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療請求額").ToString) = 5, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療請求額").ToString, 1), ""))
                            .Cells(51, 125) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療請求額").ToString) = 6, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療請求額").ToString, 3, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療請求額").ToString) = 5, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療請求額").ToString, 2, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療請求額").ToString) = 4, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療請求額").ToString, 1), "")))
                            .Cells(51, 130) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療請求額").ToString) = 6, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療請求額").ToString, 4, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療請求額").ToString) = 5, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療請求額").ToString, 3, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療請求額").ToString) = 4, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療請求額").ToString, 2, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療請求額").ToString) = 3, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療請求額").ToString, 1), ""))))
                            .Cells(51, 135) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療請求額").ToString) = 6, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療請求額").ToString, 5, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療請求額").ToString) = 5, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療請求額").ToString, 4, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療請求額").ToString) = 4, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療請求額").ToString, 3, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療請求額").ToString) = 3, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療請求額").ToString, 2, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療請求額").ToString) = 2, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療請求額").ToString, 1), "")))))
                            .Cells(51, 140) = IIf(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療請求額").ToString = 0, "", (Right(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("公費分特定治療請求額").ToString, 1)))

                        End If
                    End If

                    ' The user's insurance share goes into row 52, columns 25 to 50, with the
                    ' six-box alignment, and a zero amount prints 0.
                    If IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額保険分")) = False Then
                        .Cells(52, 25) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額保険分").ToString) = 6, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額保険分").ToString, 1), "")
                        .Cells(52, 30) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額保険分").ToString) = 6, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額保険分").ToString, 2, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額保険分").ToString) = 5, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額保険分").ToString, 1), ""))
                        .Cells(52, 35) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額保険分").ToString) = 6, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額保険分").ToString, 3, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額保険分").ToString) = 5, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額保険分").ToString, 2, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額保険分").ToString) = 4, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額保険分").ToString, 1), "")))
                        .Cells(52, 40) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額保険分").ToString) = 6, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額保険分").ToString, 4, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額保険分").ToString) = 5, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額保険分").ToString, 3, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額保険分").ToString) = 4, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額保険分").ToString, 2, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額保険分").ToString) = 3, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額保険分").ToString, 1), ""))))
                        .Cells(52, 45) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額保険分").ToString) = 6, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額保険分").ToString, 5, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額保険分").ToString) = 5, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額保険分").ToString, 4, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額保険分").ToString) = 4, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額保険分").ToString, 3, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額保険分").ToString) = 3, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額保険分").ToString, 2, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額保険分").ToString) = 2, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額保険分").ToString, 1), "")))))
                        .Cells(52, 50) = Right(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額保険分").ToString, 1)
                    End If


                    ' The user's public-expense share fills row 52, columns 55 to 80, and a zero
                    ' value leaves every box blank. After this block the same worksheet is passed
                    ' to 帳票作成.様式第九明細書込. The header cells are therefore already in place when the
                    ' detail rows are written.
                    If IsDBNull(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額公費分")) = False Then
                        .Cells(52, 55) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額公費分").ToString) = 6, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額公費分").ToString, 1), "")
                        .Cells(52, 60) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額公費分").ToString) = 6, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額公費分").ToString) = 5, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額公費分").ToString, 1), ""))
                        .Cells(52, 65) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額公費分").ToString) = 6, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額公費分").ToString, 3, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額公費分").ToString) = 5, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額公費分").ToString) = 4, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額公費分").ToString, 1), "")))
                        .Cells(52, 70) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額公費分").ToString) = 6, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額公費分").ToString, 4, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額公費分").ToString) = 5, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額公費分").ToString, 3, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額公費分").ToString) = 4, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額公費分").ToString) = 3, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額公費分").ToString, 1), ""))))
                        .Cells(52, 75) = IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額公費分").ToString) = 6, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額公費分").ToString, 5, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額公費分").ToString) = 5, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額公費分").ToString, 4, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額公費分").ToString) = 4, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額公費分").ToString, 3, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額公費分").ToString) = 3, Mid(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額公費分").ToString) = 2, Left(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額公費分").ToString, 1), "")))))
                        .Cells(52, 80) = IIf(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額公費分").ToString = 0, "", (Right(DbDt1.AsEnumerable.ElementAtOrDefault(0).Item("利用者負担額公費分").ToString, 1)))

                    End If

                    帳票作成.様式第九明細書込(wSheet)

                End With
            End With

            '   Excelオブジェクトの設定を解除する
            wSheet = Nothing
            ' Alerts are turned off so that SaveAs does not ask before replacing a file and Close
            ' does not prompt. They are turned back on after the save.
            appExcel.DisplayAlerts = False           'アラート非表示
            ' The save and close run only for Excel 12 or later, the versions that write .xlsx. On
            ' older versions nothing is written and the workbook is discarded when Excel quits.
            If appExcel.Version >= 12 Then
                ' This path must stay identical to the one built at the top, which the Kill
                ' targeted. The form texts are read again here, so they are expected not to change
                ' while the sheet is being filled.
                strFName = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\サービス提供証明書18(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
                ' ActiveWorkbook is the template opened earlier, the only workbook this hidden
                ' instance opened. SaveAs gives it the new path, so the Close below saves to the
                ' My Documents file rather than to the template.
                appExcel.ActiveWorkbook.SaveAs(strFName)                '別名で保存（上書き）
                提供サービス_実績フォロー.Cursor = System.Windows.Forms.Cursors.Default
                ' Close(True) saves once more to the SaveAs path before closing. After this, the
                ' Quit in Finally finds no open workbook from this run.
                appExcel.ActiveWorkbook.Close(True)
            End If
            appExcel.DisplayAlerts = True            'アラート表示
            ' The connection is closed after the save, once neither adapter is needed. The two
            ' DataTables stay in memory until the method returns.
            Conn.Close()
        End With
        Finally
            ' Finally runs after both success and failure. Alerts are switched off again because a
            ' failure can leave the filled workbook unsaved, and Quit would otherwise ask whether
            ' to save it. With alerts off, the unsaved work is discarded.
            appExcel.DisplayAlerts = False
            appExcel.Quit()
            ' After Quit, the application object is passed to MRComObject, and appExcel is not
            ' used again after this call.
            MRComObject(appExcel)
        End Try

    End Sub
End Module
