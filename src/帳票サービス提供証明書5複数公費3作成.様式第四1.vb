' Fills a workbook template with one record from the 様式第四 table of the Access database and saves
' it as an .xlsx file in the user's Personal (Documents) folder. It first deletes any earlier
' output of the same name, then opens the template in a hidden Excel instance. The record is
' queried by the form's 実施年月 and 整理番号, and each field is written into three sections of the first
' worksheet, 64 rows apart. Rows 3, 67 and 131 are the top rows of those sections. Choice marks
' are drawn as ovals at fixed point offsets, 801.75 points apart per section. The Finally block
' quits Excel whether filling succeeds or fails.
Imports Excel = Microsoft.Office.Interop.Excel 'Excel使用
Imports Microsoft.Office.Interop

Partial Module 帳票サービス提供証明書5複数公費3作成
    '''<summary>帳票サービス提供証明書作成</summary>
    Public Sub 様式第四1()

        ''エクセルブックを開く
        Dim EX_Sheet As Excel.Application
        Dim EX_Book As Excel.Workbook
        Dim EX_Books As Excel.Workbooks
        Dim EX_pass As String
        Dim EX_sheets As Excel.Sheets
        Dim EX_WorkSheet As Excel.Worksheet
        
        ' The file name is built from the form's 氏名 and 実施年月 text, exactly as in the SaveAs call
        ' further down. Both paths must stay identical, or an old file is left in place rather
        ' than replaced.
        If System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書5複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx") = True Then
            Kill(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書5複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")
        End If

        ' Excel is started before the Try block, so the Finally block can only run once the
        ' instance exists. Everything after this point is covered by the Quit in Finally.
        EX_Sheet = New Excel.Application
        Try
        EX_Books = EX_Sheet.Workbooks
        EX_pass = "C:\介護給付費請求業務体験版\サービス提供証明書5複数公費1.xltx"
        EX_Book = EX_Books.Open(EX_pass, , False)
        EX_sheets = EX_Book.Worksheets
        ' Only the first worksheet is filled. All three copies of the form live on this one sheet,
        ' stacked vertically.
        EX_WorkSheet = EX_sheets.Item(1)

        ' Excel stays hidden while cells and shapes are written, and it is closed without ever
        ' being shown.
        EX_Sheet.Visible = False

        ' The Jet 4.0 OLE DB provider is available only to 32-bit processes, so this connection
        ' fails when the program runs as 64-bit.
        Dim CN1 As New system.data.oledb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        CN1.Open()

        '表示
        提供サービス_実績フォロー.ToolStripProgressBar1.Visible = True
        
        'レコードセットを取得
        Dim adapter1 As New system.data.oledb.OleDbDataAdapter("SELECT * FROM 様式第四 WHERE 実施年月=? AND 整理番号 =?", CN1)
        ' OLE DB parameters are bound by position, not by name. These two AddWithValue calls must
        ' keep the same order as the two ? marks in the SELECT.
        adapter1.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val turns the text box into a Double, reading leading digits only: "12a" becomes 12, and
        ' text with no leading digits becomes 0.
        adapter1.SelectCommand.Parameters.AddWithValue("整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))

        Dim dataset As New DataTable
        
        ' The connection is closed right after Fill because every later step reads only the
        ' in-memory table. Each field below is taken from the row at index 0.
        adapter1.Fill(dataset)
        CN1.Close()

        ' Every .Cells call inside this block addresses EX_WorkSheet. Each loop repeats the same
        ' write for i = 1 to 3, at row offset 64*(i-1).
        With EX_WorkSheet


        ' Characters 2, 3 and 5 of 実施年月, plus its last character, go into one box each; characters
        ' 1 and 4 are not written. A value of "ABCDEF" would put B, C, E and F in columns 113,
        ' 117, 129 and 133 of rows 3, 67 and 131.
        For i As Integer = 1 To 3 Step 1
            ' ToString turns a null field into an empty string, and Mid or Left of an empty string
            ' is also empty, so a missing value leaves the box blank.
            .Cells(3 + 64 * (i - 1), 113) = IIf(IsDBNull(dataset(0).Item("実施年月").ToString), "", Mid(dataset(0).Item("実施年月").ToString, 2, 1))
            .Cells(3 + 64 * (i - 1), 117) = IIf(IsDBNull(dataset(0).Item("実施年月").ToString), "", Mid(dataset(0).Item("実施年月").ToString, 3, 1))
            .Cells(3 + 64 * (i - 1), 129) = IIf(IsDBNull(dataset(0).Item("実施年月").ToString), "", Mid(dataset(0).Item("実施年月").ToString, 5, 1))
            .Cells(3 + 64 * (i - 1), 133) = IIf(IsDBNull(dataset(0).Item("実施年月").ToString), "", Right(dataset(0).Item("実施年月").ToString, 1))

        Next

        ' Unlike the date loop, each section gets a different number: section i receives 公費i負担者番号.
        ' The eight boxes run from column 24 to 59 in steps of 5, and the value is split into
        ' single characters.
        For i As Integer = 1 To 3 Step 1

            If i = 1 Then
                .Cells(3 + 64 * (i - 1), 24) = IIf(IsDBNull(dataset(0).Item("公費1負担者番号").ToString), "", Left(dataset(0).Item("公費1負担者番号").ToString, 1))
                .Cells(3 + 64 * (i - 1), 29) = IIf(IsDBNull(dataset(0).Item("公費1負担者番号").ToString), "", Mid(dataset(0).Item("公費1負担者番号").ToString, 2, 1))
                .Cells(3 + 64 * (i - 1), 34) = IIf(IsDBNull(dataset(0).Item("公費1負担者番号").ToString), "", Mid(dataset(0).Item("公費1負担者番号").ToString, 3, 1))
                .Cells(3 + 64 * (i - 1), 39) = IIf(IsDBNull(dataset(0).Item("公費1負担者番号").ToString), "", Mid(dataset(0).Item("公費1負担者番号").ToString, 4, 1))
                .Cells(3 + 64 * (i - 1), 44) = IIf(IsDBNull(dataset(0).Item("公費1負担者番号").ToString), "", Mid(dataset(0).Item("公費1負担者番号").ToString, 5, 1))
                .Cells(3 + 64 * (i - 1), 49) = IIf(IsDBNull(dataset(0).Item("公費1負担者番号").ToString), "", Mid(dataset(0).Item("公費1負担者番号").ToString, 6, 1))
                .Cells(3 + 64 * (i - 1), 54) = IIf(IsDBNull(dataset(0).Item("公費1負担者番号").ToString), "", Mid(dataset(0).Item("公費1負担者番号").ToString, 7, 1))
                ' Right takes the last character whatever the length. A 7-character value such as
                ' "1234567" puts 7 in both column 54 and column 59, and characters after the
                ' eighth are dropped except the last one.
                .Cells(3 + 64 * (i - 1), 59) = IIf(IsDBNull(dataset(0).Item("公費1負担者番号").ToString), "", Right(dataset(0).Item("公費1負担者番号").ToString, 1))

            End If

            If i = 2 Then
                .Cells(3 + 64 * (i - 1), 24) = IIf(IsDBNull(dataset(0).Item("公費2負担者番号").ToString), "", Left(dataset(0).Item("公費2負担者番号").ToString, 1))
                .Cells(3 + 64 * (i - 1), 29) = IIf(IsDBNull(dataset(0).Item("公費2負担者番号").ToString), "", Mid(dataset(0).Item("公費2負担者番号").ToString, 2, 1))
                .Cells(3 + 64 * (i - 1), 34) = IIf(IsDBNull(dataset(0).Item("公費2負担者番号").ToString), "", Mid(dataset(0).Item("公費2負担者番号").ToString, 3, 1))
                .Cells(3 + 64 * (i - 1), 39) = IIf(IsDBNull(dataset(0).Item("公費2負担者番号").ToString), "", Mid(dataset(0).Item("公費2負担者番号").ToString, 4, 1))
                .Cells(3 + 64 * (i - 1), 44) = IIf(IsDBNull(dataset(0).Item("公費2負担者番号").ToString), "", Mid(dataset(0).Item("公費2負担者番号").ToString, 5, 1))
                .Cells(3 + 64 * (i - 1), 49) = IIf(IsDBNull(dataset(0).Item("公費2負担者番号").ToString), "", Mid(dataset(0).Item("公費2負担者番号").ToString, 6, 1))
                .Cells(3 + 64 * (i - 1), 54) = IIf(IsDBNull(dataset(0).Item("公費2負担者番号").ToString), "", Mid(dataset(0).Item("公費2負担者番号").ToString, 7, 1))
                .Cells(3 + 64 * (i - 1), 59) = IIf(IsDBNull(dataset(0).Item("公費2負担者番号").ToString), "", Right(dataset(0).Item("公費2負担者番号").ToString, 1))

            End If

            If i = 3 Then
                .Cells(3 + 64 * (i - 1), 24) = IIf(IsDBNull(dataset(0).Item("公費3負担者番号").ToString), "", Left(dataset(0).Item("公費3負担者番号").ToString, 1))
                .Cells(3 + 64 * (i - 1), 29) = IIf(IsDBNull(dataset(0).Item("公費3負担者番号").ToString), "", Mid(dataset(0).Item("公費3負担者番号").ToString, 2, 1))
                .Cells(3 + 64 * (i - 1), 34) = IIf(IsDBNull(dataset(0).Item("公費3負担者番号").ToString), "", Mid(dataset(0).Item("公費3負担者番号").ToString, 3, 1))
                .Cells(3 + 64 * (i - 1), 39) = IIf(IsDBNull(dataset(0).Item("公費3負担者番号").ToString), "", Mid(dataset(0).Item("公費3負担者番号").ToString, 4, 1))
                .Cells(3 + 64 * (i - 1), 44) = IIf(IsDBNull(dataset(0).Item("公費3負担者番号").ToString), "", Mid(dataset(0).Item("公費3負担者番号").ToString, 5, 1))
                .Cells(3 + 64 * (i - 1), 49) = IIf(IsDBNull(dataset(0).Item("公費3負担者番号").ToString), "", Mid(dataset(0).Item("公費3負担者番号").ToString, 6, 1))
                .Cells(3 + 64 * (i - 1), 54) = IIf(IsDBNull(dataset(0).Item("公費3負担者番号").ToString), "", Mid(dataset(0).Item("公費3負担者番号").ToString, 7, 1))
                .Cells(3 + 64 * (i - 1), 59) = IIf(IsDBNull(dataset(0).Item("公費3負担者番号").ToString), "", Right(dataset(0).Item("公費3負担者番号").ToString, 1))

            End If

        Next

        ' 受給者番号 fills seven boxes on the row below the 負担者番号, columns 24 to 54, again picking 公費1,
        ' 2 or 3 by section.
        For i As Integer = 1 To 3 Step 1

            If i = 1 Then
                .Cells(4 + 64 * (i - 1), 24) = IIf(IsDBNull(dataset(0).Item("公費1受給者番号").ToString), "", Left(dataset(0).Item("公費1受給者番号").ToString, 1))
                .Cells(4 + 64 * (i - 1), 29) = IIf(IsDBNull(dataset(0).Item("公費1受給者番号").ToString), "", Mid(dataset(0).Item("公費1受給者番号").ToString, 2, 1))
                .Cells(4 + 64 * (i - 1), 34) = IIf(IsDBNull(dataset(0).Item("公費1受給者番号").ToString), "", Mid(dataset(0).Item("公費1受給者番号").ToString, 3, 1))
                .Cells(4 + 64 * (i - 1), 39) = IIf(IsDBNull(dataset(0).Item("公費1受給者番号").ToString), "", Mid(dataset(0).Item("公費1受給者番号").ToString, 4, 1))
                .Cells(4 + 64 * (i - 1), 44) = IIf(IsDBNull(dataset(0).Item("公費1受給者番号").ToString), "", Mid(dataset(0).Item("公費1受給者番号").ToString, 5, 1))
                .Cells(4 + 64 * (i - 1), 49) = IIf(IsDBNull(dataset(0).Item("公費1受給者番号").ToString), "", Mid(dataset(0).Item("公費1受給者番号").ToString, 6, 1))
                .Cells(4 + 64 * (i - 1), 54) = IIf(IsDBNull(dataset(0).Item("公費1受給者番号").ToString), "", Right(dataset(0).Item("公費1受給者番号").ToString, 1))

            End If

            If i = 2 Then
                .Cells(4 + 64 * (i - 1), 24) = IIf(IsDBNull(dataset(0).Item("公費2受給者番号").ToString), "", Left(dataset(0).Item("公費2受給者番号").ToString, 1))
                .Cells(4 + 64 * (i - 1), 29) = IIf(IsDBNull(dataset(0).Item("公費2受給者番号").ToString), "", Mid(dataset(0).Item("公費2受給者番号").ToString, 2, 1))
                .Cells(4 + 64 * (i - 1), 34) = IIf(IsDBNull(dataset(0).Item("公費2受給者番号").ToString), "", Mid(dataset(0).Item("公費2受給者番号").ToString, 3, 1))
                .Cells(4 + 64 * (i - 1), 39) = IIf(IsDBNull(dataset(0).Item("公費2受給者番号").ToString), "", Mid(dataset(0).Item("公費2受給者番号").ToString, 4, 1))
                .Cells(4 + 64 * (i - 1), 44) = IIf(IsDBNull(dataset(0).Item("公費2受給者番号").ToString), "", Mid(dataset(0).Item("公費2受給者番号").ToString, 5, 1))
                .Cells(4 + 64 * (i - 1), 49) = IIf(IsDBNull(dataset(0).Item("公費2受給者番号").ToString), "", Mid(dataset(0).Item("公費2受給者番号").ToString, 6, 1))
                .Cells(4 + 64 * (i - 1), 54) = IIf(IsDBNull(dataset(0).Item("公費2受給者番号").ToString), "", Right(dataset(0).Item("公費2受給者番号").ToString, 1))

            End If

            If i = 3 Then
                .Cells(4 + 64 * (i - 1), 24) = IIf(IsDBNull(dataset(0).Item("公費3受給者番号").ToString), "", Left(dataset(0).Item("公費3受給者番号").ToString, 1))
                .Cells(4 + 64 * (i - 1), 29) = IIf(IsDBNull(dataset(0).Item("公費3受給者番号").ToString), "", Mid(dataset(0).Item("公費3受給者番号").ToString, 2, 1))
                .Cells(4 + 64 * (i - 1), 34) = IIf(IsDBNull(dataset(0).Item("公費3受給者番号").ToString), "", Mid(dataset(0).Item("公費3受給者番号").ToString, 3, 1))
                .Cells(4 + 64 * (i - 1), 39) = IIf(IsDBNull(dataset(0).Item("公費3受給者番号").ToString), "", Mid(dataset(0).Item("公費3受給者番号").ToString, 4, 1))
                .Cells(4 + 64 * (i - 1), 44) = IIf(IsDBNull(dataset(0).Item("公費3受給者番号").ToString), "", Mid(dataset(0).Item("公費3受給者番号").ToString, 5, 1))
                .Cells(4 + 64 * (i - 1), 49) = IIf(IsDBNull(dataset(0).Item("公費3受給者番号").ToString), "", Mid(dataset(0).Item("公費3受給者番号").ToString, 6, 1))
                .Cells(4 + 64 * (i - 1), 54) = IIf(IsDBNull(dataset(0).Item("公費3受給者番号").ToString), "", Right(dataset(0).Item("公費3受給者番号").ToString, 1))

            End If

        Next


        ' 保険者番号 is the same in all three sections. It is split into six boxes on row 5 of each
        ' section, columns 121 to 141 in steps of 4.
        For i As Integer = 1 To 3 Step 1

            .Cells(5 + 64 * (i - 1), 121) = IIf(IsDBNull(dataset(0).Item("保険者番号").ToString), "", Left(dataset(0).Item("保険者番号").ToString, 1))
            .Cells(5 + 64 * (i - 1), 125) = IIf(IsDBNull(dataset(0).Item("保険者番号").ToString), "", Mid(dataset(0).Item("保険者番号").ToString, 2, 1))
            .Cells(5 + 64 * (i - 1), 129) = IIf(IsDBNull(dataset(0).Item("保険者番号").ToString), "", Mid(dataset(0).Item("保険者番号").ToString, 3, 1))
            .Cells(5 + 64 * (i - 1), 133) = IIf(IsDBNull(dataset(0).Item("保険者番号").ToString), "", Mid(dataset(0).Item("保険者番号").ToString, 4, 1))
            .Cells(5 + 64 * (i - 1), 137) = IIf(IsDBNull(dataset(0).Item("保険者番号").ToString), "", Mid(dataset(0).Item("保険者番号").ToString, 5, 1))
            .Cells(5 + 64 * (i - 1), 141) = IIf(IsDBNull(dataset(0).Item("保険者番号").ToString), "", Right(dataset(0).Item("保険者番号").ToString, 1))

        Next


        ' 被保険者番号 fills ten boxes on row 7, columns 21 to 66 in steps of 5. A value shorter than
        ' ten characters repeats its last character in column 66.
        For i As Integer = 1 To 3 Step 1

            .Cells(7 + 64 * (i - 1), 21) = IIf(IsDBNull(dataset(0).Item("被保険者番号").ToString), "", Left(dataset(0).Item("被保険者番号").ToString, 1))
            .Cells(7 + 64 * (i - 1), 26) = IIf(IsDBNull(dataset(0).Item("被保険者番号").ToString), "", Mid(dataset(0).Item("被保険者番号").ToString, 2, 1))
            .Cells(7 + 64 * (i - 1), 31) = IIf(IsDBNull(dataset(0).Item("被保険者番号").ToString), "", Mid(dataset(0).Item("被保険者番号").ToString, 3, 1))
            .Cells(7 + 64 * (i - 1), 36) = IIf(IsDBNull(dataset(0).Item("被保険者番号").ToString), "", Mid(dataset(0).Item("被保険者番号").ToString, 4, 1))
            .Cells(7 + 64 * (i - 1), 41) = IIf(IsDBNull(dataset(0).Item("被保険者番号").ToString), "", Mid(dataset(0).Item("被保険者番号").ToString, 5, 1))
            .Cells(7 + 64 * (i - 1), 46) = IIf(IsDBNull(dataset(0).Item("被保険者番号").ToString), "", Mid(dataset(0).Item("被保険者番号").ToString, 6, 1))
            .Cells(7 + 64 * (i - 1), 51) = IIf(IsDBNull(dataset(0).Item("被保険者番号").ToString), "", Mid(dataset(0).Item("被保険者番号").ToString, 7, 1))
            .Cells(7 + 64 * (i - 1), 56) = IIf(IsDBNull(dataset(0).Item("被保険者番号").ToString), "", Mid(dataset(0).Item("被保険者番号").ToString, 8, 1))
            .Cells(7 + 64 * (i - 1), 61) = IIf(IsDBNull(dataset(0).Item("被保険者番号").ToString), "", Mid(dataset(0).Item("被保険者番号").ToString, 9, 1))
            .Cells(7 + 64 * (i - 1), 66) = IIf(IsDBNull(dataset(0).Item("被保険者番号").ToString), "", Right(dataset(0).Item("被保険者番号").ToString, 1))

        Next

        ' The reading and the name are written whole into column 21 of rows 9 and 10 of each
        ' section.
        For i As Integer = 1 To 3 Step 1
            .Cells(9 + 64 * (i - 1), 21) = IIf(IsDBNull(dataset(0).Item("フリガナ").ToString), "", dataset(0).Item("フリガナ").ToString)
        Next

        For i As Integer = 1 To 3 Step 1
            .Cells(10 + 64 * (i - 1), 21) = IIf(IsDBNull(dataset(0).Item("氏名").ToString), "", dataset(0).Item("氏名").ToString)
        Next



        ' Shapes are placed in points, not cells, so the 801.75-point step between sections must
        ' match the height of 64 rows in the template. Section 3's era oval, for example, sits at
        ' y = 126.75 + 801.75*2 = 1730.25.
        With EX_WorkSheet.Shapes

            For i As Integer = 1 To 3 Step 1
                ' The first character of 生年月日 selects the x position of a 12x12 circle: M at 75, T
                ' at 108, S at 141.75. Any other first character draws no circle but still writes
                ' the digits below.
                If Left(dataset(0).Item("生年月日").ToString, 1) = "M" Then
                    ' Fill.Visible False leaves the circle hollow, so the printed choice
                    ' underneath stays readable through it.
                    With .AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 75, 126.75 + 801.75 * (i - 1), 12, 12)
                        .Fill.Visible = False
                        .Line.ForeColor.SchemeColor = 0
                        .Line.Weight = 0.75
                    End With
                End If

                If Left(dataset(0).Item("生年月日").ToString, 1) = "T" Then
                    With .AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 108, 126.75 + 801.75 * (i - 1), 12, 12)
                        .Fill.Visible = False

                        .Line.ForeColor.SchemeColor = 0
                        .Line.Weight = 0.75
                    End With
                End If

                If Left(dataset(0).Item("生年月日").ToString, 1) = "S" Then
                    With .AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 141.75, 126.75 + 801.75 * (i - 1), 12, 12)
                        .Fill.Visible = False
                        .Line.ForeColor.SchemeColor = 0
                        .Line.Weight = 0.75
                    End With
                End If

            Next
        End With

        ' Characters 2, 3, 5, 6 and 8 of 生年月日, plus its last character, go into single boxes;
        ' characters 1, 4 and 7 are skipped. A 9-character "abcdefghi" would write b, c, e, f, h
        ' and i into columns 21, 24, 30, 33, 39 and 42.
        For i As Integer = 1 To 3 Step 1
            .Cells(13 + 64 * (i - 1), 21) = IIf(IsDBNull(dataset(0).Item("生年月日").ToString), "", Mid(dataset(0).Item("生年月日").ToString, 2, 1))
            .Cells(13 + 64 * (i - 1), 24) = IIf(IsDBNull(dataset(0).Item("生年月日").ToString), "", Mid(dataset(0).Item("生年月日").ToString, 3, 1))
            .Cells(13 + 64 * (i - 1), 30) = IIf(IsDBNull(dataset(0).Item("生年月日").ToString), "", Mid(dataset(0).Item("生年月日").ToString, 5, 1))
            .Cells(13 + 64 * (i - 1), 33) = IIf(IsDBNull(dataset(0).Item("生年月日").ToString), "", Mid(dataset(0).Item("生年月日").ToString, 6, 1))
            .Cells(13 + 64 * (i - 1), 39) = IIf(IsDBNull(dataset(0).Item("生年月日").ToString), "", Mid(dataset(0).Item("生年月日").ToString, 8, 1))
            .Cells(13 + 64 * (i - 1), 42) = IIf(IsDBNull(dataset(0).Item("生年月日").ToString), "", Right(dataset(0).Item("生年月日").ToString, 1))

        Next

        For i As Integer = 1 To 3 Step 1

            With EX_WorkSheet.Shapes

                ' Only the exact strings 男 and 女 draw a circle, at x 198 or 228.75, six points
                ' lower than the era circles. Any other 性別 value leaves both choices unmarked.
                If dataset(0).Item("性別").ToString = "男" Then
                    With .AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 198, 132.75 + 801.75 * (i - 1), 12, 12)
                        .Fill.Visible = False
                        .Line.ForeColor.SchemeColor = 0
                        .Line.Weight = 0.75
                    End With
                End If

                If dataset(0).Item("性別").ToString = "女" Then

                    With .AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 228.75, 132.75 + 801.75 * (i - 1), 12, 12)
                        .Fill.Visible = False
                        .Line.ForeColor.SchemeColor = 0
                        .Line.Weight = 0.75
                    End With
                End If

            End With

        Next


        With EX_WorkSheet.Shapes

            For i As Integer = 1 To 3 Step 1

                ' The label text goes to cell (14, 21) of each section, as the ovals go into all
                ' three. The label decides whether the first
                ' two ovals read as support or care level: 要支援1 and 要介護1 share x 135.75, and 要支援2
                ' and 要介護2 share x 156. An unmatched value writes no label and draws no oval.
                If dataset(0).Item("要介護状態区分").ToString = "要支援1" Then
                    EX_WorkSheet.Cells(14 + 64 * (i - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"

                    With .AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, 158.25 + 801.75 * (i - 1), 12, 12)
                        .Fill.Visible = False
                        .Line.ForeColor.SchemeColor = 0
                        .Line.Weight = 0.75
                    End With
                End If

                If dataset(0).Item("要介護状態区分").ToString = "要支援2" Then
                    EX_WorkSheet.Cells(14 + 64 * (i - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    EX_WorkSheet.Cells(14 + 64 * (i - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"

                    With .AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156, 158.25 + 801.75 * (i - 1), 12, 12)
                        .Fill.Visible = False
                        .Line.ForeColor.SchemeColor = 0
                        .Line.Weight = 0.75
                    End With

                End If

                If dataset(0).Item("要介護状態区分").ToString = "要介護1" Then
                    EX_WorkSheet.Cells(14 + 64 * (i - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"

                    With .AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, 158.25 + 801.75 * (i - 1), 12, 12)
                        .Fill.Visible = False
                        .Line.ForeColor.SchemeColor = 0
                        .Line.Weight = 0.75
                    End With

                End If

                If dataset(0).Item("要介護状態区分").ToString = "要介護2" Then
                    EX_WorkSheet.Cells(14 + 64 * (i - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"

                    With .AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156, 158.25 + 801.75 * (i - 1), 12, 12)
                        .Fill.Visible = False
                        .Line.ForeColor.SchemeColor = 0
                        .Line.Weight = 0.75
                    End With
                End If

                ' Levels 3 to 5 have no support counterpart, so their circles at x 177.75, 198.75
                ' and 219.75 are reached only through the 要介護 label.
                If dataset(0).Item("要介護状態区分").ToString = "要介護3" Then
                    EX_WorkSheet.Cells(14 + 64 * (i - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"

                    With .AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 177.75, 158.25 + 801.75 * (i - 1), 12, 12)
                        .Fill.Visible = False
                        .Line.ForeColor.SchemeColor = 0
                        .Line.Weight = 0.75
                    End With
                End If

                If dataset(0).Item("要介護状態区分").ToString = "要介護4" Then
                    EX_WorkSheet.Cells(14 + 64 * (i - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"

                    With .AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 198.75, 158.25 + 801.75 * (i - 1), 12, 12)
                        .Fill.Visible = False
                        .Line.ForeColor.SchemeColor = 0
                        .Line.Weight = 0.75
                    End With
                End If

                If dataset(0).Item("要介護状態区分").ToString = "要介護5" Then
                    EX_WorkSheet.Cells(14 + 64 * (i - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"

                    With .AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 219.75, 158.25 + 801.75 * (i - 1), 12, 12)
                        .Fill.Visible = False
                        .Line.ForeColor.SchemeColor = 0
                        .Line.Weight = 0.75
                    End With
                End If
            Next

        End With

        End With

        ' Alerts are turned off so SaveAs can overwrite an existing file of the same name without
        ' a prompt stopping this hidden instance.
        EX_Sheet.DisplayAlerts = False
        '使うのが2007バージョン以降かを判定し、ブックを保存（利用者名_実施年月.xlsx） 
        If EX_Sheet.Version >= 12 Then
            ' ActiveWorkbook is the template opened above, because this new Excel instance has no
            ' other workbook. On versions below 12 nothing is saved, and the Finally block simply
            ' quits.
            EX_Sheet.ActiveWorkbook.SaveAs(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書5複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")
            '保存後エクセルを閉じる（待機中カーソル解除前にExcelを終了するとスタック）
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' Close(True) saves once more to the .xlsx path just written, so the workbook is
            ' closed without asking about unsaved changes.
            EX_Sheet.ActiveWorkbook.Close(True)
        End If
        EX_Sheet.DisplayAlerts = True
        Finally
            ' The Finally block runs on success and on any exception raised above. Alerts are
            ' turned off again so Quit cannot wait on a save prompt in the hidden window, for
            ' example when the version check skipped the save.
            EX_Sheet.DisplayAlerts = False
            EX_Sheet.Quit()
            ' Only the application object is passed to MRComObject; the workbook, sheet and
            ' collection references are not passed to it.
            MRComObject(EX_Sheet)
        End Try
    End Sub

    
End Module
