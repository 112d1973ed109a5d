' Fills a two-copy Excel form for one person and one service month from a single database row,
' then saves it in the user's Documents folder. 様式第四1 first deletes any earlier output file. It
' then opens the template in a hidden Excel instance and reads the 様式第四 row that matches the
' form's 実施年月 and 整理番号. Each value is written into both copies of the form, which sit 64 rows
' (801.75 points) apart on the first sheet. Numbers are split one character per cell, and era, sex
' and care level are marked by drawing unfilled ovals over the printed choices. The Finally block
' quits Excel whether or not filling succeeds.
Option Explicit On

Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports System.Runtime.InteropServices.Marshal

Imports System.Data
Imports System.Data.OleDb
Imports System.Math
Imports System.IO


Partial Module 帳票サービス提供証明書5複数公費2作成

    ''' <summary>
    ''' Reads its inputs from controls on 提供サービス_実績フォロー (氏名, cbo実施年月, txt整理番号), so that form must be
    ''' loaded with these filled before the call. Only the first row of the query result is used. If
    ''' no row matches, dt(0) raises an exception, nothing is saved, and the Finally block still
    ''' shuts Excel down.
    ''' </summary>
    Public Sub 様式第四1()


        Dim con As OleDbConnection
        Dim da As OleDbDataAdapter
        Dim dt As DataTable

        Dim excelApp As Excel.Application
        Dim bookFrom As Excel.Workbook
        Dim books As Excel.Workbooks
        Dim nameG As String
        Dim sFrom As Microsoft.Office.Interop.Excel.Worksheet '入力シート
        Dim shts As Excel.Sheets

        Dim objRect As Excel.Shape
        Dim objRls As Excel.Shapes

        Dim intI As Integer
        Dim intC As Integer
        Dim intD As Integer
        Dim intV As Integer
        Dim intE As Integer
        Dim intG As Integer
        Dim intU As Integer

        Dim intAH As Integer
        Dim intAJ As Integer
        Dim intAN As Integer
        Dim intAQ As Integer

        Dim nameS As String


        ' The path built here must match nameS further down; removing the old file first lets
        ' SaveAs write the same name again. If the file is held open elsewhere, Kill fails before
        ' any Excel instance has been started.
        If System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\サービス提供証明書5複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx") Then
            Kill(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\サービス提供証明書5複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")
        End If

        ' Created outside the Try, so the Finally block runs only once there is an Excel instance
        ' to quit.
        excelApp = New Excel.Application
        Try

        ''ワークブック（エクセルファイル）を開く
        books = excelApp.Workbooks
        nameG = "C:\介護給付費請求業務体験版\サービス提供証明書5複数公費.xltx"

        ' The template itself is opened, not added as a new book, with ReadOnly set to False; its
        ' filled content is written out under a new name by SaveAs.
        bookFrom = books.Open(nameG, , False)


        'Worksheetsの取得。

        shts = bookFrom.Worksheets

        'Worksheetの取得。

        sFrom = shts.Item(1)


        excelApp.Visible = False


        'データベース

        con = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        ''データベースを開く

        con.Open()


        提供サービス_実績フォロー.ToolStripProgressBar1.Visible = True


        ' The provider uses positional ? markers, so the single AddWithValue below binds to 実施年月
        ' by order and its parameter name is not matched. 整理番号 goes into the SQL text through Val,
        ' which turns the box text into a number; text without leading digits becomes 0.
        da = New OleDbDataAdapter("SELECT * FROM 様式第四 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), con)
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)


        dt = New DataTable

        da.Fill(dt)
        ' Closed right after Fill because the rows are now held in dt, and the database is not
        ' needed while Excel is being filled.
        con.Close()
        With sFrom

            ' Each loop below writes copy 1 and then copy 2. The row is base + 64*(n-1), so row 3
            ' becomes row 67 for the second copy, and shape tops add 801.75 points in the same
            ' way.
            For intI = 1 To 2


                ' 実施年月 is spread over four cells: characters 2, 3 and 5 and the last character go
                ' to columns 113, 117, 129 and 133, and characters 1 and 4 are not written. For a
                ' six-character value, this means characters 2, 3, 5 and 6.
                .Cells(3 + 64 * (intI - 1), 113) = IIf(IsDBNull(dt(0)("実施年月").ToString) = True, "", Mid(dt(0)("実施年月").ToString, 2, 1))
                .Cells(3 + 64 * (intI - 1), 117) = IIf(IsDBNull(dt(0)("実施年月").ToString) = True, "", Mid(dt(0)("実施年月").ToString, 3, 1))
                .Cells(3 + 64 * (intI - 1), 129) = IIf(IsDBNull(dt(0)("実施年月").ToString) = True, "", Mid(dt(0)("実施年月").ToString, 5, 1))
                .Cells(3 + 64 * (intI - 1), 133) = IIf(IsDBNull(dt(0)("実施年月").ToString) = True, "", Right(dt(0)("実施年月").ToString, 1))

            Next

            ' Unlike the other loops, the two copies differ here: the loop counter chooses 公費1
            ' numbers for copy 1 and 公費2 numbers for copy 2.
            For intC = 1 To 2

                If intC = 1 Then
                    ' Eight characters fill columns 24 to 59 in steps of 5 (Left, Mid 2 to 7,
                    ' Right). With another length the cells shift: a seven-character value puts
                    ' its seventh character in both column 54 and column 59.
                    .Cells(3 + 64 * (intC - 1), 24) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString) = True, "", Left(dt(0)("公費1負担者番号").ToString, 1))
                    .Cells(3 + 64 * (intC - 1), 29) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString) = True, "", Mid(dt(0)("公費1負担者番号").ToString, 2, 1))
                    .Cells(3 + 64 * (intC - 1), 34) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString) = True, "", Mid(dt(0)("公費1負担者番号").ToString, 3, 1))
                    .Cells(3 + 64 * (intC - 1), 39) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString) = True, "", Mid(dt(0)("公費1負担者番号").ToString, 4, 1))
                    .Cells(3 + 64 * (intC - 1), 44) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString) = True, "", Mid(dt(0)("公費1負担者番号").ToString, 5, 1))
                    .Cells(3 + 64 * (intC - 1), 49) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString) = True, "", Mid(dt(0)("公費1負担者番号").ToString, 6, 1))
                    .Cells(3 + 64 * (intC - 1), 54) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString) = True, "", Mid(dt(0)("公費1負担者番号").ToString, 7, 1))
                    .Cells(3 + 64 * (intC - 1), 59) = IIf(IsDBNull(dt(0)("公費1負担者番号").ToString) = True, "", Right(dt(0)("公費1負担者番号").ToString, 1))
                End If

                If intC = 2 Then
                    .Cells(3 + 64 * (intC - 1), 24) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString) = True, "", Left(dt(0)("公費2負担者番号").ToString, 1))
                    .Cells(3 + 64 * (intC - 1), 29) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString) = True, "", Mid(dt(0)("公費2負担者番号").ToString, 2, 1))
                    .Cells(3 + 64 * (intC - 1), 34) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString) = True, "", Mid(dt(0)("公費2負担者番号").ToString, 3, 1))
                    .Cells(3 + 64 * (intC - 1), 39) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString) = True, "", Mid(dt(0)("公費2負担者番号").ToString, 4, 1))
                    .Cells(3 + 64 * (intC - 1), 44) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString) = True, "", Mid(dt(0)("公費2負担者番号").ToString, 5, 1))
                    .Cells(3 + 64 * (intC - 1), 49) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString) = True, "", Mid(dt(0)("公費2負担者番号").ToString, 6, 1))
                    .Cells(3 + 64 * (intC - 1), 54) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString) = True, "", Mid(dt(0)("公費2負担者番号").ToString, 7, 1))
                    .Cells(3 + 64 * (intC - 1), 59) = IIf(IsDBNull(dt(0)("公費2負担者番号").ToString) = True, "", Right(dt(0)("公費2負担者番号").ToString, 1))
                End If

            Next

            ' Same split for 受給者番号 on row 4 (row 68 for copy 2), with seven characters in columns
            ' 24 to 54. Again, copy 1 takes 公費1 and copy 2 takes 公費2.
            For intD = 1 To 2

                If intD = 1 Then
                    .Cells(4 + 64 * (intD - 1), 24) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString) = True, "", Left(dt(0)("公費1受給者番号").ToString, 1))
                    .Cells(4 + 64 * (intD - 1), 29) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString) = True, "", Mid(dt(0)("公費1受給者番号").ToString, 2, 1))
                    .Cells(4 + 64 * (intD - 1), 34) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString) = True, "", Mid(dt(0)("公費1受給者番号").ToString, 3, 1))
                    .Cells(4 + 64 * (intD - 1), 39) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString) = True, "", Mid(dt(0)("公費1受給者番号").ToString, 4, 1))
                    .Cells(4 + 64 * (intD - 1), 44) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString) = True, "", Mid(dt(0)("公費1受給者番号").ToString, 5, 1))
                    .Cells(4 + 64 * (intD - 1), 49) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString) = True, "", Mid(dt(0)("公費1受給者番号").ToString, 6, 1))
                    .Cells(4 + 64 * (intD - 1), 54) = IIf(IsDBNull(dt(0)("公費1受給者番号").ToString) = True, "", Right(dt(0)("公費1受給者番号").ToString, 1))
                End If

                If intD = 2 Then
                    .Cells(4 + 64 * (intD - 1), 24) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString) = True, "", Left(dt(0)("公費2受給者番号").ToString, 1))
                    .Cells(4 + 64 * (intD - 1), 29) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString) = True, "", Mid(dt(0)("公費2受給者番号").ToString, 2, 1))
                    .Cells(4 + 64 * (intD - 1), 34) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString) = True, "", Mid(dt(0)("公費2受給者番号").ToString, 3, 1))
                    .Cells(4 + 64 * (intD - 1), 39) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString) = True, "", Mid(dt(0)("公費2受給者番号").ToString, 4, 1))
                    .Cells(4 + 64 * (intD - 1), 44) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString) = True, "", Mid(dt(0)("公費2受給者番号").ToString, 5, 1))
                    .Cells(4 + 64 * (intD - 1), 49) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString) = True, "", Mid(dt(0)("公費2受給者番号").ToString, 6, 1))
                    .Cells(4 + 64 * (intD - 1), 54) = IIf(IsDBNull(dt(0)("公費2受給者番号").ToString) = True, "", Right(dt(0)("公費2受給者番号").ToString, 1))
                End If

            Next

            ''保険者番号
            For intV = 1 To 2
                ' Six characters, one per cell, fill columns 121 to 141 in steps of 4 on row 5.
                .Cells(5 + 64 * (intV - 1), 121) = IIf(IsDBNull(dt(0)("保険者番号").ToString) = True, "", Left(dt(0)("保険者番号").ToString, 1))
                .Cells(5 + 64 * (intV - 1), 125) = IIf(IsDBNull(dt(0)("保険者番号").ToString) = True, "", Mid(dt(0)("保険者番号").ToString, 2, 1))
                .Cells(5 + 64 * (intV - 1), 129) = IIf(IsDBNull(dt(0)("保険者番号").ToString) = True, "", Mid(dt(0)("保険者番号").ToString, 3, 1))
                .Cells(5 + 64 * (intV - 1), 133) = IIf(IsDBNull(dt(0)("保険者番号").ToString) = True, "", Mid(dt(0)("保険者番号").ToString, 4, 1))
                .Cells(5 + 64 * (intV - 1), 137) = IIf(IsDBNull(dt(0)("保険者番号").ToString) = True, "", Mid(dt(0)("保険者番号").ToString, 5, 1))
                .Cells(5 + 64 * (intV - 1), 141) = IIf(IsDBNull(dt(0)("保険者番号").ToString) = True, "", Right(dt(0)("保険者番号").ToString, 1))
            Next

            ''被保険者番号
            For intE = 1 To 2

                ' Ten characters fill columns 21 to 66 in steps of 5 on row 7.
                .Cells(7 + 64 * (intE - 1), 21) = IIf(IsDBNull(dt(0)("被保険者番号").ToString) = True, "", Left(dt(0)("被保険者番号").ToString, 1))
                .Cells(7 + 64 * (intE - 1), 26) = IIf(IsDBNull(dt(0)("被保険者番号").ToString) = True, "", Mid(dt(0)("被保険者番号").ToString, 2, 1))
                .Cells(7 + 64 * (intE - 1), 31) = IIf(IsDBNull(dt(0)("被保険者番号").ToString) = True, "", Mid(dt(0)("被保険者番号").ToString, 3, 1))
                .Cells(7 + 64 * (intE - 1), 36) = IIf(IsDBNull(dt(0)("被保険者番号").ToString) = True, "", Mid(dt(0)("被保険者番号").ToString, 4, 1))
                .Cells(7 + 64 * (intE - 1), 41) = IIf(IsDBNull(dt(0)("被保険者番号").ToString) = True, "", Mid(dt(0)("被保険者番号").ToString, 5, 1))
                .Cells(7 + 64 * (intE - 1), 46) = IIf(IsDBNull(dt(0)("被保険者番号").ToString) = True, "", Mid(dt(0)("被保険者番号").ToString, 6, 1))
                .Cells(7 + 64 * (intE - 1), 51) = IIf(IsDBNull(dt(0)("被保険者番号").ToString) = True, "", Mid(dt(0)("被保険者番号").ToString, 7, 1))
                .Cells(7 + 64 * (intE - 1), 56) = IIf(IsDBNull(dt(0)("被保険者番号").ToString) = True, "", Mid(dt(0)("被保険者番号").ToString, 8, 1))
                .Cells(7 + 64 * (intE - 1), 61) = IIf(IsDBNull(dt(0)("被保険者番号").ToString) = True, "", Mid(dt(0)("被保険者番号").ToString, 9, 1))
                .Cells(7 + 64 * (intE - 1), 66) = IIf(IsDBNull(dt(0)("被保険者番号").ToString) = True, "", Right(dt(0)("被保険者番号").ToString, 1))

            Next

            ''フリガナ、氏名

            For intG = 1 To 2

                ' Written as whole strings, not split: フリガナ on row 9 and 氏名 on row 10, both in
                ' column 21.
                .Cells(9 + 64 * (intG - 1), 21) = IIf(IsDBNull(dt(0)("フリガナ").ToString) = True, "", dt(0)("フリガナ").ToString)

            Next

            For intU = 1 To 2

                .Cells(10 + 64 * (intU - 1), 21) = IIf(IsDBNull(dt(0)("氏名").ToString) = True, "", dt(0)("氏名").ToString)

            Next

            ' Ovals are placed in points from the sheet's top-left corner, so their positions
            ' depend on the template's row heights and column widths; changing those moves the
            ' marks off their printed choices.
            objRls = sFrom.Shapes

            For intAH = 1 To 2
                ' The first character of 生年月日 picks the era oval: "M" at left 75, "T" at 108 and
                ' "S" at 141.75, all at top 126.75 (928.5 on copy 2). Any other first character
                ' draws no oval.
                If Left(dt(0)("生年月日").ToString, 1) = "M" Then
                    ' Each mark is a 12-by-12-point oval with its fill hidden and a black
                    ' 0.75-point outline, so the printed choice underneath stays readable.
                    objRect = objRls.AddShape(MsoAutoShapeType.msoShapeOval, 75.0F, 126.75 + 801.75 * (intAH - 1), 12.0F, 12.0F)
                    With objRect
                        .Fill.Visible = MsoTriState.msoFalse
                        .Line.ForeColor.SchemeColor = 0 ' 黒
                        .Line.Weight = 0.75 ' 線の太さ
                    End With
                End If
                If Left(dt(0)("生年月日").ToString, 1) = "T" Then

                    objRect = objRls.AddShape(MsoAutoShapeType.msoShapeOval, 108.0F, 126.75 + 801.75 * (intAH - 1), 12.0F, 12.0F)
                    With objRect
                        .Fill.Visible = MsoTriState.msoFalse
                        .Line.ForeColor.SchemeColor = 0 ' 黒
                        .Line.Weight = 0.75 ' 線の太さ
                    End With
                End If

                If Left(dt(0)("生年月日").ToString, 1) = "S" Then

                    objRect = objRls.AddShape(MsoAutoShapeType.msoShapeOval, 141.75F, 126.75 + 801.75 * (intAH - 1), 12.0F, 12.0F)
                    With objRect
                        .Fill.Visible = MsoTriState.msoFalse

                        .Line.ForeColor.SchemeColor = 0 ' 黒
                        .Line.Weight = 0.75 ' 線の太さ

                    End With
                End If

            Next

            ' Date digits go in pairs: characters 2 and 3 to columns 21 and 24, characters 5 and 6
            ' to 30 and 33, and character 8 and the last character to 39 and 42. Characters 1, 4
            ' and 7 are skipped; the first has already chosen the era oval. A nine-character value
            ' therefore fills from characters 2, 3, 5, 6, 8 and 9.
            For intAJ = 1 To 2
                .Cells(13 + 64 * (intAJ - 1), 21) = IIf(IsDBNull(dt(0)("生年月日").ToString) = True, "", Mid(dt(0)("生年月日").ToString, 2, 1))
                .Cells(13 + 64 * (intAJ - 1), 24) = IIf(IsDBNull(dt(0)("生年月日").ToString) = True, "", Mid(dt(0)("生年月日").ToString, 3, 1))
                .Cells(13 + 64 * (intAJ - 1), 30) = IIf(IsDBNull(dt(0)("生年月日").ToString) = True, "", Mid(dt(0)("生年月日").ToString, 5, 1))
                .Cells(13 + 64 * (intAJ - 1), 33) = IIf(IsDBNull(dt(0)("生年月日").ToString) = True, "", Mid(dt(0)("生年月日").ToString, 6, 1))
                .Cells(13 + 64 * (intAJ - 1), 39) = IIf(IsDBNull(dt(0)("生年月日").ToString) = True, "", Mid(dt(0)("生年月日").ToString, 8, 1))
                .Cells(13 + 64 * (intAJ - 1), 42) = IIf(IsDBNull(dt(0)("生年月日").ToString) = True, "", Right(dt(0)("生年月日").ToString, 1))
            Next

            For intAN = 1 To 2

                objRls = sFrom.Shapes

                ' Only the exact strings "男" (left 198) and "女" (left 228.75) draw an oval, at top
                ' 132.75; any other value leaves both choices unmarked.
                If dt(0)("性別").ToString = "男" Then

                    objRect = objRls.AddShape(MsoAutoShapeType.msoShapeOval, 198.0F, 132.75 + 801.75 * (intAN - 1), 12.0F, 12.0F)
                    With objRect
                        .Fill.Visible = MsoTriState.msoFalse

                        .Line.ForeColor.SchemeColor = 0 ' 黒
                        .Line.Weight = 0.75 ' 線の太さ

                    End With
                End If

                If dt(0)("性別").ToString = "女" Then

                    objRect = objRls.AddShape(MsoAutoShapeType.msoShapeOval, 228.75F, 132.75 + 801.75 * (intAN - 1), 12.0F, 12.0F)
                    With objRect
                        .Fill.Visible = MsoTriState.msoFalse

                        .Line.ForeColor.SchemeColor = 0 ' 黒
                        .Line.Weight = 0.75 ' 線の太さ

                    End With

                End If

            Next

            objRls = sFrom.Shapes

            For intAQ = 1 To 2

                ' Each level writes its printed choice line into row 14, column 21, then circles
                ' one number on that line. Both lines share the same number positions: 1 at left
                ' 135.75, 2 at 156, 3 at 177.75, 4 at 198.75 and 5 at 219.75, all at top 202.25
                ' (1004 on copy 2). For example, "要介護3" writes the 要介護 line and circles at 177.75.
                ' A value not listed here leaves the cell and marks as the template has them.
                If dt(0)("要介護状態区分").ToString = "要支援1" Then
                    .Cells(14 + 64 * (intAQ - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    objRect = objRls.AddShape(MsoAutoShapeType.msoShapeOval, 135.75F, 202.25 + 801.75 * (intAQ - 1), 12.0F, 12.0F)
                    With objRect
                        .Fill.Visible = MsoTriState.msoFalse

                        .Line.ForeColor.SchemeColor = 0 ' 黒
                        .Line.Weight = 0.75 ' 線の太さ

                    End With
                End If

                If dt(0)("要介護状態区分").ToString = "要支援2" Then
                    .Cells(14 + 64 * (intAQ - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    .Cells(14 + 64 * (intAQ - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"

                    objRect = objRls.AddShape(MsoAutoShapeType.msoShapeOval, 156.0F, 202.25 + 801.75 * (intAQ - 1), 12.0F, 12.0F)
                    With objRect
                        .Fill.Visible = MsoTriState.msoFalse

                        .Line.ForeColor.SchemeColor = 0 ' 黒
                        .Line.Weight = 0.75 ' 線の太さ

                    End With

                End If

                ' The 要介護 levels reuse the same number positions as the 要支援 levels above.
                If dt(0)("要介護状態区分").ToString = "要介護1" Then '介護
                    .Cells(14 + 64 * (intAQ - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    objRect = objRls.AddShape(MsoAutoShapeType.msoShapeOval, 135.75F, 202.25 + 801.75 * (intAQ - 1), 12.0F, 12.0F)
                    With objRect
                        .Fill.Visible = MsoTriState.msoFalse

                        .Line.ForeColor.SchemeColor = 0 ' 黒
                        .Line.Weight = 0.75 ' 線の太さ

                    End With
                End If

                If dt(0)("要介護状態区分").ToString = "要介護2" Then '介護
                    .Cells(14 + 64 * (intAQ - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"

                    objRect = objRls.AddShape(MsoAutoShapeType.msoShapeOval, 156.0F, 202.25 + 801.75 * (intAQ - 1), 12.0F, 12.0F)
                    With objRect
                        .Fill.Visible = MsoTriState.msoFalse

                        .Line.ForeColor.SchemeColor = 0 ' 黒
                        .Line.Weight = 0.75 ' 線の太さ

                    End With

                End If

                If dt(0)("要介護状態区分").ToString = "要介護3" Then '介護

                    .Cells(14 + 64 * (intAQ - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"

                    objRect = objRls.AddShape(MsoAutoShapeType.msoShapeOval, 177.75F, 202.25 + 801.75 * (intAQ - 1), 12.0F, 12.0F)
                    With objRect
                        .Fill.Visible = MsoTriState.msoFalse

                        .Line.ForeColor.SchemeColor = 0 ' 黒
                        .Line.Weight = 0.75 ' 線の太さ

                    End With

                End If

                If dt(0)("要介護状態区分").ToString = "要介護4" Then '介護

                    .Cells(14 + 64 * (intAQ - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"

                    objRect = objRls.AddShape(MsoAutoShapeType.msoShapeOval, 198.75F, 202.25 + 801.75 * (intAQ - 1), 12.0F, 12.0F)
                    With objRect
                        .Fill.Visible = MsoTriState.msoFalse

                        .Line.ForeColor.SchemeColor = 0 ' 黒
                        .Line.Weight = 0.75 ' 線の太さ

                    End With

                End If

                If dt(0)("要介護状態区分").ToString = "要介護5" Then '介護
                    .Cells(14 + 64 * (intAQ - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    objRect = objRls.AddShape(MsoAutoShapeType.msoShapeOval, 219.75F, 202.25 + 801.75 * (intAQ - 1), 12.0F, 12.0F)
                    With objRect
                        .Fill.Visible = MsoTriState.msoFalse

                        .Line.ForeColor.SchemeColor = 0 ' 黒
                        .Line.Weight = 0.75 ' 線の太さ

                    End With
                End If

            Next


        End With

        ' Alerts are turned off so that SaveAs and Close run without dialogs, which would stall
        ' the hidden instance.
        excelApp.DisplayAlerts = False
        ' Saving as .xlsx needs Excel version 12 or later. On an older version nothing is saved
        ' and the workbook is discarded when Excel quits.
        If excelApp.Version >= 12 Then
            ' Same name as the file deleted at the start; the two expressions must be changed
            ' together.
            nameS = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\サービス提供証明書5複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' ActiveWorkbook is the template opened above, the only workbook in this new Excel
            ' instance.
            excelApp.ActiveWorkbook.SaveAs(nameS)

            提供サービス_実績フォロー.Cursor = Cursors.Default

            ''ブック（エクセルファイル）を閉じる
            excelApp.ActiveWorkbook.Close(SaveChanges:=True)

        End If

        excelApp.DisplayAlerts = True
        Finally
            ' Set again because an exception can skip the reset above; otherwise Quit could raise
            ' a prompt about the unsaved workbook in the hidden instance.
            excelApp.DisplayAlerts = False
            excelApp.Quit()
            MRComObject(excelApp)
        End Try

    End Sub

End Module
