' Builds a two-copy service provision certificate for one user and month: it fills an Excel
' template and saves the result as an .xlsx in the Documents folder. One record comes from the
' 様式第二 table of an Access database, chosen by the month and 整理番号 on 提供サービス_実績フォロー. The
' public-funding numbers, gender, care level and plan-creator choice come straight from controls
' on 利用者登録. Values go in cell by cell, mostly one character per cell, and choices are marked by
' drawing small unfilled ovals over the printed options. Each item is written twice, with the
' second copy 64 rows and 821.25 points lower on the same sheet, except that public funding 1 goes
' only to the first copy and public funding 2 only to the second.
Partial Module 帳票サービス提供証明書1複数公費2作成

    ''' <summary>
    ''' Takes no arguments and returns nothing; every input is read from controls on the two forms,
    ''' so they must already show the intended user and month when this runs, and the only result is
    ''' the saved workbook.
    ''' </summary>
    Public Sub 様式第二複数公費1()

        Dim cn As System.Data.OleDb.OleDbConnection
        Dim da As System.Data.OleDb.OleDbDataAdapter
        ' Receives the 様式第二 rows for the chosen user and month; only row 0 is ever read below.
        Dim 請求書データテーブル2 As DataTable

        Dim SaveAsName As String

        Dim oBasebook As Microsoft.Office.Interop.Excel.Workbook
        Dim oBasebooks As Microsoft.Office.Interop.Excel.Workbooks
        Dim Openfilename As String
        Dim Excel As Microsoft.Office.Interop.Excel.Application

        ' Any earlier output for the same name and month is deleted first, so the SaveAs near the
        ' end never meets an existing file of that name. The same path expression is built again
        ' at the save, so a change to the naming must be made in both places or the wrong file is
        ' removed.
        If System.IO.File.Exists(System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書1複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx") Then
            Kill(System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書1複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")
        End If

        'Excelを起動
        Excel = New Microsoft.Office.Interop.Excel.Application
        ' The Try starts right after Excel is created, so the Finally reaches Quit whatever fails
        ' while filling; an error in the delete above happens before any Excel instance exists.
        Try

        oBasebooks = Excel.Workbooks

        ' The template supplies all printed text, borders and layout; every row, column and point
        ' coordinate below assumes its cells stay where they are, so moving anything in the
        ' template means changing the matching numbers here.
        Openfilename = "C:\介護給付費請求業務体験版\サービス提供証明書1複数公費.xltx"

        'Open メソッドで開く
        oBasebook = oBasebooks.Open(Openfilename)

        'ワークブックに含まれるすべてのシートのコレクションを取得
        Dim oSheets As Microsoft.Office.Interop.Excel.Sheets
        oSheets = oBasebook.Worksheets

        Dim oSheet1 As Microsoft.Office.Interop.Excel.Worksheet
        ' Both copies of the form live on this first sheet; no other sheet is touched.
        oSheet1 = oSheets.Item(1) '1番目にあるシート(Sheet1)を取得

        ' Keeps the new instance hidden while cells and shapes are written.
        Excel.Visible = False

        ' Jet 4.0 provider reading the .mdb from the fixed install folder; the file must be
        ' present there before this runs.
        cn = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        cn.Open()

        ' 整理番号 passes through Val, so the SQL text receives a number; text that does not start
        ' with digits becomes 0 and matches 整理番号 0. 実施年月 is a positional ? parameter, and OleDb
        ' binds by order, so the name given on the next line is only a label.
        da = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第二 " _
        & "WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        請求書データテーブル2 = New DataTable

        ''データをフィルアウト
        da.Fill(請求書データテーブル2)

        ' Every field below reads row 0; if the query matched nothing, the first access throws,
        ' control goes to the Finally, and no file is saved. Further matching rows are ignored.
        Dim e As Integer


        With oSheet1
            ' Each loop writes copy 1 then copy 2, with row = base + 64 × (copy − 1), so e = 2
            ' turns row 3 into row 67. Digits are picked by position: for a value shaped like
            ' "H27.04" the four cells get "2", "7", "0", "4", skipping the leading letter and the
            ' separator.
            For e = 1 To 2
                .Cells(3 + 64 * (e - 1), 113).Value = IIf(IsDBNull(請求書データテーブル2(0)("実施年月").ToString), "", Mid(請求書データテーブル2(0)("実施年月").ToString, 2, 1))
                .Cells(3 + 64 * (e - 1), 117).Value = IIf(IsDBNull(請求書データテーブル2(0)("実施年月").ToString), "", Mid(請求書データテーブル2(0)("実施年月").ToString, 3, 1))
                .Cells(3 + 64 * (e - 1), 129).Value = IIf(IsDBNull(請求書データテーブル2(0)("実施年月").ToString), "", Mid(請求書データテーブル2(0)("実施年月").ToString, 5, 1))
                .Cells(3 + 64 * (e - 1), 133).Value = IIf(IsDBNull(請求書データテーブル2(0)("実施年月").ToString), "", Right(請求書データテーブル2(0)("実施年月").ToString, 1))
            Next

            ' Public funding 1 fills rows 3 and 4 of the first copy only, and funding 2 fills rows
            ' 67 and 68 of the second copy only; an empty text box leaves those cells as the
            ' template has them.
            If 利用者登録.txt公費1負担者番号.Text <> "" Then

                ' Eight cells, five columns apart, take characters 1 to 7 and then the last one. A
                ' shorter value such as "12345" gives 1, 2, 3, 4, 5, two blanks, then 5 again from
                ' Right; a longer value loses the characters between the 7th and the last.
                .Cells(3, 24).Value = IIf(IsDBNull(利用者登録.txt公費1負担者番号.Text), "", Left(利用者登録.txt公費1負担者番号.Text, 1))
                .Cells(3, 29).Value = IIf(IsDBNull(利用者登録.txt公費1負担者番号.Text), "", Mid(利用者登録.txt公費1負担者番号.Text, 2, 1))
                .Cells(3, 34).Value = IIf(IsDBNull(利用者登録.txt公費1負担者番号.Text), "", Mid(利用者登録.txt公費1負担者番号.Text, 3, 1))
                .Cells(3, 39).Value = IIf(IsDBNull(利用者登録.txt公費1負担者番号.Text), "", Mid(利用者登録.txt公費1負担者番号.Text, 4, 1))
                .Cells(3, 44).Value = IIf(IsDBNull(利用者登録.txt公費1負担者番号.Text), "", Mid(利用者登録.txt公費1負担者番号.Text, 5, 1))
                .Cells(3, 49).Value = IIf(IsDBNull(利用者登録.txt公費1負担者番号.Text), "", Mid(利用者登録.txt公費1負担者番号.Text, 6, 1))
                .Cells(3, 54).Value = IIf(IsDBNull(利用者登録.txt公費1負担者番号.Text), "", Mid(利用者登録.txt公費1負担者番号.Text, 7, 1))
                .Cells(3, 59).Value = IIf(IsDBNull(利用者登録.txt公費1負担者番号.Text), "", Right(利用者登録.txt公費1負担者番号.Text, 1))

            End If

            If 利用者登録.txt公費2負担者番号.Text <> "" Then

                .Cells(67, 24).Value = IIf(IsDBNull(利用者登録.txt公費2負担者番号.Text), "", Left(利用者登録.txt公費2負担者番号.Text, 1))
                .Cells(67, 29).Value = IIf(IsDBNull(利用者登録.txt公費2負担者番号.Text), "", Mid(利用者登録.txt公費2負担者番号.Text, 2, 1))
                .Cells(67, 34).Value = IIf(IsDBNull(利用者登録.txt公費2負担者番号.Text), "", Mid(利用者登録.txt公費2負担者番号.Text, 3, 1))
                .Cells(67, 39).Value = IIf(IsDBNull(利用者登録.txt公費2負担者番号.Text), "", Mid(利用者登録.txt公費2負担者番号.Text, 4, 1))
                .Cells(67, 44).Value = IIf(IsDBNull(利用者登録.txt公費2負担者番号.Text), "", Mid(利用者登録.txt公費2負担者番号.Text, 5, 1))
                .Cells(67, 49).Value = IIf(IsDBNull(利用者登録.txt公費2負担者番号.Text), "", Mid(利用者登録.txt公費2負担者番号.Text, 6, 1))
                .Cells(67, 54).Value = IIf(IsDBNull(利用者登録.txt公費2負担者番号.Text), "", Mid(利用者登録.txt公費2負担者番号.Text, 7, 1))
                .Cells(67, 59).Value = IIf(IsDBNull(利用者登録.txt公費2負担者番号.Text), "", Right(利用者登録.txt公費2負担者番号.Text, 1))
            End If

            If 利用者登録.txt公費1受給者番号.Text <> "" Then

                ' 受給者番号 uses seven cells: characters 1 to 6 and the last, with the same repeat or
                ' loss of characters when the length is not 7.
                .Cells(4, 24).Value = IIf(IsDBNull(利用者登録.txt公費1受給者番号.Text), "", Left(利用者登録.txt公費1受給者番号.Text, 1))
                .Cells(4, 29).Value = IIf(IsDBNull(利用者登録.txt公費1受給者番号.Text), "", Mid(利用者登録.txt公費1受給者番号.Text, 2, 1))
                .Cells(4, 34).Value = IIf(IsDBNull(利用者登録.txt公費1受給者番号.Text), "", Mid(利用者登録.txt公費1受給者番号.Text, 3, 1))
                .Cells(4, 39).Value = IIf(IsDBNull(利用者登録.txt公費1受給者番号.Text), "", Mid(利用者登録.txt公費1受給者番号.Text, 4, 1))
                .Cells(4, 44).Value = IIf(IsDBNull(利用者登録.txt公費1受給者番号.Text), "", Mid(利用者登録.txt公費1受給者番号.Text, 5, 1))
                .Cells(4, 49).Value = IIf(IsDBNull(利用者登録.txt公費1受給者番号.Text), "", Mid(利用者登録.txt公費1受給者番号.Text, 6, 1))
                .Cells(4, 54).Value = IIf(IsDBNull(利用者登録.txt公費1受給者番号.Text), "", Right(利用者登録.txt公費1受給者番号.Text, 1))

            End If

            If 利用者登録.txt公費2受給者番号.Text <> "" Then
                .Cells(68, 24).Value = IIf(IsDBNull(利用者登録.txt公費2受給者番号.Text), "", Left(利用者登録.txt公費2受給者番号.Text, 1))
                .Cells(68, 29).Value = IIf(IsDBNull(利用者登録.txt公費2受給者番号.Text), "", Mid(利用者登録.txt公費2受給者番号.Text, 2, 1))
                .Cells(68, 34).Value = IIf(IsDBNull(利用者登録.txt公費2受給者番号.Text), "", Mid(利用者登録.txt公費2受給者番号.Text, 3, 1))
                .Cells(68, 39).Value = IIf(IsDBNull(利用者登録.txt公費2受給者番号.Text), "", Mid(利用者登録.txt公費2受給者番号.Text, 4, 1))
                .Cells(68, 44).Value = IIf(IsDBNull(利用者登録.txt公費2受給者番号.Text), "", Mid(利用者登録.txt公費2受給者番号.Text, 5, 1))
                .Cells(68, 49).Value = IIf(IsDBNull(利用者登録.txt公費2受給者番号.Text), "", Mid(利用者登録.txt公費2受給者番号.Text, 6, 1))
                .Cells(68, 54).Value = IIf(IsDBNull(利用者登録.txt公費2受給者番号.Text), "", Right(利用者登録.txt公費2受給者番号.Text, 1))
            End If


            Dim f As Integer
            For f = 1 To 2

                ' 保険者番号 spreads over six cells four columns apart: characters 1 to 5 and the last.
                .Cells(5 + 64 * (f - 1), 121).Value = IIf(IsDBNull(請求書データテーブル2(0)("保険者番号").ToString), "", Left(請求書データテーブル2(0)("保険者番号").ToString, 1))
                .Cells(5 + 64 * (f - 1), 125).Value = IIf(IsDBNull(請求書データテーブル2(0)("保険者番号").ToString), "", Mid(請求書データテーブル2(0)("保険者番号").ToString, 2, 1))
                .Cells(5 + 64 * (f - 1), 129).Value = IIf(IsDBNull(請求書データテーブル2(0)("保険者番号").ToString), "", Mid(請求書データテーブル2(0)("保険者番号").ToString, 3, 1))
                .Cells(5 + 64 * (f - 1), 133).Value = IIf(IsDBNull(請求書データテーブル2(0)("保険者番号").ToString), "", Mid(請求書データテーブル2(0)("保険者番号").ToString, 4, 1))
                .Cells(5 + 64 * (f - 1), 137).Value = IIf(IsDBNull(請求書データテーブル2(0)("保険者番号").ToString), "", Mid(請求書データテーブル2(0)("保険者番号").ToString, 5, 1))
                .Cells(5 + 64 * (f - 1), 141).Value = IIf(IsDBNull(請求書データテーブル2(0)("保険者番号").ToString), "", Right(請求書データテーブル2(0)("保険者番号").ToString, 1))
            Next


            Dim j As Integer
            For j = 1 To 2

                ' 被保険者番号 uses ten cells five columns apart: characters 1 to 9 and the last.
                .Cells(7 + 64 * (j - 1), 21).Value = IIf(IsDBNull(請求書データテーブル2(0)("被保険者番号").ToString), "", Left(請求書データテーブル2(0)("被保険者番号").ToString, 1))
                .Cells(7 + 64 * (j - 1), 26).Value = IIf(IsDBNull(請求書データテーブル2(0)("被保険者番号").ToString), "", Mid(請求書データテーブル2(0)("被保険者番号").ToString, 2, 1))
                .Cells(7 + 64 * (j - 1), 31).Value = IIf(IsDBNull(請求書データテーブル2(0)("被保険者番号").ToString), "", Mid(請求書データテーブル2(0)("被保険者番号").ToString, 3, 1))
                .Cells(7 + 64 * (j - 1), 36).Value = IIf(IsDBNull(請求書データテーブル2(0)("被保険者番号").ToString), "", Mid(請求書データテーブル2(0)("被保険者番号").ToString, 4, 1))
                .Cells(7 + 64 * (j - 1), 41).Value = IIf(IsDBNull(請求書データテーブル2(0)("被保険者番号").ToString), "", Mid(請求書データテーブル2(0)("被保険者番号").ToString, 5, 1))
                .Cells(7 + 64 * (j - 1), 46).Value = IIf(IsDBNull(請求書データテーブル2(0)("被保険者番号").ToString), "", Mid(請求書データテーブル2(0)("被保険者番号").ToString, 6, 1))
                .Cells(7 + 64 * (j - 1), 51).Value = IIf(IsDBNull(請求書データテーブル2(0)("被保険者番号").ToString), "", Mid(請求書データテーブル2(0)("被保険者番号").ToString, 7, 1))
                .Cells(7 + 64 * (j - 1), 56).Value = IIf(IsDBNull(請求書データテーブル2(0)("被保険者番号").ToString), "", Mid(請求書データテーブル2(0)("被保険者番号").ToString, 8, 1))
                .Cells(7 + 64 * (j - 1), 61).Value = IIf(IsDBNull(請求書データテーブル2(0)("被保険者番号").ToString), "", Mid(請求書データテーブル2(0)("被保険者番号").ToString, 9, 1))
                .Cells(7 + 64 * (j - 1), 66).Value = IIf(IsDBNull(請求書データテーブル2(0)("被保険者番号").ToString), "", Right(請求書データテーブル2(0)("被保険者番号").ToString, 1))

            Next

            Dim k As Integer
            For k = 1 To 2
                ' Names, unlike the number fields, go whole into a single cell.
                .Cells(9 + 64 * (k - 1), 21).Value = IIf(IsDBNull(請求書データテーブル2(0)("フリガナ").ToString), "", 請求書データテーブル2(0)("フリガナ").ToString)

            Next

            Dim L As Integer
            For L = 1 To 2
                .Cells(10 + 64 * (L - 1), 21).Value = IIf(IsDBNull(請求書データテーブル2(0)("氏名").ToString), "", 請求書データテーブル2(0)("氏名").ToString)

            Next

            Dim mO_shape As Microsoft.Office.Interop.Excel.Shape
            Dim mO_shaps As Microsoft.Office.Interop.Excel.Shapes

            ' Shapes are placed in points from the sheet's top-left corner, not tied to cells, so
            ' they line up only while the template's row heights and column widths stay as they
            ' are. The second copy's ovals sit 821.25 points lower; for example, a top of 150.75
            ' becomes 972.
            mO_shaps = oSheet1.Shapes

            Dim m As Integer
            For m = 1 To 2
                ' The first character of 生年月日 picks the era to circle: "M", "T" and "S" each get a
                ' 12-point oval at their own left position, and any other first character draws
                ' nothing, leaving the era unmarked.
                If Left(請求書データテーブル2(0)("生年月日").ToString, 1) = "M" Then
                    mO_shape = mO_shaps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 74.25, 150.75 + 821.25 * (m - 1), 12, 12)
                    mO_shape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    ' A hidden fill with a scheme-colour outline makes a plain ring, so the
                    ' printed option stays readable underneath.
                    mO_shape.Line.ForeColor.SchemeColor = 0
                    mO_shape.Line.Weight = 0.75
                End If

                If Left(請求書データテーブル2(0)("生年月日").ToString, 1) = "T" Then
                    mO_shape = mO_shaps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 108, 150.75 + 821.25 * (m - 1), 12, 12)
                    mO_shape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    mO_shape.Line.ForeColor.SchemeColor = 0
                    mO_shape.Line.Weight = 0.75
                End If

                If Left(請求書データテーブル2(0)("生年月日").ToString, 1) = "S" Then
                    mO_shape = mO_shaps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 141, 150.75 + 821.25 * (m - 1), 12, 12)
                    mO_shape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    mO_shape.Line.ForeColor.SchemeColor = 0
                    mO_shape.Line.Weight = 0.75
                End If
            Next

            Dim n As Integer
            For n = 1 To 2
                ' Six cells take characters 2, 3, 5, 6, 8 and the last; for a value shaped like
                ' "S12.03.05" that gives 1, 2, 0, 3, 0, 5, dropping the era letter and both
                ' separators.
                .Cells(13 + 64 * (n - 1), 21).Value = IIf(IsDBNull(請求書データテーブル2(0)("生年月日").ToString), "", Mid(請求書データテーブル2(0)("生年月日").ToString, 2, 1))
                .Cells(13 + 64 * (n - 1), 24).Value = IIf(IsDBNull(請求書データテーブル2(0)("生年月日").ToString), "", Mid(請求書データテーブル2(0)("生年月日").ToString, 3, 1))
                .Cells(13 + 64 * (n - 1), 30).Value = IIf(IsDBNull(請求書データテーブル2(0)("生年月日").ToString), "", Mid(請求書データテーブル2(0)("生年月日").ToString, 5, 1))
                .Cells(13 + 64 * (n - 1), 33).Value = IIf(IsDBNull(請求書データテーブル2(0)("生年月日").ToString), "", Mid(請求書データテーブル2(0)("生年月日").ToString, 6, 1))
                .Cells(13 + 64 * (n - 1), 39).Value = IIf(IsDBNull(請求書データテーブル2(0)("生年月日").ToString), "", Mid(請求書データテーブル2(0)("生年月日").ToString, 8, 1))
                .Cells(13 + 64 * (n - 1), 42).Value = IIf(IsDBNull(請求書データテーブル2(0)("生年月日").ToString), "", Right(請求書データテーブル2(0)("生年月日").ToString, 1))
            Next

            Dim a As Integer
            For a = 1 To 2
                ' Only the exact texts "男" and "女" draw a ring; any other value, including an
                ' empty one, leaves both options unmarked.
                If 利用者登録.cbo性別.Text = "男" Then

                    mO_shaps = oSheet1.Shapes
                    mO_shape = mO_shaps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 198, 158.25 + 821.25 * (a - 1), 12, 12)
                    mO_shape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    mO_shape.Line.ForeColor.SchemeColor = 0
                    mO_shape.Line.Weight = 1
                    ' After MRComObject has been given the shape and the collection, that Shapes
                    ' reference is not reused; each branch fetches oSheet1.Shapes again before
                    ' drawing.
                    Call MRComObject(mO_shape)
                    Call MRComObject(mO_shaps)

                End If

                If 利用者登録.cbo性別.Text = "女" Then

                    mO_shaps = oSheet1.Shapes
                    mO_shape = mO_shaps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 228.75, 158.25 + 821.25 * (a - 1), 12, 12)
                    mO_shape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    mO_shape.Line.ForeColor.SchemeColor = 0
                    mO_shape.Line.Weight = 1
                    Call MRComObject(mO_shape)
                    Call MRComObject(mO_shaps)

                End If

            Next


            Dim b As Integer
            For b = 1 To 2
                ' Shapes is fetched fresh on every pass because each branch below hands it to
                ' MRComObject after drawing.
                mO_shaps = oSheet1.Shapes
                ' At most one of the seven texts can match, so each copy gets at most one ring. An
                ' unrecognised level writes no label and draws nothing, keeping the template's own
                ' row 14 text. Ring positions step about 21 points per level (135.75, 156.75,
                ' 177.75 …) and are shared by both scales, which is why 要支援1 and 要介護1 use the same
                ' x.
                If 利用者登録.cbo介護区分.Text = "要支援1" Then
                    ' Row 14 of each copy gets the label. It switches the printed scale between 要支援 and
                    ' 要介護 to match the level being circled.
                    .Cells(14 + 64 * (b - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    mO_shape = mO_shaps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, 182.25 + 821.25 * (b - 1), 12, 12)
                    mO_shape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    mO_shape.Line.ForeColor.SchemeColor = 0
                    mO_shape.Line.Weight = 1
                    Call MRComObject(mO_shape)
                    Call MRComObject(mO_shaps)
                End If

                If 利用者登録.cbo介護区分.Text = "要支援2" Then
                    .Cells(14 + 64 * (b - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    mO_shape = mO_shaps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156.75, 182.25 + 821.25 * (b - 1), 12, 12)
                    mO_shape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    mO_shape.Line.ForeColor.SchemeColor = 0
                    mO_shape.Line.Weight = 1
                    Call MRComObject(mO_shape)
                    Call MRComObject(mO_shaps)
                End If

                If 利用者登録.cbo介護区分.Text = "要介護1" Then
                    .Cells(14 + 64 * (b - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    mO_shape = mO_shaps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, 182.25 + 821.25 * (b - 1), 12, 12)
                    mO_shape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    mO_shape.Line.ForeColor.SchemeColor = 0
                    mO_shape.Line.Weight = 1
                    Call MRComObject(mO_shape)
                    Call MRComObject(mO_shaps)
                End If

                If 利用者登録.cbo介護区分.Text = "要介護2" Then
                    .Cells(14 + 64 * (b - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    mO_shape = mO_shaps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156.75, 182.25 + 821.25 * (b - 1), 12, 12)
                    mO_shape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    mO_shape.Line.ForeColor.SchemeColor = 0
                    mO_shape.Line.Weight = 1
                    Call MRComObject(mO_shape)
                    Call MRComObject(mO_shaps)
                End If

                If 利用者登録.cbo介護区分.Text = "要介護3" Then
                    .Cells(14 + 64 * (b - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    mO_shape = mO_shaps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 177.75, 182.25 + 821.25 * (b - 1), 12, 12)
                    mO_shape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    mO_shape.Line.ForeColor.SchemeColor = 0
                    mO_shape.Line.Weight = 1
                    Call MRComObject(mO_shape)
                    Call MRComObject(mO_shaps)
                End If

                If 利用者登録.cbo介護区分.Text = "要介護4" Then
                    .Cells(14 + 64 * (b - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    mO_shape = mO_shaps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 198.75, 182.25 + 821.25 * (b - 1), 12, 12)
                    mO_shape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    mO_shape.Line.ForeColor.SchemeColor = 0
                    mO_shape.Line.Weight = 1
                    Call MRComObject(mO_shape)
                    Call MRComObject(mO_shaps)
                End If

                If 利用者登録.cbo介護区分.Text = "要介護5" Then
                    .Cells(14 + 64 * (b - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    mO_shape = mO_shaps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 219, 182.25 + 821.25 * (b - 1), 12, 12)
                    mO_shape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    mO_shape.Line.ForeColor.SchemeColor = 0
                    mO_shape.Line.Weight = 1
                    Call MRComObject(mO_shape)
                    Call MRComObject(mO_shaps)
                End If

            Next

            Dim d As Integer
            For d = 1 To 2

                ' Uses the same character positions as 生年月日 (2, 3, 5, 6, 8 and the last), but the
                ' era letter of this period is neither written nor circled.
                .Cells(15 + 64 * (d - 1), 28).Value = IIf(IsDBNull(請求書データテーブル2(0)("認定有効期間開始").ToString), "", Mid(請求書データテーブル2(0)("認定有効期間開始").ToString, 2, 1))
                .Cells(15 + 64 * (d - 1), 32).Value = IIf(IsDBNull(請求書データテーブル2(0)("認定有効期間開始").ToString), "", Mid(請求書データテーブル2(0)("認定有効期間開始").ToString, 3, 1))
                .Cells(15 + 64 * (d - 1), 40).Value = IIf(IsDBNull(請求書データテーブル2(0)("認定有効期間開始").ToString), "", Mid(請求書データテーブル2(0)("認定有効期間開始").ToString, 5, 1))
                .Cells(15 + 64 * (d - 1), 44).Value = IIf(IsDBNull(請求書データテーブル2(0)("認定有効期間開始").ToString), "", Mid(請求書データテーブル2(0)("認定有効期間開始").ToString, 6, 1))
                .Cells(15 + 64 * (d - 1), 52).Value = IIf(IsDBNull(請求書データテーブル2(0)("認定有効期間開始").ToString), "", Mid(請求書データテーブル2(0)("認定有効期間開始").ToString, 8, 1))
                .Cells(15 + 64 * (d - 1), 56).Value = IIf(IsDBNull(請求書データテーブル2(0)("認定有効期間開始").ToString), "", Right(請求書データテーブル2(0)("認定有効期間開始").ToString, 1))

            Next

            Dim e1 As Integer
            For e1 = 1 To 2
                .Cells(16 + 64 * (e1 - 1), 28).Value = IIf(IsDBNull(請求書データテーブル2(0)("認定有効期間終了").ToString), "", Mid(請求書データテーブル2(0)("認定有効期間終了").ToString, 2, 1))
                .Cells(16 + 64 * (e1 - 1), 32).Value = IIf(IsDBNull(請求書データテーブル2(0)("認定有効期間終了").ToString), "", Mid(請求書データテーブル2(0)("認定有効期間終了").ToString, 3, 1))
                .Cells(16 + 64 * (e1 - 1), 40).Value = IIf(IsDBNull(請求書データテーブル2(0)("認定有効期間終了").ToString), "", Mid(請求書データテーブル2(0)("認定有効期間終了").ToString, 5, 1))
                .Cells(16 + 64 * (e1 - 1), 44).Value = IIf(IsDBNull(請求書データテーブル2(0)("認定有効期間終了").ToString), "", Mid(請求書データテーブル2(0)("認定有効期間終了").ToString, 6, 1))
                .Cells(16 + 64 * (e1 - 1), 52).Value = IIf(IsDBNull(請求書データテーブル2(0)("認定有効期間終了").ToString), "", Mid(請求書データテーブル2(0)("認定有効期間終了").ToString, 8, 1))
                .Cells(16 + 64 * (e1 - 1), 56).Value = IIf(IsDBNull(請求書データテーブル2(0)("認定有効期間終了").ToString), "", Right(請求書データテーブル2(0)("認定有効期間終了").ToString, 1))

            Next

            Dim f1 As Integer

            For f1 = 1 To 2
                ' 事業所番号 takes ten cells five columns apart on the right half of the form:
                ' characters 1 to 9 and the last.
                .Cells(7 + 64 * (f1 - 1), 95).Value = IIf(IsDBNull(請求書データテーブル2(0)("請求事業者事業所番号").ToString), "", Left(請求書データテーブル2(0)("請求事業者事業所番号").ToString, 1))
                .Cells(7 + 64 * (f1 - 1), 100).Value = IIf(IsDBNull(請求書データテーブル2(0)("請求事業者事業所番号").ToString), "", Mid(請求書データテーブル2(0)("請求事業者事業所番号").ToString, 2, 1))
                .Cells(7 + 64 * (f1 - 1), 105).Value = IIf(IsDBNull(請求書データテーブル2(0)("請求事業者事業所番号").ToString), "", Mid(請求書データテーブル2(0)("請求事業者事業所番号").ToString, 3, 1))
                .Cells(7 + 64 * (f1 - 1), 110).Value = IIf(IsDBNull(請求書データテーブル2(0)("請求事業者事業所番号").ToString), "", Mid(請求書データテーブル2(0)("請求事業者事業所番号").ToString, 4, 1))
                .Cells(7 + 64 * (f1 - 1), 115).Value = IIf(IsDBNull(請求書データテーブル2(0)("請求事業者事業所番号").ToString), "", Mid(請求書データテーブル2(0)("請求事業者事業所番号").ToString, 5, 1))
                .Cells(7 + 64 * (f1 - 1), 120).Value = IIf(IsDBNull(請求書データテーブル2(0)("請求事業者事業所番号").ToString), "", Mid(請求書データテーブル2(0)("請求事業者事業所番号").ToString, 6, 1))
                .Cells(7 + 64 * (f1 - 1), 125).Value = IIf(IsDBNull(請求書データテーブル2(0)("請求事業者事業所番号").ToString), "", Mid(請求書データテーブル2(0)("請求事業者事業所番号").ToString, 7, 1))
                .Cells(7 + 64 * (f1 - 1), 130).Value = IIf(IsDBNull(請求書データテーブル2(0)("請求事業者事業所番号").ToString), "", Mid(請求書データテーブル2(0)("請求事業者事業所番号").ToString, 8, 1))
                .Cells(7 + 64 * (f1 - 1), 135).Value = IIf(IsDBNull(請求書データテーブル2(0)("請求事業者事業所番号").ToString), "", Mid(請求書データテーブル2(0)("請求事業者事業所番号").ToString, 9, 1))
                .Cells(7 + 64 * (f1 - 1), 140).Value = IIf(IsDBNull(請求書データテーブル2(0)("請求事業者事業所番号").ToString), "", Right(請求書データテーブル2(0)("請求事業者事業所番号").ToString, 1))
            Next

            Dim g As Integer
            For g = 1 To 2
                ' The office name, address and contact fields below are each written whole into
                ' one cell, unlike the digit-per-cell numbers.
                .Cells(9 + 64 * (g - 1), 95).Value = IIf(IsDBNull(請求書データテーブル2(0)("請求事業者事業所名称").ToString), "", 請求書データテーブル2(0)("請求事業者事業所名称").ToString)
            Next

            Dim H As Integer
            For H = 1 To 2

                ' Columns jump from 107 to 115, splitting the first three characters from the last
                ' four. Of the stored "123-4567", character 4 (the hyphen) is not written.
                .Cells(11 + 64 * (H - 1), 99).Value = IIf(IsDBNull(請求書データテーブル2(0)("請求事業者郵便番号").ToString), "", Left(請求書データテーブル2(0)("請求事業者郵便番号").ToString, 1))
                .Cells(11 + 64 * (H - 1), 103).Value = IIf(IsDBNull(請求書データテーブル2(0)("請求事業者郵便番号").ToString), "", Mid(請求書データテーブル2(0)("請求事業者郵便番号").ToString, 2, 1))
                .Cells(11 + 64 * (H - 1), 107).Value = IIf(IsDBNull(請求書データテーブル2(0)("請求事業者郵便番号").ToString), "", Mid(請求書データテーブル2(0)("請求事業者郵便番号").ToString, 3, 1))
                .Cells(11 + 64 * (H - 1), 115).Value = IIf(IsDBNull(請求書データテーブル2(0)("請求事業者郵便番号").ToString), "", Mid(請求書データテーブル2(0)("請求事業者郵便番号").ToString, 5, 1))
                .Cells(11 + 64 * (H - 1), 119).Value = IIf(IsDBNull(請求書データテーブル2(0)("請求事業者郵便番号").ToString), "", Mid(請求書データテーブル2(0)("請求事業者郵便番号").ToString, 6, 1))
                .Cells(11 + 64 * (H - 1), 123).Value = IIf(IsDBNull(請求書データテーブル2(0)("請求事業者郵便番号").ToString), "", Mid(請求書データテーブル2(0)("請求事業者郵便番号").ToString, 7, 1))
                .Cells(11 + 64 * (H - 1), 127).Value = IIf(IsDBNull(請求書データテーブル2(0)("請求事業者郵便番号").ToString), "", Right(請求書データテーブル2(0)("請求事業者郵便番号").ToString, 1))
            Next

            Dim i1 As Integer
            For i1 = 1 To 2

                .Cells(12 + 64 * (i1 - 1), 95).Value = IIf(IsDBNull(請求書データテーブル2(0)("請求事業者所在地").ToString), "", 請求書データテーブル2(0)("請求事業者所在地").ToString)

            Next

            Dim j1 As Integer
            For j1 = 1 To 2

                .Cells(15 + 64 * (j1 - 1), 108).Value = IIf(IsDBNull(請求書データテーブル2(0)("請求事業者連絡先").ToString), "", 請求書データテーブル2(0)("請求事業者連絡先").ToString)

            Next

            mO_shaps = oSheet1.Shapes

            '決定
            Dim k1 As Integer
            ' Exactly one ring per copy is always drawn here: at 83.25 when opt居宅介護支援事業所作成 is
            ' checked, otherwise at 211.5, so leaving the option unchecked still marks the second
            ' choice.
            For k1 = 1 To 2

                If 利用者登録.opt居宅介護支援事業所作成.Checked = True Then  '事業者の位置
                    mO_shape = mO_shaps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 83.25, 230.5 + 821.25 * (k1 - 1), 12, 12)
                    mO_shape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    mO_shape.Line.ForeColor.SchemeColor = 0
                    mO_shape.Line.Weight = 0.75
                Else
                    mO_shape = mO_shaps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 211.5, 230.5 + 821.25 * (k1 - 1), 12, 12)
                    mO_shape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    mO_shape.Line.ForeColor.SchemeColor = 0
                    mO_shape.Line.Weight = 0.75
                End If
            Next

            mO_shaps = oSheet1.Shapes

            '中止 理由
            Dim l1 As Integer
            For l1 = 1 To 2
                ' ToString turns a DBNull reason into an empty string, which matches no branch and
                ' so draws no ring; code "2" also has no branch and draws nothing.
                Dim 中止理由 As String
                中止理由 = 請求書データテーブル2(0)("中止理由").ToString

                ' Each code has its own left position on a shared row 296.25 points down, and the
                ' If/ElseIf chain draws at most one ring per copy.
                If 中止理由 = "1" Then '1.医療機関への入院のため 
                    mO_shape = mO_shaps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 45, 296.25 + 821.25 * (l1 - 1), 12, 12)
                    mO_shape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    mO_shape.Line.ForeColor.SchemeColor = 0
                    mO_shape.Line.Weight = 0.75

                ElseIf 中止理由 = "3" Then '3.死亡
                    mO_shape = mO_shaps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 85.5, 296.25 + 821.25 * (l1 - 1), 12, 12)
                    mO_shape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    mO_shape.Line.ForeColor.SchemeColor = 0
                    mO_shape.Line.Weight = 0.75

                ElseIf 中止理由 = "4" Then '4.要介護認定非該当
                    mO_shape = mO_shaps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 151.5, 296.25 + 821.25 * (l1 - 1), 12, 12)
                    mO_shape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    mO_shape.Line.ForeColor.SchemeColor = 0
                    mO_shape.Line.Weight = 0.75

                ElseIf 中止理由 = "5" Then '5.特定施設への入所
                    mO_shape = mO_shaps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 183.75, 296.25 + 821.25 * (l1 - 1), 12, 12)
                    mO_shape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    mO_shape.Line.ForeColor.SchemeColor = 0
                    mO_shape.Line.Weight = 0.75

                ElseIf 中止理由 = "6" Then '6.海外転居
                    mO_shape = mO_shaps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 225, 296.25 + 821.25 * (l1 - 1), 12, 12)
                    mO_shape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    mO_shape.Line.ForeColor.SchemeColor = 0
                    mO_shape.Line.Weight = 0.75

                ElseIf 中止理由 = "7" Then '7.償還給付対象外　区分支給限度基準額の利用
                    mO_shape = mO_shaps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 324, 296.25 + 821.25 * (l1 - 1), 12, 12)
                    mO_shape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    mO_shape.Line.ForeColor.SchemeColor = 0
                    mO_shape.Line.Weight = 0.75
                    Call MRComObject(mO_shape)
                    Call MRComObject(mO_shaps)

                ElseIf 中止理由 = "8" Then '8.その他
                    mO_shape = mO_shaps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 423, 296.25 + 821.25 * (l1 - 1), 12, 12)
                    mO_shape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    mO_shape.Line.ForeColor.SchemeColor = 0
                    mO_shape.Line.Weight = 0.75

                End If

            Next

        End With

        ' Alerts are turned off so that SaveAs and Close cannot stop on a dialog in the hidden
        ' instance.
        Excel.DisplayAlerts = False


        '上書き保存
        If Excel.Version >= 12 Then
            ' Saving happens only when Excel reports version 12 or later; on an older version
            ' nothing is written, and the filled workbook is discarded when Excel quits in the
            ' Finally.
            SaveAsName = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書1複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' ActiveWorkbook is the one opened from the template, the only workbook in this fresh
            ' instance, so the output goes to the Documents path built above.
            Excel.ActiveWorkbook.SaveAs(SaveAsName)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' SaveChanges True writes to the file that SaveAs has just created.
            Excel.ActiveWorkbook.Close(SaveChanges:=True)
        End If

        Excel.DisplayAlerts = True
        cn.Close()
        Finally
            ' Alerts are switched off again because an error may have skipped the lines above, and
            ' Quit must not wait on a save prompt for an unsaved workbook.
            Excel.DisplayAlerts = False
            Excel.Quit()
            ' The Application object is passed to MRComObject only after Quit, as the last step on
            ' every path out of the Try.
            MRComObject(Excel)
        End Try

    End Sub

End Module
