' Fills a three-page printed form in Excel from one row of the 様式第五 table. A hidden Excel instance
' opens an existing workbook from Documents, and a Jet query picks the row by the month and number
' typed on the 提供サービス_実績フォロー form. Two loops then write onto the first sheet, both shifting every
' row by 61 * (page - 1) so one template row lands on each page. The first loop writes per-funder
' counts and units, gated by the funder numbers on 利用者登録, plus remarks and totals; the second
' writes four food and residence lines one character per cell. The workbook is then saved back to
' Documents, and a Finally quits Excel on every path that enters the Try.
Imports Microsoft.Office.Interop

''' <summary>
''' The module has one procedure, which takes no arguments. It reads all its input from the Text of
''' controls on the 提供サービス_実績フォロー and 利用者登録 forms, so those controls must hold the name, month,
''' number and funder numbers before it is called.
''' </summary>
Module 帳票サービス提供証明書7複数公費3作成
    ''' <summary>
    ''' Fills the first sheet of one workbook from a single billing record and saves a copy to the
    ''' user's Documents folder. The sheet holds three pages, one per public funder. Each page gets
    ''' public-fund counts, units, remarks and totals, and the food and residence rows split into
    ''' digit boxes.
    ''' </summary>
    Sub 様式第五3()

        ' The connection lives only until Fill finishes. It is disposed before any cell is
        ' written, so all the Excel work below runs with the database already closed.
        Dim cnn As OleDb.OleDbConnection
        ' The adapter carries both the SQL text and the single positional parameter. It is used
        ' once, for the Fill below.
        Dim da As OleDb.OleDbDataAdapter
        ' A fresh table is built on every call, so no rows from an earlier run remain. If the
        ' query finds no row, the first dt(0) read throws, and the outer Finally still shuts Excel
        ' down before the exception reaches the caller.
        Dim dt As DataTable

        ' APP1 is a private Excel instance that this procedure creates. The outer Finally quits
        ' it, so an error during the fill does not leave it running.
        Dim APP1 As Excel.Application
        ' WBC, WBCs, xlSheets and WSC4 form the chain Workbooks, workbook, Worksheets, first
        ' worksheet. Only WSC4 is written to, and the workbook is reached again at save time
        ' through APP1.ActiveWorkbook.
        Dim WBC As Excel.Workbook
        Dim WBCs As Excel.Workbooks
        ' WBCPath and filePath are built from the same folder, prefix, name text and month text.
        ' With the form unchanged, both hold the same path.
        Dim WBCPath As String
        Dim WSC4 As Excel.Worksheet
        Dim xlSheets As Excel.Sheets
        ' Bu and intBu each run from 1 to 3 and turn into the row offset 61 * (index - 1), which
        ' is 0, 61 or 122.
        Dim intBu As Integer

        Dim Bu As Integer
        Dim filePath As String

        ' A separate Excel instance is started here, and its window stays hidden for the whole
        ' run.
        APP1 = New Excel.Application
        ' This Try has no Catch. An exception from opening, querying or filling still reaches the
        ' caller, but only after the Finally has quit Excel.
        Try
        ' WBCs belongs to APP1, so the workbook opened through it lives in this hidden instance,
        ' not in any Excel window the user already has open.
        WBCs = APP1.Workbooks
        ' The workbook must already exist at this path. Its name is built from the person's name
        ' and the month shown on the form, and the same name is reused when saving to Documents.
        WBCPath = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書7複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' If no file exists at this path, Open throws and the Finally quits Excel. The workbook is
        ' opened for writing because it is saved again at the end of the procedure.
        WBC = WBCs.Open(WBCPath, ReadOnly:=False)
        '新規データ入力シート
        xlSheets = WBC.Worksheets
        ' All output goes to the first worksheet. The three funder pages are row blocks within
        ' this one sheet, not separate sheets.
        WSC4 = xlSheets.Item(1)


        ' An Excel instance created through automation starts hidden, so this only confirms that
        ' state after the workbook has opened.
        APP1.Visible = False
        APP1.Visible = False

        ' The provider is Jet 4.0, which runs only in 32-bit processes, so the program must run as
        ' 32-bit for Open to succeed. The .mdb path is fixed and absolute.
        cnn = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The connection is already open when Fill runs, so Fill leaves it open, and the Dispose
        ' in the inner Finally closes it.
        cnn.Open()

        ' Jet's OLE DB provider binds "?" placeholders by position, not by name, so the one
        ' parameter added below fills the 実施年月 placeholder. Val turns the 整理番号 text into a number,
        ' and text that does not start with digits becomes 0.
        da = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第五 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cnn)
        ' The month is sent as the combo box's text, so a row is found only when Jet matches that
        ' text against the stored 実施年月 value.
        da.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        dt = New DataTable

        ' Everything below reads only dt(0), the first row returned. The query must return at
        ' least one row for the chosen month and number.
        Try
            ' Fill copies the columns of 様式第五 into dt. Every field name read below, such as 公費回数11
            ' or 費用額4, must exist as a column, or the lookup by name throws.
            da.Fill(dt)
        Finally
            ' Because Dispose is in a Finally, the connection closes whether Fill succeeds or
            ' throws. After this point dt is the only source of data.
            cnn.Dispose()
        End Try

        '公費から　ここから
        With WSC4
            ' Each funder has its own page, and each page starts 61 rows below the previous one.
            ' Row 35 on page 1 is row 96 on page 2 (35 + 61) and row 157 on page 3 (35 + 122).
            For Bu = 1 To 3

                '公費１
                If 利用者登録.txt公費1負担者番号.Text <> "" Then
                    ' Funder 1's counts and units are written only on page 1, and only when a
                    ' funder 1 number is registered. Pages 2 and 3 never receive funder 1 values.
                    If Bu = 1 Then
                        .Cells(35 + 61 * (Bu - 1), 80) = IIf(IsDBNull(dt(0)("公費回数11")), "", dt(0)("公費回数11").ToString)
                        .Cells(36 + 61 * (Bu - 1), 80) = IIf(IsDBNull(dt(0)("公費回数12")), "", dt(0)("公費回数12").ToString)
                        .Cells(37 + 61 * (Bu - 1), 80) = IIf(IsDBNull(dt(0)("公費回数13")), "", dt(0)("公費回数13").ToString)
                        .Cells(38 + 61 * (Bu - 1), 80) = IIf(IsDBNull(dt(0)("公費回数14")), "", dt(0)("公費回数14").ToString)
                        .Cells(39 + 61 * (Bu - 1), 80) = IIf(IsDBNull(dt(0)("公費回数15")), "", dt(0)("公費回数15").ToString)

                        ' A count of "0" blanks the count cell that was just filled; a null count is
                        ' empty text and stays blank. This must run after the fill above, or the
                        ' zero would stay printed.
                        If Val(dt(0)("公費回数11").ToString) = 0 Then .Cells(35 + 61 * (Bu - 1), 80) = ""
                        If dt(0)("公費回数12").ToString = "0" Then .Cells(36 + 61 * (Bu - 1), 80) = ""
                        If dt(0)("公費回数13").ToString = "0" Then .Cells(37 + 61 * (Bu - 1), 80) = ""
                        If dt(0)("公費回数14").ToString = "0" Then .Cells(38 + 61 * (Bu - 1), 80) = ""
                        If dt(0)("公費回数15").ToString = "0" Then .Cells(39 + 61 * (Bu - 1), 80) = ""

                        ' Units share the row of the matching count. 公費回数12 and 公費分単位数12 therefore
                        ' sit side by side in row 36, in columns 80 and 86.
                        .Cells(35 + 61 * (Bu - 1), 86) = IIf(IsDBNull(dt(0)("公費分単位数11")), "", dt(0)("公費分単位数11").ToString)
                        .Cells(36 + 61 * (Bu - 1), 86) = IIf(IsDBNull(dt(0)("公費分単位数12")), "", dt(0)("公費分単位数12").ToString)
                        .Cells(37 + 61 * (Bu - 1), 86) = IIf(IsDBNull(dt(0)("公費分単位数13")), "", dt(0)("公費分単位数13").ToString)
                        .Cells(38 + 61 * (Bu - 1), 86) = IIf(IsDBNull(dt(0)("公費分単位数14")), "", dt(0)("公費分単位数14").ToString)
                        .Cells(39 + 61 * (Bu - 1), 86) = IIf(IsDBNull(dt(0)("公費分単位数15")), "", dt(0)("公費分単位数15").ToString)

                        ' Same zero rule for the units in column 86: a unit count of "0" leaves
                        ' the cell blank.
                        If dt(0)("公費分単位数11").ToString = "0" Then .Cells(35 + 61 * (Bu - 1), 86) = ""
                        If dt(0)("公費分単位数12").ToString = "0" Then .Cells(36 + 61 * (Bu - 1), 86) = ""
                        If dt(0)("公費分単位数13").ToString = "0" Then .Cells(37 + 61 * (Bu - 1), 86) = ""
                        If dt(0)("公費分単位数14").ToString = "0" Then .Cells(38 + 61 * (Bu - 1), 86) = ""
                        If dt(0)("公費分単位数15").ToString = "0" Then .Cells(39 + 61 * (Bu - 1), 86) = ""
                    End If

                End If

                '公費2
                If 利用者登録.txt公費2負担者番号.Text <> "" Then
                    ' Funder 2's counts and units go only on page 2, and only when a funder 2
                    ' number is registered.
                    If Bu = 2 Then
                        ' With Bu = 2 the offset is 61, so funder 2's five lines land in rows 96
                        ' to 100. When no funder 2 number is registered, nothing writes these
                        ' cells, and they keep whatever the opened workbook already holds,
                        ' including values from an earlier save to the same file.
                        .Cells(35 + 61 * (Bu - 1), 80) = IIf(IsDBNull(dt(0)("公費回数21")), "", dt(0)("公費回数21").ToString)
                        .Cells(36 + 61 * (Bu - 1), 80) = IIf(IsDBNull(dt(0)("公費回数22")), "", dt(0)("公費回数22").ToString)
                        .Cells(37 + 61 * (Bu - 1), 80) = IIf(IsDBNull(dt(0)("公費回数23")), "", dt(0)("公費回数23").ToString)
                        .Cells(38 + 61 * (Bu - 1), 80) = IIf(IsDBNull(dt(0)("公費回数24")), "", dt(0)("公費回数24").ToString)
                        .Cells(39 + 61 * (Bu - 1), 80) = IIf(IsDBNull(dt(0)("公費回数25")), "", dt(0)("公費回数25").ToString)


                        ' This blanking pass reads the same five fields as the fill just above. It
                        ' clears only the page-2 cells that were just written.
                        If dt(0)("公費回数21").ToString = "0" Then .Cells(35 + 61 * (Bu - 1), 80) = ""
                        If dt(0)("公費回数22").ToString = "0" Then .Cells(36 + 61 * (Bu - 1), 80) = ""
                        If dt(0)("公費回数23").ToString = "0" Then .Cells(37 + 61 * (Bu - 1), 80) = ""
                        If dt(0)("公費回数24").ToString = "0" Then .Cells(38 + 61 * (Bu - 1), 80) = ""
                        If dt(0)("公費回数25").ToString = "0" Then .Cells(39 + 61 * (Bu - 1), 80) = ""

                        ' Funder 2's units go to rows 96 to 100 of column 86, directly beside its
                        ' counts in column 80.
                        .Cells(35 + 61 * (Bu - 1), 86) = IIf(IsDBNull(dt(0)("公費分単位数21")), "", dt(0)("公費分単位数21").ToString)
                        .Cells(36 + 61 * (Bu - 1), 86) = IIf(IsDBNull(dt(0)("公費分単位数22")), "", dt(0)("公費分単位数22").ToString)
                        .Cells(37 + 61 * (Bu - 1), 86) = IIf(IsDBNull(dt(0)("公費分単位数23")), "", dt(0)("公費分単位数23").ToString)
                        .Cells(38 + 61 * (Bu - 1), 86) = IIf(IsDBNull(dt(0)("公費分単位数24")), "", dt(0)("公費分単位数24").ToString)
                        .Cells(39 + 61 * (Bu - 1), 86) = IIf(IsDBNull(dt(0)("公費分単位数25")), "", dt(0)("公費分単位数25").ToString)

                        If dt(0)("公費分単位数21").ToString = "0" Then .Cells(35 + 61 * (Bu - 1), 86) = ""
                        If dt(0)("公費分単位数22").ToString = "0" Then .Cells(36 + 61 * (Bu - 1), 86) = ""
                        If dt(0)("公費分単位数23").ToString = "0" Then .Cells(37 + 61 * (Bu - 1), 86) = ""
                        If dt(0)("公費分単位数24").ToString = "0" Then .Cells(38 + 61 * (Bu - 1), 86) = ""
                        If dt(0)("公費分単位数25").ToString = "0" Then .Cells(39 + 61 * (Bu - 1), 86) = ""
                    End If
                End If

                '公費３
                If 利用者登録.txt公費3負担者番号.Text <> "" Then
                    ' Funder 3's counts and units go only on page 3, and only when a funder 3
                    ' number is registered.
                    If Bu = 3 Then
                        ' With Bu = 3 the offset is 122, so funder 3 fills rows 157 to 161 in
                        ' columns 80 and 86.
                        .Cells(35 + 61 * (Bu - 1), 80) = IIf(IsDBNull(dt(0)("公費回数31")), "", dt(0)("公費回数31").ToString)
                        .Cells(36 + 61 * (Bu - 1), 80) = IIf(IsDBNull(dt(0)("公費回数32")), "", dt(0)("公費回数32").ToString)
                        .Cells(37 + 61 * (Bu - 1), 80) = IIf(IsDBNull(dt(0)("公費回数33")), "", dt(0)("公費回数33").ToString)
                        .Cells(38 + 61 * (Bu - 1), 80) = IIf(IsDBNull(dt(0)("公費回数34")), "", dt(0)("公費回数34").ToString)
                        .Cells(39 + 61 * (Bu - 1), 80) = IIf(IsDBNull(dt(0)("公費回数35")), "", dt(0)("公費回数35").ToString)

                        If dt(0)("公費回数31").ToString = "0" Then .Cells(35 + 61 * (Bu - 1), 80) = ""
                        If dt(0)("公費回数32").ToString = "0" Then .Cells(36 + 61 * (Bu - 1), 80) = ""
                        If dt(0)("公費回数33").ToString = "0" Then .Cells(37 + 61 * (Bu - 1), 80) = ""
                        If dt(0)("公費回数34").ToString = "0" Then .Cells(38 + 61 * (Bu - 1), 80) = ""
                        If dt(0)("公費回数35").ToString = "0" Then .Cells(39 + 61 * (Bu - 1), 80) = ""

                        ' Funder 3's units follow the same pattern as funders 1 and 2: line n of
                        ' 公費分単位数3n goes to row 156 + n.
                        .Cells(35 + 61 * (Bu - 1), 86) = IIf(IsDBNull(dt(0)("公費分単位数31")), "", dt(0)("公費分単位数31").ToString)
                        .Cells(36 + 61 * (Bu - 1), 86) = IIf(IsDBNull(dt(0)("公費分単位数32")), "", dt(0)("公費分単位数32").ToString)
                        .Cells(37 + 61 * (Bu - 1), 86) = IIf(IsDBNull(dt(0)("公費分単位数33")), "", dt(0)("公費分単位数33").ToString)
                        .Cells(38 + 61 * (Bu - 1), 86) = IIf(IsDBNull(dt(0)("公費分単位数34")), "", dt(0)("公費分単位数34").ToString)
                        .Cells(39 + 61 * (Bu - 1), 86) = IIf(IsDBNull(dt(0)("公費分単位数35")), "", dt(0)("公費分単位数35").ToString)

                        If dt(0)("公費分単位数31").ToString = "0" Then .Cells(35 + 61 * (Bu - 1), 86) = ""
                        If dt(0)("公費分単位数32").ToString = "0" Then .Cells(36 + 61 * (Bu - 1), 86) = ""
                        If dt(0)("公費分単位数33").ToString = "0" Then .Cells(37 + 61 * (Bu - 1), 86) = ""
                        If dt(0)("公費分単位数34").ToString = "0" Then .Cells(38 + 61 * (Bu - 1), 86) = ""
                        If dt(0)("公費分単位数35").ToString = "0" Then .Cells(39 + 61 * (Bu - 1), 86) = ""
                    End If

                End If

                ' The remarks (column 102, rows 35 to 39) and both totals sit outside the funder
                ' checks. They are written on all three pages, even when a funder has no
                ' registered number.
                .Cells(35 + 61 * (Bu - 1), 102) = IIf(IsDBNull(dt(0)("摘要1").ToString), "", dt(0)("摘要1").ToString)
                ' 摘要2 goes to row 36, and so on down to 摘要5 in row 39, so remark k sits on the
                ' same row as service line k. With the page offset, 摘要2 lands in rows 36, 97 and
                ' 158.
                .Cells(36 + 61 * (Bu - 1), 102) = IIf(IsDBNull(dt(0)("摘要2").ToString), "", dt(0)("摘要2").ToString)
                .Cells(37 + 61 * (Bu - 1), 102) = IIf(IsDBNull(dt(0)("摘要3").ToString), "", dt(0)("摘要3").ToString)
                .Cells(38 + 61 * (Bu - 1), 102) = IIf(IsDBNull(dt(0)("摘要4").ToString), "", dt(0)("摘要4").ToString)
                .Cells(39 + 61 * (Bu - 1), 102) = IIf(IsDBNull(dt(0)("摘要5").ToString), "", dt(0)("摘要5").ToString)

                ' Totals go in row 40 of each page, one row below the five service rows 35 to 39.
                ' Insurance units go in column 62 and public units in column 86, under the per-row
                ' units.
                If IsDBNull(dt(0)("保険分単位数合計").ToString) = False Then .Cells(40 + 61 * (Bu - 1), 62) = dt(0)("保険分単位数合計").ToString
                ' Both totals are the record's overall figures, so all three pages show the same
                ' two numbers rather than per-funder sums.
                If IsDBNull(dt(0)("公費分単位数合計").ToString) = False Then .Cells(40 + 61 * (Bu - 1), 86) = dt(0)("公費分単位数合計").ToString

            Next

            '交付請求　ここから
            For intBu = 1 To 3

                ' A name of five or more characters ending in 食費 prints as 食費. Otherwise, any name
                ' ending in 室 prints as 居住費, and anything else prints unchanged. A name shorter
                ' than five characters that ends in 食費 is printed as it stands.
                If IsDBNull(dt(0)("サービス内容1").ToString) = False Then .Cells(53 + 61 * (intBu - 1), 6) = IIf(Len(dt(0)("サービス内容1").ToString) >= 5 And dt(0)("サービス内容1").ToString Like "*食費", "食費", IIf(dt(0)("サービス内容1").ToString Like "*室", "居住費", dt(0)("サービス内容1").ToString))
                If IsDBNull(dt(0)("サービス内容2").ToString) = False Then .Cells(54 + 61 * (intBu - 1), 6) = IIf(Len(dt(0)("サービス内容2").ToString) >= 5 And dt(0)("サービス内容2").ToString Like "*食費", "食費", IIf(dt(0)("サービス内容2").ToString Like "*室", "居住費", dt(0)("サービス内容2").ToString))
                ' VB's And evaluates both the length test and the Like test even when the first is
                ' False. Neither has side effects, so the result depends only on the two values.
                If IsDBNull(dt(0)("サービス内容3").ToString) = False Then .Cells(55 + 61 * (intBu - 1), 6) = IIf(Len(dt(0)("サービス内容3").ToString) >= 5 And dt(0)("サービス内容3").ToString Like "*食費", "食費", IIf(dt(0)("サービス内容3").ToString Like "*室", "居住費", dt(0)("サービス内容3").ToString))
                If IsDBNull(dt(0)("サービス内容4").ToString) = False Then .Cells(56 + 61 * (intBu - 1), 6) = IIf(Len(dt(0)("サービス内容4").ToString) >= 5 And dt(0)("サービス内容4").ToString Like "*食費", "食費", IIf(dt(0)("サービス内容4").ToString Like "*室", "居住費", dt(0)("サービス内容4").ToString))

                ' The service code is printed one character per box, with boxes three columns
                ' apart from 25 to 40. A six-character code puts characters 1 to 6 in columns 25,
                ' 28, 31, 34, 37 and 40.
                If IsDBNull(dt(0)("サービスコード1").ToString) = False Then
                    ' Left and Right take the first and last characters and Mid takes the four
                    ' between, so the six boxes line up exactly for a six-character code. With
                    ' "12345", columns 25 to 37 get 1 to 5, and column 40 gets 5 again from Right.
                    .Cells(53 + 61 * (intBu - 1), 25) = Left(dt(0)("サービスコード1").ToString, 1)
                    .Cells(53 + 61 * (intBu - 1), 28) = Mid(dt(0)("サービスコード1").ToString, 2, 1)
                    .Cells(53 + 61 * (intBu - 1), 31) = Mid(dt(0)("サービスコード1").ToString, 3, 1)
                    .Cells(53 + 61 * (intBu - 1), 34) = Mid(dt(0)("サービスコード1").ToString, 4, 1)
                    .Cells(53 + 61 * (intBu - 1), 37) = Mid(dt(0)("サービスコード1").ToString, 5, 1)
                    .Cells(53 + 61 * (intBu - 1), 40) = Right(dt(0)("サービスコード1").ToString, 1)
                End If

                If IsDBNull(dt(0)("サービスコード2").ToString) = False Then
                    .Cells(54 + 61 * (intBu - 1), 25) = Left(dt(0)("サービスコード2").ToString, 1)
                    .Cells(54 + 61 * (intBu - 1), 28) = Mid(dt(0)("サービスコード2").ToString, 2, 1)
                    .Cells(54 + 61 * (intBu - 1), 31) = Mid(dt(0)("サービスコード2").ToString, 3, 1)
                    .Cells(54 + 61 * (intBu - 1), 34) = Mid(dt(0)("サービスコード2").ToString, 4, 1)
                    .Cells(54 + 61 * (intBu - 1), 37) = Mid(dt(0)("サービスコード2").ToString, 5, 1)
                    .Cells(54 + 61 * (intBu - 1), 40) = Right(dt(0)("サービスコード2").ToString, 1)
                End If

                If IsDBNull(dt(0)("サービスコード3").ToString) = False Then
                    .Cells(55 + 61 * (intBu - 1), 25) = Left(dt(0)("サービスコード3").ToString, 1)
                    .Cells(55 + 61 * (intBu - 1), 28) = Mid(dt(0)("サービスコード3").ToString, 2, 1)
                    .Cells(55 + 61 * (intBu - 1), 31) = Mid(dt(0)("サービスコード3").ToString, 3, 1)
                    .Cells(55 + 61 * (intBu - 1), 34) = Mid(dt(0)("サービスコード3").ToString, 4, 1)
                    .Cells(55 + 61 * (intBu - 1), 37) = Mid(dt(0)("サービスコード3").ToString, 5, 1)
                    .Cells(55 + 61 * (intBu - 1), 40) = Right(dt(0)("サービスコード3").ToString, 1)
                End If

                ' Row 56 is the last of the four lines. The second loop reads only fields 1 to 4
                ' of each group.
                If IsDBNull(dt(0)("サービスコード4").ToString) = False Then
                    .Cells(56 + 61 * (intBu - 1), 25) = Left(dt(0)("サービスコード4").ToString, 1)
                    .Cells(56 + 61 * (intBu - 1), 28) = Mid(dt(0)("サービスコード4").ToString, 2, 1)
                    .Cells(56 + 61 * (intBu - 1), 31) = Mid(dt(0)("サービスコード4").ToString, 3, 1)
                    .Cells(56 + 61 * (intBu - 1), 34) = Mid(dt(0)("サービスコード4").ToString, 4, 1)
                    .Cells(56 + 61 * (intBu - 1), 37) = Mid(dt(0)("サービスコード4").ToString, 5, 1)
                    .Cells(56 + 61 * (intBu - 1), 40) = Right(dt(0)("サービスコード4").ToString, 1)
                End If

                ' The unit price is right-aligned into four boxes: columns 43, 46, 49 and 52. For
                ' example, "760" has length 3, so column 43 stays blank and 46, 49 and 52 get 7, 6
                ' and 0. The last box is blank when the value equals 0, so a zero price leaves the
                ' whole row blank.
                If IsDBNull(dt(0)("費用単価1").ToString) = False Then
                    ' IIf evaluates every branch before choosing one. That is harmless here,
                    ' because Left and Mid return a shorter or empty string when the text is
                    ' short.
                    .Cells(53 + 61 * (intBu - 1), 43) = IIf(Len(dt(0)("費用単価1").ToString) = 4, Left(dt(0)("費用単価1").ToString, 1), "")
                    ' Column 46 is the hundreds box. It takes the second character of a four-digit
                    ' price or the first of a three-digit price, and stays empty for one or two
                    ' digits.
                    .Cells(53 + 61 * (intBu - 1), 46) = IIf(Len(dt(0)("費用単価1").ToString) = 4, Mid(dt(0)("費用単価1").ToString, 2, 1), IIf(Len(dt(0)("費用単価1").ToString) = 3, Left(dt(0)("費用単価1").ToString, 1), ""))
                    ' Column 49 is the tens box: the third character of four, the second of three,
                    ' or the first of two. A one-digit price such as "5" leaves 43, 46 and 49
                    ' empty and puts 5 only in 52.
                    .Cells(53 + 61 * (intBu - 1), 49) = IIf(Len(dt(0)("費用単価1").ToString) = 4, Mid(dt(0)("費用単価1").ToString, 3, 1), IIf(Len(dt(0)("費用単価1").ToString) = 3, Mid(dt(0)("費用単価1").ToString, 2, 1), IIf(Len(dt(0)("費用単価1").ToString) = 2, Left(dt(0)("費用単価1").ToString, 1), "")))
                    ' Right always yields the ones digit, whatever the length. Val turns the text
                    ' into a number, so "0" and empty text both give 0 and clear this box.
                    .Cells(53 + 61 * (intBu - 1), 52) = IIf(Val(dt(0)("費用単価1").ToString) = 0, "", Right(dt(0)("費用単価1").ToString, 1))
                End If

                If IsDBNull(dt(0)("費用単価2").ToString) = False Then
                    .Cells(54 + 61 * (intBu - 1), 43) = IIf(Len(dt(0)("費用単価2").ToString) = 4, Left(dt(0)("費用単価2").ToString, 1), "")
                    .Cells(54 + 61 * (intBu - 1), 46) = IIf(Len(dt(0)("費用単価2").ToString) = 4, Mid(dt(0)("費用単価2").ToString, 2, 1), IIf(Len(dt(0)("費用単価2").ToString) = 3, Left(dt(0)("費用単価2").ToString, 1), ""))
                    .Cells(54 + 61 * (intBu - 1), 49) = IIf(Len(dt(0)("費用単価2").ToString) = 4, Mid(dt(0)("費用単価2").ToString, 3, 1), IIf(Len(dt(0)("費用単価2").ToString) = 3, Mid(dt(0)("費用単価2").ToString, 2, 1), IIf(Len(dt(0)("費用単価2").ToString) = 2, Left(dt(0)("費用単価2").ToString, 1), "")))
                    ' The text is compared with the number 0, so it is converted to a number
                    ' first. "0" clears the ones box, and "760" keeps its 0.
                    .Cells(54 + 61 * (intBu - 1), 52) = IIf(dt(0)("費用単価2").ToString = 0, "", Right(dt(0)("費用単価2").ToString, 1))
                End If

                If IsDBNull(dt(0)("費用単価3").ToString) = False Then
                    .Cells(55 + 61 * (intBu - 1), 43) = IIf(Len(dt(0)("費用単価3").ToString) = 4, Left(dt(0)("費用単価3").ToString, 1), "")
                    .Cells(55 + 61 * (intBu - 1), 46) = IIf(Len(dt(0)("費用単価3").ToString) = 4, Mid(dt(0)("費用単価3").ToString, 2, 1), IIf(Len(dt(0)("費用単価3").ToString) = 3, Left(dt(0)("費用単価3").ToString, 1), ""))
                    .Cells(55 + 61 * (intBu - 1), 49) = IIf(Len(dt(0)("費用単価3").ToString) = 4, Mid(dt(0)("費用単価3").ToString, 3, 1), IIf(Len(dt(0)("費用単価3").ToString) = 3, Mid(dt(0)("費用単価3").ToString, 2, 1), IIf(Len(dt(0)("費用単価3").ToString) = 2, Left(dt(0)("費用単価3").ToString, 1), "")))
                    .Cells(55 + 61 * (intBu - 1), 52) = IIf(dt(0)("費用単価3").ToString = 0, "", Right(dt(0)("費用単価3").ToString, 1))
                End If

                If IsDBNull(dt(0)("費用単価4").ToString) = False Then
                    .Cells(56 + 61 * (intBu - 1), 43) = IIf(Len(dt(0)("費用単価4").ToString) = 4, Left(dt(0)("費用単価4").ToString, 1), "")
                    .Cells(56 + 61 * (intBu - 1), 46) = IIf(Len(dt(0)("費用単価4").ToString) = 4, Mid(dt(0)("費用単価4").ToString, 2, 1), IIf(Len(dt(0)("費用単価4").ToString) = 3, Left(dt(0)("費用単価4").ToString, 1), ""))
                    .Cells(56 + 61 * (intBu - 1), 49) = IIf(Len(dt(0)("費用単価4").ToString) = 4, Mid(dt(0)("費用単価4").ToString, 3, 1), IIf(Len(dt(0)("費用単価4").ToString) = 3, Mid(dt(0)("費用単価4").ToString, 2, 1), IIf(Len(dt(0)("費用単価4").ToString) = 2, Left(dt(0)("費用単価4").ToString, 1), "")))
                    .Cells(56 + 61 * (intBu - 1), 52) = IIf(dt(0)("費用単価4").ToString = 0, "", Right(dt(0)("費用単価4").ToString, 1))
                End If

                ' The burden limit uses the same four-box right alignment in columns 55, 58, 61
                ' and 64. For example, "1310" puts 1, 3, 1 and 0 into those columns, and "390"
                ' leaves 55 blank and puts 3, 9 and 0 into 58, 61 and 64.
                If IsDBNull(dt(0)("負担限度額1").ToString) = False Then
                    ' A five-digit limit has no matching branch. With length 5, columns 55 to 61
                    ' stay empty and only the last digit reaches column 64.
                    .Cells(53 + 61 * (intBu - 1), 55) = IIf(Len(dt(0)("負担限度額1").ToString) = 4, Left(dt(0)("負担限度額1").ToString, 1), "")
                    .Cells(53 + 61 * (intBu - 1), 58) = IIf(Len(dt(0)("負担限度額1").ToString) = 4, Mid(dt(0)("負担限度額1").ToString, 2, 1), IIf(Len(dt(0)("負担限度額1").ToString) = 3, Left(dt(0)("負担限度額1").ToString, 1), ""))
                    .Cells(53 + 61 * (intBu - 1), 61) = IIf(Len(dt(0)("負担限度額1").ToString) = 4, Mid(dt(0)("負担限度額1").ToString, 3, 1), IIf(Len(dt(0)("負担限度額1").ToString) = 3, Mid(dt(0)("負担限度額1").ToString, 2, 1), IIf(Len(dt(0)("負担限度額1").ToString) = 2, Left(dt(0)("負担限度額1").ToString, 1), "")))
                    ' A one-character limit already leaves 55, 58 and 61 empty, so clearing the
                    ' ones box for 0 makes a zero limit print nothing at all.
                    .Cells(53 + 61 * (intBu - 1), 64) = IIf(dt(0)("負担限度額1").ToString = 0, "", Right(dt(0)("負担限度額1").ToString, 1))
                End If

                If IsDBNull(dt(0)("負担限度額2").ToString) = False Then
                    .Cells(54 + 61 * (intBu - 1), 55) = IIf(Len(dt(0)("負担限度額2").ToString) = 4, Left(dt(0)("負担限度額2").ToString, 1), "")
                    .Cells(54 + 61 * (intBu - 1), 58) = IIf(Len(dt(0)("負担限度額2").ToString) = 4, Mid(dt(0)("負担限度額2").ToString, 2, 1), IIf(Len(dt(0)("負担限度額2").ToString) = 3, Left(dt(0)("負担限度額2").ToString, 1), ""))
                    .Cells(54 + 61 * (intBu - 1), 61) = IIf(Len(dt(0)("負担限度額2").ToString) = 4, Mid(dt(0)("負担限度額2").ToString, 3, 1), IIf(Len(dt(0)("負担限度額2").ToString) = 3, Mid(dt(0)("負担限度額2").ToString, 2, 1), IIf(Len(dt(0)("負担限度額2").ToString) = 2, Left(dt(0)("負担限度額2").ToString, 1), "")))
                    .Cells(54 + 61 * (intBu - 1), 64) = IIf(dt(0)("負担限度額2").ToString = 0, "", Right(dt(0)("負担限度額2").ToString, 1))
                End If

                If IsDBNull(dt(0)("負担限度額3").ToString) = False Then
                    .Cells(55 + 61 * (intBu - 1), 55) = IIf(Len(dt(0)("負担限度額3").ToString) = 4, Left(dt(0)("負担限度額3").ToString, 1), "")
                    .Cells(55 + 61 * (intBu - 1), 58) = IIf(Len(dt(0)("負担限度額3").ToString) = 4, Mid(dt(0)("負担限度額3").ToString, 2, 1), IIf(Len(dt(0)("負担限度額3").ToString) = 3, Left(dt(0)("負担限度額3").ToString, 1), ""))
                    .Cells(55 + 61 * (intBu - 1), 61) = IIf(Len(dt(0)("負担限度額3").ToString) = 4, Mid(dt(0)("負担限度額3").ToString, 3, 1), IIf(Len(dt(0)("負担限度額3").ToString) = 3, Mid(dt(0)("負担限度額3").ToString, 2, 1), IIf(Len(dt(0)("負担限度額3").ToString) = 2, Left(dt(0)("負担限度額3").ToString, 1), "")))
                    .Cells(55 + 61 * (intBu - 1), 64) = IIf(dt(0)("負担限度額3").ToString = 0, "", Right(dt(0)("負担限度額3").ToString, 1))
                End If

                If IsDBNull(dt(0)("負担限度額4").ToString) = False Then
                    .Cells(56 + 61 * (intBu - 1), 55) = IIf(Len(dt(0)("負担限度額4").ToString) = 4, Left(dt(0)("負担限度額4").ToString, 1), "")
                    .Cells(56 + 61 * (intBu - 1), 58) = IIf(Len(dt(0)("負担限度額4").ToString) = 4, Mid(dt(0)("負担限度額4").ToString, 2, 1), IIf(Len(dt(0)("負担限度額4").ToString) = 3, Left(dt(0)("負担限度額4").ToString, 1), ""))
                    .Cells(56 + 61 * (intBu - 1), 61) = IIf(Len(dt(0)("負担限度額4").ToString) = 4, Mid(dt(0)("負担限度額4").ToString, 3, 1), IIf(Len(dt(0)("負担限度額4").ToString) = 3, Mid(dt(0)("負担限度額4").ToString, 2, 1), IIf(Len(dt(0)("負担限度額4").ToString) = 2, Left(dt(0)("負担限度額4").ToString, 1), "")))
                    .Cells(56 + 61 * (intBu - 1), 64) = IIf(dt(0)("負担限度額4").ToString = 0, "", Right(dt(0)("負担限度額4").ToString, 1))
                End If

                ' Days use two boxes. "15" puts 1 in column 67 and 5 in column 70. "7" leaves 67
                ' blank and puts 7 in 70, and 0 leaves both blank.
                If IsDBNull(dt(0)("日数1").ToString) = False Then
                    ' Column 67 is filled only for a two-character value. "31" gives 3 here and 1
                    ' in column 70, while a three-character value would leave 67 empty.
                    .Cells(53 + 61 * (intBu - 1), 67) = IIf(Len(dt(0)("日数1").ToString) = 2, Left(dt(0)("日数1").ToString, 1), "")
                    ' The zero test compares the whole text with 0, so the ones box is cleared
                    ' only when the day count is exactly 0. "10" keeps its 0.
                    .Cells(53 + 61 * (intBu - 1), 70) = IIf(dt(0)("日数1").ToString = 0, "", Right(dt(0)("日数1").ToString, 1))
                End If

                If IsDBNull(dt(0)("日数2").ToString) = False Then
                    .Cells(54 + 61 * (intBu - 1), 67) = IIf(Len(dt(0)("日数2").ToString) = 2, Left(dt(0)("日数2").ToString, 1), "")
                    .Cells(54 + 61 * (intBu - 1), 70) = IIf(dt(0)("日数2").ToString = 0, "", Right(dt(0)("日数2").ToString, 1))
                End If

                If IsDBNull(dt(0)("日数3").ToString) = False Then
                    .Cells(55 + 61 * (intBu - 1), 67) = IIf(Len(dt(0)("日数3").ToString) = 2, Left(dt(0)("日数3").ToString, 1), "")
                    .Cells(55 + 61 * (intBu - 1), 70) = IIf(dt(0)("日数3").ToString = 0, "", Right(dt(0)("日数3").ToString, 1))
                End If

                If IsDBNull(dt(0)("日数4").ToString) = False Then
                    .Cells(56 + 61 * (intBu - 1), 67) = IIf(Len(dt(0)("日数4").ToString) = 2, Left(dt(0)("日数4").ToString, 1), "")
                    .Cells(56 + 61 * (intBu - 1), 70) = IIf(dt(0)("日数4").ToString = 0, "", Right(dt(0)("日数4").ToString, 1))
                End If

                ' The cost amount is right-aligned into six boxes, columns 73 to 88. For example,
                ' "43200" has length 5, so 73 stays blank and 76, 79, 82, 85 and 88 get 4, 3, 2, 0
                ' and 0.
                If IsDBNull(dt(0)("費用額1").ToString) = False Then
                    ' Column 73 is the hundred-thousands box and is filled only by a six-digit
                    ' amount. Box k of the six, counted from the left, is filled when the amount
                    ' has between 7 - k and 6 digits.
                    .Cells(53 + 61 * (intBu - 1), 73) = IIf(Len(dt(0)("費用額1").ToString) = 6, Left(dt(0)("費用額1").ToString, 1), "")
                    .Cells(53 + 61 * (intBu - 1), 76) = IIf(Len(dt(0)("費用額1").ToString) = 6, Mid(dt(0)("費用額1").ToString, 2, 1), IIf(Len(dt(0)("費用額1").ToString) = 5, Left(dt(0)("費用額1").ToString, 1), ""))
                    .Cells(53 + 61 * (intBu - 1), 79) = IIf(Len(dt(0)("費用額1").ToString) = 6, Mid(dt(0)("費用額1").ToString, 3, 1), IIf(Len(dt(0)("費用額1").ToString) = 5, Mid(dt(0)("費用額1").ToString, 2, 1), IIf(Len(dt(0)("費用額1").ToString) = 4, Left(dt(0)("費用額1").ToString, 1), "")))
                    .Cells(53 + 61 * (intBu - 1), 82) = IIf(Len(dt(0)("費用額1").ToString) = 6, Mid(dt(0)("費用額1").ToString, 4, 1), IIf(Len(dt(0)("費用額1").ToString) = 5, Mid(dt(0)("費用額1").ToString, 3, 1), IIf(Len(dt(0)("費用額1").ToString) = 4, Mid(dt(0)("費用額1").ToString, 2, 1), IIf(Len(dt(0)("費用額1").ToString) = 3, Left(dt(0)("費用額1").ToString, 1), ""))))
                    ' Column 85 is the tens box. It takes the second-to-last character for lengths
                    ' 2 to 6, so "43200" gives 0 here through Mid(…, 4, 1).
                    .Cells(53 + 61 * (intBu - 1), 85) = IIf(Len(dt(0)("費用額1").ToString) = 6, Mid(dt(0)("費用額1").ToString, 5, 1), IIf(Len(dt(0)("費用額1").ToString) = 5, Mid(dt(0)("費用額1").ToString, 4, 1), IIf(Len(dt(0)("費用額1").ToString) = 4, Mid(dt(0)("費用額1").ToString, 3, 1), IIf(Len(dt(0)("費用額1").ToString) = 3, Mid(dt(0)("費用額1").ToString, 2, 1), IIf(Len(dt(0)("費用額1").ToString) = 2, Left(dt(0)("費用額1").ToString, 1), "")))))
                    ' An amount over six digits keeps only its last digit, in column 88, because
                    ' no other box finds a matching length.
                    .Cells(53 + 61 * (intBu - 1), 88) = IIf(dt(0)("費用額1").ToString = 0, "", Right(dt(0)("費用額1").ToString, 1))
                End If

                If IsDBNull(dt(0)("費用額2").ToString) = False Then
                    .Cells(54 + 61 * (intBu - 1), 73) = IIf(Len(dt(0)("費用額2").ToString) = 6, Left(dt(0)("費用額2").ToString, 1), "")
                    .Cells(54 + 61 * (intBu - 1), 76) = IIf(Len(dt(0)("費用額2").ToString) = 6, Mid(dt(0)("費用額2").ToString, 2, 1), IIf(Len(dt(0)("費用額2").ToString) = 5, Left(dt(0)("費用額2").ToString, 1), ""))
                    .Cells(54 + 61 * (intBu - 1), 79) = IIf(Len(dt(0)("費用額2").ToString) = 6, Mid(dt(0)("費用額2").ToString, 3, 1), IIf(Len(dt(0)("費用額2").ToString) = 5, Mid(dt(0)("費用額2").ToString, 2, 1), IIf(Len(dt(0)("費用額2").ToString) = 4, Left(dt(0)("費用額2").ToString, 1), "")))
                    .Cells(54 + 61 * (intBu - 1), 82) = IIf(Len(dt(0)("費用額2").ToString) = 6, Mid(dt(0)("費用額2").ToString, 4, 1), IIf(Len(dt(0)("費用額2").ToString) = 5, Mid(dt(0)("費用額2").ToString, 3, 1), IIf(Len(dt(0)("費用額2").ToString) = 4, Mid(dt(0)("費用額2").ToString, 2, 1), IIf(Len(dt(0)("費用額2").ToString) = 3, Left(dt(0)("費用額2").ToString, 1), ""))))
                    .Cells(54 + 61 * (intBu - 1), 85) = IIf(Len(dt(0)("費用額2").ToString) = 6, Mid(dt(0)("費用額2").ToString, 5, 1), IIf(Len(dt(0)("費用額2").ToString) = 5, Mid(dt(0)("費用額2").ToString, 4, 1), IIf(Len(dt(0)("費用額2").ToString) = 4, Mid(dt(0)("費用額2").ToString, 3, 1), IIf(Len(dt(0)("費用額2").ToString) = 3, Mid(dt(0)("費用額2").ToString, 2, 1), IIf(Len(dt(0)("費用額2").ToString) = 2, Left(dt(0)("費用額2").ToString, 1), "")))))
                    .Cells(54 + 61 * (intBu - 1), 88) = IIf(dt(0)("費用額2").ToString = 0, "", Right(dt(0)("費用額2").ToString, 1))
                End If

                If IsDBNull(dt(0)("費用額3").ToString) = False Then
                    .Cells(55 + 61 * (intBu - 1), 73) = IIf(Len(dt(0)("費用額3").ToString) = 6, Left(dt(0)("費用額3").ToString, 1), "")
                    .Cells(55 + 61 * (intBu - 1), 76) = IIf(Len(dt(0)("費用額3").ToString) = 6, Mid(dt(0)("費用額3").ToString, 2, 1), IIf(Len(dt(0)("費用額3").ToString) = 5, Left(dt(0)("費用額3").ToString, 1), ""))
                    .Cells(55 + 61 * (intBu - 1), 79) = IIf(Len(dt(0)("費用額3").ToString) = 6, Mid(dt(0)("費用額3").ToString, 3, 1), IIf(Len(dt(0)("費用額3").ToString) = 5, Mid(dt(0)("費用額3").ToString, 2, 1), IIf(Len(dt(0)("費用額3").ToString) = 4, Left(dt(0)("費用額3").ToString, 1), "")))
                    .Cells(55 + 61 * (intBu - 1), 82) = IIf(Len(dt(0)("費用額3").ToString) = 6, Mid(dt(0)("費用額3").ToString, 4, 1), IIf(Len(dt(0)("費用額3").ToString) = 5, Mid(dt(0)("費用額3").ToString, 3, 1), IIf(Len(dt(0)("費用額3").ToString) = 4, Mid(dt(0)("費用額3").ToString, 2, 1), IIf(Len(dt(0)("費用額3").ToString) = 3, Left(dt(0)("費用額3").ToString, 1), ""))))
                    .Cells(55 + 61 * (intBu - 1), 85) = IIf(Len(dt(0)("費用額3").ToString) = 6, Mid(dt(0)("費用額3").ToString, 5, 1), IIf(Len(dt(0)("費用額3").ToString) = 5, Mid(dt(0)("費用額3").ToString, 4, 1), IIf(Len(dt(0)("費用額3").ToString) = 4, Mid(dt(0)("費用額3").ToString, 3, 1), IIf(Len(dt(0)("費用額3").ToString) = 3, Mid(dt(0)("費用額3").ToString, 2, 1), IIf(Len(dt(0)("費用額3").ToString) = 2, Left(dt(0)("費用額3").ToString, 1), "")))))
                    .Cells(55 + 61 * (intBu - 1), 88) = IIf(dt(0)("費用額3").ToString = 0, "", Right(dt(0)("費用額3").ToString, 1))
                End If

                If IsDBNull(dt(0)("費用額4").ToString) = False Then
                    .Cells(56 + 61 * (intBu - 1), 73) = IIf(Len(dt(0)("費用額4").ToString) = 6, Left(dt(0)("費用額4").ToString, 1), "")
                    .Cells(56 + 61 * (intBu - 1), 76) = IIf(Len(dt(0)("費用額4").ToString) = 6, Mid(dt(0)("費用額4").ToString, 2, 1), IIf(Len(dt(0)("費用額4").ToString) = 5, Left(dt(0)("費用額4").ToString, 1), ""))
                    .Cells(56 + 61 * (intBu - 1), 79) = IIf(Len(dt(0)("費用額4").ToString) = 6, Mid(dt(0)("費用額4").ToString, 3, 1), IIf(Len(dt(0)("費用額4").ToString) = 5, Mid(dt(0)("費用額4").ToString, 2, 1), IIf(Len(dt(0)("費用額4").ToString) = 4, Left(dt(0)("費用額4").ToString, 1), "")))
                    .Cells(56 + 61 * (intBu - 1), 82) = IIf(Len(dt(0)("費用額4").ToString) = 6, Mid(dt(0)("費用額4").ToString, 4, 1), IIf(Len(dt(0)("費用額4").ToString) = 5, Mid(dt(0)("費用額4").ToString, 3, 1), IIf(Len(dt(0)("費用額4").ToString) = 4, Mid(dt(0)("費用額4").ToString, 2, 1), IIf(Len(dt(0)("費用額4").ToString) = 3, Left(dt(0)("費用額4").ToString, 1), ""))))
                    .Cells(56 + 61 * (intBu - 1), 85) = IIf(Len(dt(0)("費用額4").ToString) = 6, Mid(dt(0)("費用額4").ToString, 5, 1), IIf(Len(dt(0)("費用額4").ToString) = 5, Mid(dt(0)("費用額4").ToString, 4, 1), IIf(Len(dt(0)("費用額4").ToString) = 4, Mid(dt(0)("費用額4").ToString, 3, 1), IIf(Len(dt(0)("費用額4").ToString) = 3, Mid(dt(0)("費用額4").ToString, 2, 1), IIf(Len(dt(0)("費用額4").ToString) = 2, Left(dt(0)("費用額4").ToString, 1), "")))))
                    .Cells(56 + 61 * (intBu - 1), 88) = IIf(dt(0)("費用額4").ToString = 0, "", Right(dt(0)("費用額4").ToString, 1))
                End If

                ' This runs after the digit split and overrides it. When the amount text starts
                ' with "0", all six boxes of that row are blanked again, so a zero amount prints
                ' nothing.
                If Val(Left(dt(0)("費用額1").ToString, 1)) = 0 Then
                    ' Val reads the first character as a number. An amount starting with a digit
                    ' from 1 to 9 keeps its boxes, while one starting with 0, or empty text, is
                    ' cleared.
                    .Cells(53 + 61 * (intBu - 1), 73) = ""
                    .Cells(53 + 61 * (intBu - 1), 76) = ""
                    .Cells(53 + 61 * (intBu - 1), 79) = ""
                    .Cells(53 + 61 * (intBu - 1), 82) = ""
                    .Cells(53 + 61 * (intBu - 1), 85) = ""
                    .Cells(53 + 61 * (intBu - 1), 88) = ""
                End If

                If Left(dt(0)("費用額2").ToString, 1) = 0 Then
                    .Cells(54 + 61 * (intBu - 1), 73) = ""
                    .Cells(54 + 61 * (intBu - 1), 76) = ""
                    .Cells(54 + 61 * (intBu - 1), 79) = ""
                    .Cells(54 + 61 * (intBu - 1), 82) = ""
                    .Cells(54 + 61 * (intBu - 1), 85) = ""
                    .Cells(54 + 61 * (intBu - 1), 88) = ""
                End If

                If Left(dt(0)("費用額3").ToString, 1) = 0 Then
                    .Cells(55 + 61 * (intBu - 1), 73) = ""
                    .Cells(55 + 61 * (intBu - 1), 76) = ""
                    .Cells(55 + 61 * (intBu - 1), 79) = ""
                    .Cells(55 + 61 * (intBu - 1), 82) = ""
                    .Cells(55 + 61 * (intBu - 1), 85) = ""
                    .Cells(55 + 61 * (intBu - 1), 88) = ""
                End If

                If Left(dt(0)("費用額4").ToString, 1) = 0 Then
                    .Cells(56 + 61 * (intBu - 1), 73) = ""
                    .Cells(56 + 61 * (intBu - 1), 76) = ""
                    .Cells(56 + 61 * (intBu - 1), 79) = ""
                    .Cells(56 + 61 * (intBu - 1), 82) = ""
                    .Cells(56 + 61 * (intBu - 1), 85) = ""
                    .Cells(56 + 61 * (intBu - 1), 88) = ""
                End If


                ' The insurance share uses the same six-box right alignment as the cost amount, in
                ' columns 91, 94, 97, 100, 103 and 106. For example, "38880" leaves 91 blank and
                ' fills the rest with 3, 8, 8, 8 and 0.
                If IsDBNull(dt(0)("保険分1").ToString) = False Then
                    ' For example, "6480" has length 4, so columns 91 and 94 stay empty and 97,
                    ' 100, 103 and 106 get 6, 4, 8 and 0.
                    .Cells(53 + 61 * (intBu - 1), 91) = IIf(Len(dt(0)("保険分1").ToString) = 6, Left(dt(0)("保険分1").ToString, 1), "")
                    .Cells(53 + 61 * (intBu - 1), 94) = IIf(Len(dt(0)("保険分1").ToString) = 6, Mid(dt(0)("保険分1").ToString, 2, 1), IIf(Len(dt(0)("保険分1").ToString) = 5, Left(dt(0)("保険分1").ToString, 1), ""))
                    .Cells(53 + 61 * (intBu - 1), 97) = IIf(Len(dt(0)("保険分1").ToString) = 6, Mid(dt(0)("保険分1").ToString, 3, 1), IIf(Len(dt(0)("保険分1").ToString) = 5, Mid(dt(0)("保険分1").ToString, 2, 1), IIf(Len(dt(0)("保険分1").ToString) = 4, Left(dt(0)("保険分1").ToString, 1), "")))
                    .Cells(53 + 61 * (intBu - 1), 100) = IIf(Len(dt(0)("保険分1").ToString) = 6, Mid(dt(0)("保険分1").ToString, 4, 1), IIf(Len(dt(0)("保険分1").ToString) = 5, Mid(dt(0)("保険分1").ToString, 3, 1), IIf(Len(dt(0)("保険分1").ToString) = 4, Mid(dt(0)("保険分1").ToString, 2, 1), IIf(Len(dt(0)("保険分1").ToString) = 3, Left(dt(0)("保険分1").ToString, 1), ""))))
                    .Cells(53 + 61 * (intBu - 1), 103) = IIf(Len(dt(0)("保険分1").ToString) = 6, Mid(dt(0)("保険分1").ToString, 5, 1), IIf(Len(dt(0)("保険分1").ToString) = 5, Mid(dt(0)("保険分1").ToString, 4, 1), IIf(Len(dt(0)("保険分1").ToString) = 4, Mid(dt(0)("保険分1").ToString, 3, 1), IIf(Len(dt(0)("保険分1").ToString) = 3, Mid(dt(0)("保険分1").ToString, 2, 1), IIf(Len(dt(0)("保険分1").ToString) = 2, Left(dt(0)("保険分1").ToString, 1), "")))))
                    ' The ones box is cleared when the whole value equals 0. The leading-zero pass
                    ' below then clears the rest of the row as well.
                    .Cells(53 + 61 * (intBu - 1), 106) = IIf(dt(0)("保険分1").ToString = 0, "", Right(dt(0)("保険分1").ToString, 1))
                End If

                If IsDBNull(dt(0)("保険分2").ToString) = False Then
                    .Cells(54 + 61 * (intBu - 1), 91) = IIf(Len(dt(0)("保険分2").ToString) = 6, Left(dt(0)("保険分2").ToString, 1), "")
                    .Cells(54 + 61 * (intBu - 1), 94) = IIf(Len(dt(0)("保険分2").ToString) = 6, Mid(dt(0)("保険分2").ToString, 2, 1), IIf(Len(dt(0)("保険分2").ToString) = 5, Left(dt(0)("保険分2").ToString, 1), ""))
                    .Cells(54 + 61 * (intBu - 1), 97) = IIf(Len(dt(0)("保険分2").ToString) = 6, Mid(dt(0)("保険分2").ToString, 3, 1), IIf(Len(dt(0)("保険分2").ToString) = 5, Mid(dt(0)("保険分2").ToString, 2, 1), IIf(Len(dt(0)("保険分2").ToString) = 4, Left(dt(0)("保険分2").ToString, 1), "")))
                    .Cells(54 + 61 * (intBu - 1), 100) = IIf(Len(dt(0)("保険分2").ToString) = 6, Mid(dt(0)("保険分2").ToString, 4, 1), IIf(Len(dt(0)("保険分2").ToString) = 5, Mid(dt(0)("保険分2").ToString, 3, 1), IIf(Len(dt(0)("保険分2").ToString) = 4, Mid(dt(0)("保険分2").ToString, 2, 1), IIf(Len(dt(0)("保険分2").ToString) = 3, Left(dt(0)("保険分2").ToString, 1), ""))))
                    .Cells(54 + 61 * (intBu - 1), 103) = IIf(Len(dt(0)("保険分2").ToString) = 6, Mid(dt(0)("保険分2").ToString, 5, 1), IIf(Len(dt(0)("保険分2").ToString) = 5, Mid(dt(0)("保険分2").ToString, 4, 1), IIf(Len(dt(0)("保険分2").ToString) = 4, Mid(dt(0)("保険分2").ToString, 3, 1), IIf(Len(dt(0)("保険分2").ToString) = 3, Mid(dt(0)("保険分2").ToString, 2, 1), IIf(Len(dt(0)("保険分2").ToString) = 2, Left(dt(0)("保険分2").ToString, 1), "")))))
                    .Cells(54 + 61 * (intBu - 1), 106) = IIf(dt(0)("保険分2").ToString = 0, "", Right(dt(0)("保険分2").ToString, 1))
                End If

                If IsDBNull(dt(0)("保険分3").ToString) = False Then
                    .Cells(55 + 61 * (intBu - 1), 91) = IIf(Len(dt(0)("保険分3").ToString) = 6, Left(dt(0)("保険分3").ToString, 1), "")
                    .Cells(55 + 61 * (intBu - 1), 94) = IIf(Len(dt(0)("保険分3").ToString) = 6, Mid(dt(0)("保険分3").ToString, 2, 1), IIf(Len(dt(0)("保険分3").ToString) = 5, Left(dt(0)("保険分3").ToString, 1), ""))
                    .Cells(55 + 61 * (intBu - 1), 97) = IIf(Len(dt(0)("保険分3").ToString) = 6, Mid(dt(0)("保険分3").ToString, 3, 1), IIf(Len(dt(0)("保険分3").ToString) = 5, Mid(dt(0)("保険分3").ToString, 2, 1), IIf(Len(dt(0)("保険分3").ToString) = 4, Left(dt(0)("保険分3").ToString, 1), "")))
                    .Cells(55 + 61 * (intBu - 1), 100) = IIf(Len(dt(0)("保険分3").ToString) = 6, Mid(dt(0)("保険分3").ToString, 4, 1), IIf(Len(dt(0)("保険分3").ToString) = 5, Mid(dt(0)("保険分3").ToString, 3, 1), IIf(Len(dt(0)("保険分3").ToString) = 4, Mid(dt(0)("保険分3").ToString, 2, 1), IIf(Len(dt(0)("保険分3").ToString) = 3, Left(dt(0)("保険分3").ToString, 1), ""))))
                    .Cells(55 + 61 * (intBu - 1), 103) = IIf(Len(dt(0)("保険分3").ToString) = 6, Mid(dt(0)("保険分3").ToString, 5, 1), IIf(Len(dt(0)("保険分3").ToString) = 5, Mid(dt(0)("保険分3").ToString, 4, 1), IIf(Len(dt(0)("保険分3").ToString) = 4, Mid(dt(0)("保険分3").ToString, 3, 1), IIf(Len(dt(0)("保険分3").ToString) = 3, Mid(dt(0)("保険分3").ToString, 2, 1), IIf(Len(dt(0)("保険分3").ToString) = 2, Left(dt(0)("保険分3").ToString, 1), "")))))
                    .Cells(55 + 61 * (intBu - 1), 106) = IIf(dt(0)("保険分3").ToString = 0, "", Right(dt(0)("保険分3").ToString, 1))
                End If

                If IsDBNull(dt(0)("保険分4").ToString) = False Then
                    .Cells(56 + 61 * (intBu - 1), 91) = IIf(Len(dt(0)("保険分4").ToString) = 6, Left(dt(0)("保険分4").ToString, 1), "")
                    .Cells(56 + 61 * (intBu - 1), 94) = IIf(Len(dt(0)("保険分4").ToString) = 6, Mid(dt(0)("保険分4").ToString, 2, 1), IIf(Len(dt(0)("保険分4").ToString) = 5, Left(dt(0)("保険分4").ToString, 1), ""))
                    .Cells(56 + 61 * (intBu - 1), 97) = IIf(Len(dt(0)("保険分4").ToString) = 6, Mid(dt(0)("保険分4").ToString, 3, 1), IIf(Len(dt(0)("保険分4").ToString) = 5, Mid(dt(0)("保険分4").ToString, 2, 1), IIf(Len(dt(0)("保険分4").ToString) = 4, Left(dt(0)("保険分4").ToString, 1), "")))
                    .Cells(56 + 61 * (intBu - 1), 100) = IIf(Len(dt(0)("保険分4").ToString) = 6, Mid(dt(0)("保険分4").ToString, 4, 1), IIf(Len(dt(0)("保険分4").ToString) = 5, Mid(dt(0)("保険分4").ToString, 3, 1), IIf(Len(dt(0)("保険分4").ToString) = 4, Mid(dt(0)("保険分4").ToString, 2, 1), IIf(Len(dt(0)("保険分4").ToString) = 3, Left(dt(0)("保険分4").ToString, 1), ""))))
                    .Cells(56 + 61 * (intBu - 1), 103) = IIf(Len(dt(0)("保険分4").ToString) = 6, Mid(dt(0)("保険分4").ToString, 5, 1), IIf(Len(dt(0)("保険分4").ToString) = 5, Mid(dt(0)("保険分4").ToString, 4, 1), IIf(Len(dt(0)("保険分4").ToString) = 4, Mid(dt(0)("保険分4").ToString, 3, 1), IIf(Len(dt(0)("保険分4").ToString) = 3, Mid(dt(0)("保険分4").ToString, 2, 1), IIf(Len(dt(0)("保険分4").ToString) = 2, Left(dt(0)("保険分4").ToString, 1), "")))))
                    .Cells(56 + 61 * (intBu - 1), 106) = IIf(dt(0)("保険分4").ToString = 0, "", Right(dt(0)("保険分4").ToString, 1))
                End If

                ' This is the same override as for the cost amount: a leading "0" blanks all six
                ' insurance boxes of the row. It must stay after the split above.
                If Left(dt(0)("保険分1").ToString, 1) = 0 Then
                    .Cells(53 + 61 * (intBu - 1), 91) = ""
                    .Cells(53 + 61 * (intBu - 1), 94) = ""
                    .Cells(53 + 61 * (intBu - 1), 97) = ""
                    .Cells(53 + 61 * (intBu - 1), 100) = ""
                    .Cells(53 + 61 * (intBu - 1), 103) = ""
                    .Cells(53 + 61 * (intBu - 1), 106) = ""
                End If

                If Left(dt(0)("保険分2").ToString, 1) = 0 Then
                    .Cells(54 + 61 * (intBu - 1), 91) = ""
                    .Cells(54 + 61 * (intBu - 1), 94) = ""
                    .Cells(54 + 61 * (intBu - 1), 97) = ""
                    .Cells(54 + 61 * (intBu - 1), 100) = ""
                    .Cells(54 + 61 * (intBu - 1), 103) = ""
                    .Cells(54 + 61 * (intBu - 1), 106) = ""
                End If

                If Left(dt(0)("保険分3").ToString, 1) = 0 Then
                    .Cells(55 + 61 * (intBu - 1), 91) = ""
                    .Cells(55 + 61 * (intBu - 1), 94) = ""
                    .Cells(55 + 61 * (intBu - 1), 97) = ""
                    .Cells(55 + 61 * (intBu - 1), 100) = ""
                    .Cells(55 + 61 * (intBu - 1), 103) = ""
                    .Cells(55 + 61 * (intBu - 1), 106) = ""
                End If

                If Left(dt(0)("保険分4").ToString, 1) = 0 Then
                    .Cells(56 + 61 * (intBu - 1), 91) = ""
                    .Cells(56 + 61 * (intBu - 1), 94) = ""
                    .Cells(56 + 61 * (intBu - 1), 97) = ""
                    .Cells(56 + 61 * (intBu - 1), 100) = ""
                    .Cells(56 + 61 * (intBu - 1), 103) = ""
                    .Cells(56 + 61 * (intBu - 1), 106) = ""
                End If
            Next
        End With

        ' With alerts off, SaveAs overwrites a file of the same name in Documents without asking.
        ' Alerts are switched back on afterwards.
        APP1.DisplayAlerts = False
        ' Version returns text, and comparing it with 12 converts that text to a number. The file
        ' is saved only for version 12 or later, the versions that write .xlsx.
        If APP1.Version >= 12 Then
            ' The name and month are read from the form again here, at save time, to build the
            ' target path.
            filePath = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書7複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' ActiveWorkbook here is the workbook opened above, the only one this new instance
            ' opened. SaveAs writes it to the user's Documents folder under the same file name.
            APP1.ActiveWorkbook.SaveAs(filePath)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' After SaveAs, the workbook belongs to the Documents path, so Close(True) saves there
            ' again.
            APP1.ActiveWorkbook.Close(True)
        End If
        ' Alerts are turned back on only on the normal path. The Finally turns them off again
        ' right before Quit.
        APP1.DisplayAlerts = True
        Finally
            ' With alerts off, Quit does not ask about unsaved changes. If an exception left the
            ' workbook filled but unsaved, those changes are discarded.
            APP1.DisplayAlerts = False
            ' Quit ends the instance created at the top and closes any workbook still open in it.
            APP1.Quit()
            ' This call comes after Quit and is the last use of APP1.
            MRComObject(APP1)
        End Try

    End Sub

End Module
