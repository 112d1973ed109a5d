' Fills a three-copy Excel statement form with one person's record for one month and saves the
' result as an .xlsx in the user's Documents folder. The month and reference number come from the
' 提供サービス_実績フォロー form. They select rows from 様式第五 in an Access database, and the first row is
' written into three stacked copies of the form on the first worksheet, 62 rows apart. Numbers go
' one character per cell, with amounts right-aligned, and choice fields are marked by drawing
' hollow ovals. Funder-specific fields also depend on the 利用者登録 form's text boxes, so both forms
' must already hold the intended person's data when this runs.
Imports Microsoft.Office.Interop
Partial Module 帳票様式第五の二複数公費3作成

    ''' <summary>
    ''' Takes no parameters and returns nothing: every input is a current control value on the two
    ''' forms, and the only results are the saved file and the shapes and cells written in Excel.
    ''' </summary>
    Public Sub 様式第五の二1()
        Dim エクセルプログラム As Excel.Application
        Dim ブック As Excel.Workbook
        Dim WB As Excel.Workbooks
        Dim ブック名 As String
        Dim SHT As Excel.Worksheet
        Dim WS As Excel.Sheets
        Dim WPATH As String
        Dim オブジェクト As New Guid("00024500-0000-0000-C000-000000000046")

        ' Any earlier file for the same name and month is deleted first, because the save at the
        ' end writes to the same path with alerts off. Both paths are built from the same 氏名 and
        ' cbo実施年月 text, so the two must be kept in step if either changes.
        If System.IO.File.Exists(System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第五の二複数公費1）(" _
            & 提供サービス_実績フォロー.氏名.Text & "_" _
            & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx") = False Then
        Else
            Kill(System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第五の二複数公費1）(" _
                 & 提供サービス_実績フォロー.氏名.Text & "_" _
                 & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")
        End If

        ' Excelオブジェクトを作成し、ブックを開く
        エクセルプログラム = CreateObject("Excel.Application")
        ' The .xltx template is opened directly with Open rather than added as a new workbook.
        ' When the version check at the end passes, SaveAs gives it the new .xlsx path, so the
        ' later Close with SaveChanges writes to that copy.
        WB = エクセルプログラム.Workbooks
        ブック名 = "C:\介護給付費請求業務体験版\居宅サービス介護給付費明細書（様式第五の二複数公費1）.xltx"

        ブック = WB.Open(ブック名, , False)
        WS = ブック.Worksheets
        ' WS(1) is the first sheet; all three form copies, and every oval drawn below, live on
        ' this one sheet.
        SHT = WS(1)
        'エクセルブックを非表示に
        エクセルプログラム.Visible = False
        ' DB接続クラスをコール
        Dim con As New OleDb.OleDbConnection _
            ("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The connection is held open only while the rows are fetched. Once the DataTable is
        ' filled it is closed, and every read after that works on the in-memory table.
        con.Open()

        提供サービス_実績フォロー.ToolStripProgressBar1.Visible = True '進捗状況を表示

        'レコード抽出
        Dim da As New OleDb.OleDbDataAdapter("SELECT * FROM 様式第五" _
                & " WHERE 実施年月=?" _
                & " AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), con)
        ' OleDb binds "?" placeholders by position, so this single parameter supplies 実施年月 as the
        ' combo box text. 整理番号 is put into the SQL as a number through Val, which keeps only a
        ' leading numeric part of the text box, so "12abc" gives 12 and a non-numeric entry gives
        ' 0.
        da.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
        Dim dt As New DataTable
        ' Fill loads every matching row, but only dt(0) is ever read below. At least one row must
        ' match, or the first dt(0) access fails before anything is written.
        da.Fill(dt)
        con.Close()

        ' Each block below loops i from 1 to 3 and writes to row base + 62*(i - 1), so a field on
        ' row 3 lands on rows 3, 65 and 127. The oval blocks step 792*(i - 1) points to put their
        ' marks on the same copies.
        With SHT

            '実施年月
            For i = 1 To 3
                ' 実施年月 is printed from characters 2, 3, 5 and the last one, skipping characters 1
                ' and 4, so a stored "A12.34" fills the four cells with 1, 2, 3 and 4. A null
                ' column turns into an empty string through ToString, and Mid and Right of an
                ' empty string give empty cells.
                .Cells(3 + (62 * (i - 1)), 113) = IIf(IsDBNull(dt(0)("実施年月").ToString), "", Mid(dt(0)("実施年月").ToString, 2, 1))
                .Cells(3 + (62 * (i - 1)), 117) = IIf(IsDBNull(dt(0)("実施年月").ToString), "", Mid(dt(0)("実施年月").ToString, 3, 1))
                .Cells(3 + (62 * (i - 1)), 129) = IIf(IsDBNull(dt(0)("実施年月").ToString), "", Mid(dt(0)("実施年月").ToString, 5, 1))
                .Cells(3 + (62 * (i - 1)), 133) = IIf(IsDBNull(dt(0)("実施年月").ToString), "", Microsoft.VisualBasic.Right(dt(0)("実施年月").ToString, 1))
            Next

            '公費
            For i = 1 To 3
                ' Whether a funder prints depends on the 利用者登録 form's text boxes, not on the
                ' fetched row. Funder n prints only on copy n.
                If i = 1 AndAlso 利用者登録.txt公費1負担者番号.Text <> "" Then
                    ' Each character gets its own cell, five columns apart from 24 to 59. Seven
                    ' are taken by position and Right supplies the eighth, so the layout assumes
                    ' an eight-character funder number.
                    .Cells(3 + (62 * (i - 1)), 24) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString), "", Microsoft.VisualBasic.Left(dt(0)("公費1負担者番号").ToString, 1))
                    .Cells(3 + (62 * (i - 1)), 29) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString), "", Mid(dt(0)("公費1負担者番号").ToString, 2, 1))
                    .Cells(3 + (62 * (i - 1)), 34) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString), "", Mid(dt(0)("公費1負担者番号").ToString, 3, 1))
                    .Cells(3 + (62 * (i - 1)), 39) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString), "", Mid(dt(0)("公費1負担者番号").ToString, 4, 1))
                    .Cells(3 + (62 * (i - 1)), 44) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString), "", Mid(dt(0)("公費1負担者番号").ToString, 5, 1))
                    .Cells(3 + (62 * (i - 1)), 49) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString), "", Mid(dt(0)("公費1負担者番号").ToString, 6, 1))
                    .Cells(3 + (62 * (i - 1)), 54) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString), "", Mid(dt(0)("公費1負担者番号").ToString, 7, 1))
                    .Cells(3 + (62 * (i - 1)), 59) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString), "", Microsoft.VisualBasic.Right(dt(0)("公費1負担者番号").ToString, 1))
                End If
                If i = 2 AndAlso 利用者登録.txt公費2負担者番号.Text <> "" Then
                    ' Funder 2 and funder 3 use the same eight columns, on the copies' own funder
                    ' rows 65 and 127.
                    .Cells(3 + (62 * (i - 1)), 24) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString), "", Microsoft.VisualBasic.Left(dt(0)("公費2負担者番号").ToString, 1))
                    .Cells(3 + (62 * (i - 1)), 29) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString), "", Mid(dt(0)("公費2負担者番号").ToString, 2, 1))
                    .Cells(3 + (62 * (i - 1)), 34) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString), "", Mid(dt(0)("公費2負担者番号").ToString, 3, 1))
                    .Cells(3 + (62 * (i - 1)), 39) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString), "", Mid(dt(0)("公費2負担者番号").ToString, 4, 1))
                    .Cells(3 + (62 * (i - 1)), 44) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString), "", Mid(dt(0)("公費2負担者番号").ToString, 5, 1))
                    .Cells(3 + (62 * (i - 1)), 49) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString), "", Mid(dt(0)("公費2負担者番号").ToString, 6, 1))
                    .Cells(3 + (62 * (i - 1)), 54) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString), "", Mid(dt(0)("公費2負担者番号").ToString, 7, 1))
                    .Cells(3 + (62 * (i - 1)), 59) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString), "", Microsoft.VisualBasic.Right(dt(0)("公費2負担者番号").ToString, 1))
                End If
                If i = 3 AndAlso 利用者登録.txt公費3負担者番号.Text <> "" Then
                    .Cells(3 + (62 * (i - 1)), 24) = IIf(IsDBNull(dt(0)("公費3負担者番号").ToString), "", Microsoft.VisualBasic.Left(dt(0)("公費3負担者番号").ToString, 1))
                    .Cells(3 + (62 * (i - 1)), 29) = IIf(IsDBNull(dt(0)("公費3負担者番号").ToString), "", Mid(dt(0)("公費3負担者番号").ToString, 2, 1))
                    .Cells(3 + (62 * (i - 1)), 34) = IIf(IsDBNull(dt(0)("公費3負担者番号").ToString), "", Mid(dt(0)("公費3負担者番号").ToString, 3, 1))
                    .Cells(3 + (62 * (i - 1)), 39) = IIf(IsDBNull(dt(0)("公費3負担者番号").ToString), "", Mid(dt(0)("公費3負担者番号").ToString, 4, 1))
                    .Cells(3 + (62 * (i - 1)), 44) = IIf(IsDBNull(dt(0)("公費3負担者番号").ToString), "", Mid(dt(0)("公費3負担者番号").ToString, 5, 1))
                    .Cells(3 + (62 * (i - 1)), 49) = IIf(IsDBNull(dt(0)("公費3負担者番号").ToString), "", Mid(dt(0)("公費3負担者番号").ToString, 6, 1))
                    .Cells(3 + (62 * (i - 1)), 54) = IIf(IsDBNull(dt(0)("公費3負担者番号").ToString), "", Mid(dt(0)("公費3負担者番号").ToString, 7, 1))
                    .Cells(3 + (62 * (i - 1)), 59) = IIf(IsDBNull(dt(0)("公費3負担者番号").ToString), "", Microsoft.VisualBasic.Right(dt(0)("公費3負担者番号").ToString, 1))
                End If
            Next
            '受給者番号
            For i = 1 To 3
                ' As the funder numbers: recipient n prints only on copy n.
                If i = 1 AndAlso (利用者登録.txt公費1受給者番号.Text <> "") Then
                    ' The recipient number fills seven cells, columns 24 to 54 in steps of five,
                    ' on the row just below the funder number of the same copy. Right supplies the
                    ' seventh character.
                    .Cells(4 + (62 * (i - 1)), 24) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString), "", Microsoft.VisualBasic.Left(dt(0)("公費1受給者番号").ToString, 1))
                    .Cells(4 + (62 * (i - 1)), 29) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString), "", Mid(dt(0)("公費1受給者番号").ToString, 2, 1))
                    .Cells(4 + (62 * (i - 1)), 34) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString), "", Mid(dt(0)("公費1受給者番号").ToString, 3, 1))
                    .Cells(4 + (62 * (i - 1)), 39) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString), "", Mid(dt(0)("公費1受給者番号").ToString, 4, 1))
                    .Cells(4 + (62 * (i - 1)), 44) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString), "", Mid(dt(0)("公費1受給者番号").ToString, 5, 1))
                    .Cells(4 + (62 * (i - 1)), 49) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString), "", Mid(dt(0)("公費1受給者番号").ToString, 6, 1))
                    .Cells(4 + (62 * (i - 1)), 54) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString), "", Microsoft.VisualBasic.Right(dt(0)("公費1受給者番号").ToString, 1))
                End If

                If i = 2 AndAlso (利用者登録.txt公費2受給者番号.Text <> "") Then
                    .Cells(4 + (62 * (i - 1)), 24) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString), "", Microsoft.VisualBasic.Left(dt(0)("公費2受給者番号").ToString, 1))
                    .Cells(4 + (62 * (i - 1)), 29) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString), "", Mid(dt(0)("公費2受給者番号").ToString, 2, 1))
                    .Cells(4 + (62 * (i - 1)), 34) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString), "", Mid(dt(0)("公費2受給者番号").ToString, 3, 1))
                    .Cells(4 + (62 * (i - 1)), 39) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString), "", Mid(dt(0)("公費2受給者番号").ToString, 4, 1))
                    .Cells(4 + (62 * (i - 1)), 44) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString), "", Mid(dt(0)("公費2受給者番号").ToString, 5, 1))
                    .Cells(4 + (62 * (i - 1)), 49) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString), "", Mid(dt(0)("公費2受給者番号").ToString, 6, 1))
                    .Cells(4 + (62 * (i - 1)), 54) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString), "", Microsoft.VisualBasic.Right(dt(0)("公費2受給者番号").ToString, 1))
                End If
                If i = 3 AndAlso (利用者登録.txt公費3受給者番号.Text <> "") Then
                    .Cells(4 + (62 * (i - 1)), 24) = IIf(IsDBNull(dt(0)("公費3受給者番号").ToString), "", Microsoft.VisualBasic.Left(dt(0)("公費3受給者番号").ToString, 1))
                    .Cells(4 + (62 * (i - 1)), 29) = IIf(IsDBNull(dt(0)("公費3受給者番号").ToString), "", Mid(dt(0)("公費3受給者番号").ToString, 2, 1))
                    .Cells(4 + (62 * (i - 1)), 34) = IIf(IsDBNull(dt(0)("公費3受給者番号").ToString), "", Mid(dt(0)("公費3受給者番号").ToString, 3, 1))
                    .Cells(4 + (62 * (i - 1)), 39) = IIf(IsDBNull(dt(0)("公費3受給者番号").ToString), "", Mid(dt(0)("公費3受給者番号").ToString, 4, 1))
                    .Cells(4 + (62 * (i - 1)), 44) = IIf(IsDBNull(dt(0)("公費3受給者番号").ToString), "", Mid(dt(0)("公費3受給者番号").ToString, 5, 1))
                    .Cells(4 + (62 * (i - 1)), 49) = IIf(IsDBNull(dt(0)("公費3受給者番号").ToString), "", Mid(dt(0)("公費3受給者番号").ToString, 6, 1))
                    .Cells(4 + (62 * (i - 1)), 54) = IIf(IsDBNull(dt(0)("公費3受給者番号").ToString), "", Microsoft.VisualBasic.Right(dt(0)("公費3受給者番号").ToString, 1))
                End If
            Next
            '保険者番号
            For i = 1 To 3
                ' The insurer number fills six cells four columns apart, 121 to 141, and is
                ' written on all three copies whatever the funder boxes hold.
                .Cells(5 + (62 * (i - 1)), 121) = IIf(IsDBNull(dt(0)("保険者番号").ToString), "", Microsoft.VisualBasic.Left(dt(0)("保険者番号").ToString, 1))
                .Cells(5 + (62 * (i - 1)), 125) = IIf(IsDBNull(dt(0)("保険者番号").ToString), "", Mid(dt(0)("保険者番号").ToString, 2, 1))
                .Cells(5 + (62 * (i - 1)), 129) = IIf(IsDBNull(dt(0)("保険者番号").ToString), "", Mid(dt(0)("保険者番号").ToString, 3, 1))
                .Cells(5 + (62 * (i - 1)), 133) = IIf(IsDBNull(dt(0)("保険者番号").ToString), "", Mid(dt(0)("保険者番号").ToString, 4, 1))
                .Cells(5 + (62 * (i - 1)), 137) = IIf(IsDBNull(dt(0)("保険者番号").ToString), "", Mid(dt(0)("保険者番号").ToString, 5, 1))
                .Cells(5 + (62 * (i - 1)), 141) = IIf(IsDBNull(dt(0)("保険者番号").ToString), "", Microsoft.VisualBasic.Right(dt(0)("保険者番号").ToString, 1))
            Next
            '被保険者番号
            For i = 1 To 3
                ' The insured person's number takes ten cells five columns apart, 21 to 66, with
                ' Right giving the tenth character.
                .Cells(7 + (62 * (i - 1)), 21) = IIf(IsDBNull(dt(0)("被保険者番号").ToString), "", Microsoft.VisualBasic.Left(dt(0)("被保険者番号").ToString, 1))
                .Cells(7 + (62 * (i - 1)), 26) = IIf(IsDBNull(dt(0)("被保険者番号").ToString), "", Mid(dt(0)("被保険者番号").ToString, 2, 1))
                .Cells(7 + (62 * (i - 1)), 31) = IIf(IsDBNull(dt(0)("被保険者番号").ToString), "", Mid(dt(0)("被保険者番号").ToString, 3, 1))
                .Cells(7 + (62 * (i - 1)), 36) = IIf(IsDBNull(dt(0)("被保険者番号").ToString), "", Mid(dt(0)("被保険者番号").ToString, 4, 1))
                .Cells(7 + (62 * (i - 1)), 41) = IIf(IsDBNull(dt(0)("被保険者番号").ToString), "", Mid(dt(0)("被保険者番号").ToString, 5, 1))
                .Cells(7 + (62 * (i - 1)), 46) = IIf(IsDBNull(dt(0)("被保険者番号").ToString), "", Mid(dt(0)("被保険者番号").ToString, 6, 1))
                .Cells(7 + (62 * (i - 1)), 51) = IIf(IsDBNull(dt(0)("被保険者番号").ToString), "", Mid(dt(0)("被保険者番号").ToString, 7, 1))
                .Cells(7 + (62 * (i - 1)), 56) = IIf(IsDBNull(dt(0)("被保険者番号").ToString), "", Mid(dt(0)("被保険者番号").ToString, 8, 1))
                .Cells(7 + (62 * (i - 1)), 61) = IIf(IsDBNull(dt(0)("被保険者番号").ToString), "", Mid(dt(0)("被保険者番号").ToString, 9, 1))
                .Cells(7 + (62 * (i - 1)), 66) = IIf(IsDBNull(dt(0)("被保険者番号").ToString), "", Microsoft.VisualBasic.Right(dt(0)("被保険者番号").ToString, 1))
            Next
            '被保険者フリカナ
            For i = 1 To 3
                ' Kana and name are written whole into column 21 of rows 9 and 10, not split into
                ' characters like the numbers.
                .Cells(9 + (62 * (i - 1)), 21) = IIf(IsDBNull(dt(0)("フリガナ").ToString), "", dt(0)("フリガナ").ToString)
            Next
            '被保険者氏名
            For i = 1 To 3
                .Cells(10 + (62 * (i - 1)), 21) = IIf(IsDBNull(dt(0)("氏名").ToString), "", dt(0)("氏名").ToString)
            Next

            '生年月日(明治大正昭和)
            Dim sp As Excel.Shape
            Dim shs As Excel.Shapes = SHT.Shapes
            ' The first character of 生年月日 picks the oval: "M", "T" and "S" each get one at a fixed
            ' left edge of 74.25, 107.25 or 141 points, and any other first character draws
            ' nothing. Each oval is 12 by 12 points with no fill and a 0.75-point line, so the
            ' printed choice underneath stays readable.
            For i = 1 To 3
                If Left(dt(0)("生年月日").ToString, 1) = "M" Then
                    sp = shs.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 74.25, 135.5 + (792 * (i - 1)), 12, 12)
                    sp.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    sp.Line.ForeColor.SchemeColor = 0
                    sp.Line.Weight = 0.75
                End If
                If Left(dt(0)("生年月日").ToString, 1) = "T" Then
                    sp = shs.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 107.25, 135.5 + (792 * (i - 1)), 12, 12)
                    sp.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    sp.Line.ForeColor.SchemeColor = 0
                    sp.Line.Weight = 0.75
                End If
                If Left(dt(0)("生年月日").ToString, 1) = "S" Then
                    sp = shs.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 141, 135.5 + (792 * (i - 1)), 12, 12)
                    sp.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    sp.Line.ForeColor.SchemeColor = 0
                    sp.Line.Weight = 0.75
                End If
            Next

            For i = 1 To 3
                ' Digits come from characters 2, 3, 5, 6, 8 and the last, so characters 1, 4 and 7
                ' are skipped: the era letter tested above and two separators. For "S11.22.33" the
                ' six cells receive 1, 1, 2, 2, 3 and 3.
                .Cells(13 + (62 * (i - 1)), 21) = IIf(IsDBNull(dt(0)("生年月日").ToString), "", Mid(dt(0)("生年月日").ToString, 2, 1))
                .Cells(13 + (62 * (i - 1)), 24) = IIf(IsDBNull(dt(0)("生年月日").ToString), "", Mid(dt(0)("生年月日").ToString, 3, 1))
                .Cells(13 + (62 * (i - 1)), 30) = IIf(IsDBNull(dt(0)("生年月日").ToString), "", Mid(dt(0)("生年月日").ToString, 5, 1))
                .Cells(13 + (62 * (i - 1)), 33) = IIf(IsDBNull(dt(0)("生年月日").ToString), "", Mid(dt(0)("生年月日").ToString, 6, 1))
                .Cells(13 + (62 * (i - 1)), 39) = IIf(IsDBNull(dt(0)("生年月日").ToString), "", Mid(dt(0)("生年月日").ToString, 8, 1))
                .Cells(13 + (62 * (i - 1)), 42) = IIf(IsDBNull(dt(0)("生年月日").ToString), "", Microsoft.VisualBasic.Right(dt(0)("生年月日").ToString, 1))
            Next
            '性別
            For i = 1 To 3
                shs = SHT.Shapes
                ' Only the exact strings "男" and "女" draw a mark; any other value, an empty one
                ' included, leaves both choices unmarked.
                If dt(0)("性別").ToString = "男" Then
                    sp = shs.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 197.25, 139.55 + (792 * (i - 1)), 12, 12)
                    sp.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    sp.Line.ForeColor.SchemeColor = 0
                    sp.Line.Weight = 0.75
                End If
                If dt(0)("性別").ToString = "女" Then
                    sp = shs.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 228.75, 139.55 + (792 * (i - 1)), 12, 12)
                    sp.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    sp.Line.ForeColor.SchemeColor = 0
                    sp.Line.Weight = 0.75
                End If
            Next

            '要介護状態区分
            shs = SHT.Shapes
            For i = 1 To 3
                ' Each matching class writes the printed choice line for its kind into column 21,
                ' then circles one number. The oval's left edge is 135.75 + 21*(n - 1) points, so
                ' level 4 lands at 198.75. An unmatched value writes nothing and leaves the
                ' template's own text in place.
                If dt(0)("要介護状態区分").ToString = "要支援1" Then
                    .Cells(14 + (62 * (i - 1)), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    sp = shs.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, 164.255 + (792 * (i - 1)), 12, 12)
                    sp.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    sp.Line.ForeColor.SchemeColor = 0
                    sp.Line.Weight = 0.75
                End If
                If dt(0)("要介護状態区分").ToString = "要支援2" Then
                    .Cells(14 + (62 * (i - 1)), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    .Cells(14 + (62 * (i - 1)), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    sp = shs.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156.75, 164.255 + (792 * (i - 1)), 12, 12)
                    sp.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    sp.Line.ForeColor.SchemeColor = 0
                    sp.Line.Weight = 0.75
                End If
                If dt(0)("要介護状態区分").ToString = "要介護1" Then
                    .Cells(14 + (62 * (i - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    sp = shs.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, 164.255 + (792 * (i - 1)), 12, 12)
                    sp.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    sp.Line.ForeColor.SchemeColor = 0
                    sp.Line.Weight = 0.75
                End If
                If dt(0)("要介護状態区分").ToString = "要介護2" Then
                    .Cells(14 + (62 * (i - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    sp = shs.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156.75, 164.255 + (792 * (i - 1)), 12, 12)
                    sp.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    sp.Line.ForeColor.SchemeColor = 0
                    sp.Line.Weight = 0.75
                End If
                If dt(0)("要介護状態区分").ToString = "要介護3" Then
                    .Cells(14 + (62 * (i - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    sp = shs.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 177.75, 164.255 + (792 * (i - 1)), 12, 12)
                    sp.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    sp.Line.ForeColor.SchemeColor = 0
                    sp.Line.Weight = 0.75
                End If
                If dt(0)("要介護状態区分").ToString = "要介護4" Then
                    .Cells(14 + (62 * (i - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    sp = shs.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 198.75, 164.255 + (792 * (i - 1)), 12, 12)
                    sp.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    sp.Line.ForeColor.SchemeColor = 0
                    sp.Line.Weight = 0.75
                End If
                If dt(0)("要介護状態区分").ToString = "要介護5" Then
                    .Cells(14 + (62 * (i - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    sp = shs.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 219.75, 164.255 + (792 * (i - 1)), 12, 12)
                    sp.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    sp.Line.ForeColor.SchemeColor = 0
                    sp.Line.Weight = 0.75
                End If
            Next

            '認定有効期間開始・終了
            For i = 1 To 3
                ' Start and end dates use the same character positions as the birth date (2, 3, 5,
                ' 6, 8 and last) on consecutive rows 15 and 16, in columns 28 to 56.
                .Cells(15 + (62 * (i - 1)), 28) = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString), "", Mid(dt(0)("認定有効期間開始").ToString, 2, 1))
                .Cells(15 + (62 * (i - 1)), 32) = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString), "", Mid(dt(0)("認定有効期間開始").ToString, 3, 1))
                .Cells(15 + (62 * (i - 1)), 40) = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString), "", Mid(dt(0)("認定有効期間開始").ToString, 5, 1))
                .Cells(15 + (62 * (i - 1)), 44) = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString), "", Mid(dt(0)("認定有効期間開始").ToString, 6, 1))
                .Cells(15 + (62 * (i - 1)), 52) = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString), "", Mid(dt(0)("認定有効期間開始").ToString, 8, 1))
                .Cells(15 + (62 * (i - 1)), 56) = IIf(IsDBNull(dt(0)("認定有効期間開始").ToString), "", Microsoft.VisualBasic.Right(dt(0)("認定有効期間開始").ToString, 1))
            Next
            For i = 1 To 3
                .Cells(16 + (62 * (i - 1)), 28) = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString), "", Mid(dt(0)("認定有効期間終了").ToString, 2, 1))
                .Cells(16 + (62 * (i - 1)), 32) = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString), "", Mid(dt(0)("認定有効期間終了").ToString, 3, 1))
                .Cells(16 + (62 * (i - 1)), 40) = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString), "", Mid(dt(0)("認定有効期間終了").ToString, 5, 1))
                .Cells(16 + (62 * (i - 1)), 44) = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString), "", Mid(dt(0)("認定有効期間終了").ToString, 6, 1))
                .Cells(16 + (62 * (i - 1)), 52) = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString), "", Mid(dt(0)("認定有効期間終了").ToString, 8, 1))
                .Cells(16 + (62 * (i - 1)), 56) = IIf(IsDBNull(dt(0)("認定有効期間終了").ToString), "", Microsoft.VisualBasic.Right(dt(0)("認定有効期間終了").ToString, 1))
            Next

            '請求先事業所番号
            For i = 1 To 3
                ' The billing office number fills ten cells five columns apart, 95 to 140, on row
                ' 7 beside the insured person's number.
                .Cells(7 + (62 * (i - 1)), 95) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Microsoft.VisualBasic.Left(dt(0)("請求事業者事業所番号").ToString, 1))
                .Cells(7 + (62 * (i - 1)), 100) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 2, 1))
                .Cells(7 + (62 * (i - 1)), 105) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 3, 1))
                .Cells(7 + (62 * (i - 1)), 110) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 4, 1))
                .Cells(7 + (62 * (i - 1)), 115) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 5, 1))
                .Cells(7 + (62 * (i - 1)), 120) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 6, 1))
                .Cells(7 + (62 * (i - 1)), 125) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 7, 1))
                .Cells(7 + (62 * (i - 1)), 130) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 8, 1))
                .Cells(7 + (62 * (i - 1)), 135) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 9, 1))
                .Cells(7 + (62 * (i - 1)), 140) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Microsoft.VisualBasic.Right(dt(0)("請求事業者事業所番号").ToString, 1))
            Next
            '請求先名称
            For i = 1 To 3
                ' Office name, address and phone are each written whole into one cell on rows 9,
                ' 12 and 15 of every copy.
                .Cells(9 + (62 * (i - 1)), 95) = IIf(IsDBNull(dt(0)("請求事業者事業所名称").ToString), "", dt(0)("請求事業者事業所名称").ToString)
            Next
            '郵便番号
            For i = 1 To 3
                ' The postal code is read as stored, "123-4567", without its hyphen (character 4).
                ' Three digits go before the column gap (107 to 115) and four after.
                .Cells(11 + (62 * (i - 1)), 99) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Microsoft.VisualBasic.Left(dt(0)("請求事業者郵便番号").ToString, 1))
                .Cells(11 + (62 * (i - 1)), 103) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Mid(dt(0)("請求事業者郵便番号").ToString, 2, 1))
                .Cells(11 + (62 * (i - 1)), 107) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Mid(dt(0)("請求事業者郵便番号").ToString, 3, 1))
                .Cells(11 + (62 * (i - 1)), 115) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Mid(dt(0)("請求事業者郵便番号").ToString, 5, 1))
                .Cells(11 + (62 * (i - 1)), 119) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Mid(dt(0)("請求事業者郵便番号").ToString, 6, 1))
                .Cells(11 + (62 * (i - 1)), 123) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Mid(dt(0)("請求事業者郵便番号").ToString, 7, 1))
                .Cells(11 + (62 * (i - 1)), 127) = IIf(IsDBNull(dt(0)("請求事業者郵便番号").ToString), "", Microsoft.VisualBasic.Right(dt(0)("請求事業者郵便番号").ToString, 1))
            Next
            '所在地
            For i = 1 To 3
                .Cells(12 + (62 * (i - 1)), 95) = IIf(IsDBNull(dt(0)("請求事業者所在地").ToString), "", dt(0)("請求事業者所在地").ToString)
            Next
            '電話番号
            For i = 1 To 3
                .Cells(15 + (62 * (i - 1)), 108) = IIf(IsDBNull(dt(0)("請求事業者連絡先").ToString), "", dt(0)("請求事業者連絡先").ToString)
            Next

            '居宅サービス計画作成区分
            For i = 1 To 3
                ' Either of the two listed strings circles the left choice at 58.5 points. Every
                ' other value, including an empty one, circles the right choice at 151.5, so
                ' exactly one oval is drawn per copy.
                If dt(0)("居宅サービス計画").ToString = "居宅介護支援事業者作成" Or dt(0)("居宅サービス計画").ToString = "介護予防支援事業者作成" Then
                    sp = shs.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 58.5, 217.55 + (792 * (i - 1)), 12, 12)
                    sp.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    sp.Line.ForeColor.SchemeColor = 0
                    sp.Line.Weight = 0.75
                Else
                    sp = shs.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 151.5, 217.55 + (792 * (i - 1)), 12, 12)
                    sp.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    sp.Line.ForeColor.SchemeColor = 0
                    sp.Line.Weight = 0.75
                End If
            Next

            '居宅サービス計画事業所番号
            For i = 1 To 3
                ' These ten cells, columns 21 to 57 four apart, are filled from 請求事業者事業所番号, the
                ' same column as the row-7 office number. The name on the next row comes from
                ' 居宅サービス計画事業所名称.
                .Cells(19 + (62 * (i - 1)), 21) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Microsoft.VisualBasic.Left(dt(0)("請求事業者事業所番号").ToString, 1))
                .Cells(19 + (62 * (i - 1)), 25) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 2, 1))
                .Cells(19 + (62 * (i - 1)), 29) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 3, 1))
                .Cells(19 + (62 * (i - 1)), 33) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 4, 1))
                .Cells(19 + (62 * (i - 1)), 37) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 5, 1))
                .Cells(19 + (62 * (i - 1)), 41) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 6, 1))
                .Cells(19 + (62 * (i - 1)), 45) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 7, 1))
                .Cells(19 + (62 * (i - 1)), 49) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 8, 1))
                .Cells(19 + (62 * (i - 1)), 53) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Mid(dt(0)("請求事業者事業所番号").ToString, 9, 1))
                .Cells(19 + (62 * (i - 1)), 57) = IIf(IsDBNull(dt(0)("請求事業者事業所番号").ToString), "", Microsoft.VisualBasic.Right(dt(0)("請求事業者事業所番号").ToString, 1))
            Next

            For i = 1 To 3
                .Cells(20 + (62 * (i - 1)), 21) = IIf(IsDBNull(dt(0)("居宅サービス計画事業所名称").ToString), "", dt(0)("居宅サービス計画事業所名称").ToString)
            Next

            '入所年月日
            For i = 1 To 3
                ' Admission and discharge dates use the birth-date character positions (2, 3, 5,
                ' 6, 8 and last) in columns 109 to 137. An empty date yields empty cells, since
                ' every Mid and Right of "" is "".
                If Not IsDBNull(dt(0)("入所年月日").ToString) Then
                    .Cells(18 + (62 * (i - 1)), 109) = Mid(dt(0)("入所年月日").ToString, 2, 1) '入所年月日
                    .Cells(18 + (62 * (i - 1)), 113) = Mid(dt(0)("入所年月日").ToString, 3, 1) '入所年月日
                    .Cells(18 + (62 * (i - 1)), 121) = Mid(dt(0)("入所年月日").ToString, 5, 1) '入所年月日
                    .Cells(18 + (62 * (i - 1)), 125) = Mid(dt(0)("入所年月日").ToString, 6, 1) '入所年月日
                    .Cells(18 + (62 * (i - 1)), 133) = Mid(dt(0)("入所年月日").ToString, 8, 1) '入所年月日
                    .Cells(18 + (62 * (i - 1)), 137) = Microsoft.VisualBasic.Right(dt(0)("入所年月日").ToString, 1) '入所年月日
                End If
            Next

            '退所年月日
            For i = 1 To 3
                If Not IsDBNull(dt(0)("退所年月日").ToString) Then
                    .Cells(19 + (62 * (i - 1)), 109) = Mid(dt(0)("退所年月日").ToString, 2, 1)     '退所年月日
                    .Cells(19 + (62 * (i - 1)), 113) = Mid(dt(0)("退所年月日").ToString, 3, 1)     '退所年月日
                    .Cells(19 + (62 * (i - 1)), 121) = Mid(dt(0)("退所年月日").ToString, 5, 1)     '退所年月日
                    .Cells(19 + (62 * (i - 1)), 125) = Mid(dt(0)("退所年月日").ToString, 6, 1)     '退所年月日
                    .Cells(19 + (62 * (i - 1)), 133) = Mid(dt(0)("退所年月日").ToString, 8, 1)     '退所年月日
                    .Cells(19 + (62 * (i - 1)), 137) = Microsoft.VisualBasic.Right(dt(0)("退所年月日").ToString, 1)     '退所年月日
                End If
            Next

            '短期入所実日数
            For i = 1 To 3
                If Not IsDBNull(dt(0)("短期入所実日数").ToString) Then
                    ' A two-character day count puts its tens digit in column 137 and its units
                    ' digit in 141. Any other length leaves 137 blank, so 7 prints as a lone 7 in
                    ' 141 and 15 prints as 1 and 5.
                    .Cells(20 + (62 * (i - 1)), 137) = IIf(Len(dt(0)("短期入所実日数").ToString) = 2, Microsoft.VisualBasic.Left(dt(0)("短期入所実日数").ToString, 1), "")       '実日数
                    .Cells(20 + (62 * (i - 1)), 141) = Microsoft.VisualBasic.Right(dt(0)("短期入所実日数").ToString, 1)       '実日数
                End If
            Next

            '計画単位数
            For i = 1 To 3
                If Not IsDBNull(dt(0)("計画単位数").ToString) Then
                    ' Amounts are right-aligned over six cells, columns 25 to 50, by testing the
                    ' length: a cell gets a digit only if the value is long enough to reach it.
                    ' For "1234", columns 25 and 30 stay blank, 35 to 45 get 1, 2 and 3, and 50
                    ' gets 4 from Right. A value longer than six characters leaves the first five
                    ' cells blank and shows only its last digit.
                    .Cells(43 + (62 * (i - 1)), 25) = IIf(Len(dt(0)("計画単位数").ToString) = 6, Microsoft.VisualBasic.Left(dt(0)("計画単位数").ToString, 1), "") '計画単位数
                    .Cells(43 + (62 * (i - 1)), 30) = IIf(Len(dt(0)("計画単位数").ToString) = 6, Mid(dt(0)("計画単位数").ToString, 2, 1), IIf(Len(dt(0)("計画単位数").ToString) = 5, Microsoft.VisualBasic.Left(dt(0)("計画単位数").ToString, 1), ""))
                    .Cells(43 + (62 * (i - 1)), 35) = IIf(Len(dt(0)("計画単位数").ToString) = 6, Mid(dt(0)("計画単位数").ToString, 3, 1), IIf(Len(dt(0)("計画単位数").ToString) = 5, Mid(dt(0)("計画単位数").ToString, 2, 1), IIf(Len(dt(0)("計画単位数").ToString) = 4, Microsoft.VisualBasic.Left(dt(0)("計画単位数").ToString, 1), "")))
                    .Cells(43 + (62 * (i - 1)), 40) = IIf(Len(dt(0)("計画単位数").ToString) = 6, Mid(dt(0)("計画単位数").ToString, 4, 1), IIf(Len(dt(0)("計画単位数").ToString) = 5, Mid(dt(0)("計画単位数").ToString, 3, 1), IIf(Len(dt(0)("計画単位数").ToString) = 4, Mid(dt(0)("計画単位数").ToString, 2, 1), IIf(Len(dt(0)("計画単位数").ToString) = 3, Microsoft.VisualBasic.Left(dt(0)("計画単位数").ToString, 1), ""))))
                    .Cells(43 + (62 * (i - 1)), 45) = IIf(Len(dt(0)("計画単位数").ToString) = 6, Mid(dt(0)("計画単位数").ToString, 5, 1), IIf(Len(dt(0)("計画単位数").ToString) = 5, Mid(dt(0)("計画単位数").ToString, 4, 1), IIf(Len(dt(0)("計画単位数").ToString) = 4, Mid(dt(0)("計画単位数").ToString, 3, 1), IIf(Len(dt(0)("計画単位数").ToString) = 3, Mid(dt(0)("計画単位数").ToString, 2, 1), IIf(Len(dt(0)("計画単位数").ToString) = 2, Microsoft.VisualBasic.Left(dt(0)("計画単位数").ToString, 1), "")))))
                    ' Right always writes the units digit, so a single-digit value such as "0"
                    ' appears only in column 50.
                    .Cells(43 + (62 * (i - 1)), 50) = Microsoft.VisualBasic.Right(dt(0)("計画単位数").ToString, 1) '計画単位数
                End If
            Next

            '限度額管理対象単位数
            For i = 1 To 3
                If Not IsDBNull(dt(0)("限度額管理対象単位数").ToString) Then
                    ' The same length-tested layout repeats for the limit-managed units on row 44
                    ' and, below, for the units outside the limit on row 45.
                    .Cells(44 + (62 * (i - 1)), 25) = IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 6, Microsoft.VisualBasic.Left(dt(0)("限度額管理対象単位数").ToString, 1), "") '限度額管理対象単位数
                    .Cells(44 + (62 * (i - 1)), 30) = IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 6, Mid(dt(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 5, Microsoft.VisualBasic.Left(dt(0)("限度額管理対象単位数").ToString, 1), ""))
                    .Cells(44 + (62 * (i - 1)), 35) = IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 6, Mid(dt(0)("限度額管理対象単位数").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 5, Mid(dt(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 4, Microsoft.VisualBasic.Left(dt(0)("限度額管理対象単位数").ToString, 1), "")))
                    .Cells(44 + (62 * (i - 1)), 40) = IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 6, Mid(dt(0)("限度額管理対象単位数").ToString, 4, 1), IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 5, Mid(dt(0)("限度額管理対象単位数").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 4, Mid(dt(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 3, Microsoft.VisualBasic.Left(dt(0)("限度額管理対象単位数").ToString, 1), ""))))
                    .Cells(44 + (62 * (i - 1)), 45) = IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 6, Mid(dt(0)("限度額管理対象単位数").ToString, 5, 1), IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 5, Mid(dt(0)("限度額管理対象単位数").ToString, 4, 1), IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 4, Mid(dt(0)("限度額管理対象単位数").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 3, Mid(dt(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数").ToString) = 2, Microsoft.VisualBasic.Left(dt(0)("限度額管理対象単位数").ToString, 1), "")))))
                    .Cells(44 + (62 * (i - 1)), 50) = Microsoft.VisualBasic.Right(dt(0)("限度額管理対象単位数").ToString, 1) '限度額管理対象単位数
                End If
            Next

            '限度額管理対象外単位数
            For i = 1 To 3
                If Not IsDBNull(dt(0)("限度額管理対象外単位数").ToString) Then
                    .Cells(45 + (62 * (i - 1)), 25) = IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 6, Microsoft.VisualBasic.Left(dt(0)("限度額管理対象外単位数").ToString, 1), "") '限度額管理対象外単位数
                    .Cells(45 + (62 * (i - 1)), 30) = IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 6, Mid(dt(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 5, Microsoft.VisualBasic.Left(dt(0)("限度額管理対象外単位数").ToString, 1), ""))
                    .Cells(45 + (62 * (i - 1)), 35) = IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 6, Mid(dt(0)("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 5, Mid(dt(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 4, Microsoft.VisualBasic.Left(dt(0)("限度額管理対象外単位数").ToString, 1), "")))
                    .Cells(45 + (62 * (i - 1)), 40) = IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 6, Mid(dt(0)("限度額管理対象外単位数").ToString, 4, 1), IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 5, Mid(dt(0)("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 4, Mid(dt(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 3, Microsoft.VisualBasic.Left(dt(0)("限度額管理対象外単位数").ToString, 1), ""))))
                    .Cells(45 + (62 * (i - 1)), 45) = IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 6, Mid(dt(0)("限度額管理対象外単位数").ToString, 5, 1), IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 5, Mid(dt(0)("限度額管理対象外単位数").ToString, 4, 1), IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 4, Mid(dt(0)("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 3, Mid(dt(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象外単位数").ToString) = 2, Microsoft.VisualBasic.Left(dt(0)("限度額管理対象外単位数").ToString, 1), "")))))
                    .Cells(45 + (62 * (i - 1)), 50) = Microsoft.VisualBasic.Right(dt(0)("限度額管理対象外単位数").ToString, 1) '限度額管理対象外単位数
                End If
            Next

            '給付単位数(保険分）
            For i = 1 To 3
                If Not IsDBNull(dt(0)("給付単位数保険分").ToString) Then
                    ' The insurance-portion units use the same six columns on row 46; the
                    ' public-fund portion below shares row 46 but shifts to columns 55 to 80.
                    .Cells(46 + (62 * (i - 1)), 25) = IIf(Len(dt(0)("給付単位数保険分").ToString) = 6, Microsoft.VisualBasic.Left(dt(0)("給付単位数保険分").ToString, 1), "") '給付単位数
                    .Cells(46 + (62 * (i - 1)), 30) = IIf(Len(dt(0)("給付単位数保険分").ToString) = 6, Mid(dt(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(dt(0)("給付単位数保険分").ToString) = 5, Microsoft.VisualBasic.Left(dt(0)("給付単位数保険分").ToString, 1), ""))
                    .Cells(46 + (62 * (i - 1)), 35) = IIf(Len(dt(0)("給付単位数保険分").ToString) = 6, Mid(dt(0)("給付単位数保険分").ToString, 3, 1), IIf(Len(dt(0)("給付単位数保険分").ToString) = 5, Mid(dt(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(dt(0)("給付単位数保険分").ToString) = 4, Microsoft.VisualBasic.Left(dt(0)("給付単位数保険分").ToString, 1), "")))
                    .Cells(46 + (62 * (i - 1)), 40) = IIf(Len(dt(0)("給付単位数保険分").ToString) = 6, Mid(dt(0)("給付単位数保険分").ToString, 4, 1), IIf(Len(dt(0)("給付単位数保険分").ToString) = 5, Mid(dt(0)("給付単位数保険分").ToString, 3, 1), IIf(Len(dt(0)("給付単位数保険分").ToString) = 4, Mid(dt(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(dt(0)("給付単位数保険分").ToString) = 3, Microsoft.VisualBasic.Left(dt(0)("給付単位数保険分").ToString, 1), ""))))
                    .Cells(46 + (62 * (i - 1)), 45) = IIf(Len(dt(0)("給付単位数保険分").ToString) = 6, Mid(dt(0)("給付単位数保険分").ToString, 5, 1), IIf(Len(dt(0)("給付単位数保険分").ToString) = 5, Mid(dt(0)("給付単位数保険分").ToString, 4, 1), IIf(Len(dt(0)("給付単位数保険分").ToString) = 4, Mid(dt(0)("給付単位数保険分").ToString, 3, 1), IIf(Len(dt(0)("給付単位数保険分").ToString) = 3, Mid(dt(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(dt(0)("給付単位数保険分").ToString) = 2, Microsoft.VisualBasic.Left(dt(0)("給付単位数保険分").ToString, 1), ""))))) '給付単位数
                    .Cells(46 + (62 * (i - 1)), 50) = Microsoft.VisualBasic.Right(dt(0)("給付単位数保険分").ToString, 1) '給付単位数
                End If
            Next

            '給付単位数(公費分）
            For i = 1 To 3
                If Not IsDBNull(dt(0)("給付単位数公費分").ToString) Then
                    .Cells(46 + (62 * (i - 1)), 55) = IIf(Len(dt(0)("給付単位数公費分").ToString) = 6, Microsoft.VisualBasic.Left(dt(0)("給付単位数公費分").ToString, 1), "") '給付単位数
                    .Cells(46 + (62 * (i - 1)), 60) = IIf(Len(dt(0)("給付単位数公費分").ToString) = 6, Mid(dt(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(dt(0)("給付単位数公費分").ToString) = 5, Microsoft.VisualBasic.Left(dt(0)("給付単位数公費分").ToString, 1), ""))
                    .Cells(46 + (62 * (i - 1)), 65) = IIf(Len(dt(0)("給付単位数公費分").ToString) = 6, Mid(dt(0)("給付単位数公費分").ToString, 3, 1), IIf(Len(dt(0)("給付単位数公費分").ToString) = 5, Mid(dt(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(dt(0)("給付単位数公費分").ToString) = 4, Microsoft.VisualBasic.Left(dt(0)("給付単位数公費分").ToString, 1), "")))
                    .Cells(46 + (62 * (i - 1)), 70) = IIf(Len(dt(0)("給付単位数公費分").ToString) = 6, Mid(dt(0)("給付単位数公費分").ToString, 4, 1), IIf(Len(dt(0)("給付単位数公費分").ToString) = 5, Mid(dt(0)("給付単位数公費分").ToString, 3, 1), IIf(Len(dt(0)("給付単位数公費分").ToString) = 4, Mid(dt(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(dt(0)("給付単位数公費分").ToString) = 3, Microsoft.VisualBasic.Left(dt(0)("給付単位数公費分").ToString, 1), ""))))
                    .Cells(46 + (62 * (i - 1)), 75) = IIf(Len(dt(0)("給付単位数公費分").ToString) = 6, Mid(dt(0)("給付単位数公費分").ToString, 5, 1), IIf(Len(dt(0)("給付単位数公費分").ToString) = 5, Mid(dt(0)("給付単位数公費分").ToString, 4, 1), IIf(Len(dt(0)("給付単位数公費分").ToString) = 4, Mid(dt(0)("給付単位数公費分").ToString, 3, 1), IIf(Len(dt(0)("給付単位数公費分").ToString) = 3, Mid(dt(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(dt(0)("給付単位数公費分").ToString) = 2, Microsoft.VisualBasic.Left(dt(0)("給付単位数公費分").ToString, 1), ""))))) '給付単位数
                    .Cells(46 + (62 * (i - 1)), 80) = Microsoft.VisualBasic.Right(dt(0)("給付単位数公費分").ToString, 1) '給付単位数
                End If
            Next

            '単位数単価
            For i = 1 To 3
                ' The unit price is split around character 3: characters 1 and 2 go to columns 25
                ' and 30, character 4 to 35 and the last to 40. "10" (length 2) gives 1, 0, 0, 0;
                ' "10.5" (length 4) gives 1, 0, 5, 0; "11.05" gives 1, 1, 0, 5.
                .Cells(47 + (62 * (i - 1)), 25) = Microsoft.VisualBasic.Left(dt(0)("単位数単価").ToString, 1) '単価数
                .Cells(47 + (62 * (i - 1)), 30) = Mid(dt(0)("単位数単価").ToString, 2, 1) '単価数
                .Cells(47 + (62 * (i - 1)), 35) = IIf(Len(dt(0)("単位数単価").ToString) = 2, 0, Mid(dt(0)("単位数単価").ToString, 4, 1)) '単価数
                .Cells(47 + (62 * (i - 1)), 40) = IIf(Len(dt(0)("単位数単価").ToString) = 4, 0, Microsoft.VisualBasic.Right(dt(0)("単位数単価").ToString, 1)) '単価数
            Next

            '保険給付率
            For i = 1 To 3
                ' The insurance rate is multiplied by 100, which converts its text to a number.
                ' 1.0 becomes 100 and prints 1, 0, 0, while 0.9 becomes 90 and prints blank, 9 and
                ' 0, because Left and Right act on the number's text "90".
                .Cells(48 + (62 * (i - 1)), 25) = IIf(dt(0)("保険給付率").ToString * 100 = 100, 1, "") '保険給付率
                .Cells(48 + (62 * (i - 1)), 30) = IIf(dt(0)("保険給付率").ToString * 100 < 100, Microsoft.VisualBasic.Left(dt(0)("保険給付率").ToString * 100, 1), 0) '保険給付率
                .Cells(48 + (62 * (i - 1)), 35) = Microsoft.VisualBasic.Right(dt(0)("保険給付率").ToString * 100, 1) '保険給付率
            Next

            '公費給付率（上段に上が数字が大きい>最大3ヶ所）
            For i = 1 To 3
                ' 公費n給付率 is compared with 100 directly, so it is held as a percent, unlike the
                ' insurance rate above. Fund n's rate prints only on copy n.
                If i = 1 AndAlso 利用者登録.txt公費1受給者番号.Text <> "" Then
                    If Not IsDBNull(dt(0)("公費1給付率")) Then
                        ' Comparing the text with 100 converts it to a number, so 100 prints 1, 0,
                        ' 0 and 90 prints blank, 9, 0. These rates are gated on the recipient
                        ' number boxes, not the funder number boxes used for rows 3 and 4. A null
                        ' rate leaves the three cells as the template has them.
                        .Cells(48 + (62 * (i - 1)), 55) = IIf(dt(0)("公費1給付率").ToString = 100, 1, "")
                        .Cells(48 + (62 * (i - 1)), 60) = IIf(dt(0)("公費1給付率").ToString < 100, Microsoft.VisualBasic.Left(dt(0)("公費1給付率").ToString, 1), 0)
                        .Cells(48 + (62 * (i - 1)), 65) = Microsoft.VisualBasic.Right(dt(0)("公費1給付率").ToString, 1)
                    End If
                End If
                If i = 2 AndAlso 利用者登録.txt公費2受給者番号.Text <> "" Then
                    If Not IsDBNull(dt(0)("公費2給付率")) Then
                        .Cells(48 + (62 * (i - 1)), 55) = IIf(dt(0)("公費2給付率").ToString = 100, 1, "")
                        .Cells(48 + (62 * (i - 1)), 60) = IIf(dt(0)("公費2給付率").ToString < 100, Microsoft.VisualBasic.Left(dt(0)("公費2給付率").ToString, 1), 0)
                        .Cells(48 + (62 * (i - 1)), 65) = Microsoft.VisualBasic.Right(dt(0)("公費2給付率").ToString, 1)
                    End If
                End If
                If i = 3 AndAlso 利用者登録.txt公費3受給者番号.Text <> "" Then
                    If Not IsDBNull(dt(0)("公費3給付率")) Then
                        .Cells(48 + (62 * (i - 1)), 55) = IIf(dt(0)("公費3給付率").ToString = 100, 1, "")
                        .Cells(48 + (62 * (i - 1)), 60) = IIf(dt(0)("公費3給付率").ToString < 100, Microsoft.VisualBasic.Left(dt(0)("公費3給付率").ToString, 1), 0)
                        .Cells(48 + (62 * (i - 1)), 65) = Microsoft.VisualBasic.Right(dt(0)("公費3給付率").ToString, 1)
                    End If
                End If
            Next

            '保険請求額（上段）
            For i = 1 To 3
                ' Row 49 differs by copy. Copy 1 prints the stored 保険請求額保険分, copy 2 prints an
                ' amount computed here, and copy 3 gets nothing on this row.
                If i = 1 Then
                    If Not IsDBNull(dt(0)("保険請求額保険分").ToString) Then
                        .Cells(49 + (62 * (i - 1)), 25) = IIf(Len(dt(0)("保険請求額保険分").ToString) = 6, Microsoft.VisualBasic.Left(dt(0)("保険請求額保険分").ToString, 1), "")
                        .Cells(49 + (62 * (i - 1)), 30) = IIf(Len(dt(0)("保険請求額保険分").ToString) = 6, Mid(dt(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(dt(0)("保険請求額保険分").ToString) = 5, Microsoft.VisualBasic.Left(dt(0)("保険請求額保険分").ToString, 1), ""))
                        .Cells(49 + (62 * (i - 1)), 35) = IIf(Len(dt(0)("保険請求額保険分").ToString) = 6, Mid(dt(0)("保険請求額保険分").ToString, 3, 1), IIf(Len(dt(0)("保険請求額保険分").ToString) = 5, Mid(dt(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(dt(0)("保険請求額保険分").ToString) = 4, Microsoft.VisualBasic.Left(dt(0)("保険請求額保険分").ToString, 1), "")))
                        .Cells(49 + (62 * (i - 1)), 40) = IIf(Len(dt(0)("保険請求額保険分").ToString) = 6, Mid(dt(0)("保険請求額保険分").ToString, 4, 1), IIf(Len(dt(0)("保険請求額保険分").ToString) = 5, Mid(dt(0)("保険請求額保険分").ToString, 3, 1), IIf(Len(dt(0)("保険請求額保険分").ToString) = 4, Mid(dt(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(dt(0)("保険請求額保険分").ToString) = 3, Microsoft.VisualBasic.Left(dt(0)("保険請求額保険分").ToString, 1), "")))) '保険請求額
                        .Cells(49 + (62 * (i - 1)), 45) = IIf(Len(dt(0)("保険請求額保険分").ToString) = 6, Mid(dt(0)("保険請求額保険分").ToString, 5, 1), IIf(Len(dt(0)("保険請求額保険分").ToString) = 5, Mid(dt(0)("保険請求額保険分").ToString, 4, 1), IIf(Len(dt(0)("保険請求額保険分").ToString) = 4, Mid(dt(0)("保険請求額保険分").ToString, 3, 1), IIf(Len(dt(0)("保険請求額保険分").ToString) = 3, Mid(dt(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(dt(0)("保険請求額保険分").ToString) = 2, Microsoft.VisualBasic.Left(dt(0)("保険請求額保険分").ToString, 1), ""))))) '保険請求額
                        .Cells(49 + (62 * (i - 1)), 50) = Microsoft.VisualBasic.Right(dt(0)("保険請求額保険分").ToString, 1) '保険請求額
                    End If
                ElseIf i = 2 Then
                    ' Units times unit price times the gap between funder 2's percent and the
                    ' insurance percent, over 100, is truncated by Int; 利用者負担額公費分 is then
                    ' subtracted. For 1000 units at 10.5 with rates 100 and 0.9: 1000 * 10.5 *
                    ' (100 - 90) / 100 = 1050, and a burden of 50 leaves 1000. This runs whatever
                    ' the 公費2 boxes on 利用者登録 hold.
                    Dim 公費 As String = CStr(CInt(Int(dt(0)("給付単位数公費分").ToString * dt(0)("単位数単価").ToString * (Val(dt(0)("公費2給付率").ToString) - Val(dt(0)("保険給付率").ToString * 100)) / 100) - dt(0)("利用者負担額公費分").ToString)) '単位数の計算後、公費分を計算(１円単位)
                    ' 公費 is right-aligned over the same six cells as copy 1's stored amount, so
                    ' 1000 fills columns 35 to 50. A negative result's minus sign takes a cell of
                    ' its own: -50 prints as "-", 5 and 0.
                    .Cells(49 + (62 * (i - 1)), 25) = IIf(Len(公費) = 6, Microsoft.VisualBasic.Left(公費, 1), "")
                    .Cells(49 + (62 * (i - 1)), 30) = IIf(Len(公費) = 6, Mid(公費, 2, 1), IIf(Len(公費) = 5, Microsoft.VisualBasic.Left(公費, 1), ""))
                    .Cells(49 + (62 * (i - 1)), 35) = IIf(Len(公費) = 6, Mid(公費, 3, 1), IIf(Len(公費) = 5, Mid(公費, 2, 1), IIf(Len(公費) = 4, Microsoft.VisualBasic.Left(公費, 1), "")))
                    .Cells(49 + (62 * (i - 1)), 40) = IIf(Len(公費) = 6, Mid(公費, 4, 1), IIf(Len(公費) = 5, Mid(公費, 3, 1), IIf(Len(公費) = 4, Mid(公費, 2, 1), IIf(Len(公費) = 3, Microsoft.VisualBasic.Left(公費, 1), ""))))
                    .Cells(49 + (62 * (i - 1)), 45) = IIf(Len(公費) = 6, Mid(公費, 5, 1), IIf(Len(公費) = 5, Mid(公費, 4, 1), IIf(Len(公費) = 4, Mid(公費, 3, 1), IIf(Len(公費) = 3, Mid(公費, 2, 1), IIf(Len(公費) = 2, Microsoft.VisualBasic.Left(公費, 1), "")))))
                    .Cells(49 + (62 * (i - 1)), 50) = Microsoft.VisualBasic.Right(公費, 1)
                End If
            Next

        End With

        エクセルプログラム.DisplayAlerts = False

        ' Alerts are switched off for the save so Excel raises no prompts. Saving and closing
        ' happen only when Version, returned as text and compared here as a number, is at least
        ' 12. In either case alerts are turned back on and Excel is quit.
        If エクセルプログラム.Version >= 12 Then
            WPATH = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第五の二複数公費1）(" _
                & 提供サービス_実績フォロー.氏名.Text & "_" _
                & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            エクセルプログラム.ActiveWorkbook.SaveAs(WPATH)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            エクセルプログラム.ActiveWorkbook.Close(SaveChanges:=True)
        End If
        エクセルプログラム.DisplayAlerts = True
        エクセルプログラム.Quit()
        ' MRComObject is called last, after Quit, when this procedure has finished every use of
        ' the Excel objects it created.
        MRComObject(エクセルプログラム)

    End Sub

End Module
