' Fills a care benefit statement workbook with public-expense entries for one user and month. It
' reads one row of the 様式第二 table from an Access database through Jet OLE DB and writes its fields
' into three stacked copies of the form on the first sheet of an Excel template. It then saves the
' result as an .xlsx in the user's Documents folder. Each copy sits 64 rows and 821.25 points
' below the one before, so cell writes use row + 64 × (copy − 1) and drawn circles use y + 821.25
' × (copy − 1). Digits go one per cell, taken from fixed character positions, and choice fields
' are marked by adding an unfilled oval over the printed option. The three 公費 payer and recipient
' numbers come from the 利用者登録 form rather than the database, and each fills only its own copy.
Partial Module 帳票様式第二複数公費3作成

#Region "居宅サービス介護給付費明細書（様式第二）複数公費1"
    Public Sub 様式第二複数公費1()
        ' Removes an earlier output for the same name and month first, so the SaveAs at the end
        ' writes to a free path. This path is built from the form's 氏名 and 実施年月 text in the same
        ' way as the save path further down, and the two expressions must stay identical for the
        ' deletion to hit the right file.
        If System.IO.File.Exists(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第二複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx") = True Then
            Kill(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第二複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")
        End If

        Dim Sheet1 As Microsoft.Office.Interop.Excel.Worksheet 'ワークシートを操作
        ' A new, separate Excel instance is started on every call. Once it exists, the Finally
        ' block quits it on every exit path, whether filling the sheet succeeds or throws.
        Dim xlApp As New Microsoft.Office.Interop.Excel.Application 'エクセルアプリケーション
        Try
        Dim xlBooks As Microsoft.Office.Interop.Excel.Workbooks = xlApp.Workbooks 'エクセルブック
        Dim pth As String = "C:\介護給付費請求業務体験版\居宅サービス介護給付費明細書（様式第二複数公費1）.xltx"
        ' The template path is fixed, so if the file is not at that location Open throws and
        ' control goes straight to the Finally block. The third argument, False, is the ReadOnly
        ' flag.
        Dim xlBook As Microsoft.Office.Interop.Excel.Workbook = xlBooks.Open(pth, , False)
        Dim xlBookBooks3 As Microsoft.Office.Interop.Excel.Sheets = xlBook.Worksheets
        ' Worksheets is 1-based through COM, so index 1 is the first sheet, which holds all three
        ' copies of the form.
        Sheet1 = CType(xlBookBooks3(1),
                        Microsoft.Office.Interop.Excel.Worksheet)
        xlApp.Visible = False
        Dim cnA As System.Data.OleDb.OleDbConnection 'データベース接続設定
        ' The Jet 4.0 OLE DB provider reads .mdb files and is only available to 32-bit processes,
        ' so this line fails if the program runs as a 64-bit process.
        cnA = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & _
                                               "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        cnA.Open()
        提供サービス_実績フォロー.ToolStripProgressBar1.Visible = True 'プログレスバーのvible true
        Dim cmB As System.Data.OleDb.OleDbDataAdapter 'データベースオブジェクト
        ' 実施年月 is bound as a parameter, while 整理番号 is concatenated as a number produced by Val.
        ' Val turns "12" into 12, and empty or non-numeric text into 0, so the query then looks
        ' for 整理番号 = 0.
        cmB = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第二 " _
                                                & "WHERE 実施年月=? " & _
                                                "AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cnA)
        ' OLE DB parameters are positional, so this value fills the single ? in the query whatever
        ' name is given here.
        cmB.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)

        Dim dsC As New System.Data.DataTable
        ' Fill loads every matching row, but only the first row, dsC(0), is used below. If nothing
        ' matches, the first dsC(0) access throws, and the Finally block quits Excel without
        ' saving anything.
        cmB.Fill(dsC)
        ' The connection is closed as soon as the table is filled, since every later step reads
        ' from dsC in memory.
        cnA.Close()
        With Sheet1
            ' Writes 実施年月 into rows 3, 67 and 131. Characters 2, 3 and 5 and the final character
            ' go to columns 113, 117, 129 and 133, and characters 1 and 4 are not written. For a
            ' six-character value the boxes therefore get characters 2, 3, 5 and 6.
            For i = 1 To 3
                .Cells(3 + 64 * (i - 1), 113) = IIf(IsDBNull(dsC(0)("実施年月").ToString), "", Mid(dsC(0)("実施年月").ToString, 2, 1))
                .Cells(3 + 64 * (i - 1), 117) = IIf(IsDBNull(dsC(0)("実施年月").ToString), "", Mid(dsC(0)("実施年月").ToString, 3, 1))
                .Cells(3 + 64 * (i - 1), 129) = IIf(IsDBNull(dsC(0)("実施年月").ToString), "", Mid(dsC(0)("実施年月").ToString, 5, 1))
                .Cells(3 + 64 * (i - 1), 133) = IIf(IsDBNull(dsC(0)("実施年月").ToString), "", Right(dsC(0)("実施年月").ToString, 1))
            Next
            ' Only filled-in numbers are written, and each 公費 number goes to one copy only: 公費1 to
            ' row 3, 公費2 to row 67 and 公費3 to row 131. Left, Mid and Right take characters 1 to 7
            ' and then the final character into columns 24 to 59 in steps of 5, so an
            ' eight-character value fills the eight boxes in order.
            If 利用者登録.txt公費1負担者番号.Text <> "" Then
                .Cells(3, 24) = IIf(IsDBNull(利用者登録.txt公費1負担者番号.Text), "", Left(利用者登録.txt公費1負担者番号.Text, 1))
                .Cells(3, 29) = IIf(IsDBNull(利用者登録.txt公費1負担者番号.Text), "", Mid(利用者登録.txt公費1負担者番号.Text, 2, 1))
                .Cells(3, 34) = IIf(IsDBNull(利用者登録.txt公費1負担者番号.Text), "", Mid(利用者登録.txt公費1負担者番号.Text, 3, 1))
                .Cells(3, 39) = IIf(IsDBNull(利用者登録.txt公費1負担者番号.Text), "", Mid(利用者登録.txt公費1負担者番号.Text, 4, 1))
                .Cells(3, 44) = IIf(IsDBNull(利用者登録.txt公費1負担者番号.Text), "", Mid(利用者登録.txt公費1負担者番号.Text, 5, 1))
                .Cells(3, 49) = IIf(IsDBNull(利用者登録.txt公費1負担者番号.Text), "", Mid(利用者登録.txt公費1負担者番号.Text, 6, 1))
                .Cells(3, 54) = IIf(IsDBNull(利用者登録.txt公費1負担者番号.Text), "", Mid(利用者登録.txt公費1負担者番号.Text, 7, 1))
                .Cells(3, 59) = IIf(IsDBNull(利用者登録.txt公費1負担者番号.Text), "", Right(利用者登録.txt公費1負担者番号.Text, 1))
            End If
            ' Same eight-box layout as 公費1, but on the second copy.
            If 利用者登録.txt公費2負担者番号.Text <> "" Then
                .Cells(67, 24) = IIf(IsDBNull(利用者登録.txt公費2負担者番号.Text), "", Left(利用者登録.txt公費2負担者番号.Text, 1))
                .Cells(67, 29) = IIf(IsDBNull(利用者登録.txt公費2負担者番号.Text), "", Mid(利用者登録.txt公費2負担者番号.Text, 2, 1))
                .Cells(67, 34) = IIf(IsDBNull(利用者登録.txt公費2負担者番号.Text), "", Mid(利用者登録.txt公費2負担者番号.Text, 3, 1))
                .Cells(67, 39) = IIf(IsDBNull(利用者登録.txt公費2負担者番号.Text), "", Mid(利用者登録.txt公費2負担者番号.Text, 4, 1))
                .Cells(67, 44) = IIf(IsDBNull(利用者登録.txt公費2負担者番号.Text), "", Mid(利用者登録.txt公費2負担者番号.Text, 5, 1))
                .Cells(67, 49) = IIf(IsDBNull(利用者登録.txt公費2負担者番号.Text), "", Mid(利用者登録.txt公費2負担者番号.Text, 6, 1))
                .Cells(67, 54) = IIf(IsDBNull(利用者登録.txt公費2負担者番号.Text), "", Mid(利用者登録.txt公費2負担者番号.Text, 7, 1))
                .Cells(67, 59) = IIf(IsDBNull(利用者登録.txt公費2負担者番号.Text), "", Right(利用者登録.txt公費2負担者番号.Text, 1))
            End If
            If 利用者登録.txt公費3負担者番号.Text <> "" Then
                .Cells(131, 24) = IIf(IsDBNull(利用者登録.txt公費3負担者番号.Text), "", Left(利用者登録.txt公費3負担者番号.Text, 1))
                .Cells(131, 29) = IIf(IsDBNull(利用者登録.txt公費3負担者番号.Text), "", Mid(利用者登録.txt公費3負担者番号.Text, 2, 1))
                .Cells(131, 34) = IIf(IsDBNull(利用者登録.txt公費3負担者番号.Text), "", Mid(利用者登録.txt公費3負担者番号.Text, 3, 1))
                .Cells(131, 39) = IIf(IsDBNull(利用者登録.txt公費3負担者番号.Text), "", Mid(利用者登録.txt公費3負担者番号.Text, 4, 1))
                .Cells(131, 44) = IIf(IsDBNull(利用者登録.txt公費3負担者番号.Text), "", Mid(利用者登録.txt公費3負担者番号.Text, 5, 1))
                .Cells(131, 49) = IIf(IsDBNull(利用者登録.txt公費3負担者番号.Text), "", Mid(利用者登録.txt公費3負担者番号.Text, 6, 1))
                .Cells(131, 54) = IIf(IsDBNull(利用者登録.txt公費3負担者番号.Text), "", Mid(利用者登録.txt公費3負担者番号.Text, 7, 1))
                .Cells(131, 59) = IIf(IsDBNull(利用者登録.txt公費3負担者番号.Text), "", Right(利用者登録.txt公費3負担者番号.Text, 1))
            End If
            ' Recipient numbers use seven boxes, columns 24 to 54 in steps of 5. They sit one row
            ' below the payer number of the same copy, at rows 4, 68 and 132, and again only
            ' non-empty values are written.
            If 利用者登録.txt公費1受給者番号.Text <> "" Then
                .Cells(4, 24) = IIf(IsDBNull(利用者登録.txt公費1受給者番号.Text), "", Left(利用者登録.txt公費1受給者番号.Text, 1))
                .Cells(4, 29) = IIf(IsDBNull(利用者登録.txt公費1受給者番号.Text), "", Mid(利用者登録.txt公費1受給者番号.Text, 2, 1))
                .Cells(4, 34) = IIf(IsDBNull(利用者登録.txt公費1受給者番号.Text), "", Mid(利用者登録.txt公費1受給者番号.Text, 3, 1))
                .Cells(4, 39) = IIf(IsDBNull(利用者登録.txt公費1受給者番号.Text), "", Mid(利用者登録.txt公費1受給者番号.Text, 4, 1))
                .Cells(4, 44) = IIf(IsDBNull(利用者登録.txt公費1受給者番号.Text), "", Mid(利用者登録.txt公費1受給者番号.Text, 5, 1))
                .Cells(4, 49) = IIf(IsDBNull(利用者登録.txt公費1受給者番号.Text), "", Mid(利用者登録.txt公費1受給者番号.Text, 6, 1))
                .Cells(4, 54) = IIf(IsDBNull(利用者登録.txt公費1受給者番号.Text), "", Right(利用者登録.txt公費1受給者番号.Text, 1))
            End If
            If 利用者登録.txt公費2受給者番号.Text <> "" Then
                .Cells(68, 24) = IIf(IsDBNull(利用者登録.txt公費2受給者番号.Text), "", Left(利用者登録.txt公費2受給者番号.Text, 1))
                .Cells(68, 29) = IIf(IsDBNull(利用者登録.txt公費2受給者番号.Text), "", Mid(利用者登録.txt公費2受給者番号.Text, 2, 1))
                .Cells(68, 34) = IIf(IsDBNull(利用者登録.txt公費2受給者番号.Text), "", Mid(利用者登録.txt公費2受給者番号.Text, 3, 1))
                .Cells(68, 39) = IIf(IsDBNull(利用者登録.txt公費2受給者番号.Text), "", Mid(利用者登録.txt公費2受給者番号.Text, 4, 1))
                .Cells(68, 44) = IIf(IsDBNull(利用者登録.txt公費2受給者番号.Text), "", Mid(利用者登録.txt公費2受給者番号.Text, 5, 1))
                .Cells(68, 49) = IIf(IsDBNull(利用者登録.txt公費2受給者番号.Text), "", Mid(利用者登録.txt公費2受給者番号.Text, 6, 1))
                .Cells(68, 54) = IIf(IsDBNull(利用者登録.txt公費2受給者番号.Text), "", Right(利用者登録.txt公費2受給者番号.Text, 1))
            End If
            If 利用者登録.txt公費3受給者番号.Text <> "" Then
                .Cells(132, 24) = IIf(IsDBNull(利用者登録.txt公費3受給者番号.Text), "", Left(利用者登録.txt公費3受給者番号.Text, 1))
                .Cells(132, 29) = IIf(IsDBNull(利用者登録.txt公費3受給者番号.Text), "", Mid(利用者登録.txt公費3受給者番号.Text, 2, 1))
                .Cells(132, 34) = IIf(IsDBNull(利用者登録.txt公費3受給者番号.Text), "", Mid(利用者登録.txt公費3受給者番号.Text, 3, 1))
                .Cells(132, 39) = IIf(IsDBNull(利用者登録.txt公費3受給者番号.Text), "", Mid(利用者登録.txt公費3受給者番号.Text, 4, 1))
                .Cells(132, 44) = IIf(IsDBNull(利用者登録.txt公費3受給者番号.Text), "", Mid(利用者登録.txt公費3受給者番号.Text, 5, 1))
                .Cells(132, 49) = IIf(IsDBNull(利用者登録.txt公費3受給者番号.Text), "", Mid(利用者登録.txt公費3受給者番号.Text, 6, 1))
                .Cells(132, 54) = IIf(IsDBNull(利用者登録.txt公費3受給者番号.Text), "", Right(利用者登録.txt公費3受給者番号.Text, 1))
            End If
            ' 保険者番号 fills six boxes per copy at rows 5, 69 and 133, columns 121 to 141 in steps of
            ' 4. The last box takes the final character of the value.
            For i = 1 To 3
                .Cells(5 + 64 * (i - 1), 121) = IIf(IsDBNull(dsC(0)("保険者番号").ToString), "", Left(dsC(0)("保険者番号").ToString, 1))
                .Cells(5 + 64 * (i - 1), 125) = IIf(IsDBNull(dsC(0)("保険者番号").ToString), "", Mid(dsC(0)("保険者番号").ToString, 2, 1))
                .Cells(5 + 64 * (i - 1), 129) = IIf(IsDBNull(dsC(0)("保険者番号").ToString), "", Mid(dsC(0)("保険者番号").ToString, 3, 1))
                .Cells(5 + 64 * (i - 1), 133) = IIf(IsDBNull(dsC(0)("保険者番号").ToString), "", Mid(dsC(0)("保険者番号").ToString, 4, 1))
                .Cells(5 + 64 * (i - 1), 137) = IIf(IsDBNull(dsC(0)("保険者番号").ToString), "", Mid(dsC(0)("保険者番号").ToString, 5, 1))
                .Cells(5 + 64 * (i - 1), 141) = IIf(IsDBNull(dsC(0)("保険者番号").ToString), "", Right(dsC(0)("保険者番号").ToString, 1))
            Next
            ' 被保険者番号 fills ten boxes at columns 21 to 66 in steps of 5. For example, copy 2 lands
            ' on row 7 + 64 = 71.
            For t = 1 To 3
                .Cells(7 + 64 * (t - 1), 21) = IIf(IsDBNull(dsC(0)("被保険者番号").ToString), "", Left(dsC(0)("被保険者番号").ToString, 1)) '被保険者番号
                .Cells(7 + 64 * (t - 1), 26) = IIf(IsDBNull(dsC(0)("被保険者番号").ToString), "", Mid(dsC(0)("被保険者番号").ToString, 2, 1))
                .Cells(7 + 64 * (t - 1), 31) = IIf(IsDBNull(dsC(0)("被保険者番号").ToString), "", Mid(dsC(0)("被保険者番号").ToString, 3, 1))
                .Cells(7 + 64 * (t - 1), 36) = IIf(IsDBNull(dsC(0)("被保険者番号").ToString), "", Mid(dsC(0)("被保険者番号").ToString, 4, 1))
                .Cells(7 + 64 * (t - 1), 41) = IIf(IsDBNull(dsC(0)("被保険者番号").ToString), "", Mid(dsC(0)("被保険者番号").ToString, 5, 1))
                .Cells(7 + 64 * (t - 1), 46) = IIf(IsDBNull(dsC(0)("被保険者番号").ToString), "", Mid(dsC(0)("被保険者番号").ToString, 6, 1))
                .Cells(7 + 64 * (t - 1), 51) = IIf(IsDBNull(dsC(0)("被保険者番号").ToString), "", Mid(dsC(0)("被保険者番号").ToString, 7, 1))
                .Cells(7 + 64 * (t - 1), 56) = IIf(IsDBNull(dsC(0)("被保険者番号").ToString), "", Mid(dsC(0)("被保険者番号").ToString, 8, 1))
                .Cells(7 + 64 * (t - 1), 61) = IIf(IsDBNull(dsC(0)("被保険者番号").ToString), "", Mid(dsC(0)("被保険者番号").ToString, 9, 1))
                .Cells(7 + 64 * (t - 1), 66) = IIf(IsDBNull(dsC(0)("被保険者番号").ToString), "", Right(dsC(0)("被保険者番号").ToString, 1))
            Next
            ' Text fields such as フリガナ and 氏名 are written whole into a single cell per copy rather
            ' than split into boxes.
            For t = 1 To 3
                .Cells(9 + 64 * (t - 1), 21) = IIf(IsDBNull(dsC(0)("フリガナ").ToString), "", dsC(0)("フリガナ").ToString) 'フリガナ
            Next
            For i = 1 To 3
                .Cells(10 + 64 * (i - 1), 21) = IIf(IsDBNull(dsC(0)("氏名").ToString), "", dsC(0)("氏名").ToString) '氏名
            Next
            ' Circles are added to the sheet's Shapes collection at positions given in points from
            ' the sheet's top-left corner, not as cell addresses. They therefore line up with the
            ' printed options only while the template keeps its row heights and column widths.
            Dim xlShapes As Microsoft.Office.Interop.Excel.Shapes
            Dim xlShape As Microsoft.Office.Interop.Excel.Shape
            xlShapes = Sheet1.Shapes
            ' The first character of 生年月日 picks the circle: M at x 74.25, T at x 108, S at x 141.
            ' Any other first character, including an empty value, draws no circle. For copy 3 the
            ' circle top is 150.75 + 821.25 × 2 = 1793.25 points.
            For i = 1 To 3
                If Left(dsC(0)("生年月日").ToString, 1) = "M" Then
                    ' Each mark is a 12 × 12 point oval with its fill hidden and a 0.75-point
                    ' outline, so the printed option stays readable inside it.
                    xlShape = xlShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 74.25, 150.75 + (821.25 * (i - 1)), 12, 12)
                    xlShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlShape.Line.ForeColor.SchemeColor = 0
                    xlShape.Line.Weight = 0.75
                End If
                If Left(dsC(0)("生年月日").ToString, 1) = "T" Then
                    xlShape = xlShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 108, 150.75 + (821.25 * (i - 1)), 12, 12)
                    xlShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlShape.Line.ForeColor.SchemeColor = 0
                    xlShape.Line.Weight = 0.75
                End If
                If Left(dsC(0)("生年月日").ToString, 1) = "S" Then
                    xlShape = xlShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 141, 150.75 + (821.25 * (i - 1)), 12, 12)
                    xlShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlShape.Line.ForeColor.SchemeColor = 0
                    xlShape.Line.Weight = 0.75
                End If
            Next
            ' Date digits come from characters 2, 3, 5, 6 and 8 and the final character, written
            ' to columns 21, 24, 30, 33, 39 and 42. Characters 1, 4 and 7 are not written;
            ' character 1 has already chosen the circle above. For a nine-character value the last
            ' box gets character 9.
            For i = 1 To 3
                .Cells(13 + 64 * (i - 1), 21) = IIf(IsDBNull(dsC(0)("生年月日").ToString), "", Mid(dsC(0)("生年月日").ToString, 2, 1)) '生年月日
                .Cells(13 + 64 * (i - 1), 24) = IIf(IsDBNull(dsC(0)("生年月日").ToString), "", Mid(dsC(0)("生年月日").ToString, 3, 1))
                .Cells(13 + 64 * (i - 1), 30) = IIf(IsDBNull(dsC(0)("生年月日").ToString), "", Mid(dsC(0)("生年月日").ToString, 5, 1))
                .Cells(13 + 64 * (i - 1), 33) = IIf(IsDBNull(dsC(0)("生年月日").ToString), "", Mid(dsC(0)("生年月日").ToString, 6, 1))
                .Cells(13 + 64 * (i - 1), 39) = IIf(IsDBNull(dsC(0)("生年月日").ToString), "", Mid(dsC(0)("生年月日").ToString, 8, 1))
                .Cells(13 + 64 * (i - 1), 42) = IIf(IsDBNull(dsC(0)("生年月日").ToString), "", Right(dsC(0)("生年月日").ToString, 1))
            Next
            ' 性別 draws a circle at x 198 for 男 or at x 228.75 for 女, with the top at 158.25 plus
            ' the copy offset. Any other value leaves both options unmarked.
            For t = 1 To 3
                ' xlShapes is fetched again on each pass, but it is always the same sheet's
                ' collection used for every circle in this method.
                xlShapes = Sheet1.Shapes
                If dsC(0)("性別").ToString = "男" Then
                    xlShape = xlShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 198, 158.25 + (821.25 * (t - 1)), 12, 12)
                    xlShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlShape.Line.ForeColor.SchemeColor = 0
                    xlShape.Line.Weight = 0.75
                End If
                If dsC(0)("性別").ToString = "女" Then
                    xlShape = xlShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 228.75, 158.25 + (821.25 * (t - 1)), 12, 12)
                    xlShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlShape.Line.ForeColor.SchemeColor = 0
                    xlShape.Line.Weight = 0.75
                End If
            Next
            ' For each copy, a matching 要介護状態区分 value rewrites the label cell at row 14, column 21
            ' and circles one numeral. A value matching none of the seven strings keeps the
            ' template's label and draws nothing.
            For i = 1 To 3
                ' 要支援 and 要介護 share circle positions: level 1 at 135.75 and level 2 at 156.75. Row
                ' 14 of each copy is relabelled with the matching prefix, so the same numeral
                ' positions serve both scales. Levels 3 to 5 exist only for 要介護.
                If dsC(0)("要介護状態区分").ToString = "要支援1" Then
                    .Cells(14 + 64 * (i - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５" '割愛
                    xlShape = xlShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, 182.25 + (821.25 * (i - 1)), 12, 12)
                    xlShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlShape.Line.ForeColor.SchemeColor = 0
                    xlShape.Line.Weight = 0.75
                End If
                If dsC(0)("要介護状態区分").ToString = "要支援2" Then
                    .Cells(14 + 64 * (i - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５" '割愛
                    .Cells(14 + 64 * (i - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５" '割愛
                    xlShape = xlShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156.75, 182.25 + (821.25 * (i - 1)), 12, 12)
                    xlShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlShape.Line.ForeColor.SchemeColor = 0
                    xlShape.Line.Weight = 0.75
                End If
                If dsC(0)("要介護状態区分").ToString = "要介護1" Then
                    .Cells(14 + 64 * (i - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５" '割愛
                    xlShape = xlShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, 182.25 + (821.25 * (i - 1)), 12, 12)
                    xlShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlShape.Line.ForeColor.SchemeColor = 0
                    xlShape.Line.Weight = 0.75
                End If
                If dsC(0)("要介護状態区分").ToString = "要介護2" Then
                    .Cells(14 + 64 * (i - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５" '割愛
                    .Cells(14 + 64 * (i - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５" '割愛
                    .Cells(14 + 64 * (i - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５" '割愛
                    xlShape = xlShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156.75, 182.25 + (821.25 * (i - 1)), 12, 12)
                    xlShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlShape.Line.ForeColor.SchemeColor = 0
                    xlShape.Line.Weight = 0.75
                End If
                ' Numeral circles step 21 points to the right per level: 135.75, 156.75, 177.75,
                ' 198.75 and 219 for levels 1 to 5.
                If dsC(0)("要介護状態区分").ToString = "要介護3" Then
                    .Cells(14 + 64 * (i - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５" '割愛
                    xlShape = xlShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 177.75, 182.25 + (821.25 * (i - 1)), 12, 12)
                    xlShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlShape.Line.ForeColor.SchemeColor = 0
                    xlShape.Line.Weight = 0.75
                    MRComObject(xlShape, False)
                End If
                If dsC(0)("要介護状態区分").ToString = "要介護4" Then
                    .Cells(14 + 64 * (i - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５" '割愛
                    xlShape = xlShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 198.75, 182.25 + (821.25 * (i - 1)), 12, 12)
                    xlShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlShape.Line.ForeColor.SchemeColor = 0
                    xlShape.Line.Weight = 0.75
                End If
                If dsC(0)("要介護状態区分").ToString = "要介護5" Then
                    .Cells(14 + 64 * (i - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５" '割愛
                    xlShape = xlShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 219, 182.25 + (821.25 * (i - 1)), 12, 12)
                    xlShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlShape.Line.ForeColor.SchemeColor = 0
                    xlShape.Line.Weight = 0.75
                End If
            Next

            '給付開始
            For i = 1 To 3
                ' 認定有効期間開始 takes the same character positions as 生年月日 (2, 3, 5, 6, 8 and the final
                ' character). These go to columns 28, 32, 40, 44, 52 and 56, at rows 15, 79 and
                ' 143.
                .Cells(15 + 64 * (i - 1), 28) = IIf(IsDBNull(dsC(0)("認定有効期間開始").ToString), "", Mid(dsC(0)("認定有効期間開始").ToString, 2, 1)) '給付開始(年)
                .Cells(15 + 64 * (i - 1), 32) = IIf(IsDBNull(dsC(0)("認定有効期間開始").ToString), "", Mid(dsC(0)("認定有効期間開始").ToString, 3, 1))
                .Cells(15 + 64 * (i - 1), 40) = IIf(IsDBNull(dsC(0)("認定有効期間開始").ToString), "", Mid(dsC(0)("認定有効期間開始").ToString, 5, 1)) '給付開始(月)
                .Cells(15 + 64 * (i - 1), 44) = IIf(IsDBNull(dsC(0)("認定有効期間開始").ToString), "", Mid(dsC(0)("認定有効期間開始").ToString, 6, 1))
                .Cells(15 + 64 * (i - 1), 52) = IIf(IsDBNull(dsC(0)("認定有効期間開始").ToString), "", Mid(dsC(0)("認定有効期間開始").ToString, 8, 1)) '給付開始(日)
                .Cells(15 + 64 * (i - 1), 56) = IIf(IsDBNull(dsC(0)("認定有効期間開始").ToString), "", Right(dsC(0)("認定有効期間開始").ToString, 1))
            Next
            '給付終了
            For i = 1 To 3
                ' The end date repeats the start date's layout one row lower, at rows 16, 80 and
                ' 144.
                .Cells(16 + 64 * (i - 1), 28) = IIf(IsDBNull(dsC(0)("認定有効期間終了").ToString), "", Mid(dsC(0)("認定有効期間終了").ToString, 2, 1)) '給付終了(年)
                .Cells(16 + 64 * (i - 1), 32) = IIf(IsDBNull(dsC(0)("認定有効期間終了").ToString), "", Mid(dsC(0)("認定有効期間終了").ToString, 3, 1))
                .Cells(16 + 64 * (i - 1), 40) = IIf(IsDBNull(dsC(0)("認定有効期間終了").ToString), "", Mid(dsC(0)("認定有効期間終了").ToString, 5, 1)) '給付終了(月)
                .Cells(16 + 64 * (i - 1), 44) = IIf(IsDBNull(dsC(0)("認定有効期間終了").ToString), "", Mid(dsC(0)("認定有効期間終了").ToString, 6, 1))
                .Cells(16 + 64 * (i - 1), 52) = IIf(IsDBNull(dsC(0)("認定有効期間終了").ToString), "", Mid(dsC(0)("認定有効期間終了").ToString, 8, 1)) '給付終了(日)
                .Cells(16 + 64 * (i - 1), 56) = IIf(IsDBNull(dsC(0)("認定有効期間終了").ToString), "", Right(dsC(0)("認定有効期間終了").ToString, 1))
            Next

            ' 請求事業者事業所番号 fills ten boxes on the right half of row 7, columns 95 to 140 in steps of
            ' 5. These sit beside the 被保険者番号 boxes, which share the same row of each copy.
            For t = 1 To 3
                .Cells(7 + 64 * (t - 1), 95) = IIf(IsDBNull(dsC(0)("請求事業者事業所番号").ToString), "", Left(dsC(0)("請求事業者事業所番号").ToString, 1)) '請求事業所番号
                .Cells(7 + 64 * (t - 1), 100) = IIf(IsDBNull(dsC(0)("請求事業者事業所番号").ToString), "", Mid(dsC(0)("請求事業者事業所番号").ToString, 2, 1))
                .Cells(7 + 64 * (t - 1), 105) = IIf(IsDBNull(dsC(0)("請求事業者事業所番号").ToString), "", Mid(dsC(0)("請求事業者事業所番号").ToString, 3, 1))
                .Cells(7 + 64 * (t - 1), 110) = IIf(IsDBNull(dsC(0)("請求事業者事業所番号").ToString), "", Mid(dsC(0)("請求事業者事業所番号").ToString, 4, 1))
                .Cells(7 + 64 * (t - 1), 115) = IIf(IsDBNull(dsC(0)("請求事業者事業所番号").ToString), "", Mid(dsC(0)("請求事業者事業所番号").ToString, 5, 1))
                .Cells(7 + 64 * (t - 1), 120) = IIf(IsDBNull(dsC(0)("請求事業者事業所番号").ToString), "", Mid(dsC(0)("請求事業者事業所番号").ToString, 6, 1))
                .Cells(7 + 64 * (t - 1), 125) = IIf(IsDBNull(dsC(0)("請求事業者事業所番号").ToString), "", Mid(dsC(0)("請求事業者事業所番号").ToString, 7, 1))
                .Cells(7 + 64 * (t - 1), 130) = IIf(IsDBNull(dsC(0)("請求事業者事業所番号").ToString), "", Mid(dsC(0)("請求事業者事業所番号").ToString, 8, 1))
                .Cells(7 + 64 * (t - 1), 135) = IIf(IsDBNull(dsC(0)("請求事業者事業所番号").ToString), "", Mid(dsC(0)("請求事業者事業所番号").ToString, 9, 1))
                .Cells(7 + 64 * (t - 1), 140) = IIf(IsDBNull(dsC(0)("請求事業者事業所番号").ToString), "", Right(dsC(0)("請求事業者事業所番号").ToString, 1))
            Next
            For t = 1 To 3
                ' The name is written whole into row 9, column 95 of each copy.
                .Cells(9 + 64 * (t - 1), 95) = IIf(IsDBNull(dsC(0)("請求事業者事業所名称").ToString), "", dsC(0)("請求事業者事業所名称").ToString) '請求事業所名
            Next
            For t = 1 To 3
                ' Character 4 is skipped. For "123-4567", the seven boxes get 1, 2, 3, 4, 5, 6, 7.
                ' Boxes jump from column 107 to 115, leaving room for the printed separator.
                .Cells(11 + 64 * (t - 1), 99) = IIf(IsDBNull(dsC(0)("請求事業者郵便番号").ToString), "", Left(dsC(0)("請求事業者郵便番号").ToString, 1)) '請求事業所郵便番号
                .Cells(11 + 64 * (t - 1), 103) = IIf(IsDBNull(dsC(0)("請求事業者郵便番号").ToString), "", Mid(dsC(0)("請求事業者郵便番号").ToString, 2, 1))
                .Cells(11 + 64 * (t - 1), 107) = IIf(IsDBNull(dsC(0)("請求事業者郵便番号").ToString), "", Mid(dsC(0)("請求事業者郵便番号").ToString, 3, 1))
                .Cells(11 + 64 * (t - 1), 115) = IIf(IsDBNull(dsC(0)("請求事業者郵便番号").ToString), "", Mid(dsC(0)("請求事業者郵便番号").ToString, 5, 1))
                .Cells(11 + 64 * (t - 1), 119) = IIf(IsDBNull(dsC(0)("請求事業者郵便番号").ToString), "", Mid(dsC(0)("請求事業者郵便番号").ToString, 6, 1))
                .Cells(11 + 64 * (t - 1), 123) = IIf(IsDBNull(dsC(0)("請求事業者郵便番号").ToString), "", Mid(dsC(0)("請求事業者郵便番号").ToString, 7, 1))
                .Cells(11 + 64 * (t - 1), 127) = IIf(IsDBNull(dsC(0)("請求事業者郵便番号").ToString), "", Right(dsC(0)("請求事業者郵便番号").ToString, 1))
            Next
            For t = 1 To 3
                ' 所在地 and 連絡先 are written whole, to row 12 column 95 and to row 15 column 108
                ' respectively.
                .Cells(12 + 64 * (t - 1), 95) = IIf(IsDBNull(dsC(0)("請求事業者所在地").ToString), "", dsC(0)("請求事業者所在地").ToString) '請求事業所所在地
            Next
            For t = 1 To 3
                .Cells(15 + 64 * (t - 1), 108) = IIf(IsDBNull(dsC(0)("請求事業者連絡先").ToString), "", dsC(0)("請求事業者連絡先").ToString) '請求事業者連絡先
            Next
            For t = 1 To 3
                ' Each copy gets exactly one circle here. A 居宅サービス計画 value of "1" marks x 83.25,
                ' and every other value, including empty, marks x 211.5; both circles have their
                ' top at 230.5 plus the copy offset.
                If dsC(0)("居宅サービス計画").ToString = "1" Then
                    xlShape = xlShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 83.25, 230.5 + (821.25 * (t - 1)), 12, 12)
                    xlShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlShape.Line.ForeColor.SchemeColor = 0
                    xlShape.Line.Weight = 0.75
                Else
                    xlShape = xlShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 211.5, 230.5 + (821.25 * (t - 1)), 12, 12)
                    xlShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlShape.Line.ForeColor.SchemeColor = 0
                    xlShape.Line.Weight = 0.75
                End If
            Next
            For t = 1 To 3
                ' 中止理由 is compared as text. "1" and "3" to "8" each mark one position on the line
                ' at y 296.25: x 45, 85.5, 151.5, 183.75, 225, 324 and 423 in that order. "2" or
                ' any other value draws no circle.
                Dim 理由 As String = dsC(0)("中止理由").ToString
                If 理由 = "1" Then
                    xlShape = xlShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 45, 296.25 + (821.25 * (t - 1)), 12, 12)
                    xlShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlShape.Line.ForeColor.SchemeColor = 0
                    xlShape.Line.Weight = 0.75
                ElseIf 理由 = "3" Then
                    xlShape = xlShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 85.5, 296.25 + (821.25 * (t - 1)), 12, 12)
                    xlShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlShape.Line.ForeColor.SchemeColor = 0
                    xlShape.Line.Weight = 0.75
                ElseIf 理由 = "4" Then
                    xlShape = xlShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 151.5, 296.25 + (821.25 * (t - 1)), 12, 12)
                    xlShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlShape.Line.ForeColor.SchemeColor = 0
                    xlShape.Line.Weight = 0.75
                ElseIf 理由 = "5" Then
                    xlShape = xlShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 183.75, 296.25 + (821.25 * (t - 1)), 12, 12)
                    xlShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlShape.Line.ForeColor.SchemeColor = 0
                    xlShape.Line.Weight = 0.75
                ElseIf 理由 = "6" Then
                    xlShape = xlShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 225, 296.25 + (821.25 * (t - 1)), 12, 12)
                    xlShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlShape.Line.ForeColor.SchemeColor = 0
                    xlShape.Line.Weight = 0.75
                ElseIf 理由 = "7" Then
                    xlShape = xlShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 324, 296.25 + (821.25 * (t - 1)), 12, 12)
                    xlShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlShape.Line.ForeColor.SchemeColor = 0
                    xlShape.Line.Weight = 0.75
                    MRComObject(xlShape, False)
                ElseIf 理由 = "8" Then
                    xlShape = xlShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 423, 296.25 + (821.25 * (t - 1)), 12, 12)
                    xlShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlShape.Line.ForeColor.SchemeColor = 0
                    xlShape.Line.Weight = 0.75
                End If
            Next
        End With
        ' Alerts are turned off so that SaveAs and Close cannot stop on a prompt in the hidden
        ' instance.
        xlApp.DisplayAlerts = False
        ' xlApp.Version returns text such as "12.0", which Visual Basic converts to a number for
        ' this comparison. When the result is below 12, the workbook is never saved and is
        ' discarded when Excel quits.
        If xlApp.Version >= 12 Then
            Dim 開始日付 As String
            開始日付 = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第二複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' ActiveWorkbook is the workbook opened from the template, because this new instance
            ' has opened no other. The save path matches the one deleted at the start of the
            ' method.
            xlApp.ActiveWorkbook.SaveAs(開始日付)
            提供サービス_実績フォロー.Cursor = System.Windows.Forms.Cursors.Default
            ' Close(True) asks Excel to save changes, which after SaveAs go to the .xlsx file just
            ' written.
            xlApp.ActiveWorkbook.Close(True)
        End If
        ' Restores alerts on the success path only; the Finally block turns them off again before
        ' quitting.
        xlApp.DisplayAlerts = True
        Finally
            ' Runs on success and failure alike, so the hidden Excel process does not stay open.
            ' Alerts are disabled first so Quit cannot wait on a save prompt for a workbook that
            ' was never saved.
            xlApp.DisplayAlerts = False
            xlApp.Quit()
            MRComObject(xlApp)
        End Try
    End Sub
#End Region


End Module
