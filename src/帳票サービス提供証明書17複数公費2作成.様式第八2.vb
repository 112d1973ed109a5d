' Fills an existing service provision certificate workbook with one record's figures and, on Excel
' 12 or later, saves it under the same name. The single procedure reads the name, service month
' and reference number from the 提供サービス_実績フォロー form. It uses the month and number to fetch a row
' from table 様式第八 in a Jet database, then opens the workbook named from the name and month. Each
' amount is split into single digits in separate cells, written to two copies of the form 54 rows
' apart on the first sheet. The database is read and closed before any cell is written. Excel is
' then quit and its objects handed to MRComObject in a Finally block, whether or not an error
' occurs.
Partial Module 帳票サービス提供証明書17複数公費2作成

#Region "17第八号様式２"
    '****************************************
    'エクセル出力（様式第八2）
    '****************************************
    '
    Public Sub 様式第八2()

        ' Holds the Excel instance created below. Every other Excel object here is obtained
        ' through it, and it is quit and released last in the Finally.
        Dim objXls As Microsoft.Office.Interop.Excel.Application
        ' The Workbooks collection has its own variable so it can be handed to MRComObject in the
        ' Finally along with the other Excel objects.
        Dim objBooks As Microsoft.Office.Interop.Excel.Workbooks
        ' The workbook returned by Open, held so it can be released in the Finally.
        Dim objBook As Microsoft.Office.Interop.Excel.Workbook
        ' Worksheets collection of the opened workbook, held only so the sheet can be fetched from
        ' it and the collection released afterwards.
        Dim objSheetS As Microsoft.Office.Interop.Excel.Sheets
        ' The sheet that every value is written to through the With block below.
        Dim objSheet As Microsoft.Office.Interop.Excel.Worksheet
        ' Full path of the workbook to open, built from the form's name and month text.
        Dim 台帳詳細 As String
        ' Each of the seven counters drives one loop that runs 1 then 2. The counter becomes a row
        ' offset of 54 * (counter - 1): 0 on the first pass and 54 on the second.
        Dim intI As Integer
        Dim intJ As Integer
        Dim intK As Integer
        Dim intL As Integer
        Dim intM As Integer
        Dim intN As Integer
        Dim intO As Integer
        ' Assigned only inside the save branch below. When that branch is skipped it stays unset
        ' and is never read.
        Dim strFileName As String        'フォルダ及びファイル名
        '-----

        '(1)Microsoft Excel オブジェクトをコピーし、オブジェクト型変数に設定する
        objXls = New Microsoft.Office.Interop.Excel.Application
        ' The Try covers everything after the Excel instance exists, so its Finally can always
        ' quit that instance. There is no Catch, so any error still reaches the caller after Excel
        ' has been quit, such as a missing workbook, a failed query or an empty result.
        Try

        '(2)既存ファイルのフルパス+ファイル名をオブジェクト型変数に設定する。
        台帳詳細 = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書17複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & _
            提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' 台帳詳細 uses SpecialFolder.Personal, the same enumeration value as the
        ' SpecialFolder.MyDocuments used when saving, so the save goes to the folder the workbook
        ' was opened from.
        objBooks = objXls.Workbooks
        ' Opens, not read-only, a workbook that must already exist in Documents, named from
        ' the person's name and the service month on the form. Open raises an error if the file is
        ' missing.
        objBook = objBooks.Open(台帳詳細, , False)
        ' Worksheets of the opened workbook, from which the first sheet is taken on the next step.
        objSheetS = objBook.Worksheets
        ' This takes the first sheet by position, so reordering the template's sheets changes
        ' where every value lands.
        objSheet = objSheetS.Item(1)

        ' A new Excel instance starts hidden. Keeping it hidden stops the user from seeing or
        ' editing the sheet while cells are written.
        objXls.Visible = False

        '(3)ワークシートをオブジェクト型変数に設定し、操作を行う。
        objXls.Visible = False

        '台帳にデータがある場合
        Dim strConn_ADO As String
        ' Declared here but created only after the connection string is built. It is opened just
        ' for the Fill and closed in the Finally right after it.
        Dim cnn_ADO As OleDb.OleDbConnection

        ' The Jet 4.0 provider is available only to 32-bit processes, so the program must run as
        ' x86 for the connection to open. The database path is fixed.
        strConn_ADO = "Provider=Microsoft.Jet.OLEDB.4.0;" & _
                                  "Data Source=" & "C:\介護給付費請求業務_H27FYRev\介護給付費請求業務_H27FYTrial.mdb"

        ' Creating the connection does not open it; the database file is first touched by Open on
        ' the next line.
        cnn_ADO = New OleDb.OleDbConnection(strConn_ADO)
        ' Open runs outside the inner Try. If it fails, the error goes straight to the outer
        ' Finally, no cell is written and Excel is quit.
        cnn_ADO.Open()

        'データベースに対するクエリーの作成
        Dim da As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第八 WHERE 実施年月=? AND 整理番号 =" & _
                Val(提供サービス_実績フォロー.txt整理番号.Text), cnn_ADO)
        ' OLE DB placeholders are unnamed, so the month text binds to the ? by position. 整理番号 goes
        ' into the SQL text as the number Val returns, which is 0 when the text does not begin
        ' with digits.
        da.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)


        'データセットの作成
        Dim ds As New DataTable()

        'データの取得
        Try
            ' Fill builds the table's columns from the SELECT * result and adds every matching
            ' row. Each name looked up below must be a column of 様式第八, because reading an unknown
            ' column name from a DataRow throws. If no row matches, the first ds(0) lookup fails
            ' and the workbook is discarded when Excel quits.
            da.Fill(ds)
        Finally
            ' Close sits in a Finally so the database is released even when Fill throws.
            ' Everything after this works from the filled table alone.
            cnn_ADO.Close()
        End Try

        'あらかじめ名前を設定しておく
        With objSheet
            ' The form appears twice on the sheet, 54 rows apart, so each loop runs twice with the
            ' same values. Pass 1 writes rows 42 to 47 and row 50, and pass 2 writes rows 96 to
            ' 101 and row 104. Every value comes from the first row of the query result, so the
            ' query must return a row, and any further rows are ignored.
            For intI = 1 To 2
                'テーブル(2)の記入
                '負担限度額

                If Not IsDBNull(ds(0)("負担限度額1")) Then
                    ' Amounts are written one digit per cell and right-aligned, so the leading
                    ' slots of a shorter number stay blank. For 負担限度額, columns 55, 58 and 61 take
                    ' the leading digits and the ones digit goes to column 54. Example: 1234 gives
                    ' 55='1', 58='2', 61='3', 54='4', and 234 gives 55 blank, 58='2', 61='3',
                    ' 54='4'. A value of five or more digits fills only column 54.
                    .Cells(42 + (54 * (intI - 1)), 55) = IIf(Len(ds(0)("負担限度額1").ToString) = 4, Left(ds(0)("負担限度額1").ToString, 1), "")          '1
                    ' IIf evaluates every branch before choosing one. Left and Mid return shorter
                    ' or empty text for a short value instead of failing, so the branches not
                    ' chosen do no harm.
                    .Cells(42 + (54 * (intI - 1)), 58) = IIf(Len(ds(0)("負担限度額1").ToString) = 4, Mid(ds(0)("負担限度額1").ToString, 2, 1), IIf(Len(ds(0)("負担限度額1").ToString) = 3, Left(ds(0)("負担限度額1").ToString, 1), ""))         '2
                    ' Example of a two-digit value: 45 gives 55 and 58 blank, 61='4' and 54='5'. A
                    ' single digit such as 7 leaves the three leading slots blank and puts '7' in
                    ' 54.
                    .Cells(42 + (54 * (intI - 1)), 61) = IIf(Len(ds(0)("負担限度額1").ToString) = 4, Mid(ds(0)("負担限度額1").ToString, 3, 1), IIf(Len(ds(0)("負担限度額1").ToString) = 3, Mid(ds(0)("負担限度額1").ToString, 2, 1), IIf(Len(ds(0)("負担限度額1").ToString) = 2, Left(ds(0)("負担限度額1").ToString, 1), "")))       '3
                    ' The field text is compared with 0 as a number, so every field read here must
                    ' hold numeric text. A value of 0 leaves the ones slot blank, and because it
                    ' is one digit long the other slots are already blank, so zero prints as an
                    ' empty field.
                    .Cells(42 + (54 * (intI - 1)), 54) = IIf(ds(0)("負担限度額1").ToString = 0, "", Right(ds(0)("負担限度額1").ToString, 1))      '◎
                End If

                ' 負担限度額2, 3 and 4 repeat the four-slot split on rows 43, 44 and 45, plus 54 on the
                ' second pass. A DBNull field skips its whole block, so the template's contents of
                ' those cells stay as they are.
                If Not IsDBNull(ds(0)("負担限度額2")) Then
                    .Cells(43 + (54 * (intI - 1)), 55) = IIf(Len(ds(0)("負担限度額2").ToString) = 4, Left(ds(0)("負担限度額2").ToString, 1), "")          '1
                    .Cells(43 + (54 * (intI - 1)), 58) = IIf(Len(ds(0)("負担限度額2").ToString) = 4, Mid(ds(0)("負担限度額2").ToString, 2, 1), IIf(Len(ds(0)("負担限度額2").ToString) = 3, Left(ds(0)("負担限度額2").ToString, 1), ""))         '2
                    .Cells(43 + (54 * (intI - 1)), 61) = IIf(Len(ds(0)("負担限度額2").ToString) = 4, Mid(ds(0)("負担限度額2").ToString, 3, 1), IIf(Len(ds(0)("負担限度額2").ToString) = 3, Mid(ds(0)("負担限度額2").ToString, 2, 1), IIf(Len(ds(0)("負担限度額2").ToString) = 2, Left(ds(0)("負担限度額2").ToString, 1), "")))       '3
                    .Cells(43 + (54 * (intI - 1)), 54) = IIf(ds(0)("負担限度額2").ToString = 0, "", Right(ds(0)("負担限度額2").ToString, 1))      '◎
                End If

                If Not IsDBNull(ds(0)("負担限度額3")) Then
                    .Cells(44 + (54 * (intI - 1)), 55) = IIf(Len(ds(0)("負担限度額3").ToString) = 4, Left(ds(0)("負担限度額3").ToString, 1), "")          '1
                    .Cells(44 + (54 * (intI - 1)), 58) = IIf(Len(ds(0)("負担限度額3").ToString) = 4, Mid(ds(0)("負担限度額3").ToString, 2, 1), IIf(Len(ds(0)("負担限度額3").ToString) = 3, Left(ds(0)("負担限度額3").ToString, 1), ""))         '2
                    .Cells(44 + (54 * (intI - 1)), 61) = IIf(Len(ds(0)("負担限度額3").ToString) = 4, Mid(ds(0)("負担限度額3").ToString, 3, 1), IIf(Len(ds(0)("負担限度額3").ToString) = 3, Mid(ds(0)("負担限度額3").ToString, 2, 1), IIf(Len(ds(0)("負担限度額3").ToString) = 2, Left(ds(0)("負担限度額3").ToString, 1), "")))       '3
                    .Cells(44 + (54 * (intI - 1)), 54) = IIf(ds(0)("負担限度額3").ToString = 0, "", Right(ds(0)("負担限度額3").ToString, 1))      '◎
                End If

                If Not IsDBNull(ds(0)("負担限度額4")) Then
                    .Cells(45 + (54 * (intI - 1)), 55) = IIf(Len(ds(0)("負担限度額4").ToString) = 4, Left(ds(0)("負担限度額4").ToString, 1), "")          '1
                    .Cells(45 + (54 * (intI - 1)), 58) = IIf(Len(ds(0)("負担限度額4").ToString) = 4, Mid(ds(0)("負担限度額4").ToString, 2, 1), IIf(Len(ds(0)("負担限度額4").ToString) = 3, Left(ds(0)("負担限度額4").ToString, 1), ""))         '2
                    .Cells(45 + (54 * (intI - 1)), 61) = IIf(Len(ds(0)("負担限度額4").ToString) = 4, Mid(ds(0)("負担限度額4").ToString, 3, 1), IIf(Len(ds(0)("負担限度額4").ToString) = 3, Mid(ds(0)("負担限度額4").ToString, 2, 1), IIf(Len(ds(0)("負担限度額4").ToString) = 2, Left(ds(0)("負担限度額4").ToString, 1), "")))       '3
                    ' Row 45 is the last detail row. Row 46 holds the totals, and row 47 the claim
                    ' amount, written further down.
                    .Cells(45 + (54 * (intI - 1)), 54) = IIf(ds(0)("負担限度額4").ToString = 0, "", Right(ds(0)("負担限度額4").ToString, 1))       '◎
                End If

            Next intI

            '日数
            For intJ = 1 To 2
                ' Days have their own loop. The loops in this With block write cells that do not
                ' overlap: limits in 54 to 61, days in 67 and 70, cost in 73 to 88, insurance in
                ' 91 to 106, user charge in 130 to 142, and the rate on row 50. Their order
                ' therefore does not matter; only each blanking step must follow the split it
                ' clears.
                If Not IsDBNull(ds(0)("日数1")) Then
                    ' Days use two slots, tens in column 67 and ones in column 70. Example: 15
                    ' gives 67='1', 70='5', 7 gives 67 blank, 70='7', and 0 leaves both blank.
                    ' Three or more digits fill only column 70.
                    .Cells(42 + (54 * (intJ - 1)), 67) = IIf(Len(ds(0)("日数1").ToString) = 2, Left(ds(0)("日数1").ToString, 1), "")         '2
                    ' The ones slot takes the last character of any non-zero value, so 10 gives
                    ' 67='1' and 70='0'. Only a value equal to 0 prints blank.
                    .Cells(42 + (54 * (intJ - 1)), 70) = IIf(ds(0)("日数1").ToString = 0, "", Right(ds(0)("日数1").ToString, 1))        '◎
                End If

                ' 日数2 to 日数4 fill rows 43 to 45 the same way.
                If Not IsDBNull(ds(0)("日数2")) Then
                    .Cells(43 + (54 * (intJ - 1)), 67) = IIf(Len(ds(0)("日数2").ToString) = 2, Left(ds(0)("日数2").ToString, 1), "")         '2
                    .Cells(43 + (54 * (intJ - 1)), 70) = IIf(ds(0)("日数2").ToString = 0, "", Right(ds(0)("日数2").ToString, 1))        '◎
                End If

                If Not IsDBNull(ds(0)("日数3")) Then
                    .Cells(44 + (54 * (intJ - 1)), 67) = IIf(Len(ds(0)("日数3").ToString) = 2, Left(ds(0)("日数3").ToString, 1), "")         '2
                    .Cells(44 + (54 * (intJ - 1)), 70) = IIf(ds(0)("日数3").ToString = 0, "", Right(ds(0)("日数3").ToString, 1))        '◎
                End If

                If Not IsDBNull(ds(0)("日数4")) Then
                    .Cells(45 + (54 * (intJ - 1)), 67) = IIf(Len(ds(0)("日数4").ToString) = 2, Left(ds(0)("日数4").ToString, 1), "")         '2
                    .Cells(45 + (54 * (intJ - 1)), 70) = IIf(ds(0)("日数4").ToString = 0, "", Right(ds(0)("日数4").ToString, 1))        '◎
                End If
            Next intJ

            ' This loop handles both the cost and the insurance share of the four detail rows,
            ' each followed by its blanking step, on both copies of the form.
            For intK = 1 To 2
                '費用額
                If Not IsDBNull(ds(0)("費用額1")) Then
                    ' Cost amounts use six slots: columns 73 to 85 in steps of 3 for the leading
                    ' digits and 88 for the ones digit. Example: 4521 gives 73 and 76 blank,
                    ' 79='4', 82='5', 85='2', 88='1'. Seven or more digits fill only column 88.
                    .Cells(42 + (54 * (intK - 1)), 73) = IIf(Len(ds(0)("費用額1").ToString) = 6, Left(ds(0)("費用額1").ToString, 1), "")        '1
                    ' Six-digit example: 123456 gives 73='1', 76='2', 79='3', 82='4', 85='5',
                    ' 88='6'. Each cell tests the length on its own, so a five-digit value shifts
                    ' right by one slot and leaves 73 blank.
                    .Cells(42 + (54 * (intK - 1)), 76) = IIf(Len(ds(0)("費用額1").ToString) = 6, Mid(ds(0)("費用額1").ToString, 2, 1), IIf(Len(ds(0)("費用額1").ToString) = 5, Left(ds(0)("費用額1").ToString, 1), ""))           '5
                    .Cells(42 + (54 * (intK - 1)), 79) = IIf(Len(ds(0)("費用額1").ToString) = 6, Mid(ds(0)("費用額1").ToString, 3, 1), IIf(Len(ds(0)("費用額1").ToString) = 5, Mid(ds(0)("費用額1").ToString, 2, 1), IIf(Len(ds(0)("費用額1").ToString) = 4, Left(ds(0)("費用額1").ToString, 1), "")))       '9
                    .Cells(42 + (54 * (intK - 1)), 82) = IIf(Len(ds(0)("費用額1").ToString) = 6, Mid(ds(0)("費用額1").ToString, 4, 1), IIf(Len(ds(0)("費用額1").ToString) = 5, Mid(ds(0)("費用額1").ToString, 3, 1), IIf(Len(ds(0)("費用額1").ToString) = 4, Mid(ds(0)("費用額1").ToString, 2, 1), IIf(Len(ds(0)("費用額1").ToString) = 3, Left(ds(0)("費用額1").ToString, 1), ""))))       '3
                    ' Two-digit example: 37 leaves every leading slot blank except 85='3', with
                    ' '7' in 88.
                    .Cells(42 + (54 * (intK - 1)), 85) = IIf(Len(ds(0)("費用額1").ToString) = 6, Mid(ds(0)("費用額1").ToString, 5, 1), IIf(Len(ds(0)("費用額1").ToString) = 5, Mid(ds(0)("費用額1").ToString, 4, 1), IIf(Len(ds(0)("費用額1").ToString) = 4, Mid(ds(0)("費用額1").ToString, 3, 1), IIf(Len(ds(0)("費用額1").ToString) = 3, Mid(ds(0)("費用額1").ToString, 2, 1), IIf(Len(ds(0)("費用額1").ToString) = 2, Left(ds(0)("費用額1").ToString, 1), "")))))      '0
                    ' The text is compared with 0 as a number, so 100 still prints '0' in 88; only
                    ' a value equal to zero is blanked.
                    .Cells(42 + (54 * (intK - 1)), 88) = IIf(ds(0)("費用額1").ToString = 0, "", Right(ds(0)("費用額1").ToString, 1))     '◎
                End If

                ' 費用額2 to 費用額4 fill rows 43 to 45 with the same six-slot split.
                If Not IsDBNull(ds(0)("費用額2")) Then
                    .Cells(43 + (54 * (intK - 1)), 73) = IIf(Len(ds(0)("費用額2").ToString) = 6, Left(ds(0)("費用額2").ToString, 1), "")        '1
                    .Cells(43 + (54 * (intK - 1)), 76) = IIf(Len(ds(0)("費用額2").ToString) = 6, Mid(ds(0)("費用額2").ToString, 2, 1), IIf(Len(ds(0)("費用額2").ToString) = 5, Left(ds(0)("費用額2").ToString, 1), ""))           '5
                    .Cells(43 + (54 * (intK - 1)), 79) = IIf(Len(ds(0)("費用額2").ToString) = 6, Mid(ds(0)("費用額2").ToString, 3, 1), IIf(Len(ds(0)("費用額2").ToString) = 5, Mid(ds(0)("費用額2").ToString, 2, 1), IIf(Len(ds(0)("費用額2").ToString) = 4, Left(ds(0)("費用額2").ToString, 1), "")))       '9
                    .Cells(43 + (54 * (intK - 1)), 82) = IIf(Len(ds(0)("費用額2").ToString) = 6, Mid(ds(0)("費用額2").ToString, 4, 1), IIf(Len(ds(0)("費用額2").ToString) = 5, Mid(ds(0)("費用額2").ToString, 3, 1), IIf(Len(ds(0)("費用額2").ToString) = 4, Mid(ds(0)("費用額2").ToString, 2, 1), IIf(Len(ds(0)("費用額2").ToString) = 3, Left(ds(0)("費用額2").ToString, 1), ""))))       '3
                    .Cells(43 + (54 * (intK - 1)), 85) = IIf(Len(ds(0)("費用額2").ToString) = 6, Mid(ds(0)("費用額2").ToString, 5, 1), IIf(Len(ds(0)("費用額2").ToString) = 5, Mid(ds(0)("費用額2").ToString, 4, 1), IIf(Len(ds(0)("費用額2").ToString) = 4, Mid(ds(0)("費用額2").ToString, 3, 1), IIf(Len(ds(0)("費用額2").ToString) = 3, Mid(ds(0)("費用額2").ToString, 2, 1), IIf(Len(ds(0)("費用額2").ToString) = 2, Left(ds(0)("費用額2").ToString, 1), "")))))      '0
                    .Cells(43 + (54 * (intK - 1)), 88) = IIf(ds(0)("費用額2").ToString = 0, "", Right(ds(0)("費用額2").ToString, 1))     '◎
                End If

                If Not IsDBNull(ds(0)("費用額3")) Then
                    .Cells(44 + (54 * (intK - 1)), 73) = IIf(Len(ds(0)("費用額3").ToString) = 6, Left(ds(0)("費用額3").ToString, 1), "")        '1
                    .Cells(44 + (54 * (intK - 1)), 76) = IIf(Len(ds(0)("費用額3").ToString) = 6, Mid(ds(0)("費用額3").ToString, 2, 1), IIf(Len(ds(0)("費用額3").ToString) = 5, Left(ds(0)("費用額3").ToString, 1), ""))           '5
                    .Cells(44 + (54 * (intK - 1)), 79) = IIf(Len(ds(0)("費用額3").ToString) = 6, Mid(ds(0)("費用額3").ToString, 3, 1), IIf(Len(ds(0)("費用額3").ToString) = 5, Mid(ds(0)("費用額3").ToString, 2, 1), IIf(Len(ds(0)("費用額3").ToString) = 4, Left(ds(0)("費用額3").ToString, 1), "")))       '9
                    .Cells(44 + (54 * (intK - 1)), 82) = IIf(Len(ds(0)("費用額3").ToString) = 6, Mid(ds(0)("費用額3").ToString, 4, 1), IIf(Len(ds(0)("費用額3").ToString) = 5, Mid(ds(0)("費用額3").ToString, 3, 1), IIf(Len(ds(0)("費用額3").ToString) = 4, Mid(ds(0)("費用額3").ToString, 2, 1), IIf(Len(ds(0)("費用額3").ToString) = 3, Left(ds(0)("費用額3").ToString, 1), ""))))       '3
                    .Cells(44 + (54 * (intK - 1)), 85) = IIf(Len(ds(0)("費用額3").ToString) = 6, Mid(ds(0)("費用額3").ToString, 5, 1), IIf(Len(ds(0)("費用額3").ToString) = 5, Mid(ds(0)("費用額3").ToString, 4, 1), IIf(Len(ds(0)("費用額3").ToString) = 4, Mid(ds(0)("費用額3").ToString, 3, 1), IIf(Len(ds(0)("費用額3").ToString) = 3, Mid(ds(0)("費用額3").ToString, 2, 1), IIf(Len(ds(0)("費用額3").ToString) = 2, Left(ds(0)("費用額3").ToString, 1), "")))))      '0
                    .Cells(44 + (54 * (intK - 1)), 88) = IIf(ds(0)("費用額3").ToString = 0, "", Right(ds(0)("費用額3").ToString, 1))     '◎
                End If

                If Not IsDBNull(ds(0)("費用額4")) Then
                    .Cells(45 + (54 * (intK - 1)), 73) = IIf(Len(ds(0)("費用額4").ToString) = 6, Left(ds(0)("費用額4").ToString, 1), "")        '1
                    .Cells(45 + (54 * (intK - 1)), 76) = IIf(Len(ds(0)("費用額4").ToString) = 6, Mid(ds(0)("費用額4").ToString, 2, 1), IIf(Len(ds(0)("費用額4").ToString) = 5, Left(ds(0)("費用額4").ToString, 1), ""))           '5
                    .Cells(45 + (54 * (intK - 1)), 79) = IIf(Len(ds(0)("費用額4").ToString) = 6, Mid(ds(0)("費用額4").ToString, 3, 1), IIf(Len(ds(0)("費用額4").ToString) = 5, Mid(ds(0)("費用額4").ToString, 2, 1), IIf(Len(ds(0)("費用額4").ToString) = 4, Left(ds(0)("費用額4").ToString, 1), "")))       '9
                    .Cells(45 + (54 * (intK - 1)), 82) = IIf(Len(ds(0)("費用額4").ToString) = 6, Mid(ds(0)("費用額4").ToString, 4, 1), IIf(Len(ds(0)("費用額4").ToString) = 5, Mid(ds(0)("費用額4").ToString, 3, 1), IIf(Len(ds(0)("費用額4").ToString) = 4, Mid(ds(0)("費用額4").ToString, 2, 1), IIf(Len(ds(0)("費用額4").ToString) = 3, Left(ds(0)("費用額4").ToString, 1), ""))))       '3
                    .Cells(45 + (54 * (intK - 1)), 85) = IIf(Len(ds(0)("費用額4").ToString) = 6, Mid(ds(0)("費用額4").ToString, 5, 1), IIf(Len(ds(0)("費用額4").ToString) = 5, Mid(ds(0)("費用額4").ToString, 4, 1), IIf(Len(ds(0)("費用額4").ToString) = 4, Mid(ds(0)("費用額4").ToString, 3, 1), IIf(Len(ds(0)("費用額4").ToString) = 3, Mid(ds(0)("費用額4").ToString, 2, 1), IIf(Len(ds(0)("費用額4").ToString) = 2, Left(ds(0)("費用額4").ToString, 1), "")))))      '0
                    .Cells(45 + (54 * (intK - 1)), 88) = IIf(ds(0)("費用額4").ToString = 0, "", Right(ds(0)("費用額4").ToString, 1))       '◎
                End If

                ' This runs after the digit split above and overrides it. Any cost whose text
                ' starts with '0' blanks all six slots of its row, including text such as a
                ' fraction below one that the split would otherwise spread over the slots. Keep it
                ' after the split, or the split would rewrite the cells.
                If Left(ds(0)("費用額1").ToString, 1) = "0" Then
                    ' A DBNull cost has empty text, so Left returns "" and this block is skipped.
                    ' Its cells keep what the template holds, just as the split above left them
                    ' alone.
                    .Cells(42 + (54 * (intK - 1)), 73) = ""      '1
                    .Cells(42 + (54 * (intK - 1)), 76) = ""           '5
                    .Cells(42 + (54 * (intK - 1)), 79) = ""       '9
                    .Cells(42 + (54 * (intK - 1)), 82) = ""       '3
                    .Cells(42 + (54 * (intK - 1)), 85) = ""      '0
                    ' Example: for text '0.5' the split above puts '0', '.' and '5' in columns 82,
                    ' 85 and 88, and this block clears them again.
                    .Cells(42 + (54 * (intK - 1)), 88) = ""     '◎
                End If

                ' Each detail row has its own check, so one row can be blanked while the others
                ' keep their digits.
                If Left(ds(0)("費用額2").ToString, 1) = "0" Then
                    .Cells(43 + (54 * (intK - 1)), 73) = ""      '1
                    .Cells(43 + (54 * (intK - 1)), 76) = ""           '5
                    .Cells(43 + (54 * (intK - 1)), 79) = ""       '9
                    .Cells(43 + (54 * (intK - 1)), 82) = ""       '3
                    .Cells(43 + (54 * (intK - 1)), 85) = ""      '0
                    .Cells(43 + (54 * (intK - 1)), 88) = ""     '◎
                End If

                If Left(ds(0)("費用額3").ToString, 1) = "0" Then
                    .Cells(44 + (54 * (intK - 1)), 73) = ""      '1
                    .Cells(44 + (54 * (intK - 1)), 76) = ""           '5
                    .Cells(44 + (54 * (intK - 1)), 79) = ""       '9
                    .Cells(44 + (54 * (intK - 1)), 82) = ""       '3
                    .Cells(44 + (54 * (intK - 1)), 85) = ""      '0
                    .Cells(44 + (54 * (intK - 1)), 88) = ""     '◎
                End If

                If Left(ds(0)("費用額4").ToString, 1) = "0" Then
                    .Cells(45 + (54 * (intK - 1)), 73) = ""      '1
                    .Cells(45 + (54 * (intK - 1)), 76) = ""           '5
                    .Cells(45 + (54 * (intK - 1)), 79) = ""       '9
                    .Cells(45 + (54 * (intK - 1)), 82) = ""       '3
                    .Cells(45 + (54 * (intK - 1)), 85) = ""      '0
                    .Cells(45 + (54 * (intK - 1)), 88) = ""     '◎
                End If

                '保険分
                If Not IsDBNull(ds(0)("保険分1")) Then
                    ' The insurance share uses the same six-slot split as the cost, shifted to
                    ' columns 91 to 103 with the ones digit in 106.
                    .Cells(42 + (54 * (intK - 1)), 91) = IIf(Len(ds(0)("保険分1").ToString) = 6, Left(ds(0)("保険分1").ToString, 1), "")        '1
                    .Cells(42 + (54 * (intK - 1)), 94) = IIf(Len(ds(0)("保険分1").ToString) = 6, Mid(ds(0)("保険分1").ToString, 2, 1), IIf(Len(ds(0)("保険分1").ToString) = 5, Left(ds(0)("保険分1").ToString, 1), ""))           '5
                    .Cells(42 + (54 * (intK - 1)), 97) = IIf(Len(ds(0)("保険分1").ToString) = 6, Mid(ds(0)("保険分1").ToString, 3, 1), IIf(Len(ds(0)("保険分1").ToString) = 5, Mid(ds(0)("保険分1").ToString, 2, 1), IIf(Len(ds(0)("保険分1").ToString) = 4, Left(ds(0)("保険分1").ToString, 1), "")))       '9
                    .Cells(42 + (54 * (intK - 1)), 100) = IIf(Len(ds(0)("保険分1").ToString) = 6, Mid(ds(0)("保険分1").ToString, 4, 1), IIf(Len(ds(0)("保険分1").ToString) = 5, Mid(ds(0)("保険分1").ToString, 3, 1), IIf(Len(ds(0)("保険分1").ToString) = 4, Mid(ds(0)("保険分1").ToString, 2, 1), IIf(Len(ds(0)("保険分1").ToString) = 3, Left(ds(0)("保険分1").ToString, 1), ""))))       '3
                    .Cells(42 + (54 * (intK - 1)), 103) = IIf(Len(ds(0)("保険分1").ToString) = 6, Mid(ds(0)("保険分1").ToString, 5, 1), IIf(Len(ds(0)("保険分1").ToString) = 5, Mid(ds(0)("保険分1").ToString, 4, 1), IIf(Len(ds(0)("保険分1").ToString) = 4, Mid(ds(0)("保険分1").ToString, 3, 1), IIf(Len(ds(0)("保険分1").ToString) = 3, Mid(ds(0)("保険分1").ToString, 2, 1), IIf(Len(ds(0)("保険分1").ToString) = 2, Left(ds(0)("保険分1").ToString, 1), "")))))      '0
                    ' Five-digit example: 98765 gives 91 blank, 94='9', 97='8', 100='7', 103='6',
                    ' and the ones digit '5' in 106.
                    .Cells(42 + (54 * (intK - 1)), 106) = IIf(ds(0)("保険分1").ToString = 0, "", Right(ds(0)("保険分1").ToString, 1))    '◎
                End If

                ' 保険分2 to 保険分4 follow on rows 43 to 45.
                If Not IsDBNull(ds(0)("保険分2")) Then
                    .Cells(43 + (54 * (intK - 1)), 91) = IIf(Len(ds(0)("保険分2").ToString) = 6, Left(ds(0)("保険分2").ToString, 1), "")        '1
                    .Cells(43 + (54 * (intK - 1)), 94) = IIf(Len(ds(0)("保険分2").ToString) = 6, Mid(ds(0)("保険分2").ToString, 2, 1), IIf(Len(ds(0)("保険分2").ToString) = 5, Left(ds(0)("保険分2").ToString, 1), ""))           '5
                    .Cells(43 + (54 * (intK - 1)), 97) = IIf(Len(ds(0)("保険分2").ToString) = 6, Mid(ds(0)("保険分2").ToString, 3, 1), IIf(Len(ds(0)("保険分2").ToString) = 5, Mid(ds(0)("保険分2").ToString, 2, 1), IIf(Len(ds(0)("保険分2").ToString) = 4, Left(ds(0)("保険分2").ToString, 1), "")))       '9
                    .Cells(43 + (54 * (intK - 1)), 100) = IIf(Len(ds(0)("保険分2").ToString) = 6, Mid(ds(0)("保険分2").ToString, 4, 1), IIf(Len(ds(0)("保険分2").ToString) = 5, Mid(ds(0)("保険分2").ToString, 3, 1), IIf(Len(ds(0)("保険分2").ToString) = 4, Mid(ds(0)("保険分2").ToString, 2, 1), IIf(Len(ds(0)("保険分2").ToString) = 3, Left(ds(0)("保険分2").ToString, 1), ""))))       '3
                    .Cells(43 + (54 * (intK - 1)), 103) = IIf(Len(ds(0)("保険分2").ToString) = 6, Mid(ds(0)("保険分2").ToString, 5, 1), IIf(Len(ds(0)("保険分2").ToString) = 5, Mid(ds(0)("保険分2").ToString, 4, 1), IIf(Len(ds(0)("保険分2").ToString) = 4, Mid(ds(0)("保険分2").ToString, 3, 1), IIf(Len(ds(0)("保険分2").ToString) = 3, Mid(ds(0)("保険分2").ToString, 2, 1), IIf(Len(ds(0)("保険分2").ToString) = 2, Left(ds(0)("保険分2").ToString, 1), "")))))      '0
                    .Cells(43 + (54 * (intK - 1)), 106) = IIf(ds(0)("保険分2").ToString = 0, "", Right(ds(0)("保険分2").ToString, 1))    '◎
                End If

                If Not IsDBNull(ds(0)("保険分3")) Then
                    .Cells(44 + (54 * (intK - 1)), 91) = IIf(Len(ds(0)("保険分3").ToString) = 6, Left(ds(0)("保険分3").ToString, 1), "")        '1
                    .Cells(44 + (54 * (intK - 1)), 94) = IIf(Len(ds(0)("保険分3").ToString) = 6, Mid(ds(0)("保険分3").ToString, 2, 1), IIf(Len(ds(0)("保険分3").ToString) = 5, Left(ds(0)("保険分3").ToString, 1), ""))           '5
                    .Cells(44 + (54 * (intK - 1)), 97) = IIf(Len(ds(0)("保険分3").ToString) = 6, Mid(ds(0)("保険分3").ToString, 3, 1), IIf(Len(ds(0)("保険分3").ToString) = 5, Mid(ds(0)("保険分3").ToString, 2, 1), IIf(Len(ds(0)("保険分3").ToString) = 4, Left(ds(0)("保険分3").ToString, 1), "")))       '9
                    .Cells(44 + (54 * (intK - 1)), 100) = IIf(Len(ds(0)("保険分3").ToString) = 6, Mid(ds(0)("保険分3").ToString, 4, 1), IIf(Len(ds(0)("保険分3").ToString) = 5, Mid(ds(0)("保険分3").ToString, 3, 1), IIf(Len(ds(0)("保険分3").ToString) = 4, Mid(ds(0)("保険分3").ToString, 2, 1), IIf(Len(ds(0)("保険分3").ToString) = 3, Left(ds(0)("保険分3").ToString, 1), ""))))       '3
                    .Cells(44 + (54 * (intK - 1)), 103) = IIf(Len(ds(0)("保険分3").ToString) = 6, Mid(ds(0)("保険分3").ToString, 5, 1), IIf(Len(ds(0)("保険分3").ToString) = 5, Mid(ds(0)("保険分3").ToString, 4, 1), IIf(Len(ds(0)("保険分3").ToString) = 4, Mid(ds(0)("保険分3").ToString, 3, 1), IIf(Len(ds(0)("保険分3").ToString) = 3, Mid(ds(0)("保険分3").ToString, 2, 1), IIf(Len(ds(0)("保険分3").ToString) = 2, Left(ds(0)("保険分3").ToString, 1), "")))))      '0
                    .Cells(44 + (54 * (intK - 1)), 106) = IIf(ds(0)("保険分3").ToString = 0, "", Right(ds(0)("保険分3").ToString, 1))    '◎
                End If

                If Not IsDBNull(ds(0)("保険分4")) Then
                    .Cells(45 + (54 * (intK - 1)), 91) = IIf(Len(ds(0)("保険分4").ToString) = 6, Left(ds(0)("保険分4").ToString, 1), "")        '1
                    .Cells(45 + (54 * (intK - 1)), 94) = IIf(Len(ds(0)("保険分4").ToString) = 6, Mid(ds(0)("保険分4").ToString, 2, 1), IIf(Len(ds(0)("保険分4").ToString) = 5, Left(ds(0)("保険分4").ToString, 1), ""))           '5
                    .Cells(45 + (54 * (intK - 1)), 97) = IIf(Len(ds(0)("保険分4").ToString) = 6, Mid(ds(0)("保険分4").ToString, 3, 1), IIf(Len(ds(0)("保険分4").ToString) = 5, Mid(ds(0)("保険分4").ToString, 2, 1), IIf(Len(ds(0)("保険分4").ToString) = 4, Left(ds(0)("保険分4").ToString, 1), "")))       '9
                    .Cells(45 + (54 * (intK - 1)), 100) = IIf(Len(ds(0)("保険分4").ToString) = 6, Mid(ds(0)("保険分4").ToString, 4, 1), IIf(Len(ds(0)("保険分4").ToString) = 5, Mid(ds(0)("保険分4").ToString, 3, 1), IIf(Len(ds(0)("保険分4").ToString) = 4, Mid(ds(0)("保険分4").ToString, 2, 1), IIf(Len(ds(0)("保険分4").ToString) = 3, Left(ds(0)("保険分4").ToString, 1), ""))))       '3
                    .Cells(45 + (54 * (intK - 1)), 103) = IIf(Len(ds(0)("保険分4").ToString) = 6, Mid(ds(0)("保険分4").ToString, 5, 1), IIf(Len(ds(0)("保険分4").ToString) = 5, Mid(ds(0)("保険分4").ToString, 4, 1), IIf(Len(ds(0)("保険分4").ToString) = 4, Mid(ds(0)("保険分4").ToString, 3, 1), IIf(Len(ds(0)("保険分4").ToString) = 3, Mid(ds(0)("保険分4").ToString, 2, 1), IIf(Len(ds(0)("保険分4").ToString) = 2, Left(ds(0)("保険分4").ToString, 1), "")))))      '0
                    ' Row 45's insurance share is the last detail value split in this loop before
                    ' the blanking checks run.
                    .Cells(45 + (54 * (intK - 1)), 106) = IIf(ds(0)("保険分4").ToString = 0, "", Right(ds(0)("保険分4").ToString, 1))    '◎
                End If

                ' This is the same override as for the cost: text starting with '0' blanks columns
                ' 91 to 106 of the row. Keep it after the split.
                If Left(ds(0)("保険分1").ToString, 1) = "0" Then
                    ' As with the cost check, a DBNull insurance share has empty text and skips
                    ' this block.
                    .Cells(42 + (54 * (intK - 1)), 91) = ""      '1
                    .Cells(42 + (54 * (intK - 1)), 94) = ""      '5
                    .Cells(42 + (54 * (intK - 1)), 97) = ""      '9
                    .Cells(42 + (54 * (intK - 1)), 100) = ""     '3
                    .Cells(42 + (54 * (intK - 1)), 103) = ""      '0
                    .Cells(42 + (54 * (intK - 1)), 106) = ""      '◎
                End If

                If Left(ds(0)("保険分2").ToString, 1) = "0" Then
                    .Cells(43 + (54 * (intK - 1)), 91) = ""      '1
                    .Cells(43 + (54 * (intK - 1)), 94) = ""      '5
                    .Cells(43 + (54 * (intK - 1)), 97) = ""      '9
                    .Cells(43 + (54 * (intK - 1)), 100) = ""     '3
                    .Cells(43 + (54 * (intK - 1)), 103) = ""      '0
                    .Cells(43 + (54 * (intK - 1)), 106) = ""      '◎
                End If

                If Left(ds(0)("保険分3").ToString, 1) = "0" Then
                    .Cells(44 + (54 * (intK - 1)), 91) = ""      '1
                    .Cells(44 + (54 * (intK - 1)), 94) = ""      '5
                    .Cells(44 + (54 * (intK - 1)), 97) = ""      '9
                    .Cells(44 + (54 * (intK - 1)), 100) = ""     '3
                    .Cells(44 + (54 * (intK - 1)), 103) = ""      '0
                    .Cells(44 + (54 * (intK - 1)), 106) = ""      '◎
                End If

                If Left(ds(0)("保険分4").ToString, 1) = "0" Then
                    .Cells(45 + (54 * (intK - 1)), 91) = ""      '1
                    .Cells(45 + (54 * (intK - 1)), 94) = ""      '5
                    .Cells(45 + (54 * (intK - 1)), 97) = ""      '9
                    .Cells(45 + (54 * (intK - 1)), 100) = ""     '3
                    .Cells(45 + (54 * (intK - 1)), 103) = ""      '0
                    .Cells(45 + (54 * (intK - 1)), 106) = ""      '◎
                End If
            Next intK

            'テーブル(2)の記入
            '利用者負担
            For intL = 1 To 2
                If Not IsDBNull(ds(0)("利用者負担額1")) Then
                    ' The user charge has five slots: columns 130 to 139 in steps of 3 for the
                    ' leading digits and 142 for the ones digit. Example: 12345 gives 130='1',
                    ' 133='2', 136='3', 139='4', 142='5'. No later step clears these cells on a
                    ' leading '0', but a plain 0 still prints blank.
                    .Cells(42 + (54 * (intL - 1)), 130) = IIf(Len(ds(0)("利用者負担額1").ToString) = 5, Left(ds(0)("利用者負担額1").ToString, 1), "")        '1
                    ' Four-digit example: 3800 gives 130 blank, 133='3', 136='8', 139='0',
                    ' 142='0'. Inner and trailing zeros print; only a value equal to 0 blanks the
                    ' ones slot. Six or more digits match no length test and fill only 142.
                    .Cells(42 + (54 * (intL - 1)), 133) = IIf(Len(ds(0)("利用者負担額1").ToString) = 5, Mid(ds(0)("利用者負担額1").ToString, 2, 1), IIf(Len(ds(0)("利用者負担額1").ToString) = 4, Left(ds(0)("利用者負担額1").ToString, 1), ""))           '5
                    .Cells(42 + (54 * (intL - 1)), 136) = IIf(Len(ds(0)("利用者負担額1").ToString) = 5, Mid(ds(0)("利用者負担額1").ToString, 3, 1), IIf(Len(ds(0)("利用者負担額1").ToString) = 4, Mid(ds(0)("利用者負担額1").ToString, 2, 1), IIf(Len(ds(0)("利用者負担額1").ToString) = 3, Left(ds(0)("利用者負担額1").ToString, 1), "")))       '9
                    .Cells(42 + (54 * (intL - 1)), 139) = IIf(Len(ds(0)("利用者負担額1").ToString) = 5, Mid(ds(0)("利用者負担額1").ToString, 4, 1), IIf(Len(ds(0)("利用者負担額1").ToString) = 4, Mid(ds(0)("利用者負担額1").ToString, 3, 1), IIf(Len(ds(0)("利用者負担額1").ToString) = 3, Mid(ds(0)("利用者負担額1").ToString, 2, 1), IIf(Len(ds(0)("利用者負担額1").ToString) = 2, Left(ds(0)("利用者負担額1").ToString, 1), ""))))       '3
                    .Cells(42 + (54 * (intL - 1)), 142) = IIf(ds(0)("利用者負担額1").ToString = 0, "", Right(ds(0)("利用者負担額1").ToString, 1))   '◎
                End If

                ' 利用者負担額2 to 4 go on rows 43 to 45 with the same five-slot split.
                If Not IsDBNull(ds(0)("利用者負担額2")) Then
                    .Cells(43 + (54 * (intL - 1)), 130) = IIf(Len(ds(0)("利用者負担額2").ToString) = 5, Left(ds(0)("利用者負担額2").ToString, 1), "")        '1
                    .Cells(43 + (54 * (intL - 1)), 133) = IIf(Len(ds(0)("利用者負担額2").ToString) = 5, Mid(ds(0)("利用者負担額2").ToString, 2, 1), IIf(Len(ds(0)("利用者負担額2").ToString) = 4, Left(ds(0)("利用者負担額2").ToString, 1), ""))           '5
                    .Cells(43 + (54 * (intL - 1)), 136) = IIf(Len(ds(0)("利用者負担額2").ToString) = 5, Mid(ds(0)("利用者負担額2").ToString, 3, 1), IIf(Len(ds(0)("利用者負担額2").ToString) = 4, Mid(ds(0)("利用者負担額2").ToString, 2, 1), IIf(Len(ds(0)("利用者負担額2").ToString) = 3, Left(ds(0)("利用者負担額2").ToString, 1), "")))       '9
                    .Cells(43 + (54 * (intL - 1)), 139) = IIf(Len(ds(0)("利用者負担額2").ToString) = 5, Mid(ds(0)("利用者負担額2").ToString, 4, 1), IIf(Len(ds(0)("利用者負担額2").ToString) = 4, Mid(ds(0)("利用者負担額2").ToString, 3, 1), IIf(Len(ds(0)("利用者負担額2").ToString) = 3, Mid(ds(0)("利用者負担額2").ToString, 2, 1), IIf(Len(ds(0)("利用者負担額2").ToString) = 2, Left(ds(0)("利用者負担額2").ToString, 1), ""))))       '3
                    .Cells(43 + (54 * (intL - 1)), 142) = IIf(ds(0)("利用者負担額2").ToString = 0, "", Right(ds(0)("利用者負担額2").ToString, 1))   '◎
                End If

                If Not IsDBNull(ds(0)("利用者負担額3")) Then
                    .Cells(44 + (54 * (intL - 1)), 130) = IIf(Len(ds(0)("利用者負担額3").ToString) = 5, Left(ds(0)("利用者負担額3").ToString, 1), "")        '1
                    .Cells(44 + (54 * (intL - 1)), 133) = IIf(Len(ds(0)("利用者負担額3").ToString) = 5, Mid(ds(0)("利用者負担額3").ToString, 2, 1), IIf(Len(ds(0)("利用者負担額3").ToString) = 4, Left(ds(0)("利用者負担額3").ToString, 1), ""))           '5
                    .Cells(44 + (54 * (intL - 1)), 136) = IIf(Len(ds(0)("利用者負担額3").ToString) = 5, Mid(ds(0)("利用者負担額3").ToString, 3, 1), IIf(Len(ds(0)("利用者負担額3").ToString) = 4, Mid(ds(0)("利用者負担額3").ToString, 2, 1), IIf(Len(ds(0)("利用者負担額3").ToString) = 3, Left(ds(0)("利用者負担額3").ToString, 1), "")))       '9
                    .Cells(44 + (54 * (intL - 1)), 139) = IIf(Len(ds(0)("利用者負担額3").ToString) = 5, Mid(ds(0)("利用者負担額3").ToString, 4, 1), IIf(Len(ds(0)("利用者負担額3").ToString) = 4, Mid(ds(0)("利用者負担額3").ToString, 3, 1), IIf(Len(ds(0)("利用者負担額3").ToString) = 3, Mid(ds(0)("利用者負担額3").ToString, 2, 1), IIf(Len(ds(0)("利用者負担額3").ToString) = 2, Left(ds(0)("利用者負担額3").ToString, 1), ""))))       '3
                    .Cells(44 + (54 * (intL - 1)), 142) = IIf(ds(0)("利用者負担額3").ToString = 0, "", Right(ds(0)("利用者負担額3").ToString, 1))   '◎
                End If

                If Not IsDBNull(ds(0)("利用者負担額4")) Then
                    .Cells(45 + (54 * (intL - 1)), 130) = IIf(Len(ds(0)("利用者負担額4").ToString) = 5, Left(ds(0)("利用者負担額4").ToString, 1), "")        '1
                    .Cells(45 + (54 * (intL - 1)), 133) = IIf(Len(ds(0)("利用者負担額4").ToString) = 5, Mid(ds(0)("利用者負担額4").ToString, 2, 1), IIf(Len(ds(0)("利用者負担額4").ToString) = 4, Left(ds(0)("利用者負担額4").ToString, 1), ""))           '5
                    .Cells(45 + (54 * (intL - 1)), 136) = IIf(Len(ds(0)("利用者負担額4").ToString) = 5, Mid(ds(0)("利用者負担額4").ToString, 3, 1), IIf(Len(ds(0)("利用者負担額4").ToString) = 4, Mid(ds(0)("利用者負担額4").ToString, 2, 1), IIf(Len(ds(0)("利用者負担額4").ToString) = 3, Left(ds(0)("利用者負担額4").ToString, 1), "")))       '9
                    .Cells(45 + (54 * (intL - 1)), 139) = IIf(Len(ds(0)("利用者負担額4").ToString) = 5, Mid(ds(0)("利用者負担額4").ToString, 4, 1), IIf(Len(ds(0)("利用者負担額4").ToString) = 4, Mid(ds(0)("利用者負担額4").ToString, 3, 1), IIf(Len(ds(0)("利用者負担額4").ToString) = 3, Mid(ds(0)("利用者負担額4").ToString, 2, 1), IIf(Len(ds(0)("利用者負担額4").ToString) = 2, Left(ds(0)("利用者負担額4").ToString, 1), ""))))       '3
                    .Cells(45 + (54 * (intL - 1)), 142) = IIf(ds(0)("利用者負担額4").ToString = 0, "", Right(ds(0)("利用者負担額4").ToString, 1))   '◎
                End If

                ' The cost total is written inside the user charge loop, so it too is written once
                ' per copy, on row 46 and then row 100.
                If Not IsDBNull(ds(0)("費用額合計")) Then
                    ' The cost total goes in row 46 under the same columns as the detail cost
                    ' amounts.
                    .Cells(46 + (54 * (intL - 1)), 73) = IIf(Len(ds(0)("費用額合計").ToString) = 6, Left(ds(0)("費用額合計").ToString, 1), "")          '1
                    .Cells(46 + (54 * (intL - 1)), 76) = IIf(Len(ds(0)("費用額合計").ToString) = 6, Mid(ds(0)("費用額合計").ToString, 2, 1), IIf(Len(ds(0)("費用額合計").ToString) = 5, Left(ds(0)("費用額合計").ToString, 1), ""))           '5
                    .Cells(46 + (54 * (intL - 1)), 79) = IIf(Len(ds(0)("費用額合計").ToString) = 6, Mid(ds(0)("費用額合計").ToString, 3, 1), IIf(Len(ds(0)("費用額合計").ToString) = 5, Mid(ds(0)("費用額合計").ToString, 2, 1), IIf(Len(ds(0)("費用額合計").ToString) = 4, Left(ds(0)("費用額合計").ToString, 1), "")))       '9
                    .Cells(46 + (54 * (intL - 1)), 82) = IIf(Len(ds(0)("費用額合計").ToString) = 6, Mid(ds(0)("費用額合計").ToString, 4, 1), IIf(Len(ds(0)("費用額合計").ToString) = 5, Mid(ds(0)("費用額合計").ToString, 3, 1), IIf(Len(ds(0)("費用額合計").ToString) = 4, Mid(ds(0)("費用額合計").ToString, 2, 1), IIf(Len(ds(0)("費用額合計").ToString) = 3, Left(ds(0)("費用額合計").ToString, 1), ""))))       '3
                    .Cells(46 + (54 * (intL - 1)), 85) = IIf(Len(ds(0)("費用額合計").ToString) = 6, Mid(ds(0)("費用額合計").ToString, 5, 1), IIf(Len(ds(0)("費用額合計").ToString) = 5, Mid(ds(0)("費用額合計").ToString, 4, 1), IIf(Len(ds(0)("費用額合計").ToString) = 4, Mid(ds(0)("費用額合計").ToString, 3, 1), IIf(Len(ds(0)("費用額合計").ToString) = 3, Mid(ds(0)("費用額合計").ToString, 2, 1), IIf(Len(ds(0)("費用額合計").ToString) = 2, Left(ds(0)("費用額合計").ToString, 1), "")))))      '0
                    ' Example: 250000 fills all six slots with '2', '5', '0', '0', '0', '0'. A
                    ' total of 0 leaves the row blank.
                    .Cells(46 + (54 * (intL - 1)), 88) = IIf(ds(0)("費用額合計").ToString = 0, "", Right(ds(0)("費用額合計").ToString, 1))    '◎
                End If

                ' This blanks the cost total row when its text starts with '0', as for the detail
                ' rows.
                If Left(ds(0)("費用額合計").ToString, 1) = "0" Then
                    ' A DBNull total skips the split above and, having empty text, skips this
                    ' block too.
                    .Cells(46 + (54 * (intL - 1)), 73) = ""      '1
                    .Cells(46 + (54 * (intL - 1)), 76) = ""      '5
                    .Cells(46 + (54 * (intL - 1)), 79) = ""      '9
                    .Cells(46 + (54 * (intL - 1)), 82) = ""      '3
                    .Cells(46 + (54 * (intL - 1)), 85) = ""      '0
                    .Cells(46 + (54 * (intL - 1)), 88) = ""      '◎
                End If

            Next intL

            ' Written on row 46 of the first copy and row 100 of the second. Example: 540 gives
            ' 130 and 133 blank, 136='5', 139='4', 142='0'.
            For intM = 1 To 2
                If Not IsDBNull(ds(0)("利用者負担額合計")) Then
                    ' The user charge total goes in row 46 under the detail user charge columns,
                    ' with the same five-slot split.
                    .Cells(46 + (54 * (intM - 1)), 130) = IIf(Len(ds(0)("利用者負担額合計").ToString) = 5, Left(ds(0)("利用者負担額合計").ToString, 1), "")          '1
                    .Cells(46 + (54 * (intM - 1)), 133) = IIf(Len(ds(0)("利用者負担額合計").ToString) = 5, Mid(ds(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(ds(0)("利用者負担額合計").ToString) = 4, Left(ds(0)("利用者負担額合計").ToString, 1), ""))           '5
                    .Cells(46 + (54 * (intM - 1)), 136) = IIf(Len(ds(0)("利用者負担額合計").ToString) = 5, Mid(ds(0)("利用者負担額合計").ToString, 3, 1), IIf(Len(ds(0)("利用者負担額合計").ToString) = 4, Mid(ds(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(ds(0)("利用者負担額合計").ToString) = 3, Left(ds(0)("利用者負担額合計").ToString, 1), "")))       '9
                    .Cells(46 + (54 * (intM - 1)), 139) = IIf(Len(ds(0)("利用者負担額合計").ToString) = 5, Mid(ds(0)("利用者負担額合計").ToString, 4, 1), IIf(Len(ds(0)("利用者負担額合計").ToString) = 4, Mid(ds(0)("利用者負担額合計").ToString, 3, 1), IIf(Len(ds(0)("利用者負担額合計").ToString) = 3, Mid(ds(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(ds(0)("利用者負担額合計").ToString) = 2, Left(ds(0)("利用者負担額合計").ToString, 1), ""))))       '3
                    ' The total is compared with 0 as a number, so 0 prints blank while 10 gives
                    ' 139='1' and 142='0'.
                    .Cells(46 + (54 * (intM - 1)), 142) = IIf(ds(0)("利用者負担額合計").ToString = 0, "", Right(ds(0)("利用者負担額合計").ToString, 1))    '◎
                End If

            Next intM

            ' The claim amount is written on row 47 of the first copy and row 101 of the second.
            For intN = 1 To 2
                If Not IsDBNull(ds(0)("保険分請求額")) Then
                    ' The insurance claim amount goes in row 47 under the insurance share columns
                    ' 91 to 106.
                    .Cells(47 + (54 * (intN - 1)), 91) = IIf(Len(ds(0)("保険分請求額").ToString) = 6, Left(ds(0)("保険分請求額").ToString, 1), "")        '1
                    .Cells(47 + (54 * (intN - 1)), 94) = IIf(Len(ds(0)("保険分請求額").ToString) = 6, Mid(ds(0)("保険分請求額").ToString, 2, 1), IIf(Len(ds(0)("保険分請求額").ToString) = 5, Left(ds(0)("保険分請求額").ToString, 1), ""))           '5
                    .Cells(47 + (54 * (intN - 1)), 97) = IIf(Len(ds(0)("保険分請求額").ToString) = 6, Mid(ds(0)("保険分請求額").ToString, 3, 1), IIf(Len(ds(0)("保険分請求額").ToString) = 5, Mid(ds(0)("保険分請求額").ToString, 2, 1), IIf(Len(ds(0)("保険分請求額").ToString) = 4, Left(ds(0)("保険分請求額").ToString, 1), "")))       '9
                    .Cells(47 + (54 * (intN - 1)), 100) = IIf(Len(ds(0)("保険分請求額").ToString) = 6, Mid(ds(0)("保険分請求額").ToString, 4, 1), IIf(Len(ds(0)("保険分請求額").ToString) = 5, Mid(ds(0)("保険分請求額").ToString, 3, 1), IIf(Len(ds(0)("保険分請求額").ToString) = 4, Mid(ds(0)("保険分請求額").ToString, 2, 1), IIf(Len(ds(0)("保険分請求額").ToString) = 3, Left(ds(0)("保険分請求額").ToString, 1), ""))))       '3
                    .Cells(47 + (54 * (intN - 1)), 103) = IIf(Len(ds(0)("保険分請求額").ToString) = 6, Mid(ds(0)("保険分請求額").ToString, 5, 1), IIf(Len(ds(0)("保険分請求額").ToString) = 5, Mid(ds(0)("保険分請求額").ToString, 4, 1), IIf(Len(ds(0)("保険分請求額").ToString) = 4, Mid(ds(0)("保険分請求額").ToString, 3, 1), IIf(Len(ds(0)("保険分請求額").ToString) = 3, Mid(ds(0)("保険分請求額").ToString, 2, 1), IIf(Len(ds(0)("保険分請求額").ToString) = 2, Left(ds(0)("保険分請求額").ToString, 1), "")))))      '0
                    ' Example: 12000 gives 91 blank, 94='1', 97='2', 100='0', 103='0', 106='0'.
                    .Cells(47 + (54 * (intN - 1)), 106) = IIf(ds(0)("保険分請求額").ToString = 0, "", Right(ds(0)("保険分請求額").ToString, 1))   '◎
                End If

                ' This blanks the claim row when its text starts with '0'.
                If Left(ds(0)("保険分請求額").ToString, 1) = "0" Then
                    ' A DBNull claim has empty text and so skips both the split and this block.
                    .Cells(47 + (54 * (intN - 1)), 91) = ""      '1
                    .Cells(47 + (54 * (intN - 1)), 94) = ""      '5
                    .Cells(47 + (54 * (intN - 1)), 97) = ""      '9
                    .Cells(47 + (54 * (intN - 1)), 100) = ""     '3
                    .Cells(47 + (54 * (intN - 1)), 103) = ""      '0
                    .Cells(47 + (54 * (intN - 1)), 106) = ""      '◎
                End If
            Next intN

            ' The rate is written on row 50 of the first copy and row 104 of the second.
            For intO = 1 To 2
                If Not IsDBNull(ds(0)("軽減率")) Then
                    ' 軽減率 is read as a fraction. Column 23 gets '1' only when the rate equals 1,
                    ' and the rate times 100, to one decimal place, goes into columns 27, 31 and 35
                    ' (tens, ones, tenths). Example: rate 1 gives 23='1', 27='0', 31='0', 35='0';
                    ' 0.25 gives 27='2', 31='5', 35='0'. Rate 0 leaves all four cells blank.
                    .Cells(50 + (54 * (intO - 1)), 23) = IIf(ds(0)("軽減率").ToString = 1, "1", "")            '1
                    ' Format pads the percentage to three whole digits and one decimal. Position
                    ' 1, the hundreds digit, is never copied and shows only through column 23.
                    ' Example: 0.075 becomes 7.5, formatted '007.5', giving 27='0', 31='7',
                    ' 35='5'.
                    .Cells(50 + (54 * (intO - 1)), 27) = IIf(ds(0)("軽減率").ToString = 0, "", Mid(Format(ds(0)("軽減率").ToString * 100, "000.0"), 2, 1))    '◎
                    .Cells(50 + (54 * (intO - 1)), 31) = IIf(ds(0)("軽減率").ToString = 0, "", Mid(Format(ds(0)("軽減率").ToString * 100, "000.0"), 3, 1))      '5
                    .Cells(50 + (54 * (intO - 1)), 35) = IIf(ds(0)("軽減率").ToString = 0, "", Right(Format(ds(0)("軽減率").ToString * 100, "000.0"), 1))   '◎
                End If
            Next intO
        End With

        ' With alerts off, SaveAs replaces an existing file of the same name in My Documents
        ' without asking.
        objXls.DisplayAlerts = False            '保存確認を無効にする

        'フォルダ及びファイル名を設定する
        If objXls.Version >= 12.0 Then
            ' Saving happens only when the Excel version number is at least 12, the first to write
            ' .xlsx. On an older version the filled workbook is not saved and is discarded when Excel quits. The file
            ' name repeats the name it was opened under, in My Documents.
            strFileName = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & _
                                                    "\サービス提供証明書17複数公費(" & _
                                                    提供サービス_実績フォロー.氏名.Text & "_" & _
                                                    提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' SaveAs is called on ActiveWorkbook, which in this hidden instance is the workbook
            ' opened above.
            objXls.ActiveWorkbook.SaveAs(strFileName)              'ファイルを保存する
            '通常の状態前に戻す
            'コントロールをデフォルトに設定
            提供サービス_実績フォロー.Cursor = System.Windows.Forms.Cursors.Default
            ' Close with True saves once more. After SaveAs the workbook's path is the My Documents
            ' file.
            objXls.ActiveWorkbook.Close(True)                        'オブジェクトを閉じる    

        End If

        ' This turns alerts back on for the same Excel instance. An error earlier in the method
        ' skips this line.
        objXls.DisplayAlerts = True             '保存確認を有効にする

        Finally
            ' Alerts are turned off again because the success path turned them back on. With them
            ' off, Quit does not ask about a workbook left unsaved, as on an older Excel or after
            ' an error, and its changes are dropped.
            objXls.DisplayAlerts = False
            ' Quit ends the hidden instance created at the top. Because it sits in the Finally, it
            ' also runs after an error.
            objXls.Quit()
            ' The Excel objects are handed to MRComObject from the sheet up to the application,
            ' the reverse of the order in which they were obtained. The database objects are not
            ' among them.
            MRComObject(objSheet)
            MRComObject(objSheetS)
            MRComObject(objBook)
            MRComObject(objBooks)
            MRComObject(objXls)
        End Try

    End Sub
#End Region

End Module
