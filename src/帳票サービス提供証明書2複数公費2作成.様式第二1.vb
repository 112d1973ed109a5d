' Fills a two-copy Excel form from one row of the Access table 様式第二 and saves the result as an
' .xlsx in the user's Documents folder. 様式第二1 first deletes any earlier output with the same name.
' It then opens the template in a hidden Excel instance and looks up the row by the month and
' number entered on 提供サービス_実績フォロー. Every field is written into both copies on the first sheet,
' with codes and dates spread one character per cell, while choices such as the birth-date prefix
' letter, gender and care level are marked by drawing small ovals at fixed point positions. The
' Finally block quits Excel whether or not generation succeeds.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Partial Module 帳票サービス提供証明書2複数公費2作成

    ''' <summary>
    ''' 帳票名 names both the template (帳票名.xltx under the fixed folder) and the output file, so a
    ''' template must exist for whatever name a caller passes. The form fields 氏名 and cbo実施年月 must
    ''' be filled before the call, because they feed both the query and the file name.
    ''' </summary>
    Public Sub 様式第二1(Optional ByVal 帳票名 As String = "サービス提供証明書2複数公費")

        ' The path is built from the client name and the month on the form. For example, a name A
        ' and a month B give "...\帳票名(A_B).xlsx". The same pieces are rebuilt before
        ' SaveAs, so both places must stay identical.
        Dim file_name As String() = {System.Environment.GetFolderPath(Environment.SpecialFolder.Personal), "\" & 帳票名 & "(", 提供サービス_実績フォロー.氏名.Text, "_", 提供サービス_実績フォロー.cbo実施年月.Text, ").xlsx"}

        ' Any earlier output for the same client and month is removed before Excel starts. SaveAs
        ' then always targets a path that does not exist. If the file is locked, Kill raises here,
        ' before any Excel instance has been created.
        If System.IO.File.Exists(String.Concat(file_name)) Then

            Dim file_name2 As String() = {System.Environment.GetFolderPath(Environment.SpecialFolder.Personal), "\" & 帳票名 & "(", 提供サービス_実績フォロー.氏名.Text, "_", 提供サービス_実績フォロー.cbo実施年月.Text, ").xlsx"}
            'ファイルを削除
            Kill(String.Concat(file_name2))
        End If

        ' Excel is created outside the Try, so the Finally below only runs once an instance
        ' exists. Every failure after this point, such as a missing template, an absent database
        ' or an empty query result, still reaches Quit.
        Dim oExcel As New Excel.Application
        Try
        Dim oBooks As Excel.Workbooks
        Dim oBook As Excel.Workbook
        Dim filepath = "C:\介護給付費請求業務体験版\" & 帳票名 & ".xltx"     'テンプレートファイルのパスを記入

        oBooks = oExcel.Workbooks
        ' The template is opened by path. Each run starts from the template's own blank layout,
        ' and the filled book is written out later under a new name.
        oBook = oBooks.Open(filepath, [ReadOnly]:=False)
        Dim oSheets As Excel.Sheets = oBook.Worksheets
        Dim oSheet1 As Excel.Worksheet = oSheets.Item(1)
        ' The instance stays hidden, so the user sees nothing until the saved file is opened.
        oExcel.Visible = False

        Dim accessCon As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The connection is opened before the adapter uses it and is closed near the end of the
        ' Try. The progress bar on the calling form is only made visible here; nothing in this
        ' method advances or hides it.
        accessCon.Open()
        提供サービス_実績フォロー.ToolStripProgressBar1.Visible = True

        'accessConにOpenしているAccessデータベースに接続し、クェリーから検索、抽出するSQL文を記述する
        Dim adapter As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第二 WHERE 実施年月=? AND 整理番号 =?", accessCon)
        ' OleDb binds "?" placeholders by the order in which parameters are added, not by name.
        ' This month value must therefore stay first and the number second to match the WHERE
        ' clause.
        adapter.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val turns the typed number into a numeric value for the comparison. Leading digits are
        ' kept and text with no leading digits becomes 0, so "12a" looks up 12.
        adapter.SelectCommand.Parameters.AddWithValue("?", Val(提供サービス_実績フォロー.txt整理番号.Text))

        'DataTableのインスタンスを作成する
        Dim mydata As New System.Data.DataTable
        'オブジェクトを引数に渡す事によって、抽出結果がそのまま格納される
        adapter.Fill(mydata)

        '''''""''''""マッチング画面で入力された内容で書き換える""''''""'''''
        With oSheet1
            '実施年月
            For Num_J = 1 To 2

                ' The sheet holds two stacked copies of the form, and each loop pass writes one of
                ' them. Copy 2 sits 62 rows lower, so row 3 becomes 3 + 62 = 65. The month string
                ' is read by position: characters 2, 3 and 5 and the last one, with character 4
                ' skipped. For a six-character value, positions 2, 3, 5 and 6 land in columns 113,
                ' 117, 129 and 133. All reads use row 0, so an empty result throws here.
                .Cells(3 + (62 * (Num_J - 1)), 113).Value = IIf(IsDBNull(mydata(0)("実施年月").ToString), "", Mid(mydata(0)("実施年月").ToString, 2, 1))
                .Cells(3 + (62 * (Num_J - 1)), 117).Value = IIf(IsDBNull(mydata(0)("実施年月").ToString), "", Mid(mydata(0)("実施年月").ToString, 3, 1))
                .Cells(3 + (62 * (Num_J - 1)), 129).Value = IIf(IsDBNull(mydata(0)("実施年月").ToString), "", Mid(mydata(0)("実施年月").ToString, 5, 1))
                .Cells(3 + (62 * (Num_J - 1)), 133).Value = IIf(IsDBNull(mydata(0)("実施年月").ToString), "", Right(mydata(0)("実施年月").ToString, 1))

            Next

            '公費負担者番号（証明書1）-1・2
            For Num_Y = 1 To 2
                ' Whether a copy gets a payer number depends on the textbox on 利用者登録, not on the
                ' database row. If that form's field is blank, the copy keeps the template's empty
                ' cells even when the table holds a value.
                If Num_Y = 1 AndAlso 利用者登録.txt公費1負担者番号.Text <> "" Then

                    ' Each character gets its own cell, five columns apart, from 24 to 59. The
                    ' last cell takes Right(...,1), so a seven-character value puts its seventh
                    ' character in both column 54 and column 59.
                    .Cells(3 + (62 * (Num_Y - 1)), 24).Value = IIf(IsDBNull(mydata(0)("公費1負担者番号").ToString), "", Left(mydata(0)("公費1負担者番号").ToString, 1))
                    .Cells(3 + (62 * (Num_Y - 1)), 29).Value = IIf(IsDBNull(mydata(0)("公費1負担者番号").ToString), "", Mid(mydata(0)("公費1負担者番号").ToString, 2, 1))
                    .Cells(3 + (62 * (Num_Y - 1)), 34).Value = IIf(IsDBNull(mydata(0)("公費1負担者番号").ToString), "", Mid(mydata(0)("公費1負担者番号").ToString, 3, 1))
                    .Cells(3 + (62 * (Num_Y - 1)), 39).Value = IIf(IsDBNull(mydata(0)("公費1負担者番号").ToString), "", Mid(mydata(0)("公費1負担者番号").ToString, 4, 1))
                    .Cells(3 + (62 * (Num_Y - 1)), 44).Value = IIf(IsDBNull(mydata(0)("公費1負担者番号").ToString), "", Mid(mydata(0)("公費1負担者番号").ToString, 5, 1))
                    .Cells(3 + (62 * (Num_Y - 1)), 49).Value = IIf(IsDBNull(mydata(0)("公費1負担者番号").ToString), "", Mid(mydata(0)("公費1負担者番号").ToString, 6, 1))
                    .Cells(3 + (62 * (Num_Y - 1)), 54).Value = IIf(IsDBNull(mydata(0)("公費1負担者番号").ToString), "", Mid(mydata(0)("公費1負担者番号").ToString, 7, 1))
                    .Cells(3 + (62 * (Num_Y - 1)), 59).Value = IIf(IsDBNull(mydata(0)("公費1負担者番号").ToString), "", Right(mydata(0)("公費1負担者番号").ToString, 1))
                End If
                ' Copy 1 takes the fund 1 payer and copy 2 the fund 2 payer, as the recipient
                ' numbers below.
                If Num_Y = 2 AndAlso 利用者登録.txt公費2負担者番号.Text <> "" Then

                    .Cells(3 + (62 * (Num_Y - 1)), 24).Value = IIf(IsDBNull(mydata(0)("公費2負担者番号").ToString), "", Left(mydata(0)("公費2負担者番号").ToString, 1))
                    .Cells(3 + (62 * (Num_Y - 1)), 29).Value = IIf(IsDBNull(mydata(0)("公費2負担者番号").ToString), "", Mid(mydata(0)("公費2負担者番号").ToString, 2, 1))
                    .Cells(3 + (62 * (Num_Y - 1)), 34).Value = IIf(IsDBNull(mydata(0)("公費2負担者番号").ToString), "", Mid(mydata(0)("公費2負担者番号").ToString, 3, 1))
                    .Cells(3 + (62 * (Num_Y - 1)), 39).Value = IIf(IsDBNull(mydata(0)("公費2負担者番号").ToString), "", Mid(mydata(0)("公費2負担者番号").ToString, 4, 1))
                    .Cells(3 + (62 * (Num_Y - 1)), 44).Value = IIf(IsDBNull(mydata(0)("公費2負担者番号").ToString), "", Mid(mydata(0)("公費2負担者番号").ToString, 5, 1))
                    .Cells(3 + (62 * (Num_Y - 1)), 49).Value = IIf(IsDBNull(mydata(0)("公費2負担者番号").ToString), "", Mid(mydata(0)("公費2負担者番号").ToString, 6, 1))
                    .Cells(3 + (62 * (Num_Y - 1)), 54).Value = IIf(IsDBNull(mydata(0)("公費2負担者番号").ToString), "", Mid(mydata(0)("公費2負担者番号").ToString, 7, 1))
                    .Cells(3 + (62 * (Num_Y - 1)), 59).Value = IIf(IsDBNull(mydata(0)("公費2負担者番号").ToString), "", Right(mydata(0)("公費2負担者番号").ToString, 1))
                End If

            Next

            '証明書1受給者番号-29・30
            For Num_T = 1 To 2
                ' Recipient numbers go on row 4 (66 for copy 2). Copy 1 uses fund 1 and copy 2
                ' uses fund 2, each gated on its own field on 利用者登録.
                If Num_T = 1 Then
                    If 利用者登録.txt公費1受給者番号.Text <> "" Then

                        ' Seven cells from column 24 to 54, five apart. The last cell always takes
                        ' the final character, however long the stored value is.
                        .Cells(4 + (62 * (Num_T - 1)), 24).Value = IIf(IsDBNull(mydata(0)("公費1受給者番号").ToString), "", Left(mydata(0)("公費1受給者番号").ToString, 1))
                        .Cells(4 + (62 * (Num_T - 1)), 29).Value = IIf(IsDBNull(mydata(0)("公費1受給者番号").ToString), "", Mid(mydata(0)("公費1受給者番号").ToString, 2, 1))
                        .Cells(4 + (62 * (Num_T - 1)), 34).Value = IIf(IsDBNull(mydata(0)("公費1受給者番号").ToString), "", Mid(mydata(0)("公費1受給者番号").ToString, 3, 1))
                        .Cells(4 + (62 * (Num_T - 1)), 39).Value = IIf(IsDBNull(mydata(0)("公費1受給者番号").ToString), "", Mid(mydata(0)("公費1受給者番号").ToString, 4, 1))
                        .Cells(4 + (62 * (Num_T - 1)), 44).Value = IIf(IsDBNull(mydata(0)("公費1受給者番号").ToString), "", Mid(mydata(0)("公費1受給者番号").ToString, 5, 1))
                        .Cells(4 + (62 * (Num_T - 1)), 49).Value = IIf(IsDBNull(mydata(0)("公費1受給者番号").ToString), "", Mid(mydata(0)("公費1受給者番号").ToString, 6, 1))
                        .Cells(4 + (62 * (Num_T - 1)), 54).Value = IIf(IsDBNull(mydata(0)("公費1受給者番号").ToString), "", Right(mydata(0)("公費1受給者番号").ToString, 1))
                    End If


                End If

                If Num_T = 2 Then
                    If 利用者登録.txt公費2受給者番号.Text <> "" Then

                        .Cells(4 + (62 * (Num_T - 1)), 24).Value = IIf(IsDBNull(mydata(0)("公費2受給者番号").ToString), "", Left(mydata(0)("公費2受給者番号").ToString, 1))
                        .Cells(4 + (62 * (Num_T - 1)), 29).Value = IIf(IsDBNull(mydata(0)("公費2受給者番号").ToString), "", Mid(mydata(0)("公費2受給者番号").ToString, 2, 1))
                        .Cells(4 + (62 * (Num_T - 1)), 34).Value = IIf(IsDBNull(mydata(0)("公費2受給者番号").ToString), "", Mid(mydata(0)("公費2受給者番号").ToString, 3, 1))
                        .Cells(4 + (62 * (Num_T - 1)), 39).Value = IIf(IsDBNull(mydata(0)("公費2受給者番号").ToString), "", Mid(mydata(0)("公費2受給者番号").ToString, 4, 1))
                        .Cells(4 + (62 * (Num_T - 1)), 44).Value = IIf(IsDBNull(mydata(0)("公費2受給者番号").ToString), "", Mid(mydata(0)("公費2受給者番号").ToString, 5, 1))
                        .Cells(4 + (62 * (Num_T - 1)), 49).Value = IIf(IsDBNull(mydata(0)("公費2受給者番号").ToString), "", Mid(mydata(0)("公費2受給者番号").ToString, 6, 1))
                        .Cells(4 + (62 * (Num_T - 1)), 54).Value = IIf(IsDBNull(mydata(0)("公費2受給者番号").ToString), "", Right(mydata(0)("公費2受給者番号").ToString, 1))
                    End If
                End If

            Next

            '保険番号-113・114
            For Num_H = 1 To 2

                ' Six cells, four columns apart, from column 121 to 141 on row 5 (67 for copy 2).
                ' Both copies get the same value.
                .Cells(5 + (62 * (Num_H - 1)), 121).Value = IIf(IsDBNull(mydata(0)("保険者番号").ToString), "", Left(mydata(0)("保険者番号").ToString, 1))
                .Cells(5 + (62 * (Num_H - 1)), 125).Value = IIf(IsDBNull(mydata(0)("保険者番号").ToString), "", Mid(mydata(0)("保険者番号").ToString, 2, 1))
                .Cells(5 + (62 * (Num_H - 1)), 129).Value = IIf(IsDBNull(mydata(0)("保険者番号").ToString), "", Mid(mydata(0)("保険者番号").ToString, 3, 1))
                .Cells(5 + (62 * (Num_H - 1)), 133).Value = IIf(IsDBNull(mydata(0)("保険者番号").ToString), "", Mid(mydata(0)("保険者番号").ToString, 4, 1))
                .Cells(5 + (62 * (Num_H - 1)), 137).Value = IIf(IsDBNull(mydata(0)("保険者番号").ToString), "", Mid(mydata(0)("保険者番号").ToString, 5, 1))
                .Cells(5 + (62 * (Num_H - 1)), 141).Value = IIf(IsDBNull(mydata(0)("保険者番号").ToString), "", Right(mydata(0)("保険者番号").ToString, 1))

            Next

            '被保険者番号-21・23
            For Num_H = 1 To 2

                ' Ten cells, five columns apart, from column 21 to 66 on row 7 (69 for copy 2).
                ' Characters 1 to 9 are taken by position and the tenth cell by Right, so a
                ' shorter value repeats its last character there.
                .Cells(7 + (62 * (Num_H - 1)), 21).Value = IIf(IsDBNull(mydata(0)("被保険者番号").ToString), "", Left(mydata(0)("被保険者番号").ToString, 1))
                .Cells(7 + (62 * (Num_H - 1)), 26).Value = IIf(IsDBNull(mydata(0)("被保険者番号").ToString), "", Mid(mydata(0)("被保険者番号").ToString, 2, 1))
                .Cells(7 + (62 * (Num_H - 1)), 31).Value = IIf(IsDBNull(mydata(0)("被保険者番号").ToString), "", Mid(mydata(0)("被保険者番号").ToString, 3, 1))
                .Cells(7 + (62 * (Num_H - 1)), 36).Value = IIf(IsDBNull(mydata(0)("被保険者番号").ToString), "", Mid(mydata(0)("被保険者番号").ToString, 4, 1))
                .Cells(7 + (62 * (Num_H - 1)), 41).Value = IIf(IsDBNull(mydata(0)("被保険者番号").ToString), "", Mid(mydata(0)("被保険者番号").ToString, 5, 1))
                .Cells(7 + (62 * (Num_H - 1)), 46).Value = IIf(IsDBNull(mydata(0)("被保険者番号").ToString), "", Mid(mydata(0)("被保険者番号").ToString, 6, 1))
                .Cells(7 + (62 * (Num_H - 1)), 51).Value = IIf(IsDBNull(mydata(0)("被保険者番号").ToString), "", Mid(mydata(0)("被保険者番号").ToString, 7, 1))
                .Cells(7 + (62 * (Num_H - 1)), 56).Value = IIf(IsDBNull(mydata(0)("被保険者番号").ToString), "", Mid(mydata(0)("被保険者番号").ToString, 8, 1))
                .Cells(7 + (62 * (Num_H - 1)), 61).Value = IIf(IsDBNull(mydata(0)("被保険者番号").ToString), "", Mid(mydata(0)("被保険者番号").ToString, 9, 1))
                .Cells(7 + (62 * (Num_H - 1)), 66).Value = IIf(IsDBNull(mydata(0)("被保険者番号").ToString), "", Right(mydata(0)("被保険者番号").ToString, 1))

            Next

            '氏名フリガナ
            For Num_F = 1 To 2

                ' The reading goes on row 9 and the name on row 10 as whole strings, not split
                ' into cells.
                .Cells(9 + (62 * (Num_F - 1)), 21).Value = IIf(IsDBNull(mydata(0)("フリガナ").ToString), "", mydata(0)("フリガナ").ToString)
                .Cells(10 + (62 * (Num_F - 1)), 21).Value = IIf(IsDBNull(mydata(0)("氏名").ToString), "", mydata(0)("氏名").ToString)

            Next

            '図形(Shapes)の追加(Add)
            Dim oShapes As Excel.Shapes = oSheet1.Shapes
            '楕円オートシェイプの追加
            Dim oShape As Excel.Shape
            For Num_S = 1 To 2
                ' Only the first character of 生年月日 is tested here. "M", "T" and "S" each place a
                ' 12-by-12-point oval at x 74.25, 108 or 141.75, which is 33.75 points apart. Any
                ' other first character draws nothing. Copy 2's oval sits 821.25 points lower, so
                ' y 150.75 becomes 972.
                If Left(mydata(0)("生年月日").ToString, 1) = "M" Then

                    ' The ovals have no fill and a 0.75-point outline, so they circle the printed
                    ' option without hiding it. Every oval below is drawn the same way.
                    oShape = oShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 74.25, 150.75 + (821.25 * (Num_S - 1)), 12, 12)
                    oShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    oShape.Line.ForeColor.SchemeColor = 0
                    oShape.Line.Weight = 0.75

                End If
                If Left(mydata(0)("生年月日").ToString, 1) = "T" Then
                    oShape = oShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 108.0, 150.75 + (821.25 * (Num_S - 1)), 12, 12)
                    oShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    oShape.Line.ForeColor.SchemeColor = 0
                    oShape.Line.Weight = 0.75
                End If
                If Left(mydata(0)("生年月日").ToString, 1) = "S" Then
                    oShape = oShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 141.75, 150.75 + (821.25 * (Num_S - 1)), 12, 12)
                    oShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    oShape.Line.ForeColor.SchemeColor = 0
                    oShape.Line.Weight = 0.75
                End If
            Next


            '生年月日
            For Num_B = 1 To 2

                ' Characters 2, 3, 5, 6, 8 and the last one fill six cells on row 13 (75 for copy
                ' 2). Characters 1, 4 and 7 are not written. The first character is shown only by
                ' the oval drawn above.
                .Cells(13 + (62 * (Num_B - 1)), 21).Value = IIf(IsDBNull(mydata(0)("生年月日").ToString), "", Mid(mydata(0)("生年月日").ToString, 2, 1))
                .Cells(13 + (62 * (Num_B - 1)), 24).Value = IIf(IsDBNull(mydata(0)("生年月日").ToString), "", Mid(mydata(0)("生年月日").ToString, 3, 1))
                .Cells(13 + (62 * (Num_B - 1)), 30).Value = IIf(IsDBNull(mydata(0)("生年月日").ToString), "", Mid(mydata(0)("生年月日").ToString, 5, 1))
                .Cells(13 + (62 * (Num_B - 1)), 33).Value = IIf(IsDBNull(mydata(0)("生年月日").ToString), "", Mid(mydata(0)("生年月日").ToString, 6, 1))
                .Cells(13 + (62 * (Num_B - 1)), 39).Value = IIf(IsDBNull(mydata(0)("生年月日").ToString), "", Mid(mydata(0)("生年月日").ToString, 8, 1))
                .Cells(13 + (62 * (Num_B - 1)), 42).Value = IIf(IsDBNull(mydata(0)("生年月日").ToString), "", Right(mydata(0)("生年月日").ToString, 1))
            Next


            '性別
            For Num_X = 1 To 2

                oShapes = oSheet1.Shapes
                ' Only the exact strings "男" and "女" draw an oval, at x 198 or 228.75 and y 157.5.
                ' Any other value, including an empty one, leaves both options unmarked.
                If mydata(0)("性別").ToString = "男" Then
                    '楕円オートシェイプの追加
                    oShape = oShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 198, 157.5 + (821.25 * (Num_X - 1)), 12, 12)
                    oShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    oShape.Line.ForeColor.SchemeColor = 0
                    oShape.Line.Weight = 0.75
                End If

                If mydata(0)("性別").ToString = "女" Then
                    '楕円オートシェイプの追加
                    oShape = oShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 228.75, 157.5 + (821.25 * (Num_X - 1)), 12, 12)
                    oShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    oShape.Line.ForeColor.SchemeColor = 0
                    oShape.Line.Weight = 0.75
                End If

            Next


            oShapes = oSheet1.Shapes
            '要介護状態
            For Num_Y = 1 To 2

                ' Each care level first overwrites cell (14, 21) with a label line, then circles a
                ' position on it. The circle is at y 183, or 1004.25 for copy 2.
                If mydata(0)("要介護状態区分").ToString = "要支援1" Then
                    .Cells(14 + (62 * (Num_Y - 1)), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    '楕円オートシェイプの追加
                    oShape = oShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, 183 + (821.25 * (Num_Y - 1)), 12, 12)
                    oShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    oShape.Line.ForeColor.SchemeColor = 0
                    oShape.Line.Weight = 0.75
                End If

                ' 要支援1 and 要支援2 use the same x positions as 要介護1 and 要介護2. Only the label text in
                ' the cell differs.
                If mydata(0)("要介護状態区分").ToString = "要支援2" Then
                    .Cells(14 + (62 * (Num_Y - 1)), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    .Cells(14 + (62 * (Num_Y - 1)), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    '楕円オートシェイプの追加
                    oShape = oShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156.75, 183 + (821.25 * (Num_Y - 1)), 12, 12)
                    oShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    oShape.Line.ForeColor.SchemeColor = 0
                    oShape.Line.Weight = 0.75
                End If

                ' The 要介護 positions step 21 points per level: 135.75, 156.75, 177.75, 198.75 and
                ' 219 for levels 1 to 5. A value outside the seven strings tested here leaves the
                ' template's label and draws no oval.
                If mydata(0)("要介護状態区分").ToString = "要介護1" Then
                    .Cells(14 + (62 * (Num_Y - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    '楕円オートシェイプの追加
                    oShape = oShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, 183 + (821.25 * (Num_Y - 1)), 12, 12)
                    oShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    oShape.Line.ForeColor.SchemeColor = 0
                    oShape.Line.Weight = 0.75
                End If

                If mydata(0)("要介護状態区分").ToString = "要介護2" Then
                    .Cells(14 + (62 * (Num_Y - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    .Cells(14 + (62 * (Num_Y - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    .Cells(14 + (62 * (Num_Y - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    '楕円オートシェイプの追加
                    oShape = oShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156.75, 183 + (821.25 * (Num_Y - 1)), 12, 12)
                    oShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    oShape.Line.ForeColor.SchemeColor = 0
                    oShape.Line.Weight = 0.75
                End If

                If mydata(0)("要介護状態区分").ToString = "要介護3" Then
                    .Cells(14 + (62 * (Num_Y - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    '楕円オートシェイプの追加
                    oShape = oShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 177.75, 183 + (821.25 * (Num_Y - 1)), 12, 12)
                    oShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    oShape.Line.ForeColor.SchemeColor = 0
                    oShape.Line.Weight = 0.75
                End If

                If mydata(0)("要介護状態区分").ToString = "要介護4" Then
                    .Cells(14 + (62 * (Num_Y - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    '楕円オートシェイプの追加
                    oShape = oShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 198.75, 183 + (821.25 * (Num_Y - 1)), 12, 12)
                    oShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    oShape.Line.ForeColor.SchemeColor = 0
                    oShape.Line.Weight = 0.75
                End If

                If mydata(0)("要介護状態区分").ToString = "要介護5" Then
                    .Cells(14 + (62 * (Num_Y - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    '楕円オートシェイプの追加
                    oShape = oShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 219, 183 + (821.25 * (Num_Y - 1)), 12, 12)
                    oShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    oShape.Line.ForeColor.SchemeColor = 0
                    oShape.Line.Weight = 0.75
                End If

            Next

            '認定有効期間
            For Num_T = 1 To 2

                ' The start date is split like the birth date: characters 2, 3, 5, 6, 8 and the
                ' last one, in columns 28, 32, 40, 44, 52 and 56 of row 15 (77 for copy 2).
                .Cells(15 + (62 * (Num_T - 1)), 28).Value = IIf(IsDBNull(mydata(0)("認定有効期間開始").ToString), "", Mid(mydata(0)("認定有効期間開始").ToString, 2, 1))
                .Cells(15 + (62 * (Num_T - 1)), 32).Value = IIf(IsDBNull(mydata(0)("認定有効期間開始").ToString), "", Mid(mydata(0)("認定有効期間開始").ToString, 3, 1))
                .Cells(15 + (62 * (Num_T - 1)), 40).Value = IIf(IsDBNull(mydata(0)("認定有効期間開始").ToString), "", Mid(mydata(0)("認定有効期間開始").ToString, 5, 1))
                .Cells(15 + (62 * (Num_T - 1)), 44).Value = IIf(IsDBNull(mydata(0)("認定有効期間開始").ToString), "", Mid(mydata(0)("認定有効期間開始").ToString, 6, 1))
                .Cells(15 + (62 * (Num_T - 1)), 52).Value = IIf(IsDBNull(mydata(0)("認定有効期間開始").ToString), "", Mid(mydata(0)("認定有効期間開始").ToString, 8, 1))
                .Cells(15 + (62 * (Num_T - 1)), 56).Value = IIf(IsDBNull(mydata(0)("認定有効期間開始").ToString), "", Right(mydata(0)("認定有効期間開始").ToString, 1))
            Next

        End With

        ' Alerts are turned off so SaveAs and Close run without stopping at a prompt in the hidden
        ' instance.
        oExcel.DisplayAlerts = False

        ' Version is compared as a number. The workbook is saved only in this branch; below 12
        ' nothing is written, and Quit in the Finally discards the filled book.
        If oExcel.Version >= 12 Then

            '名前をつける名前は自分が名前を付けたいのを付ける
            Dim file_name2 As String() = {System.Environment.GetFolderPath(Environment.SpecialFolder.Personal), "\" & 帳票名 & "(", 提供サービス_実績フォロー.氏名.Text, "_", 提供サービス_実績フォロー.cbo実施年月.Text, ").xlsx"}
            Dim file_path As String = String.Concat(file_name2)

            ' ActiveWorkbook is the template book, since it is the only one opened in this new
            ' instance. SaveAs passes no format, so the format comes from Excel's own handling of
            ' the .xlsx extension.
            oExcel.ActiveWorkbook.SaveAs(file_path)
            提供サービス_実績フォロー.Cursor = Cursors.Default

            ' Close(True) saves any remaining changes to the path just given by SaveAs, then
            ' closes the book before Quit.
            oExcel.ActiveWorkbook.Close(True)

        End If
        ' Alerts are restored, but the Finally turns them off again before Quit.
        oExcel.DisplayAlerts = True
        ' The connection is closed only on this path, after the workbook is saved.
        accessCon.Close()
        Finally
            ' The Finally runs after success or any exception in the Try. Alerts are turned off so
            ' Quit does not prompt about an unsaved book, for example when the version branch
            ' skipped the save.
            oExcel.DisplayAlerts = False
            oExcel.Quit()
            ' Releasing the Application reference lets the hidden Excel process end. Without it,
            ' the process can stay alive after Quit.
            If System.Runtime.InteropServices.Marshal.IsComObject(oExcel) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(oExcel)
        End Try

    End Sub


End Module
