' Builds a filled-in Excel statement for one person and month. It reads a single row from the 様式第五
' table through the Jet OLE DB provider, writes it into the first worksheet of a template
' workbook, and saves the result to My Documents when Excel reports version 12 or later. The sheet
' holds two copies of the form, and most blocks write both, offset by 62 rows for cells and 792
' points for drawn marks; copy 1 carries 公費1's numbers and rate and copy 2 carries 公費2's. Codes
' and dates go one character per cell, amounts are right-aligned into fixed six-cell fields, and
' choices such as era, sex and care level are marked with outline ovals. Inputs come from the
' 提供サービス_実績フォロー and 利用者登録 forms, and a Finally block quits Excel whether or not the filling
' succeeds.
Partial Module 帳票様式第五の二複数公費2作成


    ''' <summary>
    ''' Takes no arguments. Its inputs are the controls on 提供サービス_実績フォロー (name, month, 整理番号) and on
    ''' 利用者登録 (which 公費 numbers are present), so both forms must hold the current person's values
    ''' before this is called.
    ''' </summary>
    Sub 様式第五の二1()

        'Excelオブジェクト
        Dim App As Microsoft.Office.Interop.Excel.Application
        Dim Book As Microsoft.Office.Interop.Excel.Workbook
        Dim myBooks As Microsoft.Office.Interop.Excel.Workbooks
        Dim MyFile As String = ""
        Dim Sheet1 As Microsoft.Office.Interop.Excel.Worksheet
        Dim Sheets As Microsoft.Office.Interop.Excel.Sheets

        Dim cnn As System.Data.OleDb.OleDbConnection
        Dim ad As System.Data.OleDb.OleDbDataAdapter
        Dim dt As System.Data.DataTable

        Dim xlsShape As Microsoft.Office.Interop.Excel.Shape
        Dim xlsShapes As Microsoft.Office.Interop.Excel.Shapes

        Dim i, m, u, p, q, r1, r2 As Integer

        ' Any earlier output with the same name is deleted so that SaveAs later writes to a free
        ' path. This runs before Excel is started, so if Kill raises an error because the file is
        ' locked, no Excel instance has been created yet.
        If System.IO.File.Exists(System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\居宅サービス介護給付費明細書（様式第五の二複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx") = True Then Kill(System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\居宅サービス介護給付費明細書（様式第五の二複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")


        'Excelの設定
        App = New Microsoft.Office.Interop.Excel.Application
        ' Everything after this point is inside Try so that the Finally block quits Excel even
        ' when opening the template, the query or a conversion fails. There is no Catch, so the
        ' exception itself still reaches the caller.
        Try
        myBooks = App.Workbooks
        MyFile = "C:\介護給付費請求業務体験版\居宅サービス介護給付費明細書（様式第五の二複数公費）.xltx"
        ' Open's third argument is ReadOnly, passed as False. The template is never saved under
        ' its own name, because the result goes out through SaveAs to a different path.
        Book = myBooks.Open(MyFile, , False)

        '作成するワークシートを設定
        Sheets = Book.Worksheets
        ' Both copies of the statement sit on this first worksheet, one below the other, and every
        ' cell write and shape below targets it.
        Sheet1 = Sheets.Item(1)

        'Excelを見えないようにする
        With App
            ' The instance stays hidden for the whole run and is never shown; it is closed in the
            ' Finally block.
            .Visible = False
        End With

        'オブジェクト変数をデータベースに接続
        cnn = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" _
                                                    & "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        'データベースを開く
        cnn.Open()

        提供サービス_実績フォロー.ToolStripProgressBar1.Visible = True

        'テーブルから全て読み込む
        ad = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第五 WHERE 実施年月=?" & " AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cnn)
        ' OLE DB matches ? placeholders by position, not by name, so this value binds to the
        ' single ? used for 実施年月. 整理番号 goes into the SQL text as the number Val reads from the
        ' text box, which is 0 when the box has no leading digits.
        ad.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)

        'データベースにアクセス
        dt = New System.Data.DataTable
        ' Every later step reads only dt(0), the first matching row, so additional rows are
        ' ignored. If no row matches, reading dt(0) fails and the Finally block closes Excel.
        ad.Fill(dt)
        ' The connection can close straight after Fill because the DataTable keeps its own copy of
        ' the rows, and nothing below queries the database again.
        cnn.Close()

        '請求年月－年
        For r1 = 1 To 2
            ' Each block runs twice, once per copy: copy 1 starts at row 3 and copy 2 at row 3 +
            ' 62 = 65, so the same offsets fill both halves. 実施年月 is read by character position,
            ' skipping characters 1 and 4. A value shaped like A12.34 therefore puts 1, 2, 3 and 4
            ' into columns 113, 117, 129 and 133.
            Sheet1.Cells(3 + 62 * (r1 - 1), 113) = IIf(IsDBNull(dt(0)("実施年月").ToString) = True, "", Mid(dt(0)("実施年月").ToString, 2, 1))
            Sheet1.Cells(3 + 62 * (r1 - 1), 117) = IIf(IsDBNull(dt(0)("実施年月").ToString) = True, "", Mid(dt(0)("実施年月").ToString, 3, 1))
            Sheet1.Cells(3 + 62 * (r1 - 1), 129) = IIf(IsDBNull(dt(0)("実施年月").ToString) = True, "", Mid(dt(0)("実施年月").ToString, 5, 1))
            Sheet1.Cells(3 + 62 * (r1 - 1), 133) = IIf(IsDBNull(dt(0)("実施年月").ToString) = True, "", Right(dt(0)("実施年月").ToString, 1))
        Next

        '公費負担
        For p = 1 To 2
            ' Copy 1 gets 公費1's number and copy 2 公費2's. The checks read the 利用者登録 form, not
            ' the record, so that form decides whether a number is printed.
            If p = 1 AndAlso 利用者登録.txt公費1負担者番号.Text <> "" Then
                ' Each character of the number gets its own cell at column 24 + 5 × (position −
                ' 1), so positions 1 to 8 land in columns 24 to 59. The last cell uses Right, so
                ' it holds the final character whatever the length.
                Sheet1.Cells(3 + 62 * (p - 1), 24) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString) = True, "", Left(dt(0)("公費1負担者番号").ToString, 1))
                Sheet1.Cells(3 + 62 * (p - 1), 29) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString) = True, "", Mid(dt(0)("公費1負担者番号").ToString, 2, 1))
                Sheet1.Cells(3 + 62 * (p - 1), 34) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString) = True, "", Mid(dt(0)("公費1負担者番号").ToString, 3, 1))
                Sheet1.Cells(3 + 62 * (p - 1), 39) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString) = True, "", Mid(dt(0)("公費1負担者番号").ToString, 4, 1))
                Sheet1.Cells(3 + 62 * (p - 1), 44) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString) = True, "", Mid(dt(0)("公費1負担者番号").ToString, 5, 1))
                Sheet1.Cells(3 + 62 * (p - 1), 49) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString) = True, "", Mid(dt(0)("公費1負担者番号").ToString, 6, 1))
                Sheet1.Cells(3 + 62 * (p - 1), 54) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString) = True, "", Mid(dt(0)("公費1負担者番号").ToString, 7, 1))
                Sheet1.Cells(3 + 62 * (p - 1), 59) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString) = True, "", Right(dt(0)("公費1負担者番号").ToString, 1))
            End If

            If p = 2 AndAlso 利用者登録.txt公費2負担者番号.Text <> "" Then
                ' 公費2's digits use the same columns as 公費1's, but only on copy 2, at row 65. If
                ' the 利用者登録 box is empty, these cells keep whatever the template holds.
                Sheet1.Cells(3 + 62 * (p - 1), 24) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString) = True, "", Left(dt(0)("公費2負担者番号").ToString, 1))
                Sheet1.Cells(3 + 62 * (p - 1), 29) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString) = True, "", Mid(dt(0)("公費2負担者番号").ToString, 2, 1))
                Sheet1.Cells(3 + 62 * (p - 1), 34) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString) = True, "", Mid(dt(0)("公費2負担者番号").ToString, 3, 1))
                Sheet1.Cells(3 + 62 * (p - 1), 39) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString) = True, "", Mid(dt(0)("公費2負担者番号").ToString, 4, 1))
                Sheet1.Cells(3 + 62 * (p - 1), 44) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString) = True, "", Mid(dt(0)("公費2負担者番号").ToString, 5, 1))
                Sheet1.Cells(3 + 62 * (p - 1), 49) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString) = True, "", Mid(dt(0)("公費2負担者番号").ToString, 6, 1))
                Sheet1.Cells(3 + 62 * (p - 1), 54) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString) = True, "", Mid(dt(0)("公費2負担者番号").ToString, 7, 1))
                Sheet1.Cells(3 + 62 * (p - 1), 59) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString) = True, "", Right(dt(0)("公費2負担者番号").ToString, 1))
            End If

        Next

        '公費受給者番号
        For q = 1 To 2
            ' As with 負担者番号, copy 1 gets 公費1's and copy 2 公費2's.
            If q = 1 AndAlso 利用者登録.txt公費1受給者番号.Text <> "" Then
                ' The recipient number goes into seven cells on row 4, columns 24 to 54 in steps
                ' of 5. The seventh cell takes the last character through Right.
                Sheet1.Cells(4 + 62 * (q - 1), 24) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString) = True, "", Left(dt(0)("公費1受給者番号").ToString, 1))
                Sheet1.Cells(4 + 62 * (q - 1), 29) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString) = True, "", Mid(dt(0)("公費1受給者番号").ToString, 2, 1))
                Sheet1.Cells(4 + 62 * (q - 1), 34) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString) = True, "", Mid(dt(0)("公費1受給者番号").ToString, 3, 1))
                Sheet1.Cells(4 + 62 * (q - 1), 39) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString) = True, "", Mid(dt(0)("公費1受給者番号").ToString, 4, 1))
                Sheet1.Cells(4 + 62 * (q - 1), 44) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString) = True, "", Mid(dt(0)("公費1受給者番号").ToString, 5, 1))
                Sheet1.Cells(4 + 62 * (q - 1), 49) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString) = True, "", Mid(dt(0)("公費1受給者番号").ToString, 6, 1))
                Sheet1.Cells(4 + 62 * (q - 1), 54) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString) = True, "", Right(dt(0)("公費1受給者番号").ToString, 1))
            End If

            If q = 2 AndAlso 利用者登録.txt公費2受給者番号.Text <> "" Then
                Sheet1.Cells(4 + 62 * (q - 1), 24) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString) = True, "", Left(dt(0)("公費2受給者番号").ToString, 1))
                Sheet1.Cells(4 + 62 * (q - 1), 29) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString) = True, "", Mid(dt(0)("公費2受給者番号").ToString, 2, 1))
                Sheet1.Cells(4 + 62 * (q - 1), 34) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString) = True, "", Mid(dt(0)("公費2受給者番号").ToString, 3, 1))
                Sheet1.Cells(4 + 62 * (q - 1), 39) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString) = True, "", Mid(dt(0)("公費2受給者番号").ToString, 4, 1))
                Sheet1.Cells(4 + 62 * (q - 1), 44) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString) = True, "", Mid(dt(0)("公費2受給者番号").ToString, 5, 1))
                Sheet1.Cells(4 + 62 * (q - 1), 49) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString) = True, "", Mid(dt(0)("公費2受給者番号").ToString, 6, 1))
                Sheet1.Cells(4 + 62 * (q - 1), 54) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString) = True, "", Right(dt(0)("公費2受給者番号").ToString, 1))
            End If

        Next

        '被保険者証_保険者番号
        For m = 1 To 2
            ' 保険者番号 fills six cells on row 5, columns 121 to 141 in steps of 4, one character
            ' each.
            Sheet1.Cells(5 + 62 * (m - 1), 121) = IIf(IsDBNull(dt(0)("保険者番号").ToString) = True, "", Left(dt(0)("保険者番号").ToString, 1))
            Sheet1.Cells(5 + 62 * (m - 1), 125) = IIf(IsDBNull(dt(0)("保険者番号").ToString) = True, "", Mid(dt(0)("保険者番号").ToString, 2, 1))
            Sheet1.Cells(5 + 62 * (m - 1), 129) = IIf(IsDBNull(dt(0)("保険者番号").ToString) = True, "", Mid(dt(0)("保険者番号").ToString, 3, 1))
            Sheet1.Cells(5 + 62 * (m - 1), 133) = IIf(IsDBNull(dt(0)("保険者番号").ToString) = True, "", Mid(dt(0)("保険者番号").ToString, 4, 1))
            Sheet1.Cells(5 + 62 * (m - 1), 137) = IIf(IsDBNull(dt(0)("保険者番号").ToString) = True, "", Mid(dt(0)("保険者番号").ToString, 5, 1))
            Sheet1.Cells(5 + 62 * (m - 1), 141) = IIf(IsDBNull(dt(0)("保険者番号").ToString) = True, "", Right(dt(0)("保険者番号").ToString, 1))
        Next

        '被保険者証_被保険者番号
        For u = 1 To 2
            ' 被保険者番号 spreads over ten cells on row 7, columns 21 to 66 in steps of 5. A null field
            ' converts to an empty string, and Left, Mid and Right of an empty string return empty
            ' strings, so all ten cells end blank.
            Sheet1.Cells(7 + 62 * (u - 1), 21) = IIf(IsDBNull(dt(0)("被保険者番号").ToString) = True, "", Left(dt(0)("被保険者番号").ToString, 1))
            Sheet1.Cells(7 + 62 * (u - 1), 26) = IIf(IsDBNull(dt(0)("被保険者番号").ToString) = True, "", Mid(dt(0)("被保険者番号").ToString, 2, 1))
            Sheet1.Cells(7 + 62 * (u - 1), 31) = IIf(IsDBNull(dt(0)("被保険者番号").ToString) = True, "", Mid(dt(0)("被保険者番号").ToString, 3, 1))
            Sheet1.Cells(7 + 62 * (u - 1), 36) = IIf(IsDBNull(dt(0)("被保険者番号").ToString) = True, "", Mid(dt(0)("被保険者番号").ToString, 4, 1))
            Sheet1.Cells(7 + 62 * (u - 1), 41) = IIf(IsDBNull(dt(0)("被保険者番号").ToString) = True, "", Mid(dt(0)("被保険者番号").ToString, 5, 1))
            Sheet1.Cells(7 + 62 * (u - 1), 46) = IIf(IsDBNull(dt(0)("被保険者番号").ToString) = True, "", Mid(dt(0)("被保険者番号").ToString, 6, 1))
            Sheet1.Cells(7 + 62 * (u - 1), 51) = IIf(IsDBNull(dt(0)("被保険者番号").ToString) = True, "", Mid(dt(0)("被保険者番号").ToString, 7, 1))
            Sheet1.Cells(7 + 62 * (u - 1), 56) = IIf(IsDBNull(dt(0)("被保険者番号").ToString) = True, "", Mid(dt(0)("被保険者番号").ToString, 8, 1))
            Sheet1.Cells(7 + 62 * (u - 1), 61) = IIf(IsDBNull(dt(0)("被保険者番号").ToString) = True, "", Mid(dt(0)("被保険者番号").ToString, 9, 1))
            Sheet1.Cells(7 + 62 * (u - 1), 66) = IIf(IsDBNull(dt(0)("被保険者番号").ToString) = True, "", Right(dt(0)("被保険者番号").ToString, 1))
        Next

        '被保険者氏名
        For q = 1 To 2
            ' Unlike the numbered fields, the reading and the name each go whole into a single
            ' cell: row 9 and row 10 at column 21.
            Sheet1.Cells(9 + 62 * (q - 1), 21) = IIf(IsDBNull(dt(0)("フリガナ").ToString) = True, "", (dt(0)("フリガナ").ToString))
            Sheet1.Cells(10 + 62 * (q - 1), 21) = IIf(IsDBNull(dt(0)("氏名").ToString) = True, "", (dt(0)("氏名").ToString))
        Next

        ' Shape positions are in points from the sheet's top-left corner, and every mark for copy
        ' 2 is placed 792 points lower than copy 1's. For example, the era circle's Top of 135.5
        ' becomes 927.5 for copy 2.
        xlsShapes = Sheet1.Shapes

        '生年月日－元号
        For p = 1 To 2
            ' The era is the first character of 生年月日. M, T and S each get a 12-point outline
            ' circle at their own Left position (74.25, 107.25 or 141). Any other first character,
            ' including an empty field, draws no circle.
            If Left(dt(0)("生年月日").ToString, 1) = "M" Then
                ' 楕円を描く
                xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, _
                                              Left:=74.25, Top:=135.5 + 792 * (p - 1), Width:=12, Height:=12)
                ' MEMO:値が入っている可能性があるため
                xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                xlsShape.Line.ForeColor.SchemeColor = 0
                xlsShape.Line.Weight = 0.75
            End If
            If Left(dt(0)("生年月日").ToString, 1) = "T" Then
                ' 楕円を描く
                xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, _
                                              Left:=107.25, Top:=135.5 + 792 * (p - 1), Width:=12, Height:=12)
                ' MEMO:値が入っている可能性があるため
                xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                xlsShape.Line.ForeColor.SchemeColor = 0
                xlsShape.Line.Weight = 0.75
            End If
            If Left(dt(0)("生年月日").ToString, 1) = "S" Then
                ' 楕円を描く
                xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, _
                                              Left:=141, Top:=135.5 + 792 * (p - 1), Width:=12, Height:=12)
                ' MEMO:値が入っている可能性があるため
                xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                xlsShape.Line.ForeColor.SchemeColor = 0
                xlsShape.Line.Weight = 0.75


            End If
        Next

        '生年月日－和暦
        For p = 1 To 2
            ' The rest of 生年月日 is read by position in the same way as 実施年月, skipping characters 4
            ' and 7. A value shaped like S12.34.56 puts 1, 2, 3, 4, 5 and 6 into columns 21, 24,
            ' 30, 33, 39 and 42 of row 13.
            Sheet1.Cells(13 + 62 * (p - 1), 21) = IIf(IsDBNull(dt(0)("生年月日").ToString) = True, "", Mid(dt(0)("生年月日").ToString, 2, 1))
            Sheet1.Cells(13 + 62 * (p - 1), 24) = IIf(IsDBNull(dt(0)("生年月日").ToString) = True, "", Mid(dt(0)("生年月日").ToString, 3, 1))
            Sheet1.Cells(13 + 62 * (p - 1), 30) = IIf(IsDBNull(dt(0)("生年月日").ToString) = True, "", Mid(dt(0)("生年月日").ToString, 5, 1))
            Sheet1.Cells(13 + 62 * (p - 1), 33) = IIf(IsDBNull(dt(0)("生年月日").ToString) = True, "", Mid(dt(0)("生年月日").ToString, 6, 1))
            Sheet1.Cells(13 + 62 * (p - 1), 39) = IIf(IsDBNull(dt(0)("生年月日").ToString) = True, "", Mid(dt(0)("生年月日").ToString, 8, 1))
            Sheet1.Cells(13 + 62 * (p - 1), 42) = IIf(IsDBNull(dt(0)("生年月日").ToString) = True, "", Right(dt(0)("生年月日").ToString, 1))
        Next


        ' The circles for 男 and 女 differ only in Left (197.25 versus 228.75). Any other 性別 value,
        ' including an empty one, leaves both options unmarked.
        For p = 1 To 2
            xlsShapes = Sheet1.Shapes
            ' 性別
            If dt(0)("性別").ToString = "男" Then
                ' 楕円を描く
                xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, _
                                              Left:=197.25, Top:=139.55 + 792 * (p - 1), Width:=12, Height:=12)
                ' MEMO:値が入っている可能性があるため
                xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                xlsShape.Line.ForeColor.SchemeColor = 0
                xlsShape.Line.Weight = 0.75
            End If
            If dt(0)("性別").ToString = "女" Then
                ' 楕円を描く
                xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, _
                                              Left:=228.75, Top:=139.55 + 792 * (p - 1), Width:=12, Height:=12)
                ' MEMO:値が入っている可能性があるため
                xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                xlsShape.Line.ForeColor.SchemeColor = 0
                xlsShape.Line.Weight = 0.75

            End If
        Next


        ' 要介護状態区分(０デフォルトは全て無しとしておく）
        xlsShapes = Sheet1.Shapes
        ' For each recognised 要介護状態区分, the label cell on row 14 is overwritten with either the 要支援
        ' text or the 要介護 text, and then a circle is drawn over the chosen grade. Circles step 21
        ' points per grade from Left 135.75, so grade n sits at 135.75 + 21 × (n − 1); 要介護3 gives
        ' 177.75. Values not listed leave the template's label and draw nothing.
        For p = 1 To 2

            ' 要支援1 and 要介護1 share Left 135.75, and 要支援2 and 要介護2 share 156.75. Only the rewritten
            ' label tells them apart on the page.
            If dt(0)("要介護状態区分").ToString = "要支援1" Then
                ' 楕円を描く
                Sheet1.Cells(14 + 62 * (p - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, _
                                              Left:=135.75, Top:=164.255 + 792 * (p - 1), Width:=12, Height:=12)
                ' MEMO:値が入っている可能性があるため
                xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                xlsShape.Line.ForeColor.SchemeColor = 0
                xlsShape.Line.Weight = 0.75
            End If
            If dt(0)("要介護状態区分").ToString = "要支援2" Then
                ' 楕円を描く
                Sheet1.Cells(14 + 62 * (p - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                Sheet1.Cells(14 + 62 * (p - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, _
                                              Left:=156.75, Top:=164.255 + 792 * (p - 1), Width:=12, Height:=12)
                ' MEMO:値が入っている可能性があるため
                xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                xlsShape.Line.ForeColor.SchemeColor = 0
                xlsShape.Line.Weight = 0.75

            End If
            If dt(0)("要介護状態区分").ToString = "要介護1" Then
                ' 楕円を描く
                Sheet1.Cells(14 + 62 * (p - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, _
                                              Left:=135.75, Top:=164.255 + 792 * (p - 1), Width:=12, Height:=12)
                ' MEMO:値が入っている可能性があるため
                xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                xlsShape.Line.ForeColor.SchemeColor = 0
                xlsShape.Line.Weight = 0.75

            End If
            If dt(0)("要介護状態区分").ToString = "要介護2" Then
                ' 楕円を描く
                Sheet1.Cells(14 + 62 * (p - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                Sheet1.Cells(14 + 62 * (p - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                Sheet1.Cells(14 + 62 * (p - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, _
                                              Left:=156.75, Top:=164.255 + 792 * (p - 1), Width:=12, Height:=12)
                ' MEMO:値が入っている可能性があるため
                xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                xlsShape.Line.ForeColor.SchemeColor = 0
                xlsShape.Line.Weight = 0.75

            End If
            If dt(0)("要介護状態区分").ToString = "要介護3" Then
                ' 楕円を描く
                Sheet1.Cells(14 + 62 * (p - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, _
                                              Left:=177.75, Top:=164.255 + 792 * (p - 1), Width:=12, Height:=12)
                ' MEMO:値が入っている可能性があるため
                xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                xlsShape.Line.ForeColor.SchemeColor = 0
                xlsShape.Line.Weight = 0.75
            End If
            If dt(0)("要介護状態区分").ToString = "要介護4" Then
                ' 楕円を描く
                Sheet1.Cells(14 + 62 * (p - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, _
                                              Left:=198.75, Top:=164.255 + 792 * (p - 1), Width:=12, Height:=12)
                ' MEMO:値が入っている可能性があるため
                xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                xlsShape.Line.ForeColor.SchemeColor = 0
                xlsShape.Line.Weight = 0.75
            End If
            If dt(0)("要介護状態区分").ToString = "要介護5" Then
                ' 楕円を描く
                Sheet1.Cells(14 + 62 * (p - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, _
                                        Left:=219.75, Top:=164.255 + 792 * (p - 1), Width:=12, Height:=12)
                ' MEMO:値が入っている可能性があるため
                xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                xlsShape.Line.ForeColor.SchemeColor = 0
                xlsShape.Line.Weight = 0.75

            End If

        Next

        '認定有効期間
        For i = 1 To 2
            ' The start and end of 認定有効期間 use the same positional split as 生年月日, without the era
            ' mark. Characters 2, 3, 5, 6, 8 and the last go to columns 28, 32, 40, 44, 52 and 56,
            ' on row 15 for the start and row 16 for the end.
            Sheet1.Cells(15 + 62 * (i - 1), 28) = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString) = True, "", Mid(dt(0)("認定有効期間開始").ToString, 2, 1))
            Sheet1.Cells(15 + 62 * (i - 1), 32) = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString) = True, "", Mid(dt(0)("認定有効期間開始").ToString, 3, 1))
            Sheet1.Cells(15 + 62 * (i - 1), 40) = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString) = True, "", Mid(dt(0)("認定有効期間開始").ToString, 5, 1))
            Sheet1.Cells(15 + 62 * (i - 1), 44) = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString) = True, "", Mid(dt(0)("認定有効期間開始").ToString, 6, 1))
            Sheet1.Cells(15 + 62 * (i - 1), 52) = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString) = True, "", Mid(dt(0)("認定有効期間開始").ToString, 8, 1))
            Sheet1.Cells(15 + 62 * (i - 1), 56) = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString) = True, "", Right(dt(0)("認定有効期間開始").ToString, 1))
        Next

        For i = 1 To 2
            Sheet1.Cells(16 + 62 * (i - 1), 28) = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString) = True, "", Mid(dt(0)("認定有効期間終了").ToString, 2, 1))
            Sheet1.Cells(16 + 62 * (i - 1), 32) = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString) = True, "", Mid(dt(0)("認定有効期間終了").ToString, 3, 1))
            Sheet1.Cells(16 + 62 * (i - 1), 40) = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString) = True, "", Mid(dt(0)("認定有効期間終了").ToString, 5, 1))
            Sheet1.Cells(16 + 62 * (i - 1), 44) = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString) = True, "", Mid(dt(0)("認定有効期間終了").ToString, 6, 1))
            Sheet1.Cells(16 + 62 * (i - 1), 52) = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString) = True, "", Mid(dt(0)("認定有効期間終了").ToString, 8, 1))
            Sheet1.Cells(16 + 62 * (i - 1), 56) = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString) = True, "", Right(dt(0)("認定有効期間終了").ToString, 1))

        Next

        '請求事業者
        For i = 1 To 2
            ' The billing office number fills ten cells on row 7 of the right half, columns 95 to
            ' 140 in steps of 5.
            Sheet1.Cells(7 + 62 * (i - 1), 95) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString) = True, "", Left(dt(0)("請求事業者事業所番号").ToString, 1))
            Sheet1.Cells(7 + 62 * (i - 1), 100) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString) = True, "", Mid(dt(0)("請求事業者事業所番号").ToString, 2, 1))
            Sheet1.Cells(7 + 62 * (i - 1), 105) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString) = True, "", Mid(dt(0)("請求事業者事業所番号").ToString, 3, 1))
            Sheet1.Cells(7 + 62 * (i - 1), 110) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString) = True, "", Mid(dt(0)("請求事業者事業所番号").ToString, 4, 1))
            Sheet1.Cells(7 + 62 * (i - 1), 115) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString) = True, "", Mid(dt(0)("請求事業者事業所番号").ToString, 5, 1))
            Sheet1.Cells(7 + 62 * (i - 1), 120) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString) = True, "", Mid(dt(0)("請求事業者事業所番号").ToString, 6, 1))
            Sheet1.Cells(7 + 62 * (i - 1), 125) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString) = True, "", Mid(dt(0)("請求事業者事業所番号").ToString, 7, 1))
            Sheet1.Cells(7 + 62 * (i - 1), 130) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString) = True, "", Mid(dt(0)("請求事業者事業所番号").ToString, 8, 1))
            Sheet1.Cells(7 + 62 * (i - 1), 135) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString) = True, "", Mid(dt(0)("請求事業者事業所番号").ToString, 9, 1))
            Sheet1.Cells(7 + 62 * (i - 1), 140) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString) = True, "", Right(dt(0)("請求事業者事業所番号").ToString, 1))

        Next

        For j = 1 To 2
            ' The office name, address and contact each go whole into one cell: row 9 column 95,
            ' row 12 column 95, and row 15 column 108 respectively.
            Sheet1.Cells(9 + 62 * (j - 1), 95) = IIf(IsDBNull(dt(0)("請求事業者事業所名称").ToString) = True, "", (dt(0)("請求事業者事業所名称").ToString))
        Next

        For t = 1 To 2
            ' 郵便番号 (stored as "123-4567") is split into seven cells by position. Columns 99
            ' to 107 take the first three digits and columns 115 to 127 the last four
            ' (characters 5 to 8); the hyphen takes no cell.
            Sheet1.Cells(11 + 62 * (t - 1), 99) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString) = True, "", Left(dt(0)("請求事業者郵便番号").ToString, 1))
            Sheet1.Cells(11 + 62 * (t - 1), 103) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString) = True, "", Mid(dt(0)("請求事業者郵便番号").ToString, 2, 1))
            Sheet1.Cells(11 + 62 * (t - 1), 107) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString) = True, "", Mid(dt(0)("請求事業者郵便番号").ToString, 3, 1))
            Sheet1.Cells(11 + 62 * (t - 1), 115) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString) = True, "", Mid(dt(0)("請求事業者郵便番号").ToString, 5, 1))
            Sheet1.Cells(11 + 62 * (t - 1), 119) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString) = True, "", Mid(dt(0)("請求事業者郵便番号").ToString, 6, 1))
            Sheet1.Cells(11 + 62 * (t - 1), 123) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString) = True, "", Mid(dt(0)("請求事業者郵便番号").ToString, 7, 1))
            Sheet1.Cells(11 + 62 * (t - 1), 127) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString) = True, "", Right(dt(0)("請求事業者郵便番号").ToString, 1))

        Next

        For s = 1 To 2
            Sheet1.Cells(12 + 62 * (s - 1), 95) = IIf(IsDBNull(dt(0)("請求事業者所在地").ToString) = True, "", (dt(0)("請求事業者所在地").ToString))
        Next

        For t = 1 To 2
            Sheet1.Cells(15 + 62 * (t - 1), 108) = IIf(IsDBNull(dt(0)("請求事業者連絡先").ToString) = True, "", (dt(0)("請求事業者連絡先").ToString))
        Next

        '届出の有無
        For t = 1 To 2
            ' The plan field chooses one of two circles on the same row. Left 58.5 is used for the
            ' two listed creator values and Left 151.5 for anything else, including an empty
            ' field, so each copy always gets exactly one mark here. xlsShapes still holds the
            ' sheet's Shapes from the 要介護 step.
            If dt(0)("居宅サービス計画").ToString = "居宅介護支援事業者作成" Or dt(0)("居宅サービス計画").ToString = "介護予防支援事業者作成" Then

                '事業者 楕円を描く
                xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, _
                                    Left:=58.5, Top:=217.55 + 792 * (t - 1), Width:=12, Height:=12)
                ' MEMO:値が入っている可能性があるため
                xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                xlsShape.Line.ForeColor.SchemeColor = 0
                xlsShape.Line.Weight = 0.75
            Else
                ' 楕円を描く
                xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, _
                                                Left:=151.5, Top:=217.55 + 792 * (t - 1), Width:=12, Height:=12)
                ' MEMO:値が入っている可能性があるため
                xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                xlsShape.Line.ForeColor.SchemeColor = 0
                xlsShape.Line.Weight = 0.75

            End If

        Next

        '居宅サービス計画作成者と計画作成事業の情報
        For u = 1 To 2
            ' Row 19's ten plan-office cells, columns 21 to 57 in steps of 4, are filled from
            ' 請求事業者事業所番号, the same field used for the billing office number on row 7.
            Sheet1.Cells(19 + 62 * (u - 1), 21) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString) = True, "", Left(dt(0)("請求事業者事業所番号").ToString, 1))
            Sheet1.Cells(19 + 62 * (u - 1), 25) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString) = True, "", Mid(dt(0)("請求事業者事業所番号").ToString, 2, 1))
            Sheet1.Cells(19 + 62 * (u - 1), 29) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString) = True, "", Mid(dt(0)("請求事業者事業所番号").ToString, 3, 1))
            Sheet1.Cells(19 + 62 * (u - 1), 33) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString) = True, "", Mid(dt(0)("請求事業者事業所番号").ToString, 4, 1))
            Sheet1.Cells(19 + 62 * (u - 1), 37) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString) = True, "", Mid(dt(0)("請求事業者事業所番号").ToString, 5, 1))
            Sheet1.Cells(19 + 62 * (u - 1), 41) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString) = True, "", Mid(dt(0)("請求事業者事業所番号").ToString, 6, 1))
            Sheet1.Cells(19 + 62 * (u - 1), 45) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString) = True, "", Mid(dt(0)("請求事業者事業所番号").ToString, 7, 1))
            Sheet1.Cells(19 + 62 * (u - 1), 49) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString) = True, "", Mid(dt(0)("請求事業者事業所番号").ToString, 8, 1))
            Sheet1.Cells(19 + 62 * (u - 1), 53) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString) = True, "", Mid(dt(0)("請求事業者事業所番号").ToString, 9, 1))
            Sheet1.Cells(19 + 62 * (u - 1), 57) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString) = True, "", Right(dt(0)("請求事業者事業所番号").ToString, 1))
        Next

        '居宅サービス計画
        For r1 = 1 To 2
            ' 居宅サービス計画事業所名称 goes whole into row 20, column 21.
            Sheet1.Cells(20 + 62 * (r1 - 1), 21) = IIf(IsDBNull(dt(0)("居宅サービス計画事業所名称").ToString) = True, "", (dt(0)("居宅サービス計画事業所名称").ToString))
        Next


        '入所年月日
        For r1 = 1 To 2
            ' 入所年月日 (row 18) and 退所年月日 (row 19) use the dated layout on the right. Characters 2,
            ' 3, 5, 6, 8 and the last go to columns 109, 113, 121, 125, 133 and 137. An empty date
            ' yields empty strings, so those cells are written as blanks.
            If Not IsDBNull(dt(0)("入所年月日").ToString) Then

                Sheet1.Cells(18 + 62 * (r1 - 1), 109) = Mid(dt(0)("入所年月日").ToString, 2, 1)
                Sheet1.Cells(18 + 62 * (r1 - 1), 113) = Mid(dt(0)("入所年月日").ToString, 3, 1)
                Sheet1.Cells(18 + 62 * (r1 - 1), 121) = Mid(dt(0)("入所年月日").ToString, 5, 1)
                Sheet1.Cells(18 + 62 * (r1 - 1), 125) = Mid(dt(0)("入所年月日").ToString, 6, 1)
                Sheet1.Cells(18 + 62 * (r1 - 1), 133) = Mid(dt(0)("入所年月日").ToString, 8, 1)
                Sheet1.Cells(18 + 62 * (r1 - 1), 137) = Right(dt(0)("入所年月日").ToString, 1)
            End If
        Next

        '退所年月日
        For r1 = 1 To 2

            If Not IsDBNull(dt(0)("退所年月日").ToString) Then
                Sheet1.Cells(19 + 62 * (r1 - 1), 109) = Mid(dt(0)("退所年月日").ToString, 2, 1)
                Sheet1.Cells(19 + 62 * (r1 - 1), 113) = Mid(dt(0)("退所年月日").ToString, 3, 1)
                Sheet1.Cells(19 + 62 * (r1 - 1), 121) = Mid(dt(0)("退所年月日").ToString, 5, 1)
                Sheet1.Cells(19 + 62 * (r1 - 1), 125) = Mid(dt(0)("退所年月日").ToString, 6, 1)
                Sheet1.Cells(19 + 62 * (r1 - 1), 133) = Mid(dt(0)("退所年月日").ToString, 8, 1)
                Sheet1.Cells(19 + 62 * (r1 - 1), 137) = Right(dt(0)("退所年月日").ToString, 1)
            End If
        Next

        ' 3.短期入所実日数
        For w = 1 To 2
            ' 短期入所実日数 has two cells. A two-character value puts its first digit in column 137 and
            ' its last in column 141, so 15 gives 1 and 5. A one-character value such as 7 leaves
            ' column 137 blank and puts 7 in column 141.
            If Not IsDBNull(dt(0)("短期入所実日数").ToString) Then
                Sheet1.Cells(20 + 62 * (w - 1), 137) = IIf(Len(dt(0)("短期入所実日数").ToString) = 2, Left(dt(0)("短期入所実日数").ToString, 1), "")
                Sheet1.Cells(20 + 62 * (w - 1), 141) = Right(dt(0)("短期入所実日数").ToString, 1)
            End If
        Next

        '4.計画単位数
        For r1 = 1 To 2
            ' Unit counts are right-aligned into six cells, columns 25 to 50 in steps of 5. Each
            ' cell picks the character that lines up with it given the value's length, so the last
            ' digit always lands in column 50. For 12345 (length 5), column 25 is blank and
            ' columns 30 to 50 get 1, 2, 3, 4 and 5. A value longer than six characters shows only
            ' its last digit, and an empty one leaves all six cells blank.
            If Not IsDBNull(dt(0)("計画単位数").ToString) Then
                Sheet1.Cells(43 + 62 * (r1 - 1), 25) = IIf(Len(dt(0)("計画単位数").ToString) = 6, Left(dt(0)("計画単位数").ToString, 1), "")
                Sheet1.Cells(43 + 62 * (r1 - 1), 30) = IIf(Len(dt(0)("計画単位数").ToString) = 6, Mid(dt(0)("計画単位数").ToString, 2, 1), _
                                                           IIf(Len(dt(0)("計画単位数").ToString) = 5, Left(dt(0)("計画単位数").ToString, 1), ""))
                Sheet1.Cells(43 + 62 * (r1 - 1), 35) = IIf(Len(dt(0)("計画単位数").ToString) = 6, Mid(dt(0)("計画単位数").ToString, 3, 1), _
                                                           IIf(Len(dt(0)("計画単位数").ToString) = 5, Mid(dt(0)("計画単位数").ToString, 2, 1), _
                                                           IIf(Len(dt(0)("計画単位数").ToString) = 4, Left(dt(0)("計画単位数").ToString, 1), "")))
                Sheet1.Cells(43 + 62 * (r1 - 1), 40) = IIf(Len(dt(0)("計画単位数").ToString) = 6, Mid(dt(0)("計画単位数").ToString, 4, 1), _
                                                           IIf(Len(dt(0)("計画単位数").ToString) = 5, Mid(dt(0)("計画単位数").ToString, 3, 1), _
                                                           IIf(Len(dt(0)("計画単位数").ToString) = 4, Mid(dt(0)("計画単位数").ToString, 2, 1), _
                                                           IIf(Len(dt(0)("計画単位数").ToString) = 3, Left(dt(0)("計画単位数").ToString, 1), ""))))
                Sheet1.Cells(43 + 62 * (r1 - 1), 45) = IIf(Len(dt(0)("計画単位数").ToString) = 6, Mid(dt(0)("計画単位数").ToString, 5, 1), _
                                                           IIf(Len(dt(0)("計画単位数").ToString) = 5, Mid(dt(0)("計画単位数").ToString, 4, 1), _
                                                           IIf(Len(dt(0)("計画単位数").ToString) = 4, Mid(dt(0)("計画単位数").ToString, 3, 1), _
                                                           IIf(Len(dt(0)("計画単位数").ToString) = 3, Mid(dt(0)("計画単位数").ToString, 2, 1), _
                                                           IIf(Len(dt(0)("計画単位数").ToString) = 2, Left(dt(0)("計画単位数").ToString, 1), "")))))
                ' Column 50 takes the final character for any length, including a single digit: 8
                ' leaves columns 25 to 45 blank and puts 8 here.
                Sheet1.Cells(43 + 62 * (r1 - 1), 50) = Right(dt(0)("計画単位数").ToString, 1)

            End If
        Next

        '5.限度額管理対象単位数 
        For r1 = 1 To 2
            ' 限度額管理対象単位数 uses the same six-cell right alignment as 計画単位数, one row lower on row 44.
            If Not IsDBNull(dt(0)("限度額管理対象単位数").ToString) Then
                Sheet1.Cells(44 + 62 * (r1 - 1), 25) = IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 6, Left(dt(0)("限度額管理対象単位数").ToString, 1), "")
                Sheet1.Cells(44 + 62 * (r1 - 1), 30) = IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 6, Mid(dt(0)("限度額管理対象単位数").ToString, 2, 1), _
                                                           IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 5, Left(dt(0)("限度額管理対象単位数").ToString, 1), ""))
                Sheet1.Cells(44 + 62 * (r1 - 1), 35) = IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 6, Mid(dt(0)("限度額管理対象単位数").ToString, 3, 1), _
                                                           IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 5, Mid(dt(0)("限度額管理対象単位数").ToString, 2, 1), _
                                                           IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 4, Left(dt(0)("限度額管理対象単位数").ToString, 1), "")))
                Sheet1.Cells(44 + 62 * (r1 - 1), 40) = IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 6, Mid(dt(0)("限度額管理対象単位数").ToString, 4, 1), _
                                                           IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 5, Mid(dt(0)("限度額管理対象単位数").ToString, 3, 1), _
                                                           IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 4, Mid(dt(0)("限度額管理対象単位数").ToString, 2, 1), _
                                                           IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 3, Left(dt(0)("限度額管理対象単位数").ToString, 1), ""))))
                Sheet1.Cells(44 + 62 * (r1 - 1), 45) = IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 6, Mid(dt(0)("限度額管理対象単位数").ToString, 5, 1), _
                                                           IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 5, Mid(dt(0)("限度額管理対象単位数").ToString, 4, 1), _
                                                           IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 4, Mid(dt(0)("限度額管理対象単位数").ToString, 3, 1), _
                                                           IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 3, Mid(dt(0)("限度額管理対象単位数").ToString, 2, 1), _
                                                           IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 2, Left(dt(0)("限度額管理対象単位数").ToString, 1), "")))))
                Sheet1.Cells(44 + 62 * (r1 - 1), 50) = Right(dt(0)("限度額管理対象単位数").ToString, 1)

            End If
        Next

        'ii)限度額管理対象外単位数
        For r1 = 1 To 2
            ' 限度額管理対象外単位数 follows the same right alignment on row 45.
            If Not IsDBNull(dt(0)("限度額管理対象外単位数").ToString) Then
                Sheet1.Cells(45 + 62 * (r1 - 1), 25) = IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 6, Left(dt(0)("限度額管理対象外単位数").ToString, 1), "")
                Sheet1.Cells(45 + 62 * (r1 - 1), 30) = IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 6, Mid(dt(0)("限度額管理対象外単位数").ToString, 2, 1), _
                                                           IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 5, Left(dt(0)("限度額管理対象外単位数").ToString, 1), ""))
                Sheet1.Cells(45 + 62 * (r1 - 1), 35) = IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 6, Mid(dt(0)("限度額管理対象外単位数").ToString, 3, 1), _
                                                           IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 5, Mid(dt(0)("限度額管理対象外単位数").ToString, 2, 1), _
                                                           IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 4, Left(dt(0)("限度額管理対象外単位数").ToString, 1), "")))
                Sheet1.Cells(45 + 62 * (r1 - 1), 40) = IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 6, Mid(dt(0)("限度額管理対象外単位数").ToString, 4, 1), _
                                                           IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 5, Mid(dt(0)("限度額管理対象外単位数").ToString, 3, 1), _
                                                           IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 4, Mid(dt(0)("限度額管理対象外単位数").ToString, 2, 1), _
                                                           IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 3, Left(dt(0)("限度額管理対象外単位数").ToString, 1), ""))))
                Sheet1.Cells(45 + 62 * (r1 - 1), 45) = IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 6, Mid(dt(0)("限度額管理対象外単位数").ToString, 5, 1), _
                                                           IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 5, Mid(dt(0)("限度額管理対象外単位数").ToString, 4, 1), _
                                                           IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 4, Mid(dt(0)("限度額管理対象外単位数").ToString, 3, 1), _
                                                           IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 3, Mid(dt(0)("限度額管理対象外単位数").ToString, 2, 1), _
                                                           IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 2, Left(dt(0)("限度額管理対象外単位数").ToString, 1), "")))))
                Sheet1.Cells(45 + 62 * (r1 - 1), 50) = Right(dt(0)("限度額管理対象外単位数").ToString, 1)
            End If

        Next

        '6.給付単位数 保険分
        For r1 = 1 To 2
            ' The insurance share of 給付単位数 is right-aligned on row 46, columns 25 to 50.
            If Not IsDBNull(dt(0)("給付単位数保険分").ToString) Then
                Sheet1.Cells(46 + 62 * (r1 - 1), 25) = IIf(Len(dt(0)("給付単位数保険分").ToString) = 6, Left(dt(0)("給付単位数保険分").ToString, 1), "")
                Sheet1.Cells(46 + 62 * (r1 - 1), 30) = IIf(Len(dt(0)("給付単位数保険分").ToString) = 6, Mid(dt(0)("給付単位数保険分").ToString, 2, 1), _
                                                           IIf(Len(dt(0)("給付単位数保険分").ToString) = 5, Left(dt(0)("給付単位数保険分").ToString, 1), ""))
                Sheet1.Cells(46 + 62 * (r1 - 1), 35) = IIf(Len(dt(0)("給付単位数保険分").ToString) = 6, Mid(dt(0)("給付単位数保険分").ToString, 3, 1), _
                                                           IIf(Len(dt(0)("給付単位数保険分").ToString) = 5, Mid(dt(0)("給付単位数保険分").ToString, 2, 1), _
                                                           IIf(Len(dt(0)("給付単位数保険分").ToString) = 4, Left(dt(0)("給付単位数保険分").ToString, 1), "")))
                Sheet1.Cells(46 + 62 * (r1 - 1), 40) = IIf(Len(dt(0)("給付単位数保険分").ToString) = 6, Mid(dt(0)("給付単位数保険分").ToString, 4, 1), _
                                                           IIf(Len(dt(0)("給付単位数保険分").ToString) = 5, Mid(dt(0)("給付単位数保険分").ToString, 3, 1), _
                                                           IIf(Len(dt(0)("給付単位数保険分").ToString) = 4, Mid(dt(0)("給付単位数保険分").ToString, 2, 1), _
                                                           IIf(Len(dt(0)("給付単位数保険分").ToString) = 3, Left(dt(0)("給付単位数保険分").ToString, 1), ""))))
                Sheet1.Cells(46 + 62 * (r1 - 1), 45) = IIf(Len(dt(0)("給付単位数保険分").ToString) = 6, Mid(dt(0)("給付単位数保険分").ToString, 5, 1), _
                                                           IIf(Len(dt(0)("給付単位数保険分").ToString) = 5, Mid(dt(0)("給付単位数保険分").ToString, 4, 1), _
                                                           IIf(Len(dt(0)("給付単位数保険分").ToString) = 4, Mid(dt(0)("給付単位数保険分").ToString, 3, 1), _
                                                           IIf(Len(dt(0)("給付単位数保険分").ToString) = 3, Mid(dt(0)("給付単位数保険分").ToString, 2, 1), _
                                                           IIf(Len(dt(0)("給付単位数保険分").ToString) = 2, Left(dt(0)("給付単位数保険分").ToString, 1), "")))))
                Sheet1.Cells(46 + 62 * (r1 - 1), 50) = Right(dt(0)("給付単位数保険分").ToString, 1)

            End If

        Next

        '6.給付単位数 公費分
        For r1 = 1 To 2
            ' The public-funding share uses the same six-cell right alignment on row 46, shifted
            ' right by 30 columns. Its digits therefore sit in columns 55 to 80, beside the
            ' insurance share.
            If Not IsDBNull(dt(0)("給付単位数公費分").ToString) Then
                Sheet1.Cells(46 + 62 * (r1 - 1), 55) = IIf(Len(dt(0)("給付単位数公費分").ToString) = 6, Left(dt(0)("給付単位数公費分").ToString, 1), "")
                Sheet1.Cells(46 + 62 * (r1 - 1), 60) = IIf(Len(dt(0)("給付単位数公費分").ToString) = 6, Mid(dt(0)("給付単位数公費分").ToString, 2, 1), _
                                                           IIf(Len(dt(0)("給付単位数公費分").ToString) = 5, Left(dt(0)("給付単位数公費分").ToString, 1), ""))
                Sheet1.Cells(46 + 62 * (r1 - 1), 65) = IIf(Len(dt(0)("給付単位数公費分").ToString) = 6, Mid(dt(0)("給付単位数公費分").ToString, 3, 1), _
                                                           IIf(Len(dt(0)("給付単位数公費分").ToString) = 5, Mid(dt(0)("給付単位数公費分").ToString, 2, 1), _
                                                           IIf(Len(dt(0)("給付単位数公費分").ToString) = 4, Left(dt(0)("給付単位数公費分").ToString, 1), "")))
                Sheet1.Cells(46 + 62 * (r1 - 1), 70) = IIf(Len(dt(0)("給付単位数公費分").ToString) = 6, Mid(dt(0)("給付単位数公費分").ToString, 4, 1), _
                                                           IIf(Len(dt(0)("給付単位数公費分").ToString) = 5, Mid(dt(0)("給付単位数公費分").ToString, 3, 1), _
                                                           IIf(Len(dt(0)("給付単位数公費分").ToString) = 4, Mid(dt(0)("給付単位数公費分").ToString, 2, 1), _
                                                           IIf(Len(dt(0)("給付単位数公費分").ToString) = 3, Left(dt(0)("給付単位数公費分").ToString, 1), ""))))
                Sheet1.Cells(46 + 62 * (r1 - 1), 75) = IIf(Len(dt(0)("給付単位数公費分").ToString) = 6, Mid(dt(0)("給付単位数公費分").ToString, 5, 1), _
                                                           IIf(Len(dt(0)("給付単位数公費分").ToString) = 5, Mid(dt(0)("給付単位数公費分").ToString, 4, 1), _
                                                           IIf(Len(dt(0)("給付単位数公費分").ToString) = 4, Mid(dt(0)("給付単位数公費分").ToString, 3, 1), _
                                                           IIf(Len(dt(0)("給付単位数公費分").ToString) = 3, Mid(dt(0)("給付単位数公費分").ToString, 2, 1), _
                                                           IIf(Len(dt(0)("給付単位数公費分").ToString) = 2, Left(dt(0)("給付単位数公費分").ToString, 1), "")))))
                Sheet1.Cells(46 + 62 * (r1 - 1), 80) = Right(dt(0)("給付単位数公費分").ToString, 1)

            End If

        Next


        '7.単位数単価
        For r1 = 1 To 2
            ' 単位数単価 is laid out as two digits, a character at position 3 that is skipped, and then
            ' up to two more digits, in columns 25, 30, 35 and 40. Missing trailing digits print
            ' as 0: 10 gives 1, 0, 0, 0; 10.9 (length 4) gives 1, 0, 9, 0; and 11.05 gives 1, 1,
            ' 0, 5.
            Sheet1.Cells(47 + 62 * (r1 - 1), 25) = Left(dt(0)("単位数単価").ToString, 1)
            Sheet1.Cells(47 + 62 * (r1 - 1), 30) = Mid(dt(0)("単位数単価").ToString, 2, 1)
            Sheet1.Cells(47 + 62 * (r1 - 1), 35) = IIf(Len(dt(0)("単位数単価").ToString) = 2, 0, _
                                                               Mid(dt(0)("単位数単価").ToString, 4, 1))
            Sheet1.Cells(47 + 62 * (r1 - 1), 40) = IIf(Len(dt(0)("単位数単価").ToString) = 4, 0, _
                                                               Right(dt(0)("単位数単価").ToString, 1))
        Next

        '9.保険給付率
        For r1 = 1 To 2
            ' 保険給付率 is stored as a fraction and scaled by 100 before it is printed in three cells.
            ' 0.9 becomes 90 and prints blank, 9, 0, while 1 becomes 100 and prints 1, 0, 0. A
            ' null or non-numeric rate makes the Double conversion throw, which ends the run
            ' through Finally.
            Sheet1.Cells(48 + 62 * (r1 - 1), 25) = IIf(CType(dt(0)("保険給付率").ToString, Double) * 100 = 100, 1, _
                                                       "")
            ' Below 100, the tens digit goes in column 30; at 100 that cell gets 0. Column 35
            ' takes the last digit of the scaled rate in every case.
            Sheet1.Cells(48 + 62 * (r1 - 1), 30) = IIf(CType(dt(0)("保険給付率").ToString, Double) * 100 < 100, Left(CStr(CType(dt(0)("保険給付率").ToString, Double) * 100), 1), 0)
            Sheet1.Cells(48 + 62 * (r1 - 1), 35) = Right(CStr(CType(dt(0)("保険給付率").ToString, Double) * 100), 1)

        Next



        '9.公費給付率（公費1～3）
        For r1 = 1 To 2

            '公費1
            If r1 = 1 AndAlso 利用者登録.txt公費1受給者番号.Text <> "" Then
                ' 公費 rates are held as whole percentages: "90" prints blank, "9", "0", and "100"
                ' prints 1, 0, "0". 公費n's rate goes only to copy n.
                If Not IsDBNull(dt(0)("公費1給付率")) Then
                    Sheet1.Cells(48 + 62 * (r1 - 1), 55) = IIf(CType(dt(0)("公費1給付率").ToString, Double) = 100, 1, _
                                                               "")
                    Sheet1.Cells(48 + 62 * (r1 - 1), 60) = IIf(CType(dt(0)("公費1給付率").ToString, Double) < 100, Left(dt(0)("公費1給付率").ToString, 1), 0)
                    Sheet1.Cells(48 + 62 * (r1 - 1), 65) = Right(dt(0)("公費1給付率").ToString, 1)
                End If
            End If

            '公費2
            If r1 = 2 AndAlso 利用者登録.txt公費2受給者番号.Text <> "" Then
                ' Here IsDBNull is applied to the raw field, so a null 公費2給付率 skips all three
                ' cells and copy 2 keeps the template's content there.
                If Not IsDBNull(dt(0)("公費2給付率")) Then

                    Sheet1.Cells(48 + 62 * (r1 - 1), 55) = IIf(CType(dt(0)("公費2給付率").ToString, Double) = 100, 1, _
                                                       "")
                    Sheet1.Cells(48 + 62 * (r1 - 1), 60) = IIf(CType(dt(0)("公費2給付率").ToString, Double) < 100, Left(dt(0)("公費2給付率").ToString, 1), 0)
                    Sheet1.Cells(48 + 62 * (r1 - 1), 65) = Right(dt(0)("公費2給付率").ToString, 1)
                End If
            End If

            '公費3
            If r1 = 3 AndAlso 利用者登録.txt公費3受給者番号.Text <> "" Then
                If Not IsDBNull(dt(0)("公費3給付率")) Then

                    Sheet1.Cells(48 + 62 * (r1 - 1), 55) = IIf(CType(dt(0)("公費3給付率").ToString, Double) = 100, 1, _
                                                       "")
                    Sheet1.Cells(48 + 62 * (r1 - 1), 60) = IIf(CType(dt(0)("公費3給付率").ToString, Double) < 100, Left(dt(0)("公費3給付率").ToString, 1), 0)
                    Sheet1.Cells(48 + 62 * (r1 - 1), 65) = Right(dt(0)("公費3給付率").ToString, 1)
                End If
            End If

        Next

        '11.保険請求額
        For r2 = 1 To 2
            ' Copy 1's claim amount is read from 保険請求額保険分 and right-aligned into six cells on row
            ' 49, in the same way as the unit counts. Copy 2's amount is computed below instead of
            ' read.
            If r2 = 1 Then  'データの１段目の処理
                If Not IsDBNull(dt(0)("保険請求額保険分").ToString) Then

                    Sheet1.Cells(49 + 62 * (r2 - 1), 25) = IIf(Len(dt(0)("保険請求額保険分").ToString) = 6, Left(dt(0)("保険請求額保険分").ToString, 1), "")
                    Sheet1.Cells(49 + 62 * (r2 - 1), 30) = IIf(Len(dt(0)("保険請求額保険分").ToString) = 6, Mid(dt(0)("保険請求額保険分").ToString, 2, 1), _
                                                               IIf(Len(dt(0)("保険請求額保険分").ToString) = 5, Left(dt(0)("保険請求額保険分").ToString, 1), ""))
                    Sheet1.Cells(49 + 62 * (r2 - 1), 35) = IIf(Len(dt(0)("保険請求額保険分").ToString) = 6, Mid(dt(0)("保険請求額保険分").ToString, 3, 1), _
                                                               IIf(Len(dt(0)("保険請求額保険分").ToString) = 5, Mid(dt(0)("保険請求額保険分").ToString, 2, 1), _
                                                               IIf(Len(dt(0)("保険請求額保険分").ToString) = 4, Left(dt(0)("保険請求額保険分").ToString, 1), "")))
                    Sheet1.Cells(49 + 62 * (r2 - 1), 40) = IIf(Len(dt(0)("保険請求額保険分").ToString) = 6, Mid(dt(0)("保険請求額保険分").ToString, 4, 1), _
                                                               IIf(Len(dt(0)("保険請求額保険分").ToString) = 5, Mid(dt(0)("保険請求額保険分").ToString, 3, 1), _
                                                               IIf(Len(dt(0)("保険請求額保険分").ToString) = 4, Mid(dt(0)("保険請求額保険分").ToString, 2, 1), _
                                                               IIf(Len(dt(0)("保険請求額保険分").ToString) = 3, Left(dt(0)("保険請求額保険分").ToString, 1), ""))))
                    Sheet1.Cells(49 + 62 * (r2 - 1), 45) = IIf(Len(dt(0)("保険請求額保険分").ToString) = 6, Mid(dt(0)("保険請求額保険分").ToString, 5, 1), _
                                                               IIf(Len(dt(0)("保険請求額保険分").ToString) = 5, Mid(dt(0)("保険請求額保険分").ToString, 4, 1), _
                                                               IIf(Len(dt(0)("保険請求額保険分").ToString) = 4, Mid(dt(0)("保険請求額保険分").ToString, 3, 1), _
                                                               IIf(Len(dt(0)("保険請求額保険分").ToString) = 3, Mid(dt(0)("保険請求額保険分").ToString, 2, 1), _
                                                               IIf(Len(dt(0)("保険請求額保険分").ToString) = 2, Left(dt(0)("保険請求額保険分").ToString, 1), "")))))
                    Sheet1.Cells(49 + 62 * (r2 - 1), 50) = Right(dt(0)("保険請求額保険分").ToString, 1)

                End If

            End If

            If r2 = 2 Then  '2段目の処理
                ' Copy 2's amount is Int(給付単位数公費分 × 単位数単価 × (公費2給付率 − 保険給付率 × 100) / 100) −
                ' 利用者負担額公費分. With 1000 units, a unit price of 10, 公費2 at 100, insurance at 0.9 and
                ' a charge of 0, this gives 1000 × 10 × (100 − 90) / 100 = 1000. Int drops any
                ' fraction before the charge is subtracted. Val turns an empty 公費2 rate into 0,
                ' but the CType conversions throw on an empty field.
                Dim kahoken As Integer = Int(CType(dt(0)("給付単位数公費分").ToString, Double) * CType(dt(0)("単位数単価").ToString, Double) * _
                        (Val(dt(0)("公費2給付率").ToString) - Val(CType((CType(dt(0)("保険給付率").ToString, Double) * 100), Double))) / 100) - _
                        CType(dt(0)("利用者負担額公費分").ToString, Double)
                ' The integer result is right-aligned from its decimal string in the same way as
                ' the other amounts. 1000 (length 4) leaves columns 25 and 30 blank and puts 1, 0,
                ' 0, 0 into columns 35 to 50.
                Sheet1.Cells(49 + 62 * (r2 - 1), 25) = IIf(Len(CStr(kahoken)) = 6, Left(CStr(kahoken), 1), "")
                Sheet1.Cells(49 + 62 * (r2 - 1), 30) = IIf(Len(CStr(kahoken)) = 6, Mid(CStr(kahoken), 2, 1), _
                                                           IIf(Len(CStr(kahoken)) = 5, Left(CStr(kahoken), 1), ""))
                Sheet1.Cells(49 + 62 * (r2 - 1), 35) = IIf(Len(CStr(kahoken)) = 6, Mid(CStr(kahoken), 3, 1), _
                                                           IIf(Len(CStr(kahoken)) = 5, Mid(CStr(kahoken), 2, 1), _
                                                           IIf(Len(CStr(kahoken)) = 4, Left(CStr(kahoken), 1), "")))
                Sheet1.Cells(49 + 62 * (r2 - 1), 40) = IIf(Len(CStr(kahoken)) = 6, Mid(CStr(kahoken), 4, 1), _
                                                           IIf(Len(CStr(kahoken)) = 5, Mid(CStr(kahoken), 3, 1), _
                                                           IIf(Len(CStr(kahoken)) = 4, Mid(CStr(kahoken), 2, 1), _
                                                           IIf(Len(CStr(kahoken)) = 3, Left(CStr(kahoken), 1), ""))))
                Sheet1.Cells(49 + 62 * (r2 - 1), 45) = IIf(Len(CStr(kahoken)) = 6, Mid(CStr(kahoken), 5, 1), _
                                                           IIf(Len(CStr(kahoken)) = 5, Mid(CStr(kahoken), 4, 1), _
                                                           IIf(Len(CStr(kahoken)) = 4, Mid(CStr(kahoken), 3, 1), _
                                                           IIf(Len(CStr(kahoken)) = 3, Mid(CStr(kahoken), 2, 1), _
                                                           IIf(Len(CStr(kahoken)) = 2, Left(CStr(kahoken), 1), "")))))
                Sheet1.Cells(49 + 62 * (r2 - 1), 50) = Right(CStr(kahoken), 1)

            End If

        Next

        ' MEMO:マクロの実行・更新ステータスのもどりを無効（ポップアップ制御）
        App.DisplayAlerts = False

        ' Excel2007以降はxlsxありExcel2003以前はxls拡張子
        If App.Version >= 12 Then
            '同じ場所に保存(新規保存で別名にする。)
            Dim FileName As String = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & _
                                    "\居宅サービス介護給付費明細書（様式第五の二複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx" '保存するファイル名を指定 MyDocuments(マイドキュメント)にファイルを作成
            ' This runs only when App.Version is 12 or above; otherwise nothing is saved and the
            ' Finally block discards the workbook. The target is the same path deleted at the
            ' start, built from the person's name and the month, and alerts are off so no prompt
            ' appears.
            App.ActiveWorkbook.SaveAs(FileName)
            提供サービス_実績フォロー.Cursor = System.Windows.Forms.Cursors.Default

            ' MEMO:応用を実行する前に Close (.xlsを開いていませんが終了してよろしいですか？ のステータスをもどりにするため)
            CType(App.ActiveWorkbook, Microsoft.Office.Interop.Excel._Workbook).Close(True)

        End If

        ' MEMO:実行・更新ステータスを回復（ポップアップ制御）
        App.DisplayAlerts = True
        Finally
            ' Alerts are switched off again before Quit because an exception, or the version check
            ' failing, can leave the filled workbook unsaved. With alerts on, Quit would stop at a
            ' save prompt; with them off, the changes are dropped.
            App.DisplayAlerts = False
            App.Quit()
            ' Quit runs first, so the Excel instance is told to exit while App is still usable,
            ' and only then is the reference handed to MRComObject.
            MRComObject(App)
        End Try
    End Sub

End Module
