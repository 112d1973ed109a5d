' Fills a three-page form on the first sheet of an existing Excel workbook in the user's Documents
' folder, then saves it, closes it and shuts Excel down. One record is read from table 様式第三 by the
' month and number shown on form 提供サービス_実績フォロー, and its amounts are written to each page one digit
' per cell, right-aligned, with pages 62 rows apart. The rows of that form's DataGridView2 then go
' to three row blocks starting at 26, 88 and 150. Every step reads the form's controls directly,
' so they must already hold the name, month, number and grid rows before this runs. COM references
' are released through MRComObject from 帳票サービス提供証明書4複数公費2作成, the sheet objects and workbook first,
' then Quit, then the application.
Imports Excel = Microsoft.Office.Interop.Excel
Partial Module 帳票サービス提供証明書4複数公費3作成
    '==========================================================================================
    '   帳票サービス提供証明書4複数公費3（統合）作成
    '==========================================================================================
    Public Sub 様式第三の二4()

        '新しいExcelブックを作成
        Dim ACApp As New Excel.Application '変数定義し

        '開くExcelファイルを登録し、開く
        Dim wbs As Excel.Workbooks = ACApp.Workbooks

        '開くExcelファイルのパス
        Dim wbPath = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書4複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

        ' The template is opened writable from Documents, by a name built from the person's
        ' name and the month shown on the form. If no such file exists, Open throws.
        Dim wb As Excel.Workbook = wbs.Open(wbPath, , False)

        'ブックの中のシートを取得
        Dim shs As Excel.Sheets = wb.Worksheets

        'シート
        Dim sheet As Excel.Worksheet
        ' All three pages live on this first sheet, 62 rows apart.
        sheet = shs.Item(1)

        ' Excel is hidden before any cell is written, and nothing in this method makes it visible
        ' again, so the user sees only the saved file and not the sheet being filled.
        ACApp.Visible = False


        ' The same hidden state holds through the database read that follows; every value written
        ' below stays in the open workbook until SaveAs near the end.
        ACApp.Visible = False

        '接続文字列で接続
        Dim cnn As New Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The Jet 4.0 OLE DB provider exists only for 32-bit processes, so this needs the program
        ' to run as x86.
        cnn.Open()
        'データアダプタ
        Dim da As New Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第三 WHERE 実施年月=?" & " AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cnn)
        ' OleDb ignores the name "@実施年月" and binds parameters by position, so this value fills the
        ' single ? in the query text. 整理番号 is not a parameter: Val turns the textbox text into a
        ' number that is pasted into the SQL, so text with no leading digits becomes 0 and "12ab"
        ' becomes 12.
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' ds is a DataTable, not a DataSet, and Fill puts the rows straight into it, with column
        ' names taken from SELECT *. Every field name used below must exist among the table's
        ' columns, or the row indexer throws ArgumentException.
        Dim ds As New DataTable 'データセットを生成
        ' Only ds.Rows(0) is read from here on. With no matching record, every access throws;
        ' extra matching rows are ignored.
        da.Fill(ds) 'データアダプタのデータをデータセットに移す

        ' This is not a number but the DataGridView2 column index that holds the office number
        ' read in the grid loops below.
        Const 事業所番号 As Integer = 3

        '変数の宣言　開始

        'DataGridView2()変数の宣言
        Dim intFor_DGV2 As Integer

        '利用者負担額1  変数の宣言
        Dim intFor_利用者負担額1 As Integer

        '費用額合計　開始
        Dim intFor_費用額合計 As Integer

        '利用者負担額合計　開始
        Dim intFor_利用者負担額合計 As Integer

        '保険分請求額　開始
        Dim intFor_保険分請求額 As Integer

        '軽減率　開始
        Dim intFor_軽減率 As Integer

        '受領すべき利用者負担の総額24  開始
        Dim intFor_軽減前24 As Integer

        '軽減額24  開始
        Dim intFor_軽減額24 As Integer

        '軽減後利用者負担額24  開始
        Dim intFor_軽減後24 As Integer

        '変数の宣言　終了


        '1回目の繰り返し処理=========================================================================
        For intFor_利用者負担額1 = 1 To 3

            ' Each pass writes the same record to one of the three pages. Page n sits 62*(n-1)
            ' rows below page 1, so rows 45 to 48 become 107 to 110 and then 169 to 172.
            If IsDBNull(ds.Rows(0)("利用者負担額1")) = False Then

                ' Amounts print right-aligned, one digit per cell, in columns 130, 133, 136, 139
                ' and 142, so five places at most. Example: "1234" has length 4, so 130 gets "",
                ' 133 "1", 136 "2", 139 "3" and 142 "4". A value longer than five characters fills
                ' only the units cell.
                sheet.Cells(45 + (62 * (intFor_利用者負担額1 - 1)), 130) = IIf(Len(ds.Rows(0)("利用者負担額1").ToString) = 5, Left(ds.Rows(0)("利用者負担額1").ToString, 1), "")


                ' Column 133 takes the second digit of a five-digit amount or the first of a
                ' four-digit one, and is blank otherwise. Example: "12345" gives "2", "1234" gives
                ' "1" and "123" gives "". A negative value such as -123 is the text "-123" of
                ' length 4, so the minus sign lands here.
                sheet.Cells(45 + (62 * (intFor_利用者負担額1 - 1)), 133) = IIf(Len(ds.Rows(0)("利用者負担額1").ToString) = 5, Mid(ds.Rows(0)("利用者負担額1").ToString, 2, 1), IIf(Len(ds.Rows(0)("利用者負担額1").ToString) = 4, Left(ds.Rows(0)("利用者負担額1").ToString, 1), ""))


                ' Column 136 holds the hundreds place, which is the third character of five, the
                ' second of four or the first of three. Example: "345" puts "3" here, then "4" in
                ' 139 and "5" in 142.
                sheet.Cells(45 + (62 * (intFor_利用者負担額1 - 1)), 136) = IIf(Len(ds.Rows(0)("利用者負担額1").ToString) = 5, Mid(ds.Rows(0)("利用者負担額1").ToString, 3, 1), IIf(Len(ds.Rows(0)("利用者負担額1").ToString) = 4, Mid(ds.Rows(0)("利用者負担額1").ToString, 2, 1), IIf(Len(ds.Rows(0)("利用者負担額1").ToString) = 3, Left(ds.Rows(0)("利用者負担額1").ToString, 1), "")))


                ' Column 139 holds the tens place, found at position 4, 3, 2 or 1 of a value five,
                ' four, three or two characters long. A one-character value leaves it blank, so
                ' "7" prints only in 142.
                sheet.Cells(45 + (62 * (intFor_利用者負担額1 - 1)), 139) = IIf(Len(ds.Rows(0)("利用者負担額1").ToString) = 5, Mid(ds.Rows(0)("利用者負担額1").ToString, 4, 1), IIf(Len(ds.Rows(0)("利用者負担額1").ToString) = 4, Mid(ds.Rows(0)("利用者負担額1").ToString, 3, 1), IIf(Len(ds.Rows(0)("利用者負担額1").ToString) = 3, Mid(ds.Rows(0)("利用者負担額1").ToString, 2, 1), IIf(Len(ds.Rows(0)("利用者負担額1").ToString) = 2, Left(ds.Rows(0)("利用者負担額1").ToString, 1), ""))))

                ' Text is compared with the number 0 by late binding. A zero amount leaves the
                ' units cell blank too, so the whole row prints empty. Text that is not numeric
                ' makes this comparison throw InvalidCastException; a null field never gets here.
                sheet.Cells(45 + (62 * (intFor_利用者負担額1 - 1)), 142) = IIf(ds.Rows(0)("利用者負担額1").ToString = 0, "", Right(ds.Rows(0)("利用者負担額1").ToString, 1))

            End If

            ' Rows 46, 47 and 48 hold 利用者負担額2, 3 and 4, in the same five-place layout as row 45.
            If IsDBNull(ds.Rows(0)("利用者負担額2")) = False Then

                ' Row 46 repeats the five-column layout of row 45 for 利用者負担額2. A null field skips
                ' the whole block, so the five cells keep whatever the template holds on all three
                ' pages.
                sheet.Cells(46 + (62 * (intFor_利用者負担額1 - 1)), 130) = IIf(Len(ds.Rows(0)("利用者負担額2").ToString) = 5, Left(ds.Rows(0)("利用者負担額2").ToString, 1), "")


                ' Thousands place of 利用者負担額2, as in column 133 of row 45. Example: "9080" gives
                ' "9" here, "0" in 136, "8" in 139 and "0" in 142.
                sheet.Cells(46 + (62 * (intFor_利用者負担額1 - 1)), 133) = IIf(Len(ds.Rows(0)("利用者負担額2").ToString) = 5, Mid(ds.Rows(0)("利用者負担額2").ToString, 2, 1), IIf(Len(ds.Rows(0)("利用者負担額2").ToString) = 4, Left(ds.Rows(0)("利用者負担額2").ToString, 1), ""))


                ' Hundreds place of 利用者負担額2. A three-character value starts here, so "500" puts
                ' "5" in 136 and zeros in 139 and 142.
                sheet.Cells(46 + (62 * (intFor_利用者負担額1 - 1)), 136) = IIf(Len(ds.Rows(0)("利用者負担額2").ToString) = 5, Mid(ds.Rows(0)("利用者負担額2").ToString, 3, 1), IIf(Len(ds.Rows(0)("利用者負担額2").ToString) = 4, Mid(ds.Rows(0)("利用者負担額2").ToString, 2, 1), IIf(Len(ds.Rows(0)("利用者負担額2").ToString) = 3, Left(ds.Rows(0)("利用者負担額2").ToString, 1), "")))


                ' Tens place of 利用者負担額2, taken from the position second from the right for lengths
                ' 2 to 5.
                sheet.Cells(46 + (62 * (intFor_利用者負担額1 - 1)), 139) = IIf(Len(ds.Rows(0)("利用者負担額2").ToString) = 5, Mid(ds.Rows(0)("利用者負担額2").ToString, 4, 1), IIf(Len(ds.Rows(0)("利用者負担額2").ToString) = 4, Mid(ds.Rows(0)("利用者負担額2").ToString, 3, 1), IIf(Len(ds.Rows(0)("利用者負担額2").ToString) = 3, Mid(ds.Rows(0)("利用者負担額2").ToString, 2, 1), IIf(Len(ds.Rows(0)("利用者負担額2").ToString) = 2, Left(ds.Rows(0)("利用者負担額2").ToString, 1), ""))))

                ' Only a value equal to 0 blanks the units cell, so "10" still prints "1" in 139
                ' and "0" here. Each pass of the loop re-reads the same row, so all three pages
                ' get identical digits.
                sheet.Cells(46 + (62 * (intFor_利用者負担額1 - 1)), 142) = IIf(ds.Rows(0)("利用者負担額2").ToString = 0, "", Right(ds.Rows(0)("利用者負担額2").ToString, 1))

            End If

            ' 利用者負担額3 fills row 47 of each page, and like the fields above it the block runs only
            ' for a non-null value.
            If IsDBNull(ds.Rows(0)("利用者負担額3")) = False Then

                ' Ten-thousands place of 利用者負担額3, filled only for a five-character value. "20000"
                ' gives "2" here and "0" in each of the four cells to the right.
                sheet.Cells(47 + (62 * (intFor_利用者負担額1 - 1)), 130) = IIf(Len(ds.Rows(0)("利用者負担額3").ToString) = 5, Left(ds.Rows(0)("利用者負担額3").ToString, 1), "")


                ' Thousands place of 利用者負担額3, from position 2 of five characters or position 1 of
                ' four.
                sheet.Cells(47 + (62 * (intFor_利用者負担額1 - 1)), 133) = IIf(Len(ds.Rows(0)("利用者負担額3").ToString) = 5, Mid(ds.Rows(0)("利用者負担額3").ToString, 2, 1), IIf(Len(ds.Rows(0)("利用者負担額3").ToString) = 4, Left(ds.Rows(0)("利用者負担額3").ToString, 1), ""))


                ' Hundreds place of 利用者負担額3. Example: "123" puts "1" here, "2" in 139 and "3" in
                ' 142.
                sheet.Cells(47 + (62 * (intFor_利用者負担額1 - 1)), 136) = IIf(Len(ds.Rows(0)("利用者負担額3").ToString) = 5, Mid(ds.Rows(0)("利用者負担額3").ToString, 3, 1), IIf(Len(ds.Rows(0)("利用者負担額3").ToString) = 4, Mid(ds.Rows(0)("利用者負担額3").ToString, 2, 1), IIf(Len(ds.Rows(0)("利用者負担額3").ToString) = 3, Left(ds.Rows(0)("利用者負担額3").ToString, 1), "")))


                ' Tens place of 利用者負担額3: position 4, 3, 2 or 1 for lengths 5, 4, 3 or 2.
                sheet.Cells(47 + (62 * (intFor_利用者負担額1 - 1)), 139) = IIf(Len(ds.Rows(0)("利用者負担額3").ToString) = 5, Mid(ds.Rows(0)("利用者負担額3").ToString, 4, 1), IIf(Len(ds.Rows(0)("利用者負担額3").ToString) = 4, Mid(ds.Rows(0)("利用者負担額3").ToString, 3, 1), IIf(Len(ds.Rows(0)("利用者負担額3").ToString) = 3, Mid(ds.Rows(0)("利用者負担額3").ToString, 2, 1), IIf(Len(ds.Rows(0)("利用者負担額3").ToString) = 2, Left(ds.Rows(0)("利用者負担額3").ToString, 1), ""))))

                ' A stored 0 leaves row 47 entirely blank on all three pages, because every other
                ' cell is already blank for a one-character value.
                sheet.Cells(47 + (62 * (intFor_利用者負担額1 - 1)), 142) = IIf(ds.Rows(0)("利用者負担額3").ToString = 0, "", Right(ds.Rows(0)("利用者負担額3").ToString, 1))

            End If



            ' 利用者負担額4 goes to row 48, the last of the four single-amount rows; row 49 below it
            ' holds the totals.
            If IsDBNull(ds.Rows(0)("利用者負担額4")) = False Then

                ' Ten-thousands place of 利用者負担額4, written only when the text is exactly five
                ' characters long.
                sheet.Cells(48 + (62 * (intFor_利用者負担額1 - 1)), 130) = IIf(Len(ds.Rows(0)("利用者負担額4").ToString) = 5, Left(ds.Rows(0)("利用者負担額4").ToString, 1), "")


                ' Thousands place of 利用者負担額4. Example: "4321" gives "4" here, "3" in 136, "2" in
                ' 139 and "1" in 142.
                sheet.Cells(48 + (62 * (intFor_利用者負担額1 - 1)), 133) = IIf(Len(ds.Rows(0)("利用者負担額4").ToString) = 5, Mid(ds.Rows(0)("利用者負担額4").ToString, 2, 1), IIf(Len(ds.Rows(0)("利用者負担額4").ToString) = 4, Left(ds.Rows(0)("利用者負担額4").ToString, 1), ""))


                ' Hundreds place of 利用者負担額4, blank for values shorter than three characters.
                sheet.Cells(48 + (62 * (intFor_利用者負担額1 - 1)), 136) = IIf(Len(ds.Rows(0)("利用者負担額4").ToString) = 5, Mid(ds.Rows(0)("利用者負担額4").ToString, 3, 1), IIf(Len(ds.Rows(0)("利用者負担額4").ToString) = 4, Mid(ds.Rows(0)("利用者負担額4").ToString, 2, 1), IIf(Len(ds.Rows(0)("利用者負担額4").ToString) = 3, Left(ds.Rows(0)("利用者負担額4").ToString, 1), "")))


                ' Tens place of 利用者負担額4. A six-character value writes nothing here, because none
                ' of the tested lengths match.
                sheet.Cells(48 + (62 * (intFor_利用者負担額1 - 1)), 139) = IIf(Len(ds.Rows(0)("利用者負担額4").ToString) = 5, Mid(ds.Rows(0)("利用者負担額4").ToString, 4, 1), IIf(Len(ds.Rows(0)("利用者負担額4").ToString) = 4, Mid(ds.Rows(0)("利用者負担額4").ToString, 3, 1), IIf(Len(ds.Rows(0)("利用者負担額4").ToString) = 3, Mid(ds.Rows(0)("利用者負担額4").ToString, 2, 1), IIf(Len(ds.Rows(0)("利用者負担額4").ToString) = 2, Left(ds.Rows(0)("利用者負担額4").ToString, 1), ""))))

                ' Units place of 利用者負担額4. For a value longer than five characters, this is the
                ' only cell that gets a digit: the last one.
                sheet.Cells(48 + (62 * (intFor_利用者負担額1 - 1)), 142) = IIf(ds.Rows(0)("利用者負担額4").ToString = 0, "", Right(ds.Rows(0)("利用者負担額4").ToString, 1))


            End If
        Next



        '2回目の繰り返し処理=======================================================================
        For intFor_費用額合計 = 1 To 3


            ' The cost total takes six places, columns 73 to 88 in steps of 3, on row 49 of each
            ' page. Example: 45678 has length 5, so 73 is blank and the rest get 4, 5, 6, 7 and 8.
            If IsDBNull(ds.Rows(0)("費用額合計")) = False Then


                '費用額合計
                sheet.Cells(49 + (62 * (intFor_費用額合計 - 1)), 73) = IIf(Len(ds.Rows(0)("費用額合計").ToString) = 6, Left(ds.Rows(0)("費用額合計").ToString, 1), "") '十万台

                ' Column 76, the ten-thousands place, takes the second character of a
                ' six-character total or the first of a five-character one. Example: 123456 puts
                ' "2" here.
                sheet.Cells(49 + (62 * (intFor_費用額合計 - 1)), 76) = IIf(Len(ds.Rows(0)("費用額合計").ToString) = 6, Mid(ds.Rows(0)("費用額合計").ToString, 2, 1), IIf(Len(ds.Rows(0)("費用額合計").ToString) = 5, Left(ds.Rows(0)("費用額合計").ToString, 1), "")) '万台

                ' Thousands place of the cost total, column 79: position 3, 2 or 1 for lengths 6,
                ' 5 or 4. For 123456 it is "3".
                sheet.Cells(49 + (62 * (intFor_費用額合計 - 1)), 79) = IIf(Len(ds.Rows(0)("費用額合計").ToString) = 6, Mid(ds.Rows(0)("費用額合計").ToString, 3, 1), IIf(Len(ds.Rows(0)("費用額合計").ToString) = 5, Mid(ds.Rows(0)("費用額合計").ToString, 2, 1), IIf(Len(ds.Rows(0)("費用額合計").ToString) = 4, Left(ds.Rows(0)("費用額合計").ToString, 1), ""))) '千台

                ' Hundreds place, column 82, read for lengths 6 down to 3. For 123456 it is "4";
                ' for 980 it is "9".
                sheet.Cells(49 + (62 * (intFor_費用額合計 - 1)), 82) = IIf(Len(ds.Rows(0)("費用額合計").ToString) = 6, Mid(ds.Rows(0)("費用額合計").ToString, 4, 1), IIf(Len(ds.Rows(0)("費用額合計").ToString) = 5, Mid(ds.Rows(0)("費用額合計").ToString, 3, 1), IIf(Len(ds.Rows(0)("費用額合計").ToString) = 4, Mid(ds.Rows(0)("費用額合計").ToString, 2, 1), IIf(Len(ds.Rows(0)("費用額合計").ToString) = 3, Left(ds.Rows(0)("費用額合計").ToString, 1), "")))) '百台


                ' Tens place, column 85, the only one of the six that also reads two-character
                ' values. For 123456 it is "5"; for 75 it is "7".
                sheet.Cells(49 + (62 * (intFor_費用額合計 - 1)), 85) = IIf(Len(ds.Rows(0)("費用額合計").ToString) = 6, Mid(ds.Rows(0)("費用額合計").ToString, 5, 1), IIf(Len(ds.Rows(0)("費用額合計").ToString) = 5, Mid(ds.Rows(0)("費用額合計").ToString, 4, 1), IIf(Len(ds.Rows(0)("費用額合計").ToString) = 4, Mid(ds.Rows(0)("費用額合計").ToString, 3, 1), IIf(Len(ds.Rows(0)("費用額合計").ToString) = 3, Mid(ds.Rows(0)("費用額合計").ToString, 2, 1), IIf(Len(ds.Rows(0)("費用額合計").ToString) = 2, Left(ds.Rows(0)("費用額合計").ToString, 1), ""))))) '十台

                ' Units place, column 88. A stored 0 leaves it blank, so the row stays empty. A
                ' seven-character total writes only its last digit here, because no other cell
                ' matches that length.
                sheet.Cells(49 + (62 * (intFor_費用額合計 - 1)), 88) = IIf(ds.Rows(0)("費用額合計").ToString = 0, "", Right(ds.Rows(0)("費用額合計").ToString, 1)) '一台

            End If

            ' This runs after the block above and overwrites it. Any value whose text starts with
            ' "0", such as 0, clears all six cells. The first character is compared with "0" as
            ' text, so empty text from a null field clears nothing.
            If Left(ds.Rows(0)("費用額合計").ToString, 1) = "0" Then

                ' For a stored 0 the cells are already blank, so these six writes change the sheet
                ' only for longer text starting with "0". Example: "012" first puts "0" in 82, "1"
                ' in 85 and "2" in 88, and then all of them are cleared here.
                sheet.Cells(49 + (62 * (intFor_費用額合計 - 1)), 73) = "" '十万台
                sheet.Cells(49 + (62 * (intFor_費用額合計 - 1)), 76) = "" '万台
                sheet.Cells(49 + (62 * (intFor_費用額合計 - 1)), 79) = "" '千台
                sheet.Cells(49 + (62 * (intFor_費用額合計 - 1)), 82) = "" '百台
                sheet.Cells(49 + (62 * (intFor_費用額合計 - 1)), 85) = "" '十台
                ' The clearing sits inside the page loop, so rows 49, 111 and 173 are handled the
                ' same way.
                sheet.Cells(49 + (62 * (intFor_費用額合計 - 1)), 88) = ""  '一台

            End If

        Next


        '5回目の繰り返し処理==========================================================================
        For intFor_利用者負担額合計 = 1 To 3


            ' The user burden total shares row 49 with the cost total, but uses the five-place
            ' columns 130 to 142 like rows 45 to 48.
            If IsDBNull(ds.Rows(0)("利用者負担額合計")) = False Then

                '利用者負担額合計の表示　開始
                sheet.Cells(49 + (62 * (intFor_利用者負担額合計 - 1)), 130) = IIf(Len(ds.Rows(0)("利用者負担額合計").ToString) = 5, Left(ds.Rows(0)("利用者負担額合計").ToString, 1), "")

                ' Thousands place of 利用者負担額合計, column 133, from position 2 of five characters or
                ' position 1 of four.
                sheet.Cells(49 + (62 * (intFor_利用者負担額合計 - 1)), 133) = IIf(Len(ds.Rows(0)("利用者負担額合計").ToString) = 5, Mid(ds.Rows(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(ds.Rows(0)("利用者負担額合計").ToString) = 4, Left(ds.Rows(0)("利用者負担額合計").ToString, 1), ""))

                ' Hundreds place of 利用者負担額合計, column 136. Example: "850" puts "8" here, "5" in 139
                ' and "0" in 142.
                sheet.Cells(49 + (62 * (intFor_利用者負担額合計 - 1)), 136) = IIf(Len(ds.Rows(0)("利用者負担額合計").ToString) = 5, Mid(ds.Rows(0)("利用者負担額合計").ToString, 3, 1), IIf(Len(ds.Rows(0)("利用者負担額合計").ToString) = 4, Mid(ds.Rows(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(ds.Rows(0)("利用者負担額合計").ToString) = 3, Left(ds.Rows(0)("利用者負担額合計").ToString, 1), "")))

                ' Tens place of 利用者負担額合計, column 139, for lengths 2 to 5.
                sheet.Cells(49 + (62 * (intFor_利用者負担額合計 - 1)), 139) = IIf(Len(ds.Rows(0)("利用者負担額合計").ToString) = 5, Mid(ds.Rows(0)("利用者負担額合計").ToString, 4, 1), IIf(Len(ds.Rows(0)("利用者負担額合計").ToString) = 4, Mid(ds.Rows(0)("利用者負担額合計").ToString, 3, 1), IIf(Len(ds.Rows(0)("利用者負担額合計").ToString) = 3, Mid(ds.Rows(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(ds.Rows(0)("利用者負担額合計").ToString) = 2, Left(ds.Rows(0)("利用者負担額合計").ToString, 1), ""))))

                ' Units place of 利用者負担額合計. Unlike the cost total on the same row, this field has
                ' no second clearing pass, so only an exact 0 blanks it, and "05" prints "0" in
                ' 139 and "5" here.
                sheet.Cells(49 + (62 * (intFor_利用者負担額合計 - 1)), 142) = IIf(ds.Rows(0)("利用者負担額合計").ToString = 0, "", Right(ds.Rows(0)("利用者負担額合計").ToString, 1))

            End If

        Next

        '6回目の繰り返し処理==================================================================================
        For intFor_保険分請求額 = 1 To 3


            ' The insurance claim goes on row 50, in columns 91 to 106, with six places like the
            ' cost total.
            If IsDBNull(ds.Rows(0)("保険分請求額")) = False Then
                ' Column 91 is filled only for a six-character claim. Example: 204800 gives 91
                ' "2", 94 "0", 97 "4", 100 "8", 103 "0" and 106 "0".
                sheet.Cells(50 + (62 * (intFor_保険分請求額 - 1)), 91) = IIf(Len(ds.Rows(0)("保険分請求額").ToString) = 6, Left(ds.Rows(0)("保険分請求額").ToString, 1), "") '十万台

                ' Column 94 takes position 2 of six characters or position 1 of five.
                sheet.Cells(50 + (62 * (intFor_保険分請求額 - 1)), 94) = IIf(Len(ds.Rows(0)("保険分請求額").ToString) = 6, Mid(ds.Rows(0)("保険分請求額").ToString, 2, 1), IIf(Len(ds.Rows(0)("保険分請求額").ToString) = 5, Left(ds.Rows(0)("保険分請求額").ToString, 1), "")) '万台

                ' Column 97, the thousands place, takes position 3, 2 or 1 for lengths 6, 5 or 4,
                ' so "7500" gives "7" here.
                sheet.Cells(50 + (62 * (intFor_保険分請求額 - 1)), 97) = IIf(Len(ds.Rows(0)("保険分請求額").ToString) = 6, Mid(ds.Rows(0)("保険分請求額").ToString, 3, 1), IIf(Len(ds.Rows(0)("保険分請求額").ToString) = 5, Mid(ds.Rows(0)("保険分請求額").ToString, 2, 1), IIf(Len(ds.Rows(0)("保険分請求額").ToString) = 4, Left(ds.Rows(0)("保険分請求額").ToString, 1), ""))) '千台


                ' Column 100, the hundreds place, is blank below three characters. For "7500" it
                ' is "5".
                sheet.Cells(50 + (62 * (intFor_保険分請求額 - 1)), 100) = IIf(Len(ds.Rows(0)("保険分請求額").ToString) = 6, Mid(ds.Rows(0)("保険分請求額").ToString, 4, 1), IIf(Len(ds.Rows(0)("保険分請求額").ToString) = 5, Mid(ds.Rows(0)("保険分請求額").ToString, 3, 1), IIf(Len(ds.Rows(0)("保険分請求額").ToString) = 4, Mid(ds.Rows(0)("保険分請求額").ToString, 2, 1), IIf(Len(ds.Rows(0)("保険分請求額").ToString) = 3, Left(ds.Rows(0)("保険分請求額").ToString, 1), "")))) '百台


                ' Column 103 is the tens place, "0" for "7500". Column 106 also gets "0" for that
                ' value, because only the whole value is tested against 0.
                sheet.Cells(50 + (62 * (intFor_保険分請求額 - 1)), 103) = IIf(Len(ds.Rows(0)("保険分請求額").ToString) = 6, Mid(ds.Rows(0)("保険分請求額").ToString, 5, 1), IIf(Len(ds.Rows(0)("保険分請求額").ToString) = 5, Mid(ds.Rows(0)("保険分請求額").ToString, 4, 1), IIf(Len(ds.Rows(0)("保険分請求額").ToString) = 4, Mid(ds.Rows(0)("保険分請求額").ToString, 3, 1), IIf(Len(ds.Rows(0)("保険分請求額").ToString) = 3, Mid(ds.Rows(0)("保険分請求額").ToString, 2, 1), IIf(Len(ds.Rows(0)("保険分請求額").ToString) = 2, Left(ds.Rows(0)("保険分請求額").ToString, 1), "")))))

                ' A claim of 0 leaves the units cell blank. A null claim skips the block and
                ' leaves the template's values in 91 to 106.
                sheet.Cells(50 + (62 * (intFor_保険分請求額 - 1)), 106) = IIf(ds.Rows(0)("保険分請求額").ToString = 0, "", Right(ds.Rows(0)("保険分請求額").ToString, 1))

            End If

            ' The same zero rule as the cost total applies: text starting with "0" blanks the six
            ' cells just written.
            If Left(ds.Rows(0)("保険分請求額").ToString, 1) = "0" Then


                ' This runs on every page pass, for rows 50, 112 and 174, and clears the six cells
                ' even when the block above wrote digits into them.
                sheet.Cells(50 + (62 * (intFor_保険分請求額 - 1)), 91) = "" '十万台
                sheet.Cells(50 + (62 * (intFor_保険分請求額 - 1)), 94) = "" '万台
                sheet.Cells(50 + (62 * (intFor_保険分請求額 - 1)), 97) = "" '千台
                sheet.Cells(50 + (62 * (intFor_保険分請求額 - 1)), 100) = "" '百台
                sheet.Cells(50 + (62 * (intFor_保険分請求額 - 1)), 103) = "" '十台
                sheet.Cells(50 + (62 * (intFor_保険分請求額 - 1)), 106) = ""  '一台

            End If

        Next


        '6回目の繰り返し処理=======================================================================
        For intFor_軽減率 = 1 To 3

            ' The null test is made on the text from ToString(), which is a String, so the block
            ' runs for a null rate too. The text is then empty, and comparing it with 0 below
            ' converts it to a number, which throws InvalidCastException for empty text.
            If IsDBNull(ds.Rows(0)("軽減率").ToString()) = False Then


                '軽減率
                sheet.Cells(53 + (62 * (intFor_軽減率 - 1)), 23) = IIf(ds.Rows(0)("軽減率").ToString = 1, "1", "") '一位
                ' The rate is multiplied by 100 as a number, then split as text to one decimal
                ' place. Example: 0.125 becomes "012.5", so column 27 gets "1", 31 gets "2" and 35
                ' gets "5". A rate of 1 becomes "100.0", giving "1" in 23 and "0" in 27, 31 and 35.
                ' A rate of 0 leaves all four cells blank.
                sheet.Cells(53 + (62 * (intFor_軽減率 - 1)), 27) = IIf(ds.Rows(0)("軽減率").ToString = 0, "", Mid(Format((ds.Rows(0)("軽減率").ToString * 100), "000.0"), 2, 1)) '十の位
                ' Column 31 takes the third character of the formatted percent, the units digit.
                ' Example: a rate of 0.05 formats as "005.0", giving "0" in 27, "5" here and "0"
                ' in 35, so a rate below 0.1 prints a leading zero in 27.
                sheet.Cells(53 + (62 * (intFor_軽減率 - 1)), 31) = IIf(ds.Rows(0)("軽減率").ToString = 0, "", Mid(Format((ds.Rows(0)("軽減率").ToString * 100), "000.0"), 3, 1)) '‘.’の前の数字
                ' Column 35 takes the last character, the first decimal of the percent. Format
                ' rounds to one decimal, so 0.1234 becomes 12.34, formatted as "012.3", and "3"
                ' goes here.
                sheet.Cells(53 + (62 * (intFor_軽減率 - 1)), 35) = IIf(ds.Rows(0)("軽減率").ToString = 0, "", Right(Format((ds.Rows(0)("軽減率").ToString * 100), "000.0"), 1)) '第一小数点以下

            End If

        Next


        '7回目の繰り返し処理=======================================================================
        For intFor_軽減前24 = 1 To 3

            ' As with the rate, the null test is on text, so this block runs whatever the field
            ' holds. A null amount becomes empty text, which matches none of the lengths, so every
            ' cell gets empty text once the rate test passes.
            If IsDBNull(ds.Rows(0)("受領すべき利用者負担の総額24").ToString()) = False Then


                ' Every cell on row 54 checks the rate first. With a rate of 0, the amount before
                ' reduction stays blank whatever is stored. It uses columns 47 to 67 in steps of
                ' 4, six places, right-aligned.
                sheet.Cells(54 + (62 * (intFor_軽減前24 - 1)), 47) = IIf(ds.Rows(0)("軽減率").ToString = 0, "", IIf(Len(ds.Rows(0)("受領すべき利用者負担の総額24").ToString) = 6, Left(ds.Rows(0)("受領すべき利用者負担の総額24").ToString, 1), "")) '十万台

                ' Column 51 takes position 2 of six characters or position 1 of five. Example:
                ' 23456 puts "2" here and then 3, 4, 5 and 6 in 55 to 67.
                sheet.Cells(54 + (62 * (intFor_軽減前24 - 1)), 51) = IIf(ds.Rows(0)("軽減率").ToString = 0, "", IIf(Len(ds.Rows(0)("受領すべき利用者負担の総額24").ToString) = 6, Mid(ds.Rows(0)("受領すべき利用者負担の総額24").ToString, 2, 1), IIf(Len(ds.Rows(0)("受領すべき利用者負担の総額24").ToString) = 5, Left(ds.Rows(0)("受領すべき利用者負担の総額24").ToString, 1), ""))) '万台

                ' Column 55 takes position 3, 2 or 1 for lengths 6, 5 or 4.
                sheet.Cells(54 + (62 * (intFor_軽減前24 - 1)), 55) = IIf(ds.Rows(0)("軽減率").ToString = 0, "", IIf(Len(ds.Rows(0)("受領すべき利用者負担の総額24").ToString) = 6, Mid(ds.Rows(0)("受領すべき利用者負担の総額24").ToString, 3, 1), IIf(Len(ds.Rows(0)("受領すべき利用者負担の総額24").ToString) = 5, Mid(ds.Rows(0)("受領すべき利用者負担の総額24").ToString, 2, 1), IIf(Len(ds.Rows(0)("受領すべき利用者負担の総額24").ToString) = 4, Left(ds.Rows(0)("受領すべき利用者負担の総額24").ToString, 1), "")))) '千台


                ' Column 59 covers lengths 6 down to 3. "800" starts here with "8".
                sheet.Cells(54 + (62 * (intFor_軽減前24 - 1)), 59) = IIf(ds.Rows(0)("軽減率").ToString = 0, "", IIf(Len(ds.Rows(0)("受領すべき利用者負担の総額24").ToString) = 6, Mid(ds.Rows(0)("受領すべき利用者負担の総額24").ToString, 4, 1), IIf(Len(ds.Rows(0)("受領すべき利用者負担の総額24").ToString) = 5, Mid(ds.Rows(0)("受領すべき利用者負担の総額24").ToString, 3, 1), IIf(Len(ds.Rows(0)("受領すべき利用者負担の総額24").ToString) = 4, Mid(ds.Rows(0)("受領すべき利用者負担の総額24").ToString, 2, 1), IIf(Len(ds.Rows(0)("受領すべき利用者負担の総額24").ToString) = 3, Left(ds.Rows(0)("受領すべき利用者負担の総額24").ToString, 1), ""))))) '百台


                ' Column 63 covers lengths 6 down to 2. For "800" it gets "0".
                sheet.Cells(54 + (62 * (intFor_軽減前24 - 1)), 63) = IIf(ds.Rows(0)("軽減率").ToString = 0, "", IIf(Len(ds.Rows(0)("受領すべき利用者負担の総額24").ToString) = 6, Mid(ds.Rows(0)("受領すべき利用者負担の総額24").ToString, 5, 1), IIf(Len(ds.Rows(0)("受領すべき利用者負担の総額24").ToString) = 5, Mid(ds.Rows(0)("受領すべき利用者負担の総額24").ToString, 4, 1), IIf(Len(ds.Rows(0)("受領すべき利用者負担の総額24").ToString) = 4, Mid(ds.Rows(0)("受領すべき利用者負担の総額24").ToString, 3, 1), IIf(Len(ds.Rows(0)("受領すべき利用者負担の総額24").ToString) = 3, Mid(ds.Rows(0)("受領すべき利用者負担の総額24").ToString, 2, 1), IIf(Len(ds.Rows(0)("受領すべき利用者負担の総額24").ToString) = 2, Left(ds.Rows(0)("受領すべき利用者負担の総額24").ToString, 1), "")))))) '十台


                ' Only the rate is tested here, not the amount, so with a non-zero rate an amount
                ' of 0 still prints "0" in column 67. This differs from the five-place amounts on
                ' rows 45 to 49.
                sheet.Cells(54 + (62 * (intFor_軽減前24 - 1)), 67) = IIf(ds.Rows(0)("軽減率").ToString = 0, "", Right(ds.Rows(0)("受領すべき利用者負担の総額24").ToString, 1)) '一台

            End If

        Next

        '8回目の繰り返し処理========================================================================
        For intFor_軽減額24 = 1 To 3

            ' The null test is again on text, so this block always runs, and every cell on row 54
            ' still depends on the rate read from the same record.
            If IsDBNull(ds.Rows(0)("軽減額24").ToString()) = False Then

                ' The reduction amount uses columns 71 to 91, with the same six-place layout and
                ' the same blanking when the rate is 0.
                sheet.Cells(54 + (62 * (intFor_軽減額24 - 1)), 71) = IIf(ds.Rows(0)("軽減率").ToString = 0, "", IIf(Len(ds.Rows(0)("軽減額24").ToString) = 6, Left(ds.Rows(0)("軽減額24").ToString, 1), "")) '十万台

                ' Column 75 takes position 2 of six characters or position 1 of five of 軽減額24.
                sheet.Cells(54 + (62 * (intFor_軽減額24 - 1)), 75) = IIf(ds.Rows(0)("軽減率").ToString = 0, "", IIf(Len(ds.Rows(0)("軽減額24").ToString) = 6, Mid(ds.Rows(0)("軽減額24").ToString, 2, 1), IIf(Len(ds.Rows(0)("軽減額24").ToString) = 5, Left(ds.Rows(0)("軽減額24").ToString, 1), ""))) '万台

                ' Column 79 covers lengths 6, 5 and 4. "1200" starts here with "1".
                sheet.Cells(54 + (62 * (intFor_軽減額24 - 1)), 79) = IIf(ds.Rows(0)("軽減率").ToString = 0, "", IIf(Len(ds.Rows(0)("軽減額24").ToString) = 6, Mid(ds.Rows(0)("軽減額24").ToString, 3, 1), IIf(Len(ds.Rows(0)("軽減額24").ToString) = 5, Mid(ds.Rows(0)("軽減額24").ToString, 2, 1), IIf(Len(ds.Rows(0)("軽減額24").ToString) = 4, Left(ds.Rows(0)("軽減額24").ToString, 1), "")))) '千台


                ' Column 83 covers lengths 6 down to 3. For "1200" it gets "2".
                sheet.Cells(54 + (62 * (intFor_軽減額24 - 1)), 83) = IIf(ds.Rows(0)("軽減率").ToString = 0, "", IIf(Len(ds.Rows(0)("軽減額24").ToString) = 6, Mid(ds.Rows(0)("軽減額24").ToString, 4, 1), IIf(Len(ds.Rows(0)("軽減額24").ToString) = 5, Mid(ds.Rows(0)("軽減額24").ToString, 3, 1), IIf(Len(ds.Rows(0)("軽減額24").ToString) = 4, Mid(ds.Rows(0)("軽減額24").ToString, 2, 1), IIf(Len(ds.Rows(0)("軽減額24").ToString) = 3, Left(ds.Rows(0)("軽減額24").ToString, 1), "")))))

                ' Column 87 covers lengths 6 down to 2. For "1200" it gets "0".
                sheet.Cells(54 + (62 * (intFor_軽減額24 - 1)), 87) = IIf(ds.Rows(0)("軽減率").ToString = 0, "", IIf(Len(ds.Rows(0)("軽減額24").ToString) = 6, Mid(ds.Rows(0)("軽減額24").ToString, 5, 1), IIf(Len(ds.Rows(0)("軽減額24").ToString) = 5, Mid(ds.Rows(0)("軽減額24").ToString, 4, 1), IIf(Len(ds.Rows(0)("軽減額24").ToString) = 4, Mid(ds.Rows(0)("軽減額24").ToString, 3, 1), IIf(Len(ds.Rows(0)("軽減額24").ToString) = 3, Mid(ds.Rows(0)("軽減額24").ToString, 2, 1), IIf(Len(ds.Rows(0)("軽減額24").ToString) = 2, Left(ds.Rows(0)("軽減額24").ToString, 1), ""))))))

                ' Column 91 gets the last character for any length unless the rate is 0. "1200"
                ' ends with "0" here, and a stored 0 prints "0".
                sheet.Cells(54 + (62 * (intFor_軽減額24 - 1)), 91) = IIf(ds.Rows(0)("軽減率").ToString = 0, "", Right(ds.Rows(0)("軽減額24").ToString, 1))

            End If

        Next

        '9回目の繰り返し処理=========================================================================
        For intFor_軽減後24 = 1 To 3

            ' This block also runs whatever the field holds, because its null test is on text.
            If IsDBNull(ds.Rows(0)("軽減後利用者負担額24").ToString()) = False Then


                ' The amount after reduction uses columns 95 to 115, under the same rules as the
                ' two fields before it.
                sheet.Cells(54 + (62 * (intFor_軽減後24 - 1)), 95) = IIf(ds.Rows(0)("軽減率").ToString = 0, "", IIf(Len(ds.Rows(0)("軽減後利用者負担額24").ToString) = 6, Left(ds.Rows(0)("軽減後利用者負担額24").ToString, 1), "")) '十万台

                ' Column 99 takes position 2 of six characters or position 1 of five of
                ' 軽減後利用者負担額24.
                sheet.Cells(54 + (62 * (intFor_軽減後24 - 1)), 99) = IIf(ds.Rows(0)("軽減率").ToString = 0, "", IIf(Len(ds.Rows(0)("軽減後利用者負担額24").ToString) = 6, Mid(ds.Rows(0)("軽減後利用者負担額24").ToString, 2, 1), IIf(Len(ds.Rows(0)("軽減後利用者負担額24").ToString) = 5, Left(ds.Rows(0)("軽減後利用者負担額24").ToString, 1), ""))) '万台

                ' Column 103 takes position 3, 2 or 1 for lengths 6, 5 or 4. Example: "3600" gives
                ' "3" here, "6" in 107, and "0" in 111 and 115.
                sheet.Cells(54 + (62 * (intFor_軽減後24 - 1)), 103) = IIf(ds.Rows(0)("軽減率").ToString = 0, "", IIf(Len(ds.Rows(0)("軽減後利用者負担額24").ToString) = 6, Mid(ds.Rows(0)("軽減後利用者負担額24").ToString, 3, 1), IIf(Len(ds.Rows(0)("軽減後利用者負担額24").ToString) = 5, Mid(ds.Rows(0)("軽減後利用者負担額24").ToString, 2, 1), IIf(Len(ds.Rows(0)("軽減後利用者負担額24").ToString) = 4, Left(ds.Rows(0)("軽減後利用者負担額24").ToString, 1), "")))) '千台

                ' Column 107 covers lengths 6 down to 3.
                sheet.Cells(54 + (62 * (intFor_軽減後24 - 1)), 107) = IIf(ds.Rows(0)("軽減率").ToString = 0, "", IIf(Len(ds.Rows(0)("軽減後利用者負担額24").ToString) = 6, Mid(ds.Rows(0)("軽減後利用者負担額24").ToString, 4, 1), IIf(Len(ds.Rows(0)("軽減後利用者負担額24").ToString) = 5, Mid(ds.Rows(0)("軽減後利用者負担額24").ToString, 3, 1), IIf(Len(ds.Rows(0)("軽減後利用者負担額24").ToString) = 4, Mid(ds.Rows(0)("軽減後利用者負担額24").ToString, 2, 1), IIf(Len(ds.Rows(0)("軽減後利用者負担額24").ToString) = 3, Left(ds.Rows(0)("軽減後利用者負担額24").ToString, 1), ""))))) '百台


                ' Column 111 covers lengths 6 down to 2.
                sheet.Cells(54 + (62 * (intFor_軽減後24 - 1)), 111) = IIf(ds.Rows(0)("軽減率").ToString = 0, "", IIf(Len(ds.Rows(0)("軽減後利用者負担額24").ToString) = 6, Mid(ds.Rows(0)("軽減後利用者負担額24").ToString, 5, 1), IIf(Len(ds.Rows(0)("軽減後利用者負担額24").ToString) = 5, Mid(ds.Rows(0)("軽減後利用者負担額24").ToString, 4, 1), IIf(Len(ds.Rows(0)("軽減後利用者負担額24").ToString) = 4, Mid(ds.Rows(0)("軽減後利用者負担額24").ToString, 3, 1), IIf(Len(ds.Rows(0)("軽減後利用者負担額24").ToString) = 3, Mid(ds.Rows(0)("軽減後利用者負担額24").ToString, 2, 1), IIf(Len(ds.Rows(0)("軽減後利用者負担額24").ToString) = 2, Left(ds.Rows(0)("軽減後利用者負担額24").ToString, 1), "")))))) '十台


                ' Column 115 gets the last character for any length when the rate is not 0. Empty
                ' text from a null field writes "".
                sheet.Cells(54 + (62 * (intFor_軽減後24 - 1)), 115) = IIf(ds.Rows(0)("軽減率").ToString = 0, "", Right(ds.Rows(0)("軽減後利用者負担額24").ToString, 1)) '一台

            End If

        Next

        '10回目の繰り返し処理========================================================================
        For i As Integer = 1 To 3


            ' Remarks go to column 119 of row 54 on each page, only when the rate is not 0. A null
            ' field prints as empty text.
            sheet.Cells(54 + (62 * (i - 1)), 119) = IIf(ds.Rows(0)("軽減率").ToString = 0, "", ds.Rows(0)("備考21").ToString)

        Next


        '１２回目の繰り返し処理==========================================================================
        'For個数分の繰り返し処理
        For intFor_DGV2 = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1

            '改行項目後のデータの書き込み開始
            sheet.Cells(26 + intFor_DGV2, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(1).Value '例：通所介護

            ' Cells(2) is split left to right into six single-character cells, columns 35 to 50,
            ' and is expected to be six characters long.
            sheet.Cells(26 + intFor_DGV2, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(2).Value, 1) '一桁目の数字
            ' Positions 2 to 5 come from Mid, which returns empty text past the end of a shorter
            ' value instead of throwing. Grid rows are placed at 26 plus the grid index with no
            ' limit, while this page's amount rows start at 45, 19 rows below.
            sheet.Cells(26 + intFor_DGV2, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(2).Value, 2, 1) '二桁目の数字
            ' Third character of Cells(2), column 41.
            sheet.Cells(26 + intFor_DGV2, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(2).Value, 3, 1) '三桁目の数字
            ' Fourth character of Cells(2), column 44.
            sheet.Cells(26 + intFor_DGV2, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(2).Value, 4, 1) '四桁目の数字
            ' Fifth character of Cells(2), column 47, which is empty for values of four characters
            ' or fewer.
            sheet.Cells(26 + intFor_DGV2, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(2).Value, 5, 1) '五桁目の数字
            ' Right takes the last character whatever the length, so a shorter value repeats it.
            ' Example: "1234" gives 35 "1", 38 "2", 41 "3", 44 "4", 47 "" and 50 "4".
            sheet.Cells(26 + intFor_DGV2, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(2).Value, 1) '六桁目の数字

            ' The office number is right-aligned into four cells, columns 53 to 62. "123" leaves
            ' 53 blank and puts 1, 2 and 3 in 56, 59 and 62. Lengths other than 2, 3 and 4 write
            ' nothing, so the cells keep what the template holds.
            If Len(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(事業所番号).Value) = 4 Then

                ' A four-character value such as "1234" puts "1", "2", "3" and "4" in columns 53,
                ' 56, 59 and 62.
                sheet.Cells(26 + intFor_DGV2, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(事業所番号).Value, 1) '一桁目
                sheet.Cells(26 + intFor_DGV2, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(事業所番号).Value, 2, 1) '二桁目
                sheet.Cells(26 + intFor_DGV2, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(事業所番号).Value, 3, 1) '三桁目
                sheet.Cells(26 + intFor_DGV2, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(事業所番号).Value, 1) '四桁目

            End If
            ' The three length checks are separate If blocks rather than ElseIf, but at most one
            ' can match, since each tests a different length. This branch clears 53, which stays
            ' empty in front of the three digits.
            If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(事業所番号).Value)) = 3 Then
                sheet.Cells(26 + intFor_DGV2, 53) = "" '一桁目

                sheet.Cells(26 + intFor_DGV2, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(事業所番号).Value, 1) '二桁目
                sheet.Cells(26 + intFor_DGV2, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(事業所番号).Value, 2, 1) '三桁目
                sheet.Cells(26 + intFor_DGV2, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(事業所番号).Value, 1) '四桁目
            End If
            ' For "45", columns 53 and 56 are cleared, and 59 and 62 get "4" and "5".
            If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(事業所番号).Value)) = 2 Then

                sheet.Cells(26 + intFor_DGV2, 53) = "" '一桁目
                sheet.Cells(26 + intFor_DGV2, 56) = "" '二桁目
                sheet.Cells(26 + intFor_DGV2, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(事業所番号).Value, 1) '三桁目
                sheet.Cells(26 + intFor_DGV2, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(事業所番号).Value, 1) '四桁目
            End If

            '利用者負担額4  開始  開始  開始  開始  開始  開始  開始  開始  開始  開始
            If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(4).Value) = False Then

                ' Cells(4) takes two places, 65 and 68. A single digit goes to 68 only, and a null
                ' clears both.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(4).Value)) = 2 Then

                    ' A two-character value such as "15" puts "1" in column 65 and "5" in 68.
                    sheet.Cells(26 + intFor_DGV2, 65) = Left(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(4).Value, 1)
                    sheet.Cells(26 + intFor_DGV2, 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(4).Value, 1)

                End If

                ' A single character goes to 68 without touching 65, so 65 keeps what the template
                ' holds. Values of three or more characters write to neither cell.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(4).Value)) = 1 Then

                    sheet.Cells(26 + intFor_DGV2, 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(4).Value, 1)

                End If

            Else
                ' A null Cells(4) clears both cells on this page. Pages 2 and 3 clear these
                ' columns anyway further down.
                sheet.Cells(26 + intFor_DGV2, 65) = ""
                sheet.Cells(26 + intFor_DGV2, 68) = ""

            End If


            '公費 ①負担額5  開始  開始  開始  開始  開始  開始  開始  開始  開始  開始*
            If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(5).Value) = False Then

                ' Cells(5) takes six places, columns 71 to 86, right-aligned by length. For six
                ' digits, a 0 in the first place is blanked; for three digits, the same
                ' applies to its first digit. Lengths 5, 4 and 2 print every digit, and
                ' other lengths write nothing.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(5).Value)) = 6 Then

                    ' Left returns text, which is compared with the number 0. Example: "012345"
                    ' leaves 71 empty and puts 1 to 5 in columns 74 to 86.
                    sheet.Cells(26 + intFor_DGV2, 71) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(5).Value, 1))

                    ' Columns 74 to 83 take characters 2 to 5 of the six, with no zero test.
                    sheet.Cells(26 + intFor_DGV2, 74) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(5).Value, 2, 1)

                    sheet.Cells(26 + intFor_DGV2, 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(5).Value, 3, 1)

                    sheet.Cells(26 + intFor_DGV2, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(5).Value, 4, 1)

                    sheet.Cells(26 + intFor_DGV2, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(5).Value, 5, 1)

                    ' Column 86 takes the last of the six characters.
                    sheet.Cells(26 + intFor_DGV2, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(5).Value, 1)

                End If


                ' Five characters clear 71 and fill 74 to 86. Example: "30250" gives 74 "3", 77
                ' "0", 80 "2", 83 "5" and 86 "0".
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(5).Value)) = 5 Then

                    sheet.Cells(26 + intFor_DGV2, 71) = ""

                    sheet.Cells(26 + intFor_DGV2, 74) = Left(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(5).Value, 1)

                    sheet.Cells(26 + intFor_DGV2, 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(5).Value, 2, 1)

                    sheet.Cells(26 + intFor_DGV2, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(5).Value, 3, 1)

                    sheet.Cells(26 + intFor_DGV2, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(5).Value, 4, 1)

                    sheet.Cells(26 + intFor_DGV2, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(5).Value, 1)

                End If

                ' Four characters clear 71 and 74 and fill 77 to 86. "4800" gives "4", "8", "0"
                ' and "0".
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(5).Value)) = 4 Then

                    sheet.Cells(26 + intFor_DGV2, 71) = ""

                    sheet.Cells(26 + intFor_DGV2, 74) = ""

                    sheet.Cells(26 + intFor_DGV2, 77) = Left(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(5).Value, 1)

                    sheet.Cells(26 + intFor_DGV2, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(5).Value, 2, 1)

                    sheet.Cells(26 + intFor_DGV2, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(5).Value, 3, 1)

                    sheet.Cells(26 + intFor_DGV2, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(5).Value, 1)

                End If

                ' Three characters clear 71 to 77, and the first digit, in 80, is blanked if it is
                ' 0. So "050" prints only "5" and "0" in 83 and 86.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(5).Value)) = 3 Then

                    sheet.Cells(26 + intFor_DGV2, 71) = ""

                    sheet.Cells(26 + intFor_DGV2, 74) = ""

                    sheet.Cells(26 + intFor_DGV2, 77) = ""

                    sheet.Cells(26 + intFor_DGV2, 80) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(5).Value, 1))

                    sheet.Cells(26 + intFor_DGV2, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(5).Value, 2, 1)

                    sheet.Cells(26 + intFor_DGV2, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(5).Value, 1)

                End If

                ' Two characters clear 71 to 80 and fill 83 and 86. A one-character value matches
                ' none of the branches, so all six cells keep what the template holds.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(5).Value)) = 2 Then

                    sheet.Cells(26 + intFor_DGV2, 71) = ""

                    sheet.Cells(26 + intFor_DGV2, 74) = ""

                    sheet.Cells(26 + intFor_DGV2, 77) = ""

                    sheet.Cells(26 + intFor_DGV2, 80) = ""

                    sheet.Cells(26 + intFor_DGV2, 83) = Left(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(5).Value, 1)

                    sheet.Cells(26 + intFor_DGV2, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(5).Value, 1)

                End If


            Else
                ' A null Cells(5) clears all six cells of this row.
                sheet.Cells(26 + intFor_DGV2, 71) = ""
                sheet.Cells(26 + intFor_DGV2, 74) = ""
                sheet.Cells(26 + intFor_DGV2, 77) = ""
                sheet.Cells(26 + intFor_DGV2, 80) = ""
                sheet.Cells(26 + intFor_DGV2, 83) = ""
                sheet.Cells(26 + intFor_DGV2, 86) = ""

            End If
            '利用者負担額5  終了  終了  終了  終了  終了  終了  終了  終了  終了  終了


            '軽減額6  開始  開始  開始  開始  開始  開始  開始  開始  開始  開始  開始  開始  開始  開始  開始  開始
            If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(6).Value) = False Then
                ' Cells(6) takes two places, 89 and 92. A single digit goes to 92 with 89 cleared,
                ' and a null clears both.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(6).Value)) = 2 Then
                    ' Two characters fill 89 and 92, so "25" gives "2" and "5".
                    sheet.Cells(26 + intFor_DGV2, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(6).Value, 1)
                    sheet.Cells(26 + intFor_DGV2, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(6).Value, 1)

                End If


                ' Unlike Cells(4), the single-character case clears 89 before writing 92. Values
                ' longer than two characters write nothing.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(6).Value)) = 1 Then
                    sheet.Cells(26 + intFor_DGV2, 89) = ""
                    sheet.Cells(26 + intFor_DGV2, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(6).Value, 1)
                End If
            Else
                ' A null Cells(6) clears both cells. This block repeats unchanged for pages 2 and
                ' 3.
                sheet.Cells(26 + intFor_DGV2, 89) = ""
                sheet.Cells(26 + intFor_DGV2, 92) = ""
            End If


            '公費 ③負担額7　開始  開始  開始  開始  開始  開始  開始  開始  開始  開始  開始  開始  開始  開始  開始  開始

            If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value) = False Then
                ' Cells(7) takes five places, columns 95 to 107, right-aligned by length. Values
                ' longer than five characters write nothing.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value)) = 5 Then
                    ' Five characters fill all five cells. "12345" gives 95 "1", 98 "2", 101 "3",
                    ' 104 "4" and 107 "5".
                    sheet.Cells(26 + intFor_DGV2, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 1)
                    sheet.Cells(26 + intFor_DGV2, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 2, 1)
                    sheet.Cells(26 + intFor_DGV2, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 3, 1)
                    sheet.Cells(26 + intFor_DGV2, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 4, 1)
                    sheet.Cells(26 + intFor_DGV2, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 1)
                End If


                ' Four characters clear 95 and fill 98 to 107. "6000" gives "6", "0", "0" and "0".
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value)) = 4 Then
                    sheet.Cells(26 + intFor_DGV2, 95) = ""
                    sheet.Cells(26 + intFor_DGV2, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 1)
                    sheet.Cells(26 + intFor_DGV2, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 2, 1)
                    sheet.Cells(26 + intFor_DGV2, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 3, 1)
                    sheet.Cells(26 + intFor_DGV2, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 1)
                End If

                ' Three characters clear 95 and 98. "250" gives 101 "2", 104 "5" and 107 "0".
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value)) = 3 Then
                    sheet.Cells(26 + intFor_DGV2, 95) = ""
                    sheet.Cells(26 + intFor_DGV2, 98) = ""
                    sheet.Cells(26 + intFor_DGV2, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 1)
                    sheet.Cells(26 + intFor_DGV2, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 2, 1)
                    sheet.Cells(26 + intFor_DGV2, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 1)
                End If

                ' Two characters clear 95 to 101 and fill 104 and 107.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value)) = 2 Then
                    sheet.Cells(26 + intFor_DGV2, 95) = ""
                    sheet.Cells(26 + intFor_DGV2, 98) = ""
                    sheet.Cells(26 + intFor_DGV2, 101) = ""
                    sheet.Cells(26 + intFor_DGV2, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 1)
                    sheet.Cells(26 + intFor_DGV2, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 1)
                End If
                ' One character clears the four left cells, and only this length tests the digit
                ' for zero.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value)) = 1 Then
                    sheet.Cells(26 + intFor_DGV2, 95) = ""
                    sheet.Cells(26 + intFor_DGV2, 98) = ""
                    sheet.Cells(26 + intFor_DGV2, 101) = ""
                    sheet.Cells(26 + intFor_DGV2, 104) = ""
                    ' A single digit 0 is left blank, so a zero amount prints empty.
                    sheet.Cells(26 + intFor_DGV2, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 1))
                End If
            Else
                ' A null Cells(7) clears all five cells.
                sheet.Cells(26 + intFor_DGV2, 95) = ""
                sheet.Cells(26 + intFor_DGV2, 98) = ""
                sheet.Cells(26 + intFor_DGV2, 101) = ""
                sheet.Cells(26 + intFor_DGV2, 104) = ""
                sheet.Cells(26 + intFor_DGV2, 107) = ""
            End If

            ' Cells(10) is text placed in column 110; a null becomes empty text.
            sheet.Cells(26 + intFor_DGV2, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(10).Value)

        Next


        'For個数分の繰り返し処理 2
        For intFor_DGV2 = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1

            '改行項目後のデータの書き込み開始
            sheet.Cells(88 + intFor_DGV2, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(1).Value

            ' The page 2 grid starts at row 88 (26 + 62) and uses the same columns as page 1.
            sheet.Cells(88 + intFor_DGV2, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(2).Value, 1) '一桁目の数字
            ' Page 2 repeats the Cells(2) split, so a short value again leaves empty cells and
            ' repeats its last character in 50.
            sheet.Cells(88 + intFor_DGV2, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(2).Value, 2, 1) '二桁目の数字
            sheet.Cells(88 + intFor_DGV2, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(2).Value, 3, 1) '三桁目の数字
            sheet.Cells(88 + intFor_DGV2, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(2).Value, 4, 1) '四桁目の数字
            sheet.Cells(88 + intFor_DGV2, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(2).Value, 5, 1) '五桁目の数字
            sheet.Cells(88 + intFor_DGV2, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(2).Value, 1) '六桁目の数字

            ' The office number on page 2 uses the same length branches as page 1. Lengths other
            ' than 2, 3 and 4 write nothing and leave the template's cells.
            If Len(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(事業所番号).Value) = 4 Then

                sheet.Cells(88 + intFor_DGV2, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(事業所番号).Value, 1) '一桁目
                sheet.Cells(88 + intFor_DGV2, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(事業所番号).Value, 2, 1) '二桁目
                sheet.Cells(88 + intFor_DGV2, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(事業所番号).Value, 3, 1) '三桁目
                sheet.Cells(88 + intFor_DGV2, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(事業所番号).Value, 1) '四桁目

            End If

            ' Three characters clear 53 and fill 56 to 62.
            If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(事業所番号).Value)) = 3 Then

                sheet.Cells(88 + intFor_DGV2, 53) = "" '一桁目
                sheet.Cells(88 + intFor_DGV2, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(事業所番号).Value, 1) '二桁目
                sheet.Cells(88 + intFor_DGV2, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(事業所番号).Value, 2, 1) '三桁目
                sheet.Cells(88 + intFor_DGV2, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(事業所番号).Value, 1) '四桁目
            End If

            ' Two characters clear 53 and 56 and fill 59 and 62.
            If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(事業所番号).Value)) = 2 Then

                sheet.Cells(88 + intFor_DGV2, 53) = "" '一桁目
                sheet.Cells(88 + intFor_DGV2, 56) = "" '二桁目
                sheet.Cells(88 + intFor_DGV2, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(事業所番号).Value, 1) '三桁目
                sheet.Cells(88 + intFor_DGV2, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(事業所番号).Value, 1) '四桁目
            End If

            ' Pages 2 and 3 always clear columns 65 to 86, so the Cells(4) and Cells(5) amounts
            ' print on page 1 only. Cells(6), Cells(7) and Cells(10) repeat on every page.
            sheet.Cells(88 + intFor_DGV2, 65) = ""
            ' Column 68 is cleared along with 65; the two are the places of Cells(4).
            sheet.Cells(88 + intFor_DGV2, 68) = ""
            ' Columns 71 to 86 are the six places of Cells(5), cleared on this page whatever the
            ' grid holds.
            sheet.Cells(88 + intFor_DGV2, 71) = ""
            sheet.Cells(88 + intFor_DGV2, 74) = ""
            sheet.Cells(88 + intFor_DGV2, 77) = ""
            sheet.Cells(88 + intFor_DGV2, 80) = ""
            sheet.Cells(88 + intFor_DGV2, 83) = ""
            sheet.Cells(88 + intFor_DGV2, 86) = ""

            '軽減額6  開始  開始  開始  開始  開始  開始  開始  開始  開始  開始  開始  開始  開始  開始  開始  開始
            If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(6).Value) = False Then
                ' Cells(6) on page 2 follows the page 1 rules: two characters fill 89 and 92, and
                ' one character clears 89.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(6).Value)) = 2 Then
                    sheet.Cells(88 + intFor_DGV2, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(6).Value, 1)
                    sheet.Cells(88 + intFor_DGV2, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(6).Value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(6).Value)) = 1 Then
                    sheet.Cells(88 + intFor_DGV2, 89) = ""
                    sheet.Cells(88 + intFor_DGV2, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(6).Value, 1)
                End If
            Else
                sheet.Cells(88 + intFor_DGV2, 89) = ""
                sheet.Cells(88 + intFor_DGV2, 92) = ""
            End If

            ' Cells(7) on page 2 follows the page 1 rules for lengths 5 down to 1.
            If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value) = False Then
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value)) = 5 Then
                    sheet.Cells(88 + intFor_DGV2, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 1)
                    sheet.Cells(88 + intFor_DGV2, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 2, 1)
                    sheet.Cells(88 + intFor_DGV2, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 3, 1)
                    sheet.Cells(88 + intFor_DGV2, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 4, 1)
                    sheet.Cells(88 + intFor_DGV2, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 1)
                End If

                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value)) = 4 Then
                    sheet.Cells(88 + intFor_DGV2, 95) = ""
                    sheet.Cells(88 + intFor_DGV2, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 1)
                    sheet.Cells(88 + intFor_DGV2, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 2, 1)
                    sheet.Cells(88 + intFor_DGV2, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 3, 1)
                    sheet.Cells(88 + intFor_DGV2, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 1)
                End If

                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value)) = 3 Then
                    sheet.Cells(88 + intFor_DGV2, 95) = ""
                    sheet.Cells(88 + intFor_DGV2, 98) = ""
                    sheet.Cells(88 + intFor_DGV2, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 1)
                    sheet.Cells(88 + intFor_DGV2, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 2, 1)
                    sheet.Cells(88 + intFor_DGV2, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value)) = 2 Then
                    sheet.Cells(88 + intFor_DGV2, 95) = ""
                    sheet.Cells(88 + intFor_DGV2, 98) = ""
                    sheet.Cells(88 + intFor_DGV2, 101) = ""
                    sheet.Cells(88 + intFor_DGV2, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 1)
                    sheet.Cells(88 + intFor_DGV2, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value)) = 1 Then
                    sheet.Cells(88 + intFor_DGV2, 95) = ""
                    sheet.Cells(88 + intFor_DGV2, 98) = ""
                    sheet.Cells(88 + intFor_DGV2, 101) = ""
                    sheet.Cells(88 + intFor_DGV2, 104) = ""
                    ' As on page 1, a single 0 leaves column 107 blank.
                    sheet.Cells(88 + intFor_DGV2, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 1)) '一桁目
                End If
            Else
                ' A null Cells(7) clears the five cells of this page's row.
                sheet.Cells(88 + intFor_DGV2, 95) = ""
                sheet.Cells(88 + intFor_DGV2, 98) = ""
                sheet.Cells(88 + intFor_DGV2, 101) = ""
                sheet.Cells(88 + intFor_DGV2, 104) = ""
                sheet.Cells(88 + intFor_DGV2, 107) = ""
            End If

            ' Cells(10) is copied as it stands to column 110 of page 2.
            sheet.Cells(88 + intFor_DGV2, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(10).Value)
        Next


        'For個数分の繰り返し処理 3
        For intFor_DGV2 = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1

            '改行項目後のデータの書き込み開始
            sheet.Cells(150 + intFor_DGV2, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(1).Value

            ' The page 3 grid starts at row 150 (88 + 62), with the same column layout as pages 1 and 2.
            sheet.Cells(150 + intFor_DGV2, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(2).Value, 1) '一桁目の数字
            ' Page 3 splits Cells(2) the same way into columns 35 to 50, from row 150 on.
            sheet.Cells(150 + intFor_DGV2, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(2).Value, 2, 1) '二桁目の数字
            sheet.Cells(150 + intFor_DGV2, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(2).Value, 3, 1) '三桁目の数字
            sheet.Cells(150 + intFor_DGV2, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(2).Value, 4, 1) '四桁目の数字
            sheet.Cells(150 + intFor_DGV2, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(2).Value, 5, 1) '五桁目の数字
            sheet.Cells(150 + intFor_DGV2, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(2).Value, 1) '六桁目の数字

            ' The office number on page 3 goes through the same length branches.
            If Len(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(事業所番号).Value) = 4 Then

                sheet.Cells(150 + intFor_DGV2, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(事業所番号).Value, 1) '一桁目
                sheet.Cells(150 + intFor_DGV2, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(事業所番号).Value, 2, 1) '二桁目
                sheet.Cells(150 + intFor_DGV2, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(事業所番号).Value, 3, 1) '三桁目
                sheet.Cells(150 + intFor_DGV2, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(事業所番号).Value, 1) '四桁目
            End If
            ' Three characters clear 53.
            If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(事業所番号).Value)) = 3 Then

                sheet.Cells(150 + intFor_DGV2, 53) = "" '一桁目
                sheet.Cells(150 + intFor_DGV2, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(事業所番号).Value, 1) '二桁目
                sheet.Cells(150 + intFor_DGV2, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(事業所番号).Value, 2, 1) '三桁目
                sheet.Cells(150 + intFor_DGV2, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(事業所番号).Value, 1) '四桁目

            End If
            ' Two characters clear 53 and 56.
            If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(事業所番号).Value)) = 2 Then

                sheet.Cells(150 + intFor_DGV2, 53) = "" '一桁目
                sheet.Cells(150 + intFor_DGV2, 56) = "" '二桁目

                sheet.Cells(150 + intFor_DGV2, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(事業所番号).Value, 1) '三桁目
                sheet.Cells(150 + intFor_DGV2, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(事業所番号).Value, 1) '四桁目

            End If

            ' As on page 2, the burden columns 65 to 86 are cleared here.
            sheet.Cells(150 + intFor_DGV2, 65) = ""
            ' As on page 2, both places of Cells(4) are cleared.
            sheet.Cells(150 + intFor_DGV2, 68) = ""
            ' The six places of Cells(5) are cleared starting here.
            sheet.Cells(150 + intFor_DGV2, 71) = ""
            sheet.Cells(150 + intFor_DGV2, 74) = ""
            sheet.Cells(150 + intFor_DGV2, 77) = ""
            sheet.Cells(150 + intFor_DGV2, 80) = ""
            sheet.Cells(150 + intFor_DGV2, 83) = ""
            sheet.Cells(150 + intFor_DGV2, 86) = ""

            '軽減額６  開始
            If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(6).Value) = False Then
                ' Cells(6) on page 3 follows the same rules as on pages 1 and 2.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(6).Value)) = 2 Then
                    sheet.Cells(150 + intFor_DGV2, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(6).Value, 1)
                    sheet.Cells(150 + intFor_DGV2, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(6).Value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(6).Value)) = 1 Then
                    sheet.Cells(150 + intFor_DGV2, 89) = ""
                    sheet.Cells(150 + intFor_DGV2, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(6).Value, 1)
                End If
            Else
                sheet.Cells(150 + intFor_DGV2, 89) = ""
                sheet.Cells(150 + intFor_DGV2, 92) = ""
            End If

            ' Cells(7) on page 3 uses the same five-place layout.
            If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value) = False Then
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value)) = 5 Then
                    sheet.Cells(150 + intFor_DGV2, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 1)
                    sheet.Cells(150 + intFor_DGV2, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 2, 1)
                    sheet.Cells(150 + intFor_DGV2, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 3, 1)
                    sheet.Cells(150 + intFor_DGV2, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 4, 1)
                    sheet.Cells(150 + intFor_DGV2, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 1)
                End If

                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value)) = 4 Then
                    sheet.Cells(150 + intFor_DGV2, 95) = ""
                    sheet.Cells(150 + intFor_DGV2, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 1)
                    sheet.Cells(150 + intFor_DGV2, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 2, 1)
                    sheet.Cells(150 + intFor_DGV2, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 3, 1)
                    sheet.Cells(150 + intFor_DGV2, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 1)
                End If

                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value)) = 3 Then
                    sheet.Cells(150 + intFor_DGV2, 95) = ""
                    sheet.Cells(150 + intFor_DGV2, 98) = ""
                    sheet.Cells(150 + intFor_DGV2, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 1)
                    sheet.Cells(150 + intFor_DGV2, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 2, 1)
                    sheet.Cells(150 + intFor_DGV2, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 1)
                End If

                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value)) = 2 Then
                    sheet.Cells(150 + intFor_DGV2, 95) = ""
                    sheet.Cells(150 + intFor_DGV2, 98) = ""
                    sheet.Cells(150 + intFor_DGV2, 101) = ""
                    sheet.Cells(150 + intFor_DGV2, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 1)
                    sheet.Cells(150 + intFor_DGV2, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 1)
                End If

                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value)) = 1 Then
                    sheet.Cells(150 + intFor_DGV2, 95) = ""
                    sheet.Cells(150 + intFor_DGV2, 98) = ""
                    sheet.Cells(150 + intFor_DGV2, 101) = ""
                    sheet.Cells(150 + intFor_DGV2, 104) = ""
                    ' A single 0 leaves column 107 blank here too.
                    sheet.Cells(150 + intFor_DGV2, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(7).Value, 1))
                End If
            Else
                ' A null Cells(7) clears the five cells of this page's row.
                sheet.Cells(150 + intFor_DGV2, 95) = ""
                sheet.Cells(150 + intFor_DGV2, 98) = ""
                sheet.Cells(150 + intFor_DGV2, 101) = ""
                sheet.Cells(150 + intFor_DGV2, 104) = ""
                sheet.Cells(150 + intFor_DGV2, 107) = ""
            End If

            ' Cells(10) goes to column 110 of page 3, with a null written as empty text.
            sheet.Cells(150 + intFor_DGV2, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(intFor_DGV2).Cells(10).Value)
        Next


        'グループID
        sheet.Cells(62, 119) = 3
        ' Column 132 gets the page's own number, 1, 2 and 3, on rows 62, 124 and 186, while column
        ' 119 gets 3 on each page. These rows are 62 apart, like the other page blocks.
        sheet.Cells(62, 132) = 1


        'グループID
        sheet.Cells(124, 119) = 3
        ' Row 124 is row 62 plus 62, the page 2 counterpart of row 62, and column 132 gets 2.
        sheet.Cells(124, 132) = 2



        'グループID
        sheet.Cells(186, 119) = 3
        ' Row 186 is the page 3 counterpart, and column 132 gets 3, the last page.
        sheet.Cells(186, 132) = 3

        'データ書き込み終了

        '--Excelへのデータ転記終了

        ACApp.DisplayAlerts = False

        ' Version is text such as "12.0", and the comparison converts it to a number. Version 12
        ' is Excel 2007, the first release that writes .xlsx. Below that, the workbook is neither
        ' saved nor closed here.
        If ACApp.Version >= 12 Then
            ' The save path is built the same way as wbPath, so SaveAs writes back over the file
            ' opened at the start.
            Dim strSavePath As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書4複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' With DisplayAlerts off, SaveAs replaces the file of the same name in Documents without
            ' asking.
            ACApp.ActiveWorkbook.SaveAs(strSavePath)

            提供サービス_実績フォロー.Cursor = System.Windows.Forms.Cursors.Default
            ' Close(True) saves once more, to the path just used.
            ACApp.ActiveWorkbook.Close(True)
        End If

        ' Alerts are turned back on before the references are released and Excel quits. On
        ' versions below 12 the workbook is still open at this point.
        ACApp.DisplayAlerts = True

        'オブジェクトを解放する
        帳票サービス提供証明書4複数公費2作成.MRComObject(sheet, False)
        ' References are released children first, the workbook collection and workbook before the
        ' application, and ACApp only after Quit.
        帳票サービス提供証明書4複数公費2作成.MRComObject(shs, False)
        帳票サービス提供証明書4複数公費2作成.MRComObject(wb, False)
        帳票サービス提供証明書4複数公費2作成.MRComObject(wbs, False)

        'Excelを終了させる
        ACApp.Quit()
        帳票サービス提供証明書4複数公費2作成.MRComObject(ACApp, False)

    End Sub

End Module
