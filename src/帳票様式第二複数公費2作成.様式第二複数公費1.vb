' Fills one worksheet of an Excel template with a single care-benefit statement and saves it as an
' .xlsx file in the user's Documents folder. The sub first deletes any earlier output with the
' same name. It then starts a hidden Excel instance, opens the template and reads the first 様式第二
' row that matches the month and 整理番号 shown on the 提供サービス_実績フォロー form. Next it writes values into
' cells and draws circles as shapes. The sheet holds two stacked copies of the form: most items
' are written in a two-pass loop, where the second pass lands 64 rows lower for cells and 821.25
' points lower for shapes. The two public-fund number blocks differ between the copies and come
' from the 利用者登録 form, not from the query, and the Finally block quits Excel whether or not an
' error occurred.
Imports System.Data.OleDb
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports Microsoft.VisualBasic.FileIO
Partial Module 帳票様式第二複数公費2作成

    ''' <summary>
    ''' Takes no arguments and reads all its inputs from the default instances of the 提供サービス_実績フォロー
    ''' and 利用者登録 forms, so both forms must hold the intended person's data when it is called. If no
    ''' database row matches, the first ElementAtOrDefault returns Nothing and reading .Item from it
    ''' throws NullReferenceException. There is no Catch, so that exception leaves the sub after
    ''' Finally has quit Excel, and no file is written.
    ''' </summary>
    Public Sub 様式第二複数公費1()

        'いずれかのファイルを開いている場合は削除できず、エラーになるため、
        '一度ファイルの存在を確認してから削除
        If System.IO.File.Exists(System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\居宅サービス介護給付費明細書（様式第二複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx") = True Then
            ' The path built here must match FILE_NAME at the save step character for character,
            ' or an old file is left behind. Kill runs before any Excel object exists, so if it
            ' raises an error (for example, when the file is open elsewhere) there is nothing to
            ' shut down.
            Kill(System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\居宅サービス介護給付費明細書（様式第二複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")
        End If


        '1.エクセルオブジェクト
        Dim WB As Excel.Workbook
        Dim WBS As Excel.Workbooks
        Dim FName As String
        ' New Excel.Application starts a separate Excel process that belongs to this sub. It is
        ' created before Try so that the Finally block can always reach it, and Quit in Finally is
        ' the only place this process is shut down.
        Dim MyXls As New Excel.Application
        Try

        '2.Excelブックの表示
        WBS = MyXls.Workbooks
        FName = "C:\介護給付費請求業務体験版\居宅サービス介護給付費明細書（様式第二複数公費）.xltx"
        ' The third argument of Workbooks.Open is ReadOnly, so passing False opens the template
        ' writable. The fixed path means the template must exist at exactly that location.
        WB = WBS.Open(FName, , False)


        '4.シートの表示
        '　シートのオブジェクト取得（今回は追加せず１枚目のシートを使用）
        Dim WSs As Excel.Sheets = WB.Worksheets
        ' Only the first worksheet is used. Every .Cells(row, column) below addresses this sheet
        ' with integer row and column numbers, so inserting or deleting template rows or columns
        ' shifts every target.
        Dim WS As Excel.Worksheet = WSs.Item(1)

        ' Keeps the instance hidden while cells and shapes are filled in. No user can answer a
        ' dialog in this instance, which is why alerts are switched off before saving.
        MyXls.Visible = False

        ' The Jet 4.0 OLE DB provider is available only to 32-bit processes, so this connection
        ' works only when the program runs as 32-bit. The database path is fixed, like the
        ' template path.
        Dim MyCon As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        MyCon.Open()

        提供サービス_実績フォロー.ToolStripProgressBar1.Visible = True

        ' OleDb ignores parameter names and binds values by position to the ? markers. The
        ' AddWithValue calls must therefore stay in this order: 実施年月 first, then 整理番号.
        Dim Adapter As New OleDbDataAdapter("SELECT * FROM 様式第二 WHERE 実施年月=? AND 整理番号 =?", MyCon)
        Adapter.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val parses a leading number from the text and returns a Double. For example, "12a" gives
        ' 12, and an empty or non-numeric box gives 0, so the query then looks for 整理番号 0.
        Adapter.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
        Dim data_table As New DataTable
        ' Fill copies every matching row into data_table. Every later read takes only row 0, so
        ' any additional matching rows are ignored.
        Adapter.Fill(data_table)
        ' The connection can be closed right after Fill because all later reads come from the
        ' in-memory data_table.
        MyCon.Close()

        'Excelぶっこみ開始-----------------------------------------------------------

        With WS


            'Excelのセルへの書き込みコード ####################################
            'ElementAtOrDefaultを使うことで、レコードが複数存在した場合rowsで指定できる
            ' 表示したい列を記載の際は、Item("") の中に記載する = Item("列名")
            ' .Cellsの隣の( )の中が行、列の場所
            '
            ' 複数のレコードに対する処理　上記をループにする
            '-----------------------------------------------------------------
            ' 実施年月
            For 実施年月 As Integer = 1 To 2 Step 1

                ' Pass 1 writes row 3 and pass 2 writes row 3 + 64 = 67, so both copies of the
                ' form get the same month. Each cell takes one character: characters 2, 3 and 5 go
                ' to columns 113, 117 and 129, and the last character goes to column 133.
                ' Characters 1 and 4 are not written. Mid returns an empty string when the start
                ' is past the end of the value, so a short value leaves cells blank instead of
                ' raising an error.
                .Cells(3 + ((実施年月 - 1) * 64), 113) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("実施年月").ToString), "", Mid(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("実施年月").ToString, 2, 1))
                .Cells(3 + ((実施年月 - 1) * 64), 117) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("実施年月").ToString), "", Mid(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("実施年月").ToString, 3, 1))
                .Cells(3 + ((実施年月 - 1) * 64), 129) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("実施年月").ToString), "", Mid(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("実施年月").ToString, 5, 1))
                .Cells(3 + ((実施年月 - 1) * 64), 133) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("実施年月").ToString), "", Right(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("実施年月").ToString, 1))

            Next

            '公費負担者番号１
            If 利用者登録.txt公費1負担者番号.Text <> "" Then
                ' This runs only when the text box is not empty. The eight characters go one per
                ' cell along row 3, in columns 24 to 59 in steps of 5. For example, "12345678"
                ' puts "1" in column 24, "2" in column 29 and "8" in column 59. Right supplies the
                ' final cell, so the value is expected to be exactly eight characters.
                .Cells(3, 24) = IIf(利用者登録.txt公費1負担者番号.Text = "", "", Left(利用者登録.txt公費1負担者番号.Text, 1))
                .Cells(3, 29) = IIf(利用者登録.txt公費1負担者番号.Text = "", "", Mid(利用者登録.txt公費1負担者番号.Text, 2, 1))
                .Cells(3, 34) = IIf(利用者登録.txt公費1負担者番号.Text = "", "", Mid(利用者登録.txt公費1負担者番号.Text, 3, 1))
                .Cells(3, 39) = IIf(利用者登録.txt公費1負担者番号.Text = "", "", Mid(利用者登録.txt公費1負担者番号.Text, 4, 1))
                .Cells(3, 44) = IIf(利用者登録.txt公費1負担者番号.Text = "", "", Mid(利用者登録.txt公費1負担者番号.Text, 5, 1))
                .Cells(3, 49) = IIf(利用者登録.txt公費1負担者番号.Text = "", "", Mid(利用者登録.txt公費1負担者番号.Text, 6, 1))
                .Cells(3, 54) = IIf(利用者登録.txt公費1負担者番号.Text = "", "", Mid(利用者登録.txt公費1負担者番号.Text, 7, 1))
                .Cells(3, 59) = IIf(利用者登録.txt公費1負担者番号.Text = "", "", Right(利用者登録.txt公費1負担者番号.Text, 1))
            End If

            '公費負担者番号2
            If 利用者登録.txt公費2負担者番号.Text <> "" Then
                ' Row 67 is 3 + 64, so the second payer number fills the same block in the second
                ' copy of the form, while row 3 holds the first. This is the one place where the
                ' two copies receive different data.
                .Cells(67, 24) = IIf(利用者登録.txt公費2負担者番号.Text = "", "", Left(利用者登録.txt公費2負担者番号.Text, 1))
                .Cells(67, 29) = IIf(利用者登録.txt公費2負担者番号.Text = "", "", Mid(利用者登録.txt公費2負担者番号.Text, 2, 1))
                .Cells(67, 34) = IIf(利用者登録.txt公費2負担者番号.Text = "", "", Mid(利用者登録.txt公費2負担者番号.Text, 3, 1))
                .Cells(67, 39) = IIf(利用者登録.txt公費2負担者番号.Text = "", "", Mid(利用者登録.txt公費2負担者番号.Text, 4, 1))
                .Cells(67, 44) = IIf(利用者登録.txt公費2負担者番号.Text = "", "", Mid(利用者登録.txt公費2負担者番号.Text, 5, 1))
                .Cells(67, 49) = IIf(利用者登録.txt公費2負担者番号.Text = "", "", Mid(利用者登録.txt公費2負担者番号.Text, 6, 1))
                .Cells(67, 54) = IIf(利用者登録.txt公費2負担者番号.Text = "", "", Mid(利用者登録.txt公費2負担者番号.Text, 7, 1))
                .Cells(67, 59) = IIf(利用者登録.txt公費2負担者番号.Text = "", "", Right(利用者登録.txt公費2負担者番号.Text, 1))
            End If

            '公費受給者番号１
            If 利用者登録.txt公費1受給者番号.Text <> "" Then
                ' The recipient number has seven cells on row 4, in columns 24 to 54 in steps of
                ' 5. Right supplies the seventh character in column 54.
                .Cells(4, 24) = IIf(利用者登録.txt公費1受給者番号.Text = "", "", Left(利用者登録.txt公費1受給者番号.Text, 1))
                .Cells(4, 29) = IIf(利用者登録.txt公費1受給者番号.Text = "", "", Mid(利用者登録.txt公費1受給者番号.Text, 2, 1))
                .Cells(4, 34) = IIf(利用者登録.txt公費1受給者番号.Text = "", "", Mid(利用者登録.txt公費1受給者番号.Text, 3, 1))
                .Cells(4, 39) = IIf(利用者登録.txt公費1受給者番号.Text = "", "", Mid(利用者登録.txt公費1受給者番号.Text, 4, 1))
                .Cells(4, 44) = IIf(利用者登録.txt公費1受給者番号.Text = "", "", Mid(利用者登録.txt公費1受給者番号.Text, 5, 1))
                .Cells(4, 49) = IIf(利用者登録.txt公費1受給者番号.Text = "", "", Mid(利用者登録.txt公費1受給者番号.Text, 6, 1))
                .Cells(4, 54) = IIf(利用者登録.txt公費1受給者番号.Text = "", "", Right(利用者登録.txt公費1受給者番号.Text, 1))
            End If

            '公費受給者番号２
            If 利用者登録.txt公費2受給者番号.Text <> "" Then
                ' Row 68 is 4 + 64, which places the second recipient number in the lower copy of
                ' the form, in the same columns as row 4.
                .Cells(68, 24) = IIf(利用者登録.txt公費2受給者番号.Text = "", "", Left(利用者登録.txt公費2受給者番号.Text, 1))
                .Cells(68, 29) = IIf(利用者登録.txt公費2受給者番号.Text = "", "", Mid(利用者登録.txt公費2受給者番号.Text, 2, 1))
                .Cells(68, 34) = IIf(利用者登録.txt公費2受給者番号.Text = "", "", Mid(利用者登録.txt公費2受給者番号.Text, 3, 1))
                .Cells(68, 39) = IIf(利用者登録.txt公費2受給者番号.Text = "", "", Mid(利用者登録.txt公費2受給者番号.Text, 4, 1))
                .Cells(68, 44) = IIf(利用者登録.txt公費2受給者番号.Text = "", "", Mid(利用者登録.txt公費2受給者番号.Text, 5, 1))
                .Cells(68, 49) = IIf(利用者登録.txt公費2受給者番号.Text = "", "", Mid(利用者登録.txt公費2受給者番号.Text, 6, 1))
                .Cells(68, 54) = IIf(利用者登録.txt公費2受給者番号.Text = "", "", Right(利用者登録.txt公費2受給者番号.Text, 1))
            End If

            '保険者番号
            For 公費1 As Integer = 1 To 2 Step 1
                ' The insurer number is written as six characters in columns 121 to 141 in steps
                ' of 4. Pass 1 writes row 5 and pass 2 writes row 69.
                .Cells(5 + ((公費1 - 1) * 64), 121) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("保険者番号").ToString), "", Left(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("保険者番号").ToString, 1))
                .Cells(5 + ((公費1 - 1) * 64), 125) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("保険者番号").ToString), "", Mid(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("保険者番号").ToString, 2, 1))
                .Cells(5 + ((公費1 - 1) * 64), 129) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("保険者番号").ToString), "", Mid(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("保険者番号").ToString, 3, 1))
                .Cells(5 + ((公費1 - 1) * 64), 133) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("保険者番号").ToString), "", Mid(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("保険者番号").ToString, 4, 1))
                .Cells(5 + ((公費1 - 1) * 64), 137) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("保険者番号").ToString), "", Mid(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("保険者番号").ToString, 5, 1))
                .Cells(5 + ((公費1 - 1) * 64), 141) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("保険者番号").ToString), "", Right(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("保険者番号").ToString, 1))
            Next

            '被保険者番号
            For 被保険者番号 As Integer = 1 To 2 Step 1
                ' The insured person's number is written as ten characters in columns 21 to 66 in
                ' steps of 5, on rows 7 and 71. Right supplies the tenth character in column 66.
                .Cells(7 + ((被保険者番号 - 1) * 64), 21) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("被保険者番号").ToString), "", Left(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("被保険者番号").ToString, 1))
                .Cells(7 + ((被保険者番号 - 1) * 64), 26) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("被保険者番号").ToString), "", Mid(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("被保険者番号").ToString, 2, 1))
                .Cells(7 + ((被保険者番号 - 1) * 64), 31) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("被保険者番号").ToString), "", Mid(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("被保険者番号").ToString, 3, 1))
                .Cells(7 + ((被保険者番号 - 1) * 64), 36) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("被保険者番号").ToString), "", Mid(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("被保険者番号").ToString, 4, 1))
                .Cells(7 + ((被保険者番号 - 1) * 64), 41) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("被保険者番号").ToString), "", Mid(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("被保険者番号").ToString, 5, 1))
                .Cells(7 + ((被保険者番号 - 1) * 64), 46) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("被保険者番号").ToString), "", Mid(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("被保険者番号").ToString, 6, 1))
                .Cells(7 + ((被保険者番号 - 1) * 64), 51) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("被保険者番号").ToString), "", Mid(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("被保険者番号").ToString, 7, 1))
                .Cells(7 + ((被保険者番号 - 1) * 64), 56) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("被保険者番号").ToString), "", Mid(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("被保険者番号").ToString, 8, 1))
                .Cells(7 + ((被保険者番号 - 1) * 64), 61) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("被保険者番号").ToString), "", Mid(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("被保険者番号").ToString, 9, 1))
                .Cells(7 + ((被保険者番号 - 1) * 64), 66) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("被保険者番号").ToString), "", Right(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("被保険者番号").ToString, 1))
            Next

            'フリガナ
            For フリガナ As Integer = 1 To 2 Step 1
                ' The whole string goes into a single cell on rows 9 and 73. When the column is
                ' DBNull, ToString returns an empty string, so the cell is written blank.
                .Cells(9 + ((フリガナ - 1) * 64), 21) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("フリガナ").ToString), "", System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("フリガナ").ToString)
            Next

            ''氏名
            For 氏名 As Integer = 1 To 2 Step 1
                ' The name is written whole into column 21 on rows 10 and 74, directly under the
                ' reading written above.
                .Cells(10 + ((氏名 - 1) * 64), 21) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("氏名").ToString), "", System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("氏名").ToString)
            Next

            '5.図形オブジェクトの追加
            Dim Shps As Excel.Shapes = WS.Shapes
            Dim MyShape As Excel.Shape

            '生年月日（元号）
            For 性別 As Integer = 1 To 2 Step 1
                ' The first character of 生年月日 selects which era label to circle: "M" draws at left
                ' 74.25, "T" at 108 and "S" at 141, and any other first character draws nothing.
                ' Top is 150.75 on pass 1 and 150.75 + 821.25 = 972 on pass 2. The three Ifs test
                ' the same single character, so at most one of them matches.
                If Left(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("生年月日").ToString, 1) = "M" Then
                    ' Each circle is a 12 × 12 point oval with its fill turned off, so the printed
                    ' option beneath stays visible. Its outline uses scheme color 0 at 0.75
                    ' points, and every circle in this sub repeats these same settings.
                    MyShape = Shps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 74.25, 150.75 + (821.25 * (性別 - 1)), 12, 12)
                    MyShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    MyShape.Line.ForeColor.SchemeColor = 0
                    MyShape.Line.Weight = 0.75
                End If
                If Left(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("生年月日").ToString, 1) = "T" Then
                    MyShape = Shps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 108, 150.75 + (821.25 * (性別 - 1)), 12, 12)
                    MyShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    MyShape.Line.ForeColor.SchemeColor = 0
                    MyShape.Line.Weight = 0.75
                End If
                If Left(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("生年月日").ToString, 1) = "S" Then
                    MyShape = Shps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 141, 150.75 + (821.25 * (性別 - 1)), 12, 12)
                    MyShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    MyShape.Line.ForeColor.SchemeColor = 0
                    MyShape.Line.Weight = 0.75
                End If
            Next

            '生年月日
            For 生年月日 As Integer = 1 To 2 Step 1
                ' Characters 2, 3, 5, 6 and 8 go to columns 21, 24, 30, 33 and 39 of row 13 (row
                ' 77 on pass 2), and the last character goes to column 42. Character 1 is shown by
                ' the era circle instead of a cell, and characters 4 and 7 are not written.
                .Cells(13 + ((生年月日 - 1) * 64), 21) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("生年月日").ToString), "", Mid(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("生年月日").ToString, 2, 1))
                .Cells(13 + ((生年月日 - 1) * 64), 24) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("生年月日").ToString), "", Mid(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("生年月日").ToString, 3, 1))
                .Cells(13 + ((生年月日 - 1) * 64), 30) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("生年月日").ToString), "", Mid(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("生年月日").ToString, 5, 1))
                .Cells(13 + ((生年月日 - 1) * 64), 33) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("生年月日").ToString), "", Mid(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("生年月日").ToString, 6, 1))
                .Cells(13 + ((生年月日 - 1) * 64), 39) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("生年月日").ToString), "", Mid(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("生年月日").ToString, 8, 1))
                .Cells(13 + ((生年月日 - 1) * 64), 42) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("生年月日").ToString), "", Right(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("生年月日").ToString, 1))
            Next

            ''性別
            For 性別 As Integer = 1 To 2 Step 1

                '男か女　男に丸を付ける
                Shps = WS.Shapes
                ' The 性別 text is compared exactly. "男" draws a circle at left 198 and "女" at left
                ' 228.75, both at top 158.25, or 979.5 on pass 2. Any other value, including an
                ' empty one, draws no circle.
                If System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("性別").ToString = "男" Then
                    MyShape = Shps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 198, 158.25 + (821.25 * (性別 - 1)), 12, 12)
                    MyShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    MyShape.Line.ForeColor.SchemeColor = 0
                    MyShape.Line.Weight = 0.75
                End If
                If System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("性別").ToString = "女" Then
                    MyShape = Shps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 228.75, 158.25 + (821.25 * (性別 - 1)), 12, 12)
                    MyShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    MyShape.Line.ForeColor.SchemeColor = 0
                    MyShape.Line.Weight = 0.75

                End If
            Next

            '要介護状態区分 - ２列目
            Shps = WS.Shapes
            ' 要介護状態区分 must exactly equal one of seven strings. For a match, column 21 of row 14
            ' (row 78 on pass 2) gets a label line beginning 要支援 or 要介護, and an oval circles the
            ' grade. Left positions step 21 points per grade: 135.75, 156.75, 177.75, 198.75 and
            ' 219 for grades 1 to 5, and 要支援1 and 要支援2 reuse the positions for 1 and 2. Top is
            ' 182.25, or 1003.5 on pass 2. A value that matches none of the seven leaves the cell
            ' as it is and draws nothing.
            For 要介護状態区分 As Integer = 1 To 2 Step 1

                '要介護状態区分の選択
                '2.書式設定
                If System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("要介護状態区分").ToString.ToString = "要支援1" Then

                    ' This label replaces whatever the template had in that cell, and the fixed
                    ' circle positions line up with the numbers in this text. Changing its spacing
                    ' shifts the numbers away from the circles.
                    .Cells(14 + ((要介護状態区分 - 1) * 64), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    MyShape = Shps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, 182.25 + (821.25 * (要介護状態区分 - 1)), 12, 12)
                    MyShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    MyShape.Line.ForeColor.SchemeColor = 0
                    MyShape.Line.Weight = 0.75
                End If

                If System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("要介護状態区分").ToString.ToString = "要支援2" Then
                    .Cells(14 + ((要介護状態区分 - 1) * 64), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    MyShape = Shps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156.75, 182.25 + (821.25 * (要介護状態区分 - 1)), 12, 12)
                    MyShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    MyShape.Line.ForeColor.SchemeColor = 0
                    MyShape.Line.Weight = 0.75
                End If

                If System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("要介護状態区分").ToString.ToString = "要介護1" Then
                    .Cells(14 + ((要介護状態区分 - 1) * 64), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    MyShape = Shps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, 182.25 + (821.25 * (要介護状態区分 - 1)), 12, 12)
                    MyShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    MyShape.Line.ForeColor.SchemeColor = 0
                    MyShape.Line.Weight = 0.75
                End If

                If System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("要介護状態区分").ToString.ToString = "要介護2" Then
                    .Cells(14 + ((要介護状態区分 - 1) * 64), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    MyShape = Shps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156.75, 182.25 + (821.25 * (要介護状態区分 - 1)), 12, 12)
                    MyShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    MyShape.Line.ForeColor.SchemeColor = 0
                    MyShape.Line.Weight = 0.75
                End If

                If System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("要介護状態区分").ToString.ToString = "要介護3" Then
                    ' Shps is read again from WS.Shapes at the start of this branch because the
                    ' branch hands Shps to MRComObject at its end. The fresh read means pass 2
                    ' works from a new reference, and Shps is read again before the next shape
                    ' section.
                    Shps = WS.Shapes
                    .Cells(14 + ((要介護状態区分 - 1) * 64), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    MyShape = Shps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 177.75, 182.25 + (821.25 * (要介護状態区分 - 1)), 12, 12)
                    MyShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    MyShape.Line.ForeColor.SchemeColor = 0
                    MyShape.Line.Weight = 0.75
                    ' Only this grade's branch passes the shape and the collection to MRComObject.
                    ' The other grades keep using the same Shps across both passes.
                    MRComObject(MyShape, False)
                    MRComObject(Shps, False)
                End If

                If System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("要介護状態区分").ToString.ToString = "要介護4" Then
                    .Cells(14 + ((要介護状態区分 - 1) * 64), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    MyShape = Shps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 198.75, 182.25 + (821.25 * (要介護状態区分 - 1)), 12, 12)
                    MyShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    MyShape.Line.ForeColor.SchemeColor = 0
                    MyShape.Line.Weight = 0.75
                End If

                If System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("要介護状態区分").ToString.ToString = "要介護5" Then
                    .Cells(14 + ((要介護状態区分 - 1) * 64), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    MyShape = Shps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 219, 182.25 + (821.25 * (要介護状態区分 - 1)), 12, 12)
                    MyShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    MyShape.Line.ForeColor.SchemeColor = 0
                    MyShape.Line.Weight = 0.75
                End If
            Next

            '認定有効期間開始
            For 認定有効期間開始 As Integer = 1 To 2 Step 1

                '#############################
                '年月日に入力する準備
                '取得している項目が年月日であることに注意。わかりにくいためエクセルでの作業に置き換えないこと
                '4.セルの指定 則する図形ファイルの行にあたる場所に
                '取得している項目が7桁であることに注意。0 が頭につく。
                '#############################
                .Cells(15 + ((認定有効期間開始 - 1) * 64), 28) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("認定有効期間開始").ToString), "", Mid(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("認定有効期間開始").ToString, 2, 1))
                ' Together with the statement above, this places characters 2, 3, 5, 6 and 8, plus
                ' the last character, of the certification start into columns 28, 32, 40, 44, 52
                ' and 56 on rows 15 and 79. Mid returns an empty string past the end of the value,
                ' so a value shorter than eight characters leaves column 52 blank.
                .Cells(15 + ((認定有効期間開始 - 1) * 64), 32) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("認定有効期間開始").ToString), "", Mid(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("認定有効期間開始").ToString, 3, 1))
                .Cells(15 + ((認定有効期間開始 - 1) * 64), 40) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("認定有効期間開始").ToString), "", Mid(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("認定有効期間開始").ToString, 5, 1))
                .Cells(15 + ((認定有効期間開始 - 1) * 64), 44) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("認定有効期間開始").ToString), "", Mid(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("認定有効期間開始").ToString, 6, 1))
                .Cells(15 + ((認定有効期間開始 - 1) * 64), 52) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("認定有効期間開始").ToString), "", Mid(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("認定有効期間開始").ToString, 8, 1))
                .Cells(15 + ((認定有効期間開始 - 1) * 64), 56) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("認定有効期間開始").ToString), "", Right(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("認定有効期間開始").ToString, 1))
            Next

            '認定有効期間終了
            For 認定有効期間終了 As Integer = 1 To 2 Step 1

                '#############################
                '年月日に入力する準備
                '取得している項目が年月日であることに注意。わかりにくいためエクセルでの作業に置き換えないこと
                '4.セルの指定 則する図形ファイルの行にあたる場所に
                '#############################
                .Cells(16 + ((認定有効期間終了 - 1) * 64), 28) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("認定有効期間終了").ToString), "", Mid(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("認定有効期間終了").ToString, 2, 1))
                ' Together with the statement above, this writes the certification end using the
                ' same character positions and columns as the start, one row lower: row 16, or 80
                ' on pass 2.
                .Cells(16 + ((認定有効期間終了 - 1) * 64), 32) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("認定有効期間終了").ToString), "", Mid(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("認定有効期間終了").ToString, 3, 1))
                .Cells(16 + ((認定有効期間終了 - 1) * 64), 40) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("認定有効期間終了").ToString), "", Mid(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("認定有効期間終了").ToString, 5, 1))
                .Cells(16 + ((認定有効期間終了 - 1) * 64), 44) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("認定有効期間終了").ToString), "", Mid(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("認定有効期間終了").ToString, 6, 1))
                .Cells(16 + ((認定有効期間終了 - 1) * 64), 52) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("認定有効期間終了").ToString), "", Mid(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("認定有効期間終了").ToString, 8, 1))
                .Cells(16 + ((認定有効期間終了 - 1) * 64), 56) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("認定有効期間終了").ToString), "", Right(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("認定有効期間終了").ToString, 1))
            Next


            '-----------------------------------------------
            '2.書式設定

            ' 請求事業者事業所番号
            For 請求事業者事業所番号 As Integer = 1 To 2 Step 1
                ' The provider's office number is ten characters in columns 95 to 140 in steps of
                ' 5. It shares rows 7 and 71 with the insured person's number, which ends at
                ' column 66.
                .Cells(7 + ((請求事業者事業所番号 - 1) * 64), 95) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("請求事業者事業所番号").ToString), "", Left(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("請求事業者事業所番号").ToString, 1))
                .Cells(7 + ((請求事業者事業所番号 - 1) * 64), 100) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("請求事業者事業所番号").ToString), "", Mid(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("請求事業者事業所番号").ToString, 2, 1))
                .Cells(7 + ((請求事業者事業所番号 - 1) * 64), 105) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("請求事業者事業所番号").ToString), "", Mid(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("請求事業者事業所番号").ToString, 3, 1))
                .Cells(7 + ((請求事業者事業所番号 - 1) * 64), 110) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("請求事業者事業所番号").ToString), "", Mid(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("請求事業者事業所番号").ToString, 4, 1))
                .Cells(7 + ((請求事業者事業所番号 - 1) * 64), 115) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("請求事業者事業所番号").ToString), "", Mid(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("請求事業者事業所番号").ToString, 5, 1))
                .Cells(7 + ((請求事業者事業所番号 - 1) * 64), 120) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("請求事業者事業所番号").ToString), "", Mid(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("請求事業者事業所番号").ToString, 6, 1))
                .Cells(7 + ((請求事業者事業所番号 - 1) * 64), 125) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("請求事業者事業所番号").ToString), "", Mid(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("請求事業者事業所番号").ToString, 7, 1))
                .Cells(7 + ((請求事業者事業所番号 - 1) * 64), 130) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("請求事業者事業所番号").ToString), "", Mid(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("請求事業者事業所番号").ToString, 8, 1))
                .Cells(7 + ((請求事業者事業所番号 - 1) * 64), 135) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("請求事業者事業所番号").ToString), "", Mid(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("請求事業者事業所番号").ToString, 9, 1))
                .Cells(7 + ((請求事業者事業所番号 - 1) * 64), 140) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("請求事業者事業所番号").ToString), "", Right(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("請求事業者事業所番号").ToString, 1))
            Next

            '請求事業者事業所名称
            For 請求事業者事業所名称 As Integer = 1 To 2 Step 1
                .Cells(9 + ((請求事業者事業所名称 - 1) * 64), 95) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("請求事業者事業所名称").ToString), "", System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("請求事業者事業所名称").ToString)
            Next

            '請求事業者郵便番号
            For 請求事業者郵便番号 As Integer = 1 To 2 Step 1
                ' The postal code puts characters 1 to 3 in columns 99, 103 and 107, skips
                ' character 4 and column 111, and puts characters 5, 6, 7 and the last one in
                ' columns 115, 119, 123 and 127. For an eight-character value, the eighth
                ' character lands in column 127.
                .Cells(11 + ((請求事業者郵便番号 - 1) * 64), 99) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("請求事業者郵便番号").ToString), "", Left(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("請求事業者郵便番号").ToString, 1))
                .Cells(11 + ((請求事業者郵便番号 - 1) * 64), 103) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("請求事業者郵便番号").ToString), "", Mid(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("請求事業者郵便番号").ToString, 2, 1))
                .Cells(11 + ((請求事業者郵便番号 - 1) * 64), 107) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("請求事業者郵便番号").ToString), "", Mid(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("請求事業者郵便番号").ToString, 3, 1))
                ' This is where the skipped fourth character and the skipped column 111 meet.
                ' Adding a cell for character 4 would need column 111.
                .Cells(11 + ((請求事業者郵便番号 - 1) * 64), 115) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("請求事業者郵便番号").ToString), "", Mid(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("請求事業者郵便番号").ToString, 5, 1))
                .Cells(11 + ((請求事業者郵便番号 - 1) * 64), 119) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("請求事業者郵便番号").ToString), "", Mid(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("請求事業者郵便番号").ToString, 6, 1))
                .Cells(11 + ((請求事業者郵便番号 - 1) * 64), 123) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("請求事業者郵便番号").ToString), "", Mid(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("請求事業者郵便番号").ToString, 7, 1))
                .Cells(11 + ((請求事業者郵便番号 - 1) * 64), 127) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("請求事業者郵便番号").ToString), "", Right(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("請求事業者郵便番号").ToString, 1))
            Next

            '請求事業者所在地
            For 請求事業者所在地 As Integer = 1 To 2 Step 1
                ' The address is written whole into column 95 on rows 12 and 76. DBNull turns into
                ' an empty cell through ToString.
                .Cells(12 + ((請求事業者所在地 - 1) * 64), 95) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("請求事業者所在地").ToString), "", System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("請求事業者所在地").ToString)
            Next

            '請求事業者連絡先
            For 請求事業者連絡先 As Integer = 1 To 2 Step 1
                ' The contact text is written whole into column 108 on rows 15 and 79. It shares
                ' those rows with the certification start dates, which end at column 56.
                .Cells(15 + ((請求事業者連絡先 - 1) * 64), 108) = IIf(IsDBNull(System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("請求事業者連絡先").ToString), "", System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("請求事業者連絡先").ToString)
            Next

            ''5.図形オブジェクトの追加
            Shps = WS.Shapes

            '届出（居宅介護支援事業所作成）
            For 続柄 As Integer = 1 To 2 Step 1
                ' This comes from the 利用者登録 option button's current state, not from the query.
                ' Exactly one oval is drawn per copy: left 83.25 when the button is checked,
                ' otherwise left 211.5. Top is 230.5, or 1051.75 on pass 2.
                If 利用者登録.opt居宅介護支援事業所作成.Checked = True Then
                    MyShape = Shps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 83.25, 230.5 + (821.25 * (続柄 - 1)), 12, 12)
                    MyShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    MyShape.Line.ForeColor.SchemeColor = 0
                    MyShape.Line.Weight = 0.75
                Else
                    MyShape = Shps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 211.5, 230.5 + (821.25 * (続柄 - 1)), 12, 12)
                    MyShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    MyShape.Line.ForeColor.SchemeColor = 0
                    MyShape.Line.Weight = 0.75

                End If
            Next

            '中止理由
            Shps = WS.Shapes
            For 中止理由 As Integer = 1 To 2 Step 1

                ' The value is read once per pass as a string. "1" circles at left 45, "3" at
                ' 85.5, "4" at 151.5, "5" at 183.75, "6" at 225, "7" at 324 and "8" at 423, all at
                ' top 296.25 (1117.5 on pass 2). Any other value, such as "2", an empty string or
                ' DBNull (which ToString turns into an empty string), draws no circle.
                Dim 中止理由の変数 As String = System.Linq.Enumerable.ElementAtOrDefault(data_table.AsEnumerable, 0).Item("中止理由").ToString
                If 中止理由の変数 = "1" Then
                    MyShape = Shps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 45, 296.25 + (821.25 * (中止理由 - 1)), 12, 12)
                    MyShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    MyShape.Line.ForeColor.SchemeColor = 0
                    MyShape.Line.Weight = 0.75
                ElseIf 中止理由の変数 = "3" Then
                    MyShape = Shps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 85.5, 296.25 + (821.25 * (中止理由 - 1)), 12, 12)
                    MyShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    MyShape.Line.ForeColor.SchemeColor = 0
                    MyShape.Line.Weight = 0.75
                ElseIf 中止理由の変数 = "4" Then
                    MyShape = Shps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 151.5, 296.25 + (821.25 * (中止理由 - 1)), 12, 12)
                    MyShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    MyShape.Line.ForeColor.SchemeColor = 0
                    MyShape.Line.Weight = 0.75
                ElseIf 中止理由の変数 = "5" Then
                    MyShape = Shps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 183.75, 296.25 + (821.25 * (中止理由 - 1)), 12, 12)
                    MyShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    MyShape.Line.ForeColor.SchemeColor = 0
                    MyShape.Line.Weight = 0.75
                ElseIf 中止理由の変数 = "6" Then
                    MyShape = Shps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 225, 296.25 + (821.25 * (中止理由 - 1)), 12, 12)
                    MyShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    MyShape.Line.ForeColor.SchemeColor = 0
                    MyShape.Line.Weight = 0.75
                ElseIf 中止理由の変数 = "7" Then
                    ' As in the 要介護3 branch, Shps is read again here because it is handed to
                    ' MRComObject at the end of this branch. This keeps pass 2 working from a
                    ' fresh reference.
                    Shps = WS.Shapes
                    MyShape = Shps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 324, 296.25 + (821.25 * (中止理由 - 1)), 12, 12)
                    MyShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    MyShape.Line.ForeColor.SchemeColor = 0
                    MyShape.Line.Weight = 0.75
                    MRComObject(MyShape, False)
                    MRComObject(Shps, False)
                ElseIf 中止理由の変数 = "8" Then
                    MyShape = Shps.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 423, 296.25 + (821.25 * (中止理由 - 1)), 12, 12)
                    MyShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    MyShape.Line.ForeColor.SchemeColor = 0
                    MyShape.Line.Weight = 0.75
                End If
            Next

        End With
        'Excelぶっこみ終了-----------------------------------------------------------

        '2014/11/21追加-----------------------------------------------------------
        MyXls.DisplayAlerts = False

        '2014/11/20実装----------------------------------------------------------------
        'excelのバージョンが12以上なら、マクロを無効にして保存できるはず
        If MyXls.Version >= 12.0 Then

            '名前を付けて保存する
            'マクロ無効にし保存をすることで、メッセージが何度も表示幌つことを防ぐ
            'マクロ無効＝.xlsx
            Dim FILE_NAME As String
            ' This must be the same path that the opening check deletes. 氏名 and cbo実施年月 go into
            ' the file name as typed, so characters that are not allowed in Windows file names
            ' make SaveAs fail.
            FILE_NAME = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\居宅サービス介護給付費明細書（様式第二複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

            ' DisplayAlerts was set to False just before, so Excel does not raise an overwrite or
            ' format prompt that nobody could answer in the hidden instance. ActiveWorkbook is
            ' expected to be WB, since this instance opened no other workbook.
            MyXls.ActiveWorkbook.SaveAs(FileName:=FILE_NAME, _
                                          AccessMode:=Excel.XlSaveAsAccessMode.xlNoChange _
                                          )

            '2023/04/21マウスカーソルがくるくるしたままだったため、カーソルをデフォルトに変更
            VALLATO.提供サービス_実績フォロー.Cursor = Cursors.Default

            ' Close(True) saves any remaining changes to the file path just written and releases
            ' the workbook, so Quit in Finally has nothing left open on this path.
            MyXls.ActiveWorkbook.Close(True) 'ファイル閉じる
        End If
        ' Alerts are turned back on only on the successful path. Finally switches them off again
        ' before Quit.
        MyXls.DisplayAlerts = True
        Finally
            ' With alerts off, Quit discards any workbook still open without a save prompt. This
            ' covers the case where the version check skipped saving and the case where an
            ' exception stopped the fill partway through.
            MyXls.DisplayAlerts = False
            ' Finally runs after success and after any exception, so the hidden Excel process is
            ' always told to quit.
            MyXls.Quit()
            ' The Application object is passed to MRComObject only after Quit, so no call reaches
            ' Excel through MyXls after this point.
            MRComObject(MyXls)
        End Try
    End Sub
End Module
