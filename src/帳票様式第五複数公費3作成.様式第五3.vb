' Opens an existing multi-payer statement workbook from the user's Documents folder and reads one
' row of the 様式第五 table from a Jet database, selected by the month and reference number on the
' 提供サービス_実績フォロー form. It writes that row into three pages of the first worksheet, each 61 rows
' below the last. Text on the 利用者登録 form decides which payer block gets counts and units, and the
' totals, remarks and four detail lines repeat on every page. Most numbers are split one character
' per box and right-aligned. The database is closed before any cell is written, and Excel is quit
' at the end. Neither the workbook's existence nor a non-empty query result is checked, so both
' must hold before the call.
Partial Module 帳票様式第五複数公費3作成


    ''' <summary>
    ''' Fills the third multi-payer statement form for the client and month chosen on the
    ''' service-record form, then saves a copy in Documents. Each payer gets its own page, 61 rows
    ''' apart.
    ''' </summary>
    Public Sub 様式第五3()
        ' xlExcel8 (56) is used below as the row of the fourth detail line, after rows 53 to 55,
        ' and xlExcel9795 (43) as the column of the first unit-price box. Changing either value
        ' moves those cells on all three pages.
        Const xlExcel8 As Integer = 56
        Const xlExcel9795 As Integer = 43

        ' cn, da and dt exist only to load one 様式第五 row. After Fill the table is used
        ' disconnected, and the adapter and connection are not touched again.
        Dim cn As System.Data.OleDb.OleDbConnection
        Dim da As System.Data.OleDb.OleDbDataAdapter
        Dim dt As DataTable
        ' The Excel objects form a chain, each taken from the one before it: the Application, its
        ' Workbooks collection, the opened Workbook, that workbook's Worksheets, and finally the
        ' single Worksheet that the With block writes to.
        Dim xlApp As Microsoft.Office.Interop.Excel.Application
        Dim xlBooks As Microsoft.Office.Interop.Excel.Workbooks
        Dim xlBook As Microsoft.Office.Interop.Excel.Workbook
        ' Environment.SpecialFolder.Personal and MyDocuments have the same enum value in .NET. The
        ' folder opened here and the folder used for the save path later are therefore the same,
        ' and with identical name text they name the same file.
        Dim myPath As String
        Dim xlSheet As Microsoft.Office.Interop.Excel.Worksheet
        Dim xlWorksheets As Microsoft.Office.Interop.Excel.Sheets
        ' i drives the payer-page loop and k, declared further down, drives the detail-line loop.
        ' Both run 1 to 3 and become a row offset of 61 * (page - 1), which is 0, 61 or 122.
        Dim i, j As Integer
        ' strFilePass holds the save path, which is built only when the Excel version check below
        ' passes.
        Dim strFilePass As String

        ' Creating a new Application starts an Excel instance through COM. The Workbooks,
        ' Workbook, Sheets and Worksheet objects below are all obtained from this instance.
        xlApp = New Microsoft.Office.Interop.Excel.Application
        xlBooks = xlApp.Workbooks
        ' The workbook must already exist under this name, built from the client name and the
        ' month. Open fails if it is missing.
        myPath = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第五複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' Passing False as the third argument opens the workbook read-write so it can be filled
        ' and saved.
        xlBook = xlBooks.Open(myPath, , False)
        xlWorksheets = xlBook.Worksheets
        ' All cells are written to the first worksheet of the workbook.
        xlSheet = xlWorksheets.Item(1) 'シート指定
        ' The instance stays hidden, so no Excel window appears while the cells are being written.
        xlApp.Visible = False
        xlApp.Visible = False

        ' The database path is fixed in the connection string, so the .mdb file must exist at
        ' exactly this location. The Jet 4.0 OLE DB provider is available only to 32-bit
        ' processes.
        cn = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The connection is opened explicitly here and closed straight after Fill, so it is held
        ' only for this single query.
        cn.Open()

        ' The reference number is turned into a number with Val, which gives 0 for text that does
        ' not start with digits. The month is passed as a parameter; Jet matches ? placeholders by
        ' position, so the parameter name has no effect.
        da = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第五 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text) & "", cn)
        ' The month is sent as the combo box text exactly as displayed. It must match the stored
        ' 実施年月 value for the WHERE clause to select any row.
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)

        ' A fresh DataTable means dt(0) is always the first row this query returned. If several
        ' rows match the month and reference number, every later row is ignored.
        dt = New DataTable
        ' Everything below reads dt(0), so at least one matching row is required. An empty result
        ' makes the first dt(0) access throw.
        da.Fill(dt)
        ' Closing the connection before the Excel work keeps the database free during the slow COM
        ' calls. dt keeps the loaded row in memory for everything that follows.
        cn.Close()

        ' Inside the With block, .Cells(row, column) uses 1-based numbers on the first worksheet.
        ' For example, Cells(35, 80) is CB35, column 86 is CH and column 102 is CX.
        With xlSheet

            ' Each of the three payer pages is 61 rows below the previous one. The per-page rows
            ' 35 to 39 become 96 to 100 on page 2 and 157 to 161 on page 3.
            For i = 1 To 3 Step 1

                ' Payer 1's counts and units go only on page 1, and only when a payer 1 number is
                ' entered on the registration form. Otherwise those cells keep whatever the
                ' template holds.
                If 利用者登録.txt公費1負担者番号.Text <> "" Then
                    ' The payer-number test runs on every pass of i, but this inner check means
                    ' payer 1's values are written only on the first pass, into rows 35 to 39.
                    If i = 1 Then

                        '公費回数
                        .Cells(35 + 61 * (i - 1), 80) = IIf(IsDBNull(dt(0)("公費回数11")), "", dt(0)("公費回数11").ToString)
                        ' Suffixes 11 to 15 map to rows 35 to 39 in order, so 公費回数12 goes to CB36
                        ' and 公費回数15 goes to CB39. A null field is written as "" because the
                        ' IsDBNull test picks the empty string.
                        .Cells(36 + 61 * (i - 1), 80) = IIf(IsDBNull(dt(0)("公費回数12")), "", dt(0)("公費回数12").ToString)
                        .Cells(37 + 61 * (i - 1), 80) = IIf(IsDBNull(dt(0)("公費回数13")), "", dt(0)("公費回数13").ToString)
                        .Cells(38 + 61 * (i - 1), 80) = IIf(IsDBNull(dt(0)("公費回数14")), "", dt(0)("公費回数14").ToString)
                        .Cells(39 + 61 * (i - 1), 80) = IIf(IsDBNull(dt(0)("公費回数15")), "", dt(0)("公費回数15").ToString)

                        ' A count equal to 0 is blanked after being written, so only non-zero
                        ' counts show. The text is compared with "0", so a null count stays blank.
                        If dt(0)("公費回数11").ToString = "0" Then .Cells(35 + 61 * (i - 1), 80) = ""
                        If dt(0)("公費回数12").ToString = "0" Then .Cells(36 + 61 * (i - 1), 80) = ""
                        If dt(0)("公費回数13").ToString = "0" Then .Cells(37 + 61 * (i - 1), 80) = ""
                        If dt(0)("公費回数14").ToString = "0" Then .Cells(38 + 61 * (i - 1), 80) = ""
                        If dt(0)("公費回数15").ToString = "0" Then .Cells(39 + 61 * (i - 1), 80) = ""

                        '公費分単位数
                        .Cells(35 + 61 * (i - 1), 86) = IIf(IsDBNull(dt(0)("公費分単位数11")), "", dt(0)("公費分単位数11").ToString)
                        ' The unit figures 公費分単位数11 to 15 follow the same row order in column 86
                        ' (CH), next to the counts in column 80.
                        .Cells(36 + 61 * (i - 1), 86) = IIf(IsDBNull(dt(0)("公費分単位数12")), "", dt(0)("公費分単位数12").ToString)
                        .Cells(37 + 61 * (i - 1), 86) = IIf(IsDBNull(dt(0)("公費分単位数13")), "", dt(0)("公費分単位数13").ToString)
                        .Cells(38 + 61 * (i - 1), 86) = IIf(IsDBNull(dt(0)("公費分単位数14")), "", dt(0)("公費分単位数14").ToString)
                        .Cells(39 + 61 * (i - 1), 86) = IIf(IsDBNull(dt(0)("公費分単位数15")), "", dt(0)("公費分単位数15").ToString)

                        ' A unit figure equal to 0 is blanked in the same way as the counts above.
                        If dt(0)("公費分単位数11").ToString = "0" Then .Cells(35 + 61 * (i - 1), 86) = ""
                        If dt(0)("公費分単位数12").ToString = "0" Then .Cells(36 + 61 * (i - 1), 86) = ""
                        If dt(0)("公費分単位数13").ToString = "0" Then .Cells(37 + 61 * (i - 1), 86) = ""
                        If dt(0)("公費分単位数14").ToString = "0" Then .Cells(38 + 61 * (i - 1), 86) = ""
                        If dt(0)("公費分単位数15").ToString = "0" Then .Cells(39 + 61 * (i - 1), 86) = ""
                    End If
                End If

                ' Payer 2's figures go only on page 2, and only when a payer 2 number is entered.
                If 利用者登録.txt公費2負担者番号.Text <> "" Then
                    ' With i = 2 the row offset is 61, so payer 2's five counts land in rows 96 to
                    ' 100. For example, 公費回数21 goes to Cells(96, 80).
                    If i = 2 Then
                        '公費回数
                        .Cells(35 + 61 * (i - 1), 80) = IIf(IsDBNull(dt(0)("公費回数21")), "", dt(0)("公費回数21").ToString)
                        .Cells(36 + 61 * (i - 1), 80) = IIf(IsDBNull(dt(0)("公費回数22")), "", dt(0)("公費回数22").ToString)
                        .Cells(37 + 61 * (i - 1), 80) = IIf(IsDBNull(dt(0)("公費回数23")), "", dt(0)("公費回数23").ToString)
                        .Cells(38 + 61 * (i - 1), 80) = IIf(IsDBNull(dt(0)("公費回数24")), "", dt(0)("公費回数24").ToString)
                        .Cells(39 + 61 * (i - 1), 80) = IIf(IsDBNull(dt(0)("公費回数25")), "", dt(0)("公費回数25").ToString)

                        If dt(0)("公費回数21").ToString = "0" Then .Cells(35 + 61 * (i - 1), 80) = ""
                        If dt(0)("公費回数22").ToString = "0" Then .Cells(36 + 61 * (i - 1), 80) = ""
                        If dt(0)("公費回数23").ToString = "0" Then .Cells(37 + 61 * (i - 1), 80) = ""
                        If dt(0)("公費回数24").ToString = "0" Then .Cells(38 + 61 * (i - 1), 80) = ""
                        If dt(0)("公費回数25").ToString = "0" Then .Cells(39 + 61 * (i - 1), 80) = ""

                        '公費分単位数
                        .Cells(35 + 61 * (i - 1), 86) = IIf(IsDBNull(dt(0)("公費分単位数21")), "", dt(0)("公費分単位数21").ToString)
                        ' Payer 2's units use suffixes 21 to 25 and fill column 86 of rows 96 to
                        ' 100. The tests that follow then blank any unit figure whose text is "0".
                        .Cells(36 + 61 * (i - 1), 86) = IIf(IsDBNull(dt(0)("公費分単位数22")), "", dt(0)("公費分単位数22").ToString)
                        .Cells(37 + 61 * (i - 1), 86) = IIf(IsDBNull(dt(0)("公費分単位数23")), "", dt(0)("公費分単位数23").ToString)
                        .Cells(38 + 61 * (i - 1), 86) = IIf(IsDBNull(dt(0)("公費分単位数24")), "", dt(0)("公費分単位数24").ToString)
                        .Cells(39 + 61 * (i - 1), 86) = IIf(IsDBNull(dt(0)("公費分単位数25")), "", dt(0)("公費分単位数25").ToString)

                        If dt(0)("公費分単位数21").ToString = "0" Then .Cells(35 + 61 * (i - 1), 86) = ""
                        If dt(0)("公費分単位数22").ToString = "0" Then .Cells(36 + 61 * (i - 1), 86) = ""
                        If dt(0)("公費分単位数23").ToString = "0" Then .Cells(37 + 61 * (i - 1), 86) = ""
                        If dt(0)("公費分単位数24").ToString = "0" Then .Cells(38 + 61 * (i - 1), 86) = ""
                        If dt(0)("公費分単位数25").ToString = "0" Then .Cells(39 + 61 * (i - 1), 86) = ""
                    End If
                End If

                ' Payer 3's figures go only on page 3, and only when a payer 3 number is entered.
                If 利用者登録.txt公費3負担者番号.Text <> "" Then
                    ' With i = 3 the offset is 122, so payer 3's figures go to rows 157 to 161.
                    ' For example, 公費回数33 lands in Cells(159, 80).
                    If i = 3 Then
                        '公費回数
                        .Cells(35 + 61 * (i - 1), 80) = IIf(IsDBNull(dt(0)("公費回数31")), "", dt(0)("公費回数31").ToString)
                        .Cells(36 + 61 * (i - 1), 80) = IIf(IsDBNull(dt(0)("公費回数32")), "", dt(0)("公費回数32").ToString)
                        .Cells(37 + 61 * (i - 1), 80) = IIf(IsDBNull(dt(0)("公費回数33")), "", dt(0)("公費回数33").ToString)
                        .Cells(38 + 61 * (i - 1), 80) = IIf(IsDBNull(dt(0)("公費回数34")), "", dt(0)("公費回数34").ToString)
                        .Cells(39 + 61 * (i - 1), 80) = IIf(IsDBNull(dt(0)("公費回数35")), "", dt(0)("公費回数35").ToString)

                        ' Counts 31 to 35 whose text is "0" are blanked only in rows 157 to 161.
                        ' The payer 1 and payer 2 pages are not touched here.
                        If dt(0)("公費回数31").ToString = "0" Then .Cells(35 + 61 * (i - 1), 80) = ""
                        If dt(0)("公費回数32").ToString = "0" Then .Cells(36 + 61 * (i - 1), 80) = ""
                        If dt(0)("公費回数33").ToString = "0" Then .Cells(37 + 61 * (i - 1), 80) = ""
                        If dt(0)("公費回数34").ToString = "0" Then .Cells(38 + 61 * (i - 1), 80) = ""
                        If dt(0)("公費回数35").ToString = "0" Then .Cells(39 + 61 * (i - 1), 80) = ""

                        '公費分単位数
                        .Cells(35 + 61 * (i - 1), 86) = IIf(IsDBNull(dt(0)("公費分単位数31")), "", dt(0)("公費分単位数31").ToString)
                        ' Payer 3's units, suffixes 31 to 35, fill column 86 of rows 157 to 161 in
                        ' the same order as the counts.
                        .Cells(36 + 61 * (i - 1), 86) = IIf(IsDBNull(dt(0)("公費分単位数32")), "", dt(0)("公費分単位数32").ToString)
                        .Cells(37 + 61 * (i - 1), 86) = IIf(IsDBNull(dt(0)("公費分単位数33")), "", dt(0)("公費分単位数33").ToString)
                        .Cells(38 + 61 * (i - 1), 86) = IIf(IsDBNull(dt(0)("公費分単位数34")), "", dt(0)("公費分単位数34").ToString)
                        .Cells(39 + 61 * (i - 1), 86) = IIf(IsDBNull(dt(0)("公費分単位数35")), "", dt(0)("公費分単位数35").ToString)

                        If dt(0)("公費分単位数31").ToString = "0" Then .Cells(35 + 61 * (i - 1), 86) = ""
                        If dt(0)("公費分単位数32").ToString = "0" Then .Cells(36 + 61 * (i - 1), 86) = ""
                        If dt(0)("公費分単位数33").ToString = "0" Then .Cells(37 + 61 * (i - 1), 86) = ""
                        If dt(0)("公費分単位数34").ToString = "0" Then .Cells(38 + 61 * (i - 1), 86) = ""
                        If dt(0)("公費分単位数35").ToString = "0" Then .Cells(39 + 61 * (i - 1), 86) = ""
                    End If
                End If

                ' The remarks are written on every page, whether or not that page's payer number
                ' is set.
                .Cells(35 + 61 * (i - 1), 102) = IIf(IsDBNull(dt(0)("摘要1").ToString), "", dt(0)("摘要1").ToString)
                ' 摘要1 to 摘要5 go to column 102 (CX) of rows 35 to 39 plus the page offset, so 摘要2
                ' appears at CX36, CX97 and CX158. A null remark prints as "" because
                ' DBNull.ToString returns an empty string.
                .Cells(36 + 61 * (i - 1), 102) = IIf(IsDBNull(dt(0)("摘要2").ToString), "", dt(0)("摘要2").ToString)
                .Cells(37 + 61 * (i - 1), 102) = IIf(IsDBNull(dt(0)("摘要3").ToString), "", dt(0)("摘要3").ToString)
                .Cells(38 + 61 * (i - 1), 102) = IIf(IsDBNull(dt(0)("摘要4").ToString), "", dt(0)("摘要4").ToString)
                .Cells(39 + 61 * (i - 1), 102) = IIf(IsDBNull(dt(0)("摘要5").ToString), "", dt(0)("摘要5").ToString)


                ' The totals go in row 40 of each page: the insurance total in column 62 and the
                ' public-funding total in column 86.
                If IsDBNull(dt(0)("保険分単位数合計").ToString) = False Then
                    ' The insurance total is one record value, repeated on each page at BJ40,
                    ' BJ101 and BJ162.
                    .Cells(40 + 61 * (i - 1), 62) = dt(0)("保険分単位数合計").ToString
                End If

                If IsDBNull(dt(0)("公費分単位数合計").ToString) = False Then
                    ' The public-funding total goes to CH40, CH101 and CH162, directly below the
                    ' column 86 unit figures of rows 35 to 39. It is the same single total on all
                    ' three pages, whichever payer that page holds.
                    .Cells(40 + 61 * (i - 1), 86) = dt(0)("公費分単位数合計").ToString
                End If

            Next i
            Dim k As Integer

            ' Every page receives the same four detail lines from the same record, at rows 53 to
            ' 56, 114 to 117 and 175 to 178.
            For k = 1 To 3 Step 1

                'サービス内容
                If IsDBNull(dt(0)("サービス内容1").ToString) = False Then .Cells(53 + 61 * (k - 1), 6) = IIf((Len(dt(0)("サービス内容1").ToString) >= 5 And dt(0)("サービス内容1").ToString Like "*食費"), "食費", IIf(dt(0)("サービス内容1").ToString Like "*室", "居住費", dt(0)("サービス内容1").ToString))
                ' Each service text is rewritten before printing in column F. Text of five or more
                ' characters ending in 食費 prints as 食費; otherwise text ending in 室 prints as 居住費;
                ' anything else prints unchanged. A four-character text ending in 食費 fails the
                ' length test, does not end in 室, and is printed as it is.
                If IsDBNull(dt(0)("サービス内容2").ToString) = False Then .Cells(54 + 61 * (k - 1), 6) = IIf((Len(dt(0)("サービス内容2").ToString) >= 5 And dt(0)("サービス内容2").ToString Like "*食費"), "食費", IIf(dt(0)("サービス内容2").ToString Like "*室", "居住費", dt(0)("サービス内容2").ToString))
                ' サービス内容3 goes to column F of rows 55, 116 and 177, using the same rewriting rule
                ' as the lines above.
                If IsDBNull(dt(0)("サービス内容3").ToString) = False Then .Cells(55 + 61 * (k - 1), 6) = IIf((Len(dt(0)("サービス内容3").ToString) >= 5 And dt(0)("サービス内容3").ToString Like "*食費"), "食費", IIf(dt(0)("サービス内容3").ToString Like "*室", "居住費", dt(0)("サービス内容3").ToString))
                ' Row xlExcel8 is row 56, so the four detail lines sit in rows 53, 54, 55 and 56
                ' of each page.
                If IsDBNull(dt(0)("サービス内容4").ToString) = False Then .Cells(xlExcel8 + 61 * (k - 1), 6) = IIf((Len(dt(0)("サービス内容4").ToString) >= 5 And dt(0)("サービス内容4").ToString Like "*食費"), "食費", IIf(dt(0)("サービス内容4").ToString Like "*室", "居住費", dt(0)("サービス内容4").ToString))

                'サービスコード 
                If IsDBNull(dt(0)("サービスコード1").ToString) = False Then
                    ' The service code is spread over six boxes at columns 25 to 40, three apart.
                    ' A six-character code such as "123456" fills one character per box. A shorter
                    ' code leaves middle boxes empty, while Right still puts its last character in
                    ' column 40.
                    .Cells(53 + 61 * (k - 1), 25) = Left(dt(0)("サービスコード1").ToString, 1)
                    ' Mid(code, n, 1) returns "" instead of failing when the code has fewer than n
                    ' characters. That is why a short code leaves boxes blank rather than raising
                    ' an error.
                    .Cells(53 + 61 * (k - 1), 28) = Mid(dt(0)("サービスコード1").ToString, 2, 1)
                    .Cells(53 + 61 * (k - 1), 31) = Mid(dt(0)("サービスコード1").ToString, 3, 1)
                    .Cells(53 + 61 * (k - 1), 34) = Mid(dt(0)("サービスコード1").ToString, 4, 1)
                    .Cells(53 + 61 * (k - 1), 37) = Mid(dt(0)("サービスコード1").ToString, 5, 1)
                    ' For the five-character code "12345", columns 25 to 37 receive 1 to 5, and
                    ' Right puts "5" into column 40 as well.
                    .Cells(53 + 61 * (k - 1), 40) = Right(dt(0)("サービスコード1").ToString, 1)
                End If

                ' Service code 2 uses the same six boxes in rows 54, 115 and 176.
                If IsDBNull(dt(0)("サービスコード2").ToString) = False Then
                    .Cells(54 + 61 * (k - 1), 25) = Left(dt(0)("サービスコード2").ToString, 1)
                    .Cells(54 + 61 * (k - 1), 28) = Mid(dt(0)("サービスコード2").ToString, 2, 1)
                    .Cells(54 + 61 * (k - 1), 31) = Mid(dt(0)("サービスコード2").ToString, 3, 1)
                    .Cells(54 + 61 * (k - 1), 34) = Mid(dt(0)("サービスコード2").ToString, 4, 1)
                    .Cells(54 + 61 * (k - 1), 37) = Mid(dt(0)("サービスコード2").ToString, 5, 1)
                    .Cells(54 + 61 * (k - 1), 40) = Right(dt(0)("サービスコード2").ToString, 1)
                End If

                If IsDBNull(dt(0)("サービスコード3").ToString) = False Then
                    .Cells(55 + 61 * (k - 1), 25) = Left(dt(0)("サービスコード3").ToString, 1)
                    .Cells(55 + 61 * (k - 1), 28) = Mid(dt(0)("サービスコード3").ToString, 2, 1)
                    .Cells(55 + 61 * (k - 1), 31) = Mid(dt(0)("サービスコード3").ToString, 3, 1)
                    .Cells(55 + 61 * (k - 1), 34) = Mid(dt(0)("サービスコード3").ToString, 4, 1)
                    .Cells(55 + 61 * (k - 1), 37) = Mid(dt(0)("サービスコード3").ToString, 5, 1)
                    .Cells(55 + 61 * (k - 1), 40) = Right(dt(0)("サービスコード3").ToString, 1)
                End If

                ' Service code 4 uses row xlExcel8, which is row 56, 117 or 178 depending on the
                ' page.
                If IsDBNull(dt(0)("サービスコード4").ToString) = False Then
                    .Cells(xlExcel8 + 61 * (k - 1), 25) = Left(dt(0)("サービスコード4").ToString, 1)
                    .Cells(xlExcel8 + 61 * (k - 1), 28) = Mid(dt(0)("サービスコード4").ToString, 2, 1)
                    .Cells(xlExcel8 + 61 * (k - 1), 31) = Mid(dt(0)("サービスコード4").ToString, 3, 1)
                    .Cells(xlExcel8 + 61 * (k - 1), 34) = Mid(dt(0)("サービスコード4").ToString, 4, 1)
                    .Cells(xlExcel8 + 61 * (k - 1), 37) = Mid(dt(0)("サービスコード4").ToString, 5, 1)
                    .Cells(xlExcel8 + 61 * (k - 1), 40) = Right(dt(0)("サービスコード4").ToString, 1)
                End If

                '費用単価
                If IsDBNull(dt(0)("費用単価1").ToString) = False Then
                    ' The unit price is right-aligned into four boxes at columns 43, 46, 49 and
                    ' 52. For example, "850" gives "", "8", "5", "0", and "1200" gives "1", "2",
                    ' "0", "0". Only lengths 1 to 4 fill the boxes as a whole number.
                    .Cells(53 + 61 * (k - 1), xlExcel9795) = IIf(Len(dt(0)("費用単価1").ToString) = 4, Left(dt(0)("費用単価1").ToString, 1), "")
                    ' Column 46 holds the hundreds digit: the second character of a four-character
                    ' price or the first character of a three-character one.
                    .Cells(53 + 61 * (k - 1), 46) = IIf(Len(dt(0)("費用単価1").ToString) = 4, Mid(dt(0)("費用単価1").ToString, 2, 1), IIf(Len(dt(0)("費用単価1").ToString) = 3, Left(dt(0)("費用単価1").ToString, 1), ""))
                    ' Column 49 holds the tens digit, taken from position 3, 2 or 1 for lengths 4,
                    ' 3 or 2. For "75" the four boxes read "", "", "7", "5".
                    .Cells(53 + 61 * (k - 1), 49) = IIf(Len(dt(0)("費用単価1").ToString) = 4, Mid(dt(0)("費用単価1").ToString, 3, 1), IIf(Len(dt(0)("費用単価1").ToString) = 3, Mid(dt(0)("費用単価1").ToString, 2, 1), IIf(Len(dt(0)("費用単価1").ToString) = 2, Left(dt(0)("費用単価1").ToString, 1), "")))
                    ' A price equal to 0 leaves even the last box empty, so a zero line prints no
                    ' digits. The field must hold a number, because the string is compared with 0
                    ' numerically.
                    .Cells(53 + 61 * (k - 1), 52) = IIf(dt(0)("費用単価1").ToString = 0, "", Right(dt(0)("費用単価1").ToString, 1))
                End If

                If IsDBNull(dt(0)("費用単価2").ToString) = False Then
                    ' Price 2 fills row 54 of each page by the same rule. A five-character price
                    ' leaves columns 43 to 49 empty and puts only its last digit in column 52.
                    .Cells(54 + 61 * (k - 1), xlExcel9795) = IIf(Len(dt(0)("費用単価2").ToString) = 4, Left(dt(0)("費用単価2").ToString, 1), "")
                    .Cells(54 + 61 * (k - 1), 46) = IIf(Len(dt(0)("費用単価2").ToString) = 4, Mid(dt(0)("費用単価2").ToString, 2, 1), IIf(Len(dt(0)("費用単価2").ToString) = 3, Left(dt(0)("費用単価2").ToString, 1), ""))
                    .Cells(54 + 61 * (k - 1), 49) = IIf(Len(dt(0)("費用単価2").ToString) = 4, Mid(dt(0)("費用単価2").ToString, 3, 1), IIf(Len(dt(0)("費用単価2").ToString) = 3, Mid(dt(0)("費用単価2").ToString, 2, 1), IIf(Len(dt(0)("費用単価2").ToString) = 2, Left(dt(0)("費用単価2").ToString, 1), "")))
                    .Cells(54 + 61 * (k - 1), 52) = IIf(dt(0)("費用単価2").ToString = 0, "", Right(dt(0)("費用単価2").ToString, 1))
                End If

                If IsDBNull(dt(0)("費用単価3").ToString) = False Then
                    .Cells(55 + 61 * (k - 1), xlExcel9795) = IIf(Len(dt(0)("費用単価3").ToString) = 4, Left(dt(0)("費用単価3").ToString, 1), "")
                    .Cells(55 + 61 * (k - 1), 46) = IIf(Len(dt(0)("費用単価3").ToString) = 4, Mid(dt(0)("費用単価3").ToString, 2, 1), IIf(Len(dt(0)("費用単価3").ToString) = 3, Left(dt(0)("費用単価3").ToString, 1), ""))
                    .Cells(55 + 61 * (k - 1), 49) = IIf(Len(dt(0)("費用単価3").ToString) = 4, Mid(dt(0)("費用単価3").ToString, 3, 1), IIf(Len(dt(0)("費用単価3").ToString) = 3, Mid(dt(0)("費用単価3").ToString, 2, 1), IIf(Len(dt(0)("費用単価3").ToString) = 2, Left(dt(0)("費用単価3").ToString, 1), "")))
                    .Cells(55 + 61 * (k - 1), 52) = IIf(dt(0)("費用単価3").ToString = 0, "", Right(dt(0)("費用単価3").ToString, 1))
                End If

                If IsDBNull(dt(0)("費用単価4").ToString) = False Then
                    ' Price 4 starts at column xlExcel9795 of row xlExcel8. That is Cells(56, 43)
                    ' on page 1 and Cells(178, 43) on page 3.
                    .Cells(xlExcel8 + 61 * (k - 1), xlExcel9795) = IIf(Len(dt(0)("費用単価4").ToString) = 4, Left(dt(0)("費用単価4").ToString, 1), "")
                    .Cells(xlExcel8 + 61 * (k - 1), 46) = IIf(Len(dt(0)("費用単価4").ToString) = 4, Mid(dt(0)("費用単価4").ToString, 2, 1), IIf(Len(dt(0)("費用単価4").ToString) = 3, Left(dt(0)("費用単価4").ToString, 1), ""))
                    .Cells(xlExcel8 + 61 * (k - 1), 49) = IIf(Len(dt(0)("費用単価4").ToString) = 4, Mid(dt(0)("費用単価4").ToString, 3, 1), IIf(Len(dt(0)("費用単価4").ToString) = 3, Mid(dt(0)("費用単価4").ToString, 2, 1), IIf(Len(dt(0)("費用単価4").ToString) = 2, Left(dt(0)("費用単価4").ToString, 1), "")))
                    .Cells(xlExcel8 + 61 * (k - 1), 52) = IIf(dt(0)("費用単価4").ToString = 0, "", Right(dt(0)("費用単価4").ToString, 1))
                End If

                '負担限度額
                If IsDBNull(dt(0)("負担限度額1").ToString) = False Then


                    ' The burden limit uses the same four-box right alignment as the unit price,
                    ' at columns 55, 58, 61 and 64. For example, "390" gives "", "3", "9", "0".
                    .Cells(53 + 61 * (k - 1), 55) = IIf(Len(dt(0)("負担限度額1").ToString) = 4, Left(dt(0)("負担限度額1").ToString, 1), "")
                    .Cells(53 + 61 * (k - 1), 58) = IIf(Len(dt(0)("負担限度額1").ToString) = 4, Mid(dt(0)("負担限度額1").ToString, 2, 1), IIf(Len(dt(0)("負担限度額1").ToString) = 3, Left(dt(0)("負担限度額1").ToString, 1), ""))
                    .Cells(53 + 61 * (k - 1), 61) = IIf(Len(dt(0)("負担限度額1").ToString) = 4, Mid(dt(0)("負担限度額1").ToString, 3, 1), IIf(Len(dt(0)("負担限度額1").ToString) = 3, Mid(dt(0)("負担限度額1").ToString, 2, 1), IIf(Len(dt(0)("負担限度額1").ToString) = 2, Left(dt(0)("負担限度額1").ToString, 1), "")))
                    ' A burden limit of "1000" gives "1", "0", "0", "0" across the four boxes. The
                    ' last box is emptied only when the whole value converts to 0.
                    .Cells(53 + 61 * (k - 1), 64) = IIf(dt(0)("負担限度額1").ToString = 0, "", Right(dt(0)("負担限度額1").ToString, 1))
                End If

                If IsDBNull(dt(0)("負担限度額2").ToString) = False Then


                    ' Burden limits 2 to 4 repeat this layout in rows 54, 55 and xlExcel8 of each
                    ' page.
                    .Cells(54 + 61 * (k - 1), 55) = IIf(Len(dt(0)("負担限度額2").ToString) = 4, Left(dt(0)("負担限度額2").ToString, 1), "")
                    .Cells(54 + 61 * (k - 1), 58) = IIf(Len(dt(0)("負担限度額2").ToString) = 4, Mid(dt(0)("負担限度額2").ToString, 2, 1), IIf(Len(dt(0)("負担限度額2").ToString) = 3, Left(dt(0)("負担限度額2").ToString, 1), ""))
                    .Cells(54 + 61 * (k - 1), 61) = IIf(Len(dt(0)("負担限度額2").ToString) = 4, Mid(dt(0)("負担限度額2").ToString, 3, 1), IIf(Len(dt(0)("負担限度額2").ToString) = 3, Mid(dt(0)("負担限度額2").ToString, 2, 1), IIf(Len(dt(0)("負担限度額2").ToString) = 2, Left(dt(0)("負担限度額2").ToString, 1), "")))
                    .Cells(54 + 61 * (k - 1), 64) = IIf(dt(0)("負担限度額2").ToString = 0, "", Right(dt(0)("負担限度額2").ToString, 1))
                End If

                If IsDBNull(dt(0)("負担限度額3").ToString) = False Then


                    .Cells(55 + 61 * (k - 1), 55) = IIf(Len(dt(0)("負担限度額3").ToString) = 4, Left(dt(0)("負担限度額3").ToString, 1), "")
                    .Cells(55 + 61 * (k - 1), 58) = IIf(Len(dt(0)("負担限度額3").ToString) = 4, Mid(dt(0)("負担限度額3").ToString, 2, 1), IIf(Len(dt(0)("負担限度額3").ToString) = 3, Left(dt(0)("負担限度額3").ToString, 1), ""))
                    .Cells(55 + 61 * (k - 1), 61) = IIf(Len(dt(0)("負担限度額3").ToString) = 4, Mid(dt(0)("負担限度額3").ToString, 3, 1), IIf(Len(dt(0)("負担限度額3").ToString) = 3, Mid(dt(0)("負担限度額3").ToString, 2, 1), IIf(Len(dt(0)("負担限度額3").ToString) = 2, Left(dt(0)("負担限度額3").ToString, 1), "")))
                    .Cells(55 + 61 * (k - 1), 64) = IIf(dt(0)("負担限度額3").ToString = 0, "", Right(dt(0)("負担限度額3").ToString, 1))
                End If

                If IsDBNull(dt(0)("負担限度額4").ToString) = False Then


                    ' Burden limit 4 sits in Cells(56, 55) to Cells(56, 64) on page 1 and 61 rows
                    ' lower on each later page.
                    .Cells(xlExcel8 + 61 * (k - 1), 55) = IIf(Len(dt(0)("負担限度額4").ToString) = 4, Left(dt(0)("負担限度額4").ToString, 1), "")
                    .Cells(xlExcel8 + 61 * (k - 1), 58) = IIf(Len(dt(0)("負担限度額4").ToString) = 4, Mid(dt(0)("負担限度額4").ToString, 2, 1), IIf(Len(dt(0)("負担限度額4").ToString) = 3, Left(dt(0)("負担限度額4").ToString, 1), ""))
                    .Cells(xlExcel8 + 61 * (k - 1), 61) = IIf(Len(dt(0)("負担限度額4").ToString) = 4, Mid(dt(0)("負担限度額4").ToString, 3, 1), IIf(Len(dt(0)("負担限度額4").ToString) = 3, Mid(dt(0)("負担限度額4").ToString, 2, 1), IIf(Len(dt(0)("負担限度額4").ToString) = 2, Left(dt(0)("負担限度額4").ToString, 1), "")))
                    .Cells(xlExcel8 + 61 * (k - 1), 64) = IIf(dt(0)("負担限度額4").ToString = 0, "", Right(dt(0)("負担限度額4").ToString, 1))
                End If

                '日数
                '保険分
                If IsDBNull(dt(0)("日数1").ToString) = False Then
                    ' Days go into two boxes at columns 67 and 70. For example, "31" gives "3" and
                    ' "1", "5" gives "" and "5", and 0 leaves both empty.
                    .Cells(53 + 61 * (k - 1), 67) = IIf(Len(dt(0)("日数1").ToString) = 2, Left(dt(0)("日数1").ToString, 1), "")
                    .Cells(53 + 61 * (k - 1), 70) = IIf(dt(0)("日数1").ToString = 0, "", Right(dt(0)("日数1").ToString, 1))
                End If

                If IsDBNull(dt(0)("日数2").ToString) = False Then
                    ' A day value of three or more characters leaves column 67 empty and prints
                    ' only its last digit in column 70.
                    .Cells(54 + 61 * (k - 1), 67) = IIf(Len(dt(0)("日数2").ToString) = 2, Left(dt(0)("日数2").ToString, 1), "")
                    .Cells(54 + 61 * (k - 1), 70) = IIf(dt(0)("日数2").ToString = 0, "", Right(dt(0)("日数2").ToString, 1))
                End If

                If IsDBNull(dt(0)("日数3").ToString) = False Then
                    .Cells(55 + 61 * (k - 1), 67) = IIf(Len(dt(0)("日数3").ToString) = 2, Left(dt(0)("日数3").ToString, 1), "")
                    .Cells(55 + 61 * (k - 1), 70) = IIf(dt(0)("日数3").ToString = 0, "", Right(dt(0)("日数3").ToString, 1))
                End If

                If IsDBNull(dt(0)("日数4").ToString) = False Then
                    ' Days 4 go to row xlExcel8, so page 2 uses Cells(117, 67) and Cells(117, 70).
                    .Cells(xlExcel8 + 61 * (k - 1), 67) = IIf(Len(dt(0)("日数4").ToString) = 2, Left(dt(0)("日数4").ToString, 1), "")
                    .Cells(xlExcel8 + 61 * (k - 1), 70) = IIf(dt(0)("日数4").ToString = 0, "", Right(dt(0)("日数4").ToString, 1))
                End If

                '費用額
                '保険分
                If IsDBNull(dt(0)("費用額1").ToString) = False Then


                    ' The cost amount is right-aligned into six boxes at columns 73 to 88, three
                    ' apart. For example, "12345" gives "", "1", "2", "3", "4", "5". A value
                    ' longer than six characters keeps only its last digit.
                    .Cells(53 + 61 * (k - 1), 73) = IIf(Len(dt(0)("費用額1").ToString) = 6, Left(dt(0)("費用額1").ToString, 1), "")
                    ' Column 76 holds the fifth digit from the right: the second character of a
                    ' six-character amount or the first character of a five-character one.
                    .Cells(53 + 61 * (k - 1), 76) = IIf(Len(dt(0)("費用額1").ToString) = 6, Mid(dt(0)("費用額1").ToString, 2, 1), IIf(Len(dt(0)("費用額1").ToString) = 5, Left(dt(0)("費用額1").ToString, 1), ""))
                    .Cells(53 + 61 * (k - 1), 79) = IIf(Len(dt(0)("費用額1").ToString) = 6, Mid(dt(0)("費用額1").ToString, 3, 1), IIf(Len(dt(0)("費用額1").ToString) = 5, Mid(dt(0)("費用額1").ToString, 2, 1), IIf(Len(dt(0)("費用額1").ToString) = 4, Left(dt(0)("費用額1").ToString, 1), "")))
                    .Cells(53 + 61 * (k - 1), 82) = IIf(Len(dt(0)("費用額1").ToString) = 6, Mid(dt(0)("費用額1").ToString, 4, 1), IIf(Len(dt(0)("費用額1").ToString) = 5, Mid(dt(0)("費用額1").ToString, 3, 1), IIf(Len(dt(0)("費用額1").ToString) = 4, Mid(dt(0)("費用額1").ToString, 2, 1), IIf(Len(dt(0)("費用額1").ToString) = 3, Left(dt(0)("費用額1").ToString, 1), ""))))
                    ' Column 85 holds the tens digit. For "480" the six boxes read "", "", "",
                    ' "4", "8", "0".
                    .Cells(53 + 61 * (k - 1), 85) = IIf(Len(dt(0)("費用額1").ToString) = 6, Mid(dt(0)("費用額1").ToString, 5, 1), IIf(Len(dt(0)("費用額1").ToString) = 5, Mid(dt(0)("費用額1").ToString, 4, 1), IIf(Len(dt(0)("費用額1").ToString) = 4, Mid(dt(0)("費用額1").ToString, 3, 1), IIf(Len(dt(0)("費用額1").ToString) = 3, Mid(dt(0)("費用額1").ToString, 2, 1), IIf(Len(dt(0)("費用額1").ToString) = 2, Left(dt(0)("費用額1").ToString, 1), "")))))
                    ' The ones digit comes from Right and is written here, before the first-digit
                    ' check further down can clear the row.
                    .Cells(53 + 61 * (k - 1), 88) = IIf(dt(0)("費用額1").ToString = 0, "", Right(dt(0)("費用額1").ToString, 1))
                End If

                If IsDBNull(dt(0)("費用額2").ToString) = False Then


                    ' Amounts 2 to 4 use the same six columns in rows 54, 55 and xlExcel8 of each
                    ' page.
                    .Cells(54 + 61 * (k - 1), 73) = IIf(Len(dt(0)("費用額2").ToString) = 6, Left(dt(0)("費用額2").ToString, 1), "")
                    .Cells(54 + 61 * (k - 1), 76) = IIf(Len(dt(0)("費用額2").ToString) = 6, Mid(dt(0)("費用額2").ToString, 2, 1), IIf(Len(dt(0)("費用額2").ToString) = 5, Left(dt(0)("費用額2").ToString, 1), ""))
                    .Cells(54 + 61 * (k - 1), 79) = IIf(Len(dt(0)("費用額2").ToString) = 6, Mid(dt(0)("費用額2").ToString, 3, 1), IIf(Len(dt(0)("費用額2").ToString) = 5, Mid(dt(0)("費用額2").ToString, 2, 1), IIf(Len(dt(0)("費用額2").ToString) = 4, Left(dt(0)("費用額2").ToString, 1), "")))
                    .Cells(54 + 61 * (k - 1), 82) = IIf(Len(dt(0)("費用額2").ToString) = 6, Mid(dt(0)("費用額2").ToString, 4, 1), IIf(Len(dt(0)("費用額2").ToString) = 5, Mid(dt(0)("費用額2").ToString, 3, 1), IIf(Len(dt(0)("費用額2").ToString) = 4, Mid(dt(0)("費用額2").ToString, 2, 1), IIf(Len(dt(0)("費用額2").ToString) = 3, Left(dt(0)("費用額2").ToString, 1), ""))))
                    .Cells(54 + 61 * (k - 1), 85) = IIf(Len(dt(0)("費用額2").ToString) = 6, Mid(dt(0)("費用額2").ToString, 5, 1), IIf(Len(dt(0)("費用額2").ToString) = 5, Mid(dt(0)("費用額2").ToString, 4, 1), IIf(Len(dt(0)("費用額2").ToString) = 4, Mid(dt(0)("費用額2").ToString, 3, 1), IIf(Len(dt(0)("費用額2").ToString) = 3, Mid(dt(0)("費用額2").ToString, 2, 1), IIf(Len(dt(0)("費用額2").ToString) = 2, Left(dt(0)("費用額2").ToString, 1), "")))))
                    .Cells(54 + 61 * (k - 1), 88) = IIf(dt(0)("費用額2").ToString = 0, "", Right(dt(0)("費用額2").ToString, 1))
                End If

                If IsDBNull(dt(0)("費用額3").ToString) = False Then


                    .Cells(55 + 61 * (k - 1), 73) = IIf(Len(dt(0)("費用額3").ToString) = 6, Left(dt(0)("費用額3").ToString, 1), "")
                    .Cells(55 + 61 * (k - 1), 76) = IIf(Len(dt(0)("費用額3").ToString) = 6, Mid(dt(0)("費用額3").ToString, 2, 1), IIf(Len(dt(0)("費用額3").ToString) = 5, Left(dt(0)("費用額3").ToString, 1), ""))
                    .Cells(55 + 61 * (k - 1), 79) = IIf(Len(dt(0)("費用額3").ToString) = 6, Mid(dt(0)("費用額3").ToString, 3, 1), IIf(Len(dt(0)("費用額3").ToString) = 5, Mid(dt(0)("費用額3").ToString, 2, 1), IIf(Len(dt(0)("費用額3").ToString) = 4, Left(dt(0)("費用額3").ToString, 1), "")))
                    .Cells(55 + 61 * (k - 1), 82) = IIf(Len(dt(0)("費用額3").ToString) = 6, Mid(dt(0)("費用額3").ToString, 4, 1), IIf(Len(dt(0)("費用額3").ToString) = 5, Mid(dt(0)("費用額3").ToString, 3, 1), IIf(Len(dt(0)("費用額3").ToString) = 4, Mid(dt(0)("費用額3").ToString, 2, 1), IIf(Len(dt(0)("費用額3").ToString) = 3, Left(dt(0)("費用額3").ToString, 1), ""))))
                    .Cells(55 + 61 * (k - 1), 85) = IIf(Len(dt(0)("費用額3").ToString) = 6, Mid(dt(0)("費用額3").ToString, 5, 1), IIf(Len(dt(0)("費用額3").ToString) = 5, Mid(dt(0)("費用額3").ToString, 4, 1), IIf(Len(dt(0)("費用額3").ToString) = 4, Mid(dt(0)("費用額3").ToString, 3, 1), IIf(Len(dt(0)("費用額3").ToString) = 3, Mid(dt(0)("費用額3").ToString, 2, 1), IIf(Len(dt(0)("費用額3").ToString) = 2, Left(dt(0)("費用額3").ToString, 1), "")))))
                    .Cells(55 + 61 * (k - 1), 88) = IIf(dt(0)("費用額3").ToString = 0, "", Right(dt(0)("費用額3").ToString, 1))
                End If

                If IsDBNull(dt(0)("費用額4").ToString) = False Then


                    ' Amount 4 on page 3 fills row 178, columns 73 to 88.
                    .Cells(xlExcel8 + 61 * (k - 1), 73) = IIf(Len(dt(0)("費用額4").ToString) = 6, Left(dt(0)("費用額4").ToString, 1), "")
                    .Cells(xlExcel8 + 61 * (k - 1), 76) = IIf(Len(dt(0)("費用額4").ToString) = 6, Mid(dt(0)("費用額4").ToString, 2, 1), IIf(Len(dt(0)("費用額4").ToString) = 5, Left(dt(0)("費用額4").ToString, 1), ""))
                    .Cells(xlExcel8 + 61 * (k - 1), 79) = IIf(Len(dt(0)("費用額4").ToString) = 6, Mid(dt(0)("費用額4").ToString, 3, 1), IIf(Len(dt(0)("費用額4").ToString) = 5, Mid(dt(0)("費用額4").ToString, 2, 1), IIf(Len(dt(0)("費用額4").ToString) = 4, Left(dt(0)("費用額4").ToString, 1), "")))
                    .Cells(xlExcel8 + 61 * (k - 1), 82) = IIf(Len(dt(0)("費用額4").ToString) = 6, Mid(dt(0)("費用額4").ToString, 4, 1), IIf(Len(dt(0)("費用額4").ToString) = 5, Mid(dt(0)("費用額4").ToString, 3, 1), IIf(Len(dt(0)("費用額4").ToString) = 4, Mid(dt(0)("費用額4").ToString, 2, 1), IIf(Len(dt(0)("費用額4").ToString) = 3, Left(dt(0)("費用額4").ToString, 1), ""))))
                    .Cells(xlExcel8 + 61 * (k - 1), 85) = IIf(Len(dt(0)("費用額4").ToString) = 6, Mid(dt(0)("費用額4").ToString, 5, 1), IIf(Len(dt(0)("費用額4").ToString) = 5, Mid(dt(0)("費用額4").ToString, 4, 1), IIf(Len(dt(0)("費用額4").ToString) = 4, Mid(dt(0)("費用額4").ToString, 3, 1), IIf(Len(dt(0)("費用額4").ToString) = 3, Mid(dt(0)("費用額4").ToString, 2, 1), IIf(Len(dt(0)("費用額4").ToString) = 2, Left(dt(0)("費用額4").ToString, 1), "")))))
                    .Cells(xlExcel8 + 61 * (k - 1), 88) = IIf(dt(0)("費用額4").ToString = 0, "", Right(dt(0)("費用額4").ToString, 1))
                End If

                ' This runs after the digits are written, so it overrides them. Any value whose
                ' first character is the digit 0, such as 0, leaves all six boxes of the row
                ' empty.
                If Left(dt(0)("費用額1").ToString, 1) = 0 Then
                    ' Row 53 of each page is cleared in columns 73 to 88, the same six boxes
                    ' amount 1 was written to.
                    .Cells(53 + 61 * (k - 1), 73) = ""
                    .Cells(53 + 61 * (k - 1), 76) = ""
                    .Cells(53 + 61 * (k - 1), 79) = ""
                    .Cells(53 + 61 * (k - 1), 82) = ""
                    .Cells(53 + 61 * (k - 1), 85) = ""
                    .Cells(53 + 61 * (k - 1), 88) = ""
                End If

                If Left(dt(0)("費用額2").ToString, 1) = 0 Then
                    ' Amount 2 is cleared the same way, in rows 54, 115 and 176.
                    .Cells(54 + 61 * (k - 1), 73) = ""
                    .Cells(54 + 61 * (k - 1), 76) = ""
                    .Cells(54 + 61 * (k - 1), 79) = ""
                    .Cells(54 + 61 * (k - 1), 82) = ""
                    .Cells(54 + 61 * (k - 1), 85) = ""
                    .Cells(54 + 61 * (k - 1), 88) = ""
                End If

                If Left(dt(0)("費用額3").ToString, 1) = 0 Then
                    .Cells(55 + 61 * (k - 1), 73) = ""
                    .Cells(55 + 61 * (k - 1), 76) = ""
                    .Cells(55 + 61 * (k - 1), 79) = ""
                    .Cells(55 + 61 * (k - 1), 82) = ""
                    .Cells(55 + 61 * (k - 1), 85) = ""
                    .Cells(55 + 61 * (k - 1), 88) = ""
                End If

                If Left(dt(0)("費用額4").ToString, 1) = 0 Then
                    ' Amount 4 is cleared in row xlExcel8, so on page 1 that is row 56, columns 73
                    ' to 88.
                    .Cells(xlExcel8 + 61 * (k - 1), 73) = ""
                    .Cells(xlExcel8 + 61 * (k - 1), 76) = ""
                    .Cells(xlExcel8 + 61 * (k - 1), 79) = ""
                    .Cells(xlExcel8 + 61 * (k - 1), 82) = ""
                    .Cells(xlExcel8 + 61 * (k - 1), 85) = ""
                    .Cells(xlExcel8 + 61 * (k - 1), 88) = ""
                End If

                If IsDBNull(dt(0)("保険分1").ToString) = False Then


                    ' The insurance share uses the same six-box right alignment, at columns 91 to
                    ' 106. For example, "9800" gives "", "", "9", "8", "0", "0".
                    .Cells(53 + 61 * (k - 1), 91) = IIf(Len(dt(0)("保険分1").ToString) = 6, Left(dt(0)("保険分1").ToString, 1), "")
                    ' A six-character insurance share such as "123456" puts one digit in each of
                    ' columns 91 to 106, in order.
                    .Cells(53 + 61 * (k - 1), 94) = IIf(Len(dt(0)("保険分1").ToString) = 6, Mid(dt(0)("保険分1").ToString, 2, 1), IIf(Len(dt(0)("保険分1").ToString) = 5, Left(dt(0)("保険分1").ToString, 1), ""))
                    .Cells(53 + 61 * (k - 1), 97) = IIf(Len(dt(0)("保険分1").ToString) = 6, Mid(dt(0)("保険分1").ToString, 3, 1), IIf(Len(dt(0)("保険分1").ToString) = 5, Mid(dt(0)("保険分1").ToString, 2, 1), IIf(Len(dt(0)("保険分1").ToString) = 4, Left(dt(0)("保険分1").ToString, 1), "")))
                    .Cells(53 + 61 * (k - 1), 100) = IIf(Len(dt(0)("保険分1").ToString) = 6, Mid(dt(0)("保険分1").ToString, 4, 1), IIf(Len(dt(0)("保険分1").ToString) = 5, Mid(dt(0)("保険分1").ToString, 3, 1), IIf(Len(dt(0)("保険分1").ToString) = 4, Mid(dt(0)("保険分1").ToString, 2, 1), IIf(Len(dt(0)("保険分1").ToString) = 3, Left(dt(0)("保険分1").ToString, 1), ""))))
                    .Cells(53 + 61 * (k - 1), 103) = IIf(Len(dt(0)("保険分1").ToString) = 6, Mid(dt(0)("保険分1").ToString, 5, 1), IIf(Len(dt(0)("保険分1").ToString) = 5, Mid(dt(0)("保険分1").ToString, 4, 1), IIf(Len(dt(0)("保険分1").ToString) = 4, Mid(dt(0)("保険分1").ToString, 3, 1), IIf(Len(dt(0)("保険分1").ToString) = 3, Mid(dt(0)("保険分1").ToString, 2, 1), IIf(Len(dt(0)("保険分1").ToString) = 2, Left(dt(0)("保険分1").ToString, 1), "")))))
                    ' A zero insurance share leaves column 106 empty. The first-digit check below
                    ' then clears the other five boxes as well.
                    .Cells(53 + 61 * (k - 1), 106) = IIf(dt(0)("保険分1").ToString = 0, "", Right(dt(0)("保険分1").ToString, 1))
                End If

                If IsDBNull(dt(0)("保険分2").ToString) = False Then


                    ' Insurance shares 2 to 4 fill the same columns in rows 54, 55 and xlExcel8.
                    .Cells(54 + 61 * (k - 1), 91) = IIf(Len(dt(0)("保険分2").ToString) = 6, Left(dt(0)("保険分2").ToString, 1), "")
                    .Cells(54 + 61 * (k - 1), 94) = IIf(Len(dt(0)("保険分2").ToString) = 6, Mid(dt(0)("保険分2").ToString, 2, 1), IIf(Len(dt(0)("保険分2").ToString) = 5, Left(dt(0)("保険分2").ToString, 1), ""))
                    .Cells(54 + 61 * (k - 1), 97) = IIf(Len(dt(0)("保険分2").ToString) = 6, Mid(dt(0)("保険分2").ToString, 3, 1), IIf(Len(dt(0)("保険分2").ToString) = 5, Mid(dt(0)("保険分2").ToString, 2, 1), IIf(Len(dt(0)("保険分2").ToString) = 4, Left(dt(0)("保険分2").ToString, 1), "")))
                    .Cells(54 + 61 * (k - 1), 100) = IIf(Len(dt(0)("保険分2").ToString) = 6, Mid(dt(0)("保険分2").ToString, 4, 1), IIf(Len(dt(0)("保険分2").ToString) = 5, Mid(dt(0)("保険分2").ToString, 3, 1), IIf(Len(dt(0)("保険分2").ToString) = 4, Mid(dt(0)("保険分2").ToString, 2, 1), IIf(Len(dt(0)("保険分2").ToString) = 3, Left(dt(0)("保険分2").ToString, 1), ""))))
                    .Cells(54 + 61 * (k - 1), 103) = IIf(Len(dt(0)("保険分2").ToString) = 6, Mid(dt(0)("保険分2").ToString, 5, 1), IIf(Len(dt(0)("保険分2").ToString) = 5, Mid(dt(0)("保険分2").ToString, 4, 1), IIf(Len(dt(0)("保険分2").ToString) = 4, Mid(dt(0)("保険分2").ToString, 3, 1), IIf(Len(dt(0)("保険分2").ToString) = 3, Mid(dt(0)("保険分2").ToString, 2, 1), IIf(Len(dt(0)("保険分2").ToString) = 2, Left(dt(0)("保険分2").ToString, 1), "")))))
                    .Cells(54 + 61 * (k - 1), 106) = IIf(dt(0)("保険分2").ToString = 0, "", Right(dt(0)("保険分2").ToString, 1))
                End If

                If IsDBNull(dt(0)("保険分3").ToString) = False Then


                    .Cells(55 + 61 * (k - 1), 91) = IIf(Len(dt(0)("保険分3").ToString) = 6, Left(dt(0)("保険分3").ToString, 1), "")
                    .Cells(55 + 61 * (k - 1), 94) = IIf(Len(dt(0)("保険分3").ToString) = 6, Mid(dt(0)("保険分3").ToString, 2, 1), IIf(Len(dt(0)("保険分3").ToString) = 5, Left(dt(0)("保険分3").ToString, 1), ""))
                    .Cells(55 + 61 * (k - 1), 97) = IIf(Len(dt(0)("保険分3").ToString) = 6, Mid(dt(0)("保険分3").ToString, 3, 1), IIf(Len(dt(0)("保険分3").ToString) = 5, Mid(dt(0)("保険分3").ToString, 2, 1), IIf(Len(dt(0)("保険分3").ToString) = 4, Left(dt(0)("保険分3").ToString, 1), "")))
                    .Cells(55 + 61 * (k - 1), 100) = IIf(Len(dt(0)("保険分3").ToString) = 6, Mid(dt(0)("保険分3").ToString, 4, 1), IIf(Len(dt(0)("保険分3").ToString) = 5, Mid(dt(0)("保険分3").ToString, 3, 1), IIf(Len(dt(0)("保険分3").ToString) = 4, Mid(dt(0)("保険分3").ToString, 2, 1), IIf(Len(dt(0)("保険分3").ToString) = 3, Left(dt(0)("保険分3").ToString, 1), ""))))
                    .Cells(55 + 61 * (k - 1), 103) = IIf(Len(dt(0)("保険分3").ToString) = 6, Mid(dt(0)("保険分3").ToString, 5, 1), IIf(Len(dt(0)("保険分3").ToString) = 5, Mid(dt(0)("保険分3").ToString, 4, 1), IIf(Len(dt(0)("保険分3").ToString) = 4, Mid(dt(0)("保険分3").ToString, 3, 1), IIf(Len(dt(0)("保険分3").ToString) = 3, Mid(dt(0)("保険分3").ToString, 2, 1), IIf(Len(dt(0)("保険分3").ToString) = 2, Left(dt(0)("保険分3").ToString, 1), "")))))
                    .Cells(55 + 61 * (k - 1), 106) = IIf(dt(0)("保険分3").ToString = 0, "", Right(dt(0)("保険分3").ToString, 1))
                End If

                If IsDBNull(dt(0)("保険分4").ToString) = False Then


                    .Cells(xlExcel8 + 61 * (k - 1), 91) = IIf(Len(dt(0)("保険分4").ToString) = 6, Left(dt(0)("保険分4").ToString, 1), "")
                    .Cells(xlExcel8 + 61 * (k - 1), 94) = IIf(Len(dt(0)("保険分4").ToString) = 6, Mid(dt(0)("保険分4").ToString, 2, 1), IIf(Len(dt(0)("保険分4").ToString) = 5, Left(dt(0)("保険分4").ToString, 1), ""))
                    .Cells(xlExcel8 + 61 * (k - 1), 97) = IIf(Len(dt(0)("保険分4").ToString) = 6, Mid(dt(0)("保険分4").ToString, 3, 1), IIf(Len(dt(0)("保険分4").ToString) = 5, Mid(dt(0)("保険分4").ToString, 2, 1), IIf(Len(dt(0)("保険分4").ToString) = 4, Left(dt(0)("保険分4").ToString, 1), "")))
                    .Cells(xlExcel8 + 61 * (k - 1), 100) = IIf(Len(dt(0)("保険分4").ToString) = 6, Mid(dt(0)("保険分4").ToString, 4, 1), IIf(Len(dt(0)("保険分4").ToString) = 5, Mid(dt(0)("保険分4").ToString, 3, 1), IIf(Len(dt(0)("保険分4").ToString) = 4, Mid(dt(0)("保険分4").ToString, 2, 1), IIf(Len(dt(0)("保険分4").ToString) = 3, Left(dt(0)("保険分4").ToString, 1), ""))))
                    .Cells(xlExcel8 + 61 * (k - 1), 103) = IIf(Len(dt(0)("保険分4").ToString) = 6, Mid(dt(0)("保険分4").ToString, 5, 1), IIf(Len(dt(0)("保険分4").ToString) = 5, Mid(dt(0)("保険分4").ToString, 4, 1), IIf(Len(dt(0)("保険分4").ToString) = 4, Mid(dt(0)("保険分4").ToString, 3, 1), IIf(Len(dt(0)("保険分4").ToString) = 3, Mid(dt(0)("保険分4").ToString, 2, 1), IIf(Len(dt(0)("保険分4").ToString) = 2, Left(dt(0)("保険分4").ToString, 1), "")))))
                    .Cells(xlExcel8 + 61 * (k - 1), 106) = IIf(dt(0)("保険分4").ToString = 0, "", Right(dt(0)("保険分4").ToString, 1))
                End If

                ' This works like the cost-amount clearing above: a first digit of 0 blanks all
                ' six insurance-share boxes. It runs after the digits are written so it takes
                ' effect.
                If Left(dt(0)("保険分1").ToString, 1) = 0 Then
                    ' Row 53 of each page loses its insurance-share digits in columns 91 to 106.
                    .Cells(53 + 61 * (k - 1), 91) = ""
                    .Cells(53 + 61 * (k - 1), 94) = ""
                    .Cells(53 + 61 * (k - 1), 97) = ""
                    .Cells(53 + 61 * (k - 1), 100) = ""
                    .Cells(53 + 61 * (k - 1), 103) = ""
                    .Cells(53 + 61 * (k - 1), 106) = ""
                End If

                If Left(dt(0)("保険分2").ToString, 1) = 0 Then
                    .Cells(54 + 61 * (k - 1), 91) = ""
                    .Cells(54 + 61 * (k - 1), 94) = ""
                    .Cells(54 + 61 * (k - 1), 97) = ""
                    .Cells(54 + 61 * (k - 1), 100) = ""
                    .Cells(54 + 61 * (k - 1), 103) = ""
                    .Cells(54 + 61 * (k - 1), 106) = ""
                End If

                If Left(dt(0)("保険分3").ToString, 1) = 0 Then
                    .Cells(55 + 61 * (k - 1), 91) = ""
                    .Cells(55 + 61 * (k - 1), 94) = ""
                    .Cells(55 + 61 * (k - 1), 97) = ""
                    .Cells(55 + 61 * (k - 1), 100) = ""
                    .Cells(55 + 61 * (k - 1), 103) = ""
                    .Cells(55 + 61 * (k - 1), 106) = ""
                End If

                If Left(dt(0)("保険分4").ToString, 1) = 0 Then
                    ' Share 4 is cleared in row xlExcel8, which is rows 56, 117 and 178 across the
                    ' three pages.
                    .Cells(xlExcel8 + 61 * (k - 1), 91) = ""
                    .Cells(xlExcel8 + 61 * (k - 1), 94) = ""
                    .Cells(xlExcel8 + 61 * (k - 1), 97) = ""
                    .Cells(xlExcel8 + 61 * (k - 1), 100) = ""
                    .Cells(xlExcel8 + 61 * (k - 1), 103) = ""
                    .Cells(xlExcel8 + 61 * (k - 1), 106) = ""
                End If

            Next k
        End With

        'Excelアプリケーション終了
        xlApp.DisplayAlerts = False
        ' Version is a string such as "12.0" and is compared with 12 numerically. Below 12 the
        ' workbook is neither saved nor closed.
        If xlApp.Version >= 12 Then
            ' The copy goes to the user's Documents folder under the same name as the source file.
            strFilePass = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments) + "\居宅サービス介護給付費明細書（様式第五複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' xlOpenXMLWorkbook is the .xlsx format the name ends in.
            xlApp.ActiveWorkbook.SaveAs(strFilePass, Microsoft.Office.Interop.Excel.XlFileFormat.xlOpenXMLWorkbook)
            '名前をつけて保存

            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' After SaveAs, the active workbook is the file in Documents, so Close(True) saves that
            ' file again.
            xlApp.ActiveWorkbook.Close(True)
        End If
        ' Alerts are restored after the save so later use of this Excel instance prompts as usual.
        xlApp.DisplayAlerts = True
        ' Quit is reached whether or not the version branch saved and closed the workbook. The
        ' Excel instance started at the top is therefore told to exit on every normal return.
        xlApp.Quit()
        ' xlApp is passed to MRComObject as the very last step, after Quit, and is not used again
        ' after that.
        MRComObject(xlApp)
    End Sub

End Module
