' Fills section (3) of the 様式第五 multi-public-funding statement workbook for the user and month
' chosen on the follow-up form. The sub opens an existing workbook in My Documents in a hidden
' Excel instance, loads the matching record from the 様式第五 table of a Jet database into a
' DataTable, and writes its fields into cells of the first worksheet. Every value goes into one of
' two blocks that sit 61 rows apart. A public-funding column is filled only when the registration
' form holds that source's payer number, while remarks, totals and service rows go into both
' blocks. When Excel is version 12 or later the workbook is then saved under the same name and
' closed, and in every case Excel is told to quit.
Imports Microsoft.Office.Interop

Partial Module 帳票様式第五複数公費2作成

    '********************************************************
    '帳票出力（様式第五３）
    '********************************************************
    Public Sub 様式第五3()
        ' Each Interop object from the application down to the worksheet has its own variable. The
        ' sub walks them in the order Application, Workbooks, Workbook, Sheets, Worksheet, and
        ' every later step works through the worksheet at the end of that chain.
        Dim xlApp As Microsoft.Office.Interop.Excel.Application
        Dim xlBooks As Microsoft.Office.Interop.Excel.Workbooks
        Dim xlBook As Microsoft.Office.Interop.Excel.Workbook
        ' xlSheet is the first worksheet by position, whatever its name. Moving another sheet in
        ' front of it in the template would change which sheet gets filled.
        Dim xlSheet As Microsoft.Office.Interop.Excel.Worksheet
        Dim xlSheets As Microsoft.Office.Interop.Excel.Sheets
        ' strFullPath is built twice from the same form fields, once to open the workbook and once
        ' to save it. Changing the name pattern in one place but not the other would save to a
        ' file other than the one opened.
        Dim strFullPath As String

        ' WS分1 is set to the same worksheet object as xlSheet, not to a copy, so every cell
        ' written through it lands on the first sheet of the opened book.
        Dim WS分1 As Microsoft.Office.Interop.Excel.Worksheet
        ' i counts the two blocks in both loops. Each For starts it again at 1, so the second loop
        ' does not depend on where the first one stopped.
        Dim i As Integer

        ' The connection lives only inside this sub. It is opened just before the query and closed
        ' right after Fill.
        Dim cnDB As System.Data.OleDb.OleDbConnection
        ' The adapter holds the query text and its single positional parameter, and it is used
        ' only once, for the Fill below.
        Dim da As System.Data.OleDb.OleDbDataAdapter
        ' dt receives the rows of 様式第五 whose 実施年月 equals the month combo text and whose 整理番号
        ' equals Val of the number text box. Val reads the leading numeric part and returns 0 for
        ' text that does not start with a number, so a blank box queries number 0. Dt, used later
        ' in the sub, is this same variable, because Visual Basic names ignore case.
        Dim dt As DataTable

        'Excel アプリケーションの起動
        xlApp = New Excel.Application
        xlBooks = xlApp.Workbooks
        ' The workbook is opened, not created, so a file with this user's name and month must
        ' already exist in Documents. The filled workbook is saved back to it.
        strFullPath = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第五複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' Excelブックを開く
        xlBook = xlBooks.Open(strFullPath, , False)
        ' The Open call above passes False as its third argument, ReadOnly, and leaves UpdateLinks
        ' at its default. Opening the file for writing is what lets the later SaveAs write back to
        ' the same path.
        xlSheets = xlBook.Worksheets
        ' Every cell written below is on the first worksheet of the workbook.
        xlSheet = xlSheets.Item(1)

        ' Excel stays hidden while the cells are written, and nothing in this sub makes it
        ' visible.
        xlApp.Visible = False

        'Excelを非表示
        xlApp.Visible = False
        'DBへ接続

        cnDB = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The database path is fixed, so the file must already exist there before this runs.
        cnDB.Open()
        '帳票様式５から、該当するレコードを取得
        da = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第五 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cnDB)
        ' Jet OLE DB binds parameters by position, not by name, so this value fills the single ?
        ' in the query. Adding a parameter before it would shift the binding.
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' A new, empty DataTable is made on each call, so no rows from an earlier run mix with
        ' this month's record. Fill builds its columns from the SELECT * list, and that is what
        ' makes the column names used below valid.
        dt = New DataTable
        ' Everything below reads only the first row of dt, so a record for this month and number
        ' must exist.
        da.Fill(Dt)
        ' Fill leaves a connection open if it was already open when called, so the connection is
        ' closed here explicitly. dt stays filled after the close, and every read below works on
        ' that in-memory copy.
        cnDB.Close()


        ' From here on only row 0 of dt is read. Each block sits at a row offset of 61 * (i - 1),
        ' which is 0 for i = 1 and 61 for i = 2.
        WS分1 = xlSheet
        '様式第五（３）　⑧公費１
        For i = 1 To 2
            ' Public-funding rows are filled only when the user registration form has a payer
            ' number for that source. Otherwise the template cells stay as they are. Source 1 goes
            ' only to the first block and source 2 only to the second.
            If 利用者登録.txt公費1負担者番号.Text <> "" Then
                If i = 1 Then
                    ' With i = 1 the offset is 0, so counts 11 to 15 go to rows 35 to 39 of column
                    ' 80. IIf evaluates both of its branches every time. The result does not
                    ' change here because ToString on a DBNull value returns an empty string.
                    WS分1.Cells(35 + 61 * (i - 1), 80) = IIf(IsDBNull(Dt(0)("公費回数11")), "", Dt(0)("公費回数11").ToString)
                    WS分1.Cells(36 + 61 * (i - 1), 80) = IIf(IsDBNull(Dt(0)("公費回数12")), "", Dt(0)("公費回数12").ToString)
                    WS分1.Cells(37 + 61 * (i - 1), 80) = IIf(IsDBNull(Dt(0)("公費回数13")), "", Dt(0)("公費回数13").ToString)
                    WS分1.Cells(38 + 61 * (i - 1), 80) = IIf(IsDBNull(Dt(0)("公費回数14")), "", Dt(0)("公費回数14").ToString)
                    WS分1.Cells(39 + 61 * (i - 1), 80) = IIf(IsDBNull(Dt(0)("公費回数15")), "", Dt(0)("公費回数15").ToString)
                    ' A count of 0 is printed as a blank cell, not as 0. The comparison is made on
                    ' the column text, "0"; a null column reaches this line as an empty string and
                    ' its cell stays blank.
                    If Dt(0)("公費回数11").ToString = "0" Then WS分1.Cells(35 + 61 * (i - 1), 80) = ""
                    If Dt(0)("公費回数12").ToString = "0" Then WS分1.Cells(36 + 61 * (i - 1), 80) = ""
                    If Dt(0)("公費回数13").ToString = "0" Then WS分1.Cells(37 + 61 * (i - 1), 80) = ""
                    If Dt(0)("公費回数14").ToString = "0" Then WS分1.Cells(38 + 61 * (i - 1), 80) = ""
                    If Dt(0)("公費回数15").ToString = "0" Then WS分1.Cells(39 + 61 * (i - 1), 80) = ""

                    ' Unit counts go in column 86, beside the visit counts in column 80. A unit
                    ' count of 0 is also shown as blank.
                    WS分1.Cells(35 + 61 * (i - 1), 86) = IIf(IsDBNull(Dt(0)("公費分単位数11")), "", Dt(0)("公費分単位数11").ToString)
                    WS分1.Cells(36 + 61 * (i - 1), 86) = IIf(IsDBNull(Dt(0)("公費分単位数12")), "", Dt(0)("公費分単位数12").ToString)
                    WS分1.Cells(37 + 61 * (i - 1), 86) = IIf(IsDBNull(Dt(0)("公費分単位数13")), "", Dt(0)("公費分単位数13").ToString)
                    WS分1.Cells(38 + 61 * (i - 1), 86) = IIf(IsDBNull(Dt(0)("公費分単位数14")), "", Dt(0)("公費分単位数14").ToString)
                    WS分1.Cells(39 + 61 * (i - 1), 86) = IIf(IsDBNull(Dt(0)("公費分単位数15")), "", Dt(0)("公費分単位数15").ToString)
                    If Dt(0)("公費分単位数11").ToString = "0" Then WS分1.Cells(35 + 61 * (i - 1), 86) = ""
                    If Dt(0)("公費分単位数12").ToString = "0" Then WS分1.Cells(36 + 61 * (i - 1), 86) = ""
                    If Dt(0)("公費分単位数13").ToString = "0" Then WS分1.Cells(37 + 61 * (i - 1), 86) = ""
                    If Dt(0)("公費分単位数14").ToString = "0" Then WS分1.Cells(38 + 61 * (i - 1), 86) = ""
                    If Dt(0)("公費分単位数15").ToString = "0" Then WS分1.Cells(39 + 61 * (i - 1), 86) = ""
                End If
            End If
            ' The source 2 test does not depend on source 1. With only a source 2 payer number,
            ' block one keeps its template cells in columns 80 and 86 while block two is filled.
            If 利用者登録.txt公費2負担者番号.Text <> "" Then
                If i = 2 Then
                    ' For source 2 the same layout lands 61 rows lower, in rows 96 to 100.
                    WS分1.Cells(35 + 61 * (i - 1), 80) = IIf(IsDBNull(Dt(0)("公費回数21")), "", Dt(0)("公費回数21").ToString)
                    WS分1.Cells(36 + 61 * (i - 1), 80) = IIf(IsDBNull(Dt(0)("公費回数22")), "", Dt(0)("公費回数22").ToString)
                    WS分1.Cells(37 + 61 * (i - 1), 80) = IIf(IsDBNull(Dt(0)("公費回数23")), "", Dt(0)("公費回数23").ToString)
                    WS分1.Cells(38 + 61 * (i - 1), 80) = IIf(IsDBNull(Dt(0)("公費回数24")), "", Dt(0)("公費回数24").ToString)
                    WS分1.Cells(39 + 61 * (i - 1), 80) = IIf(IsDBNull(Dt(0)("公費回数25")), "", Dt(0)("公費回数25").ToString)
                    If Dt(0)("公費回数21").ToString = "0" Then WS分1.Cells(35 + 61 * (i - 1), 80) = ""
                    If Dt(0)("公費回数22").ToString = "0" Then WS分1.Cells(36 + 61 * (i - 1), 80) = ""
                    If Dt(0)("公費回数23").ToString = "0" Then WS分1.Cells(37 + 61 * (i - 1), 80) = ""
                    If Dt(0)("公費回数24").ToString = "0" Then WS分1.Cells(38 + 61 * (i - 1), 80) = ""
                    If Dt(0)("公費回数25").ToString = "0" Then WS分1.Cells(39 + 61 * (i - 1), 80) = ""

                    ' Source 2 unit counts 21 to 25 go to column 86, rows 96 to 100. Zero values
                    ' are blanked right after, as in block one.
                    WS分1.Cells(35 + 61 * (i - 1), 86) = IIf(IsDBNull(Dt(0)("公費分単位数21")), "", Dt(0)("公費分単位数21").ToString)
                    WS分1.Cells(36 + 61 * (i - 1), 86) = IIf(IsDBNull(Dt(0)("公費分単位数22")), "", Dt(0)("公費分単位数22").ToString)
                    WS分1.Cells(37 + 61 * (i - 1), 86) = IIf(IsDBNull(Dt(0)("公費分単位数23")), "", Dt(0)("公費分単位数23").ToString)
                    WS分1.Cells(38 + 61 * (i - 1), 86) = IIf(IsDBNull(Dt(0)("公費分単位数24")), "", Dt(0)("公費分単位数24").ToString)
                    WS分1.Cells(39 + 61 * (i - 1), 86) = IIf(IsDBNull(Dt(0)("公費分単位数25")), "", Dt(0)("公費分単位数25").ToString)
                    If Dt(0)("公費分単位数21").ToString = "0" Then WS分1.Cells(35 + 61 * (i - 1), 86) = ""
                    If Dt(0)("公費分単位数22").ToString = "0" Then WS分1.Cells(36 + 61 * (i - 1), 86) = ""
                    If Dt(0)("公費分単位数23").ToString = "0" Then WS分1.Cells(37 + 61 * (i - 1), 86) = ""
                    If Dt(0)("公費分単位数24").ToString = "0" Then WS分1.Cells(38 + 61 * (i - 1), 86) = ""
                    If Dt(0)("公費分単位数25").ToString = "0" Then WS分1.Cells(39 + 61 * (i - 1), 86) = ""
                End If
            End If
            If 利用者登録.txt公費3負担者番号.Text <> "" Then
                If i = 3 Then
                    WS分1.Cells(35 + 61 * (i - 1), 80) = IIf(IsDBNull(Dt(0)("公費回数31")), "", Dt(0)("公費回数31").ToString)
                    WS分1.Cells(36 + 61 * (i - 1), 80) = IIf(IsDBNull(Dt(0)("公費回数32")), "", Dt(0)("公費回数32").ToString)
                    WS分1.Cells(37 + 61 * (i - 1), 80) = IIf(IsDBNull(Dt(0)("公費回数33")), "", Dt(0)("公費回数33").ToString)
                    WS分1.Cells(38 + 61 * (i - 1), 80) = IIf(IsDBNull(Dt(0)("公費回数34")), "", Dt(0)("公費回数34").ToString)
                    WS分1.Cells(39 + 61 * (i - 1), 80) = IIf(IsDBNull(Dt(0)("公費回数35")), "", Dt(0)("公費回数34").ToString)
                    If Dt(0)("公費回数31").ToString = "0" Then WS分1.Cells(35 + 61 * (i - 1), 80) = ""
                    If Dt(0)("公費回数32").ToString = "0" Then WS分1.Cells(36 + 61 * (i - 1), 80) = ""
                    If Dt(0)("公費回数33").ToString = "0" Then WS分1.Cells(37 + 61 * (i - 1), 80) = ""
                    If Dt(0)("公費回数34").ToString = "0" Then WS分1.Cells(38 + 61 * (i - 1), 80) = ""
                    If Dt(0)("公費回数35").ToString = "0" Then WS分1.Cells(39 + 61 * (i - 1), 80) = ""

                    WS分1.Cells(35 + 61 * (i - 1), 86) = IIf(IsDBNull(Dt(0)("公費分単位数31")), "", Dt(0)("公費分単位数31").ToString)
                    WS分1.Cells(36 + 61 * (i - 1), 86) = IIf(IsDBNull(Dt(0)("公費分単位数32")), "", Dt(0)("公費分単位数32").ToString)
                    WS分1.Cells(37 + 61 * (i - 1), 86) = IIf(IsDBNull(Dt(0)("公費分単位数33")), "", Dt(0)("公費分単位数33").ToString)
                    WS分1.Cells(38 + 61 * (i - 1), 86) = IIf(IsDBNull(Dt(0)("公費分単位数34")), "", Dt(0)("公費分単位数34").ToString)
                    WS分1.Cells(39 + 61 * (i - 1), 86) = IIf(IsDBNull(Dt(0)("公費分単位数35")), "", Dt(0)("公費分単位数35").ToString)
                    If Dt(0)("公費分単位数31").ToString = "0" Then WS分1.Cells(35 + 61 * (i - 1), 86) = ""
                    If Dt(0)("公費分単位数32").ToString = "0" Then WS分1.Cells(36 + 61 * (i - 1), 86) = ""
                    If Dt(0)("公費分単位数33").ToString = "0" Then WS分1.Cells(37 + 61 * (i - 1), 86) = ""
                    If Dt(0)("公費分単位数34").ToString = "0" Then WS分1.Cells(38 + 61 * (i - 1), 86) = ""
                    If Dt(0)("公費分単位数35").ToString = "0" Then WS分1.Cells(39 + 61 * (i - 1), 86) = ""

                End If
            End If

            ' Remarks and the two totals go into both blocks whatever the payer numbers are.
            WS分1.Cells(35 + 61 * (i - 1), 102) = IIf(IsDBNull(Dt(0)("摘要1").ToString), "", Dt(0)("摘要1").ToString)
            ' Remarks 1 to 5 use the same rows as the counts, 35 to 39, but sit in column 102. In
            ' the second block they land in rows 96 to 100 of that column.
            WS分1.Cells(36 + 61 * (i - 1), 102) = IIf(IsDBNull(Dt(0)("摘要2").ToString), "", Dt(0)("摘要2").ToString)
            WS分1.Cells(37 + 61 * (i - 1), 102) = IIf(IsDBNull(Dt(0)("摘要3").ToString), "", Dt(0)("摘要3").ToString)
            WS分1.Cells(38 + 61 * (i - 1), 102) = IIf(IsDBNull(Dt(0)("摘要4").ToString), "", Dt(0)("摘要4").ToString)
            WS分1.Cells(39 + 61 * (i - 1), 102) = IIf(IsDBNull(Dt(0)("摘要5").ToString), "", Dt(0)("摘要5").ToString)
            ' The totals row is 40 in the first block and 101 in the second. Insured units go in
            ' column 62 and public units in column 86.
            If Not IsDBNull(Dt(0)("保険分単位数合計").ToString) Then WS分1.Cells(40 + 61 * (i - 1), 62) = Dt(0)("保険分単位数合計").ToString
            If Not IsDBNull(Dt(0)("公費分単位数合計").ToString) Then WS分1.Cells(40 + 61 * (i - 1), 86) = Dt(0)("公費分単位数合計").ToString
        Next

        '様式第五（３）　サービス内容から食費と居住費
        For i = 1 To 2
            ' Text ending in 食費 is shortened to 食費 only when it has at least five characters.
            ' Shorter text ending in 食費 is written unchanged. Text ending in 室 is replaced by 居住費,
            ' and anything else goes in as stored.
            If Not IsDBNull(Dt(0)("サービス内容1").ToString) Then WS分1.Cells(53 + 61 * (i - 1), 6) = IIf(Len(Dt(0)("サービス内容1").ToString) >= 5 And Dt(0)("サービス内容1").ToString Like "*食費", "食費", IIf(Dt(0)("サービス内容1").ToString Like "*室", "居住費", Dt(0)("サービス内容1").ToString))
            ' Like with a leading * matches any prefix, so only the ending of the text is tested.
            ' Service contents 1 to 4 go to column 6, rows 53 to 56 for i = 1 and rows 114 to 117
            ' for i = 2. Nothing in this loop depends on i except that offset, so both blocks get
            ' identical rows.
            If Not IsDBNull(Dt(0)("サービス内容2").ToString) Then WS分1.Cells(54 + 61 * (i - 1), 6) = IIf(Len(Dt(0)("サービス内容2").ToString) >= 5 And Dt(0)("サービス内容2").ToString Like "*食費", "食費", IIf(Dt(0)("サービス内容2").ToString Like "*室", "居住費", Dt(0)("サービス内容2").ToString))
            If Not IsDBNull(Dt(0)("サービス内容3").ToString) Then WS分1.Cells(55 + 61 * (i - 1), 6) = IIf(Len(Dt(0)("サービス内容3").ToString) >= 5 And Dt(0)("サービス内容3").ToString Like "*食費", "食費", IIf(Dt(0)("サービス内容3").ToString Like "*室", "居住費", Dt(0)("サービス内容3").ToString))
            If Not IsDBNull(Dt(0)("サービス内容4").ToString) Then WS分1.Cells(56 + 61 * (i - 1), 6) = IIf(Len(Dt(0)("サービス内容4").ToString) >= 5 And Dt(0)("サービス内容4").ToString Like "*食費", "食費", IIf(Dt(0)("サービス内容4").ToString Like "*室", "居住費", Dt(0)("サービス内容4").ToString))

            ' Each box at columns 25 to 40, three columns apart, takes one character. The six
            ' boxes fit a six-character code.
            If Not IsDBNull(Dt(0)("サービスコード1").ToString) Then
                ' A six-character code 123456 fills columns 25, 28, 31, 34, 37 and 40 with 1 to 6.
                ' Mid returns an empty string when its start lies past the end of the text, so
                ' with a shorter code the boxes past its end stay blank. Right still puts the
                ' code's last character in column 40.
                WS分1.Cells(53 + 61 * (i - 1), 25) = Left(Dt(0)("サービスコード1").ToString, 1)
                WS分1.Cells(53 + 61 * (i - 1), 28) = Mid(Dt(0)("サービスコード1").ToString, 2, 1)
                WS分1.Cells(53 + 61 * (i - 1), 31) = Mid(Dt(0)("サービスコード1").ToString, 3, 1)
                WS分1.Cells(53 + 61 * (i - 1), 34) = Mid(Dt(0)("サービスコード1").ToString, 4, 1)
                WS分1.Cells(53 + 61 * (i - 1), 37) = Mid(Dt(0)("サービスコード1").ToString, 5, 1)
                WS分1.Cells(53 + 61 * (i - 1), 40) = Right(Dt(0)("サービスコード1").ToString, 1)
            End If
            If Not IsDBNull(Dt(0)("サービスコード2").ToString) Then
                WS分1.Cells(54 + 61 * (i - 1), 25) = Left(Dt(0)("サービスコード2").ToString, 1)
                WS分1.Cells(54 + 61 * (i - 1), 28) = Mid(Dt(0)("サービスコード2").ToString, 2, 1)
                WS分1.Cells(54 + 61 * (i - 1), 31) = Mid(Dt(0)("サービスコード2").ToString, 3, 1)
                WS分1.Cells(54 + 61 * (i - 1), 34) = Mid(Dt(0)("サービスコード2").ToString, 4, 1)
                WS分1.Cells(54 + 61 * (i - 1), 37) = Mid(Dt(0)("サービスコード2").ToString, 5, 1)
                WS分1.Cells(54 + 61 * (i - 1), 40) = Right(Dt(0)("サービスコード2").ToString, 1)
            End If
            If Not IsDBNull(Dt(0)("サービスコード3").ToString) Then
                WS分1.Cells(55 + 61 * (i - 1), 25) = Left(Dt(0)("サービスコード3").ToString, 1)
                WS分1.Cells(55 + 61 * (i - 1), 28) = Mid(Dt(0)("サービスコード3").ToString, 2, 1)
                WS分1.Cells(55 + 61 * (i - 1), 31) = Mid(Dt(0)("サービスコード3").ToString, 3, 1)
                WS分1.Cells(55 + 61 * (i - 1), 34) = Mid(Dt(0)("サービスコード3").ToString, 4, 1)
                WS分1.Cells(55 + 61 * (i - 1), 37) = Mid(Dt(0)("サービスコード3").ToString, 5, 1)
                WS分1.Cells(55 + 61 * (i - 1), 40) = Right(Dt(0)("サービスコード3").ToString, 1)
            End If
            If Not IsDBNull(Dt(0)("サービスコード4").ToString) Then
                WS分1.Cells(56 + 61 * (i - 1), 25) = Left(Dt(0)("サービスコード4").ToString, 1)
                WS分1.Cells(56 + 61 * (i - 1), 28) = Mid(Dt(0)("サービスコード4").ToString, 2, 1)
                WS分1.Cells(56 + 61 * (i - 1), 31) = Mid(Dt(0)("サービスコード4").ToString, 3, 1)
                WS分1.Cells(56 + 61 * (i - 1), 34) = Mid(Dt(0)("サービスコード4").ToString, 4, 1)
                WS分1.Cells(56 + 61 * (i - 1), 37) = Mid(Dt(0)("サービスコード4").ToString, 5, 1)
                WS分1.Cells(56 + 61 * (i - 1), 40) = Right(Dt(0)("サービスコード4").ToString, 1)
            End If

            ' Four digit boxes at columns 43, 46, 49 and 52 are filled right-aligned: 850 gives
            ' blank, 8, 5, 0. A unit price of 0 leaves all four boxes blank. A price of five or
            ' more digits shows only its last digit.
            If Not IsDBNull(Dt(0)("費用単価1").ToString) Then
                ' Each box picks its digit according to the length of the value. For 1200, which
                ' has length 4, the boxes get 1, 2, 0 and 0. For 5, which has length 1, the three
                ' upper boxes get empty strings and only column 52 shows 5.
                WS分1.Cells(53 + 61 * (i - 1), 43) = IIf(Len(Dt(0)("費用単価1").ToString) = 4, Left(Dt(0)("費用単価1").ToString, 1), "")
                WS分1.Cells(53 + 61 * (i - 1), 46) = IIf(Len(Dt(0)("費用単価1").ToString) = 4, Mid(Dt(0)("費用単価1").ToString, 2, 1), IIf(Len(Dt(0)("費用単価1").ToString) = 3, Left(Dt(0)("費用単価1").ToString, 1), ""))
                WS分1.Cells(53 + 61 * (i - 1), 49) = IIf(Len(Dt(0)("費用単価1").ToString) = 4, Mid(Dt(0)("費用単価1").ToString, 3, 1), IIf(Len(Dt(0)("費用単価1").ToString) = 3, Mid(Dt(0)("費用単価1").ToString, 2, 1), IIf(Len(Dt(0)("費用単価1").ToString) = 2, Left(Dt(0)("費用単価1").ToString, 1), "")))
                ' The text is converted to a number before it is compared with 0. Only a zero
                ' price blanks this box, and any other value puts its last character here.
                WS分1.Cells(53 + 61 * (i - 1), 52) = IIf(Dt(0)("費用単価1").ToString = 0, "", Right(Dt(0)("費用単価1").ToString, 1))
            End If
            ' Unit prices 1 to 4 fill rows 53 to 56 (114 to 117 in block two), the same rows as
            ' the service codes and contents they belong with.
            If Not IsDBNull(Dt(0)("費用単価2").ToString) Then
                WS分1.Cells(54 + 61 * (i - 1), 43) = IIf(Len(Dt(0)("費用単価2").ToString) = 4, Left(Dt(0)("費用単価2").ToString, 1), "")
                WS分1.Cells(54 + 61 * (i - 1), 46) = IIf(Len(Dt(0)("費用単価2").ToString) = 4, Mid(Dt(0)("費用単価2").ToString, 2, 1), IIf(Len(Dt(0)("費用単価2").ToString) = 3, Left(Dt(0)("費用単価2").ToString, 1), ""))
                WS分1.Cells(54 + 61 * (i - 1), 49) = IIf(Len(Dt(0)("費用単価2").ToString) = 4, Mid(Dt(0)("費用単価2").ToString, 3, 1), IIf(Len(Dt(0)("費用単価2").ToString) = 3, Mid(Dt(0)("費用単価2").ToString, 2, 1), IIf(Len(Dt(0)("費用単価2").ToString) = 2, Left(Dt(0)("費用単価2").ToString, 1), "")))
                WS分1.Cells(54 + 61 * (i - 1), 52) = IIf(Dt(0)("費用単価2").ToString = 0, "", Right(Dt(0)("費用単価2").ToString, 1))
            End If
            If Not IsDBNull(Dt(0)("費用単価3").ToString) Then
                WS分1.Cells(55 + 61 * (i - 1), 43) = IIf(Len(Dt(0)("費用単価3").ToString) = 4, Left(Dt(0)("費用単価3").ToString, 1), "")
                WS分1.Cells(55 + 61 * (i - 1), 46) = IIf(Len(Dt(0)("費用単価3").ToString) = 4, Mid(Dt(0)("費用単価3").ToString, 2, 1), IIf(Len(Dt(0)("費用単価3").ToString) = 3, Left(Dt(0)("費用単価3").ToString, 1), ""))
                WS分1.Cells(55 + 61 * (i - 1), 49) = IIf(Len(Dt(0)("費用単価3").ToString) = 4, Mid(Dt(0)("費用単価3").ToString, 3, 1), IIf(Len(Dt(0)("費用単価3").ToString) = 3, Mid(Dt(0)("費用単価3").ToString, 2, 1), IIf(Len(Dt(0)("費用単価3").ToString) = 2, Left(Dt(0)("費用単価3").ToString, 1), "")))
                WS分1.Cells(55 + 61 * (i - 1), 52) = IIf(Dt(0)("費用単価3").ToString = 0, "", Right(Dt(0)("費用単価3").ToString, 1))
            End If
            If Not IsDBNull(Dt(0)("費用単価4").ToString) Then
                WS分1.Cells(56 + 61 * (i - 1), 43) = IIf(Len(Dt(0)("費用単価4").ToString) = 4, Left(Dt(0)("費用単価4").ToString, 1), "")
                WS分1.Cells(56 + 61 * (i - 1), 46) = IIf(Len(Dt(0)("費用単価4").ToString) = 4, Mid(Dt(0)("費用単価4").ToString, 2, 1), IIf(Len(Dt(0)("費用単価4").ToString) = 3, Left(Dt(0)("費用単価4").ToString, 1), ""))
                WS分1.Cells(56 + 61 * (i - 1), 49) = IIf(Len(Dt(0)("費用単価4").ToString) = 4, Mid(Dt(0)("費用単価4").ToString, 3, 1), IIf(Len(Dt(0)("費用単価4").ToString) = 3, Mid(Dt(0)("費用単価4").ToString, 2, 1), IIf(Len(Dt(0)("費用単価4").ToString) = 2, Left(Dt(0)("費用単価4").ToString, 1), "")))
                WS分1.Cells(56 + 61 * (i - 1), 52) = IIf(Dt(0)("費用単価4").ToString = 0, "", Right(Dt(0)("費用単価4").ToString, 1))
            End If

            ' This uses the same four-box, right-aligned layout as the unit price, at columns 55,
            ' 58, 61 and 64.
            If Not IsDBNull(Dt(0)("負担限度額1").ToString) Then
                ' For a limit of 370, which has length 3, column 55 stays blank and columns 58, 61
                ' and 64 get 3, 7 and 0.
                WS分1.Cells(53 + 61 * (i - 1), 55) = IIf(Len(Dt(0)("負担限度額1").ToString) = 4, Left(Dt(0)("負担限度額1").ToString, 1), "")
                WS分1.Cells(53 + 61 * (i - 1), 58) = IIf(Len(Dt(0)("負担限度額1").ToString) = 4, Mid(Dt(0)("負担限度額1").ToString, 2, 1), IIf(Len(Dt(0)("負担限度額1").ToString) = 3, Left(Dt(0)("負担限度額1").ToString, 1), ""))
                WS分1.Cells(53 + 61 * (i - 1), 61) = IIf(Len(Dt(0)("負担限度額1").ToString) = 4, Mid(Dt(0)("負担限度額1").ToString, 3, 1), IIf(Len(Dt(0)("負担限度額1").ToString) = 3, Mid(Dt(0)("負担限度額1").ToString, 2, 1), IIf(Len(Dt(0)("負担限度額1").ToString) = 2, Left(Dt(0)("負担限度額1").ToString, 1), "")))
                WS分1.Cells(53 + 61 * (i - 1), 64) = IIf(Dt(0)("負担限度額1").ToString = 0, "", Right(Dt(0)("負担限度額1").ToString, 1))
            End If
            If Not IsDBNull(Dt(0)("負担限度額2").ToString) Then
                WS分1.Cells(54 + 61 * (i - 1), 55) = IIf(Len(Dt(0)("負担限度額2").ToString) = 4, Left(Dt(0)("負担限度額2").ToString, 1), "")
                WS分1.Cells(54 + 61 * (i - 1), 58) = IIf(Len(Dt(0)("負担限度額2").ToString) = 4, Mid(Dt(0)("負担限度額2").ToString, 2, 1), IIf(Len(Dt(0)("負担限度額2").ToString) = 3, Left(Dt(0)("負担限度額2").ToString, 1), ""))
                WS分1.Cells(54 + 61 * (i - 1), 61) = IIf(Len(Dt(0)("負担限度額2").ToString) = 4, Mid(Dt(0)("負担限度額2").ToString, 3, 1), IIf(Len(Dt(0)("負担限度額2").ToString) = 3, Mid(Dt(0)("負担限度額2").ToString, 2, 1), IIf(Len(Dt(0)("負担限度額2").ToString) = 2, Left(Dt(0)("負担限度額2").ToString, 1), "")))
                WS分1.Cells(54 + 61 * (i - 1), 64) = IIf(Dt(0)("負担限度額2").ToString = 0, "", Right(Dt(0)("負担限度額2").ToString, 1))
            End If
            If Not IsDBNull(Dt(0)("負担限度額3").ToString) Then
                WS分1.Cells(55 + 61 * (i - 1), 55) = IIf(Len(Dt(0)("負担限度額3").ToString) = 4, Left(Dt(0)("負担限度額3").ToString, 1), "")
                WS分1.Cells(55 + 61 * (i - 1), 58) = IIf(Len(Dt(0)("負担限度額3").ToString) = 4, Mid(Dt(0)("負担限度額3").ToString, 2, 1), IIf(Len(Dt(0)("負担限度額3").ToString) = 3, Left(Dt(0)("負担限度額3").ToString, 1), ""))
                WS分1.Cells(55 + 61 * (i - 1), 61) = IIf(Len(Dt(0)("負担限度額3").ToString) = 4, Mid(Dt(0)("負担限度額3").ToString, 3, 1), IIf(Len(Dt(0)("負担限度額3").ToString) = 3, Mid(Dt(0)("負担限度額3").ToString, 2, 1), IIf(Len(Dt(0)("負担限度額3").ToString) = 2, Left(Dt(0)("負担限度額3").ToString, 1), "")))
                WS分1.Cells(55 + 61 * (i - 1), 64) = IIf(Dt(0)("負担限度額3").ToString = 0, "", Right(Dt(0)("負担限度額3").ToString, 1))
            End If
            If Not IsDBNull(Dt(0)("負担限度額4").ToString) Then
                WS分1.Cells(56 + 61 * (i - 1), 55) = IIf(Len(Dt(0)("負担限度額4").ToString) = 4, Left(Dt(0)("負担限度額4").ToString, 1), "")
                WS分1.Cells(56 + 61 * (i - 1), 58) = IIf(Len(Dt(0)("負担限度額4").ToString) = 4, Mid(Dt(0)("負担限度額4").ToString, 2, 1), IIf(Len(Dt(0)("負担限度額4").ToString) = 3, Left(Dt(0)("負担限度額4").ToString, 1), ""))
                WS分1.Cells(56 + 61 * (i - 1), 61) = IIf(Len(Dt(0)("負担限度額4").ToString) = 4, Mid(Dt(0)("負担限度額4").ToString, 3, 1), IIf(Len(Dt(0)("負担限度額4").ToString) = 3, Mid(Dt(0)("負担限度額4").ToString, 2, 1), IIf(Len(Dt(0)("負担限度額4").ToString) = 2, Left(Dt(0)("負担限度額4").ToString, 1), "")))
                WS分1.Cells(56 + 61 * (i - 1), 64) = IIf(Dt(0)("負担限度額4").ToString = 0, "", Right(Dt(0)("負担限度額4").ToString, 1))
            End If

            ' Two boxes at columns 67 and 70. Seven days gives blank, 7; fifteen days gives 1, 5;
            ' 0 leaves both boxes blank.
            If Not IsDBNull(Dt(0)("日数1").ToString) Then
                WS分1.Cells(53 + 61 * (i - 1), 67) = IIf(Len(Dt(0)("日数1").ToString) = 2, Left(Dt(0)("日数1").ToString, 1), "")
                WS分1.Cells(53 + 61 * (i - 1), 70) = IIf(Dt(0)("日数1").ToString = 0, "", Right(Dt(0)("日数1").ToString, 1))
            End If
            If Not IsDBNull(Dt(0)("日数2").ToString) Then
                WS分1.Cells(54 + 61 * (i - 1), 67) = IIf(Len(Dt(0)("日数2").ToString) = 2, Left(Dt(0)("日数2").ToString, 1), "")
                WS分1.Cells(54 + 61 * (i - 1), 70) = IIf(Dt(0)("日数2").ToString = 0, "", Right(Dt(0)("日数2").ToString, 1))
            End If

            If Not IsDBNull(Dt(0)("日数3").ToString) Then
                WS分1.Cells(55 + 61 * (i - 1), 67) = IIf(Len(Dt(0)("日数3").ToString) = 2, Left(Dt(0)("日数3").ToString, 1), "")
                WS分1.Cells(55 + 61 * (i - 1), 70) = IIf(Dt(0)("日数3").ToString = 0, "", Right(Dt(0)("日数3").ToString, 1))
            End If
            If Not IsDBNull(Dt(0)("日数4").ToString) Then
                WS分1.Cells(56 + 61 * (i - 1), 67) = IIf(Len(Dt(0)("日数4").ToString) = 2, Left(Dt(0)("日数4").ToString, 1), "")
                WS分1.Cells(56 + 61 * (i - 1), 70) = IIf(Dt(0)("日数4").ToString = 0, "", Right(Dt(0)("日数4").ToString, 1))
            End If


            ' Six digit boxes, three columns apart from 73 to 88, are filled right-aligned: 12345
            ' gives blank, 1, 2, 3, 4, 5. Only lengths of two to six are spread across the boxes.
            ' A longer value leaves the upper five boxes blank and shows only its last digit in
            ' column 88.
            If Not IsDBNull(Dt(0)("費用額1").ToString) Then
                ' Each box tests the length from 6 downward and takes the character that lines up
                ' with it counted from the right. For 123456 the boxes at columns 73 to 88 get 1
                ' to 6. For 980, which has length 3, columns 73, 76 and 79 stay blank and columns
                ' 82, 85 and 88 get 9, 8 and 0.
                WS分1.Cells(53 + 61 * (i - 1), 73) = IIf(Len(Dt(0)("費用額1").ToString) = 6, Left(Dt(0)("費用額1").ToString, 1), "")
                WS分1.Cells(53 + 61 * (i - 1), 76) = IIf(Len(Dt(0)("費用額1").ToString) = 6, Mid(Dt(0)("費用額1").ToString, 2, 1), IIf(Len(Dt(0)("費用額1").ToString) = 5, Left(Dt(0)("費用額1").ToString, 1), ""))
                WS分1.Cells(53 + 61 * (i - 1), 79) = IIf(Len(Dt(0)("費用額1").ToString) = 6, Mid(Dt(0)("費用額1").ToString, 3, 1), IIf(Len(Dt(0)("費用額1").ToString) = 5, Mid(Dt(0)("費用額1").ToString, 2, 1), IIf(Len(Dt(0)("費用額1").ToString) = 4, Left(Dt(0)("費用額1").ToString, 1), "")))
                WS分1.Cells(53 + 61 * (i - 1), 82) = IIf(Len(Dt(0)("費用額1").ToString) = 6, Mid(Dt(0)("費用額1").ToString, 4, 1), IIf(Len(Dt(0)("費用額1").ToString) = 5, Mid(Dt(0)("費用額1").ToString, 3, 1), IIf(Len(Dt(0)("費用額1").ToString) = 4, Mid(Dt(0)("費用額1").ToString, 2, 1), IIf(Len(Dt(0)("費用額1").ToString) = 3, Left(Dt(0)("費用額1").ToString, 1), ""))))
                ' Column 85 is the second box from the right, so for any length L from 2 to 6 it
                ' takes character L - 1. For 4500 that is the third character, 0.
                WS分1.Cells(53 + 61 * (i - 1), 85) = IIf(Len(Dt(0)("費用額1").ToString) = 6, Mid(Dt(0)("費用額1").ToString, 5, 1), IIf(Len(Dt(0)("費用額1").ToString) = 5, Mid(Dt(0)("費用額1").ToString, 4, 1), IIf(Len(Dt(0)("費用額1").ToString) = 4, Mid(Dt(0)("費用額1").ToString, 3, 1), IIf(Len(Dt(0)("費用額1").ToString) = 3, Mid(Dt(0)("費用額1").ToString, 2, 1), IIf(Len(Dt(0)("費用額1").ToString) = 2, Left(Dt(0)("費用額1").ToString, 1), "")))))
                ' As with the unit price, the last box is blank only when the value is numerically
                ' zero. Otherwise it holds the final character.
                WS分1.Cells(53 + 61 * (i - 1), 88) = IIf(Dt(0)("費用額1").ToString = 0, "", Right(Dt(0)("費用額1").ToString, 1))
            End If
            If Not IsDBNull(Dt(0)("費用額2").ToString) Then
                WS分1.Cells(54 + 61 * (i - 1), 73) = IIf(Len(Dt(0)("費用額2").ToString) = 6, Left(Dt(0)("費用額2").ToString, 1), "")
                WS分1.Cells(54 + 61 * (i - 1), 76) = IIf(Len(Dt(0)("費用額2").ToString) = 6, Mid(Dt(0)("費用額2").ToString, 2, 1), IIf(Len(Dt(0)("費用額2").ToString) = 5, Left(Dt(0)("費用額2").ToString, 1), ""))
                WS分1.Cells(54 + 61 * (i - 1), 79) = IIf(Len(Dt(0)("費用額2").ToString) = 6, Mid(Dt(0)("費用額2").ToString, 3, 1), IIf(Len(Dt(0)("費用額2").ToString) = 5, Mid(Dt(0)("費用額2").ToString, 2, 1), IIf(Len(Dt(0)("費用額2").ToString) = 4, Left(Dt(0)("費用額2").ToString, 1), "")))
                WS分1.Cells(54 + 61 * (i - 1), 82) = IIf(Len(Dt(0)("費用額2").ToString) = 6, Mid(Dt(0)("費用額2").ToString, 4, 1), IIf(Len(Dt(0)("費用額2").ToString) = 5, Mid(Dt(0)("費用額2").ToString, 3, 1), IIf(Len(Dt(0)("費用額2").ToString) = 4, Mid(Dt(0)("費用額2").ToString, 2, 1), IIf(Len(Dt(0)("費用額2").ToString) = 3, Left(Dt(0)("費用額2").ToString, 1), ""))))
                WS分1.Cells(54 + 61 * (i - 1), 85) = IIf(Len(Dt(0)("費用額2").ToString) = 6, Mid(Dt(0)("費用額2").ToString, 5, 1), IIf(Len(Dt(0)("費用額2").ToString) = 5, Mid(Dt(0)("費用額2").ToString, 4, 1), IIf(Len(Dt(0)("費用額2").ToString) = 4, Mid(Dt(0)("費用額2").ToString, 3, 1), IIf(Len(Dt(0)("費用額2").ToString) = 3, Mid(Dt(0)("費用額2").ToString, 2, 1), IIf(Len(Dt(0)("費用額2").ToString) = 2, Left(Dt(0)("費用額2").ToString, 1), "")))))
                WS分1.Cells(54 + 61 * (i - 1), 88) = IIf(Dt(0)("費用額2").ToString = 0, "", Right(Dt(0)("費用額2").ToString, 1))
            End If
            If Not IsDBNull(Dt(0)("費用額3").ToString) Then
                WS分1.Cells(55 + 61 * (i - 1), 73) = IIf(Len(Dt(0)("費用額3").ToString) = 6, Left(Dt(0)("費用額3").ToString, 1), "")
                WS分1.Cells(55 + 61 * (i - 1), 76) = IIf(Len(Dt(0)("費用額3").ToString) = 6, Mid(Dt(0)("費用額3").ToString, 2, 1), IIf(Len(Dt(0)("費用額3").ToString) = 5, Left(Dt(0)("費用額3").ToString, 1), ""))
                WS分1.Cells(55 + 61 * (i - 1), 79) = IIf(Len(Dt(0)("費用額3").ToString) = 6, Mid(Dt(0)("費用額3").ToString, 3, 1), IIf(Len(Dt(0)("費用額3").ToString) = 5, Mid(Dt(0)("費用額3").ToString, 2, 1), IIf(Len(Dt(0)("費用額3").ToString) = 4, Left(Dt(0)("費用額3").ToString, 1), "")))
                WS分1.Cells(55 + 61 * (i - 1), 82) = IIf(Len(Dt(0)("費用額3").ToString) = 6, Mid(Dt(0)("費用額3").ToString, 4, 1), IIf(Len(Dt(0)("費用額3").ToString) = 5, Mid(Dt(0)("費用額3").ToString, 3, 1), IIf(Len(Dt(0)("費用額3").ToString) = 4, Mid(Dt(0)("費用額3").ToString, 2, 1), IIf(Len(Dt(0)("費用額3").ToString) = 3, Left(Dt(0)("費用額3").ToString, 1), ""))))
                WS分1.Cells(55 + 61 * (i - 1), 85) = IIf(Len(Dt(0)("費用額3").ToString) = 6, Mid(Dt(0)("費用額3").ToString, 5, 1), IIf(Len(Dt(0)("費用額3").ToString) = 5, Mid(Dt(0)("費用額3").ToString, 4, 1), IIf(Len(Dt(0)("費用額3").ToString) = 4, Mid(Dt(0)("費用額3").ToString, 3, 1), IIf(Len(Dt(0)("費用額3").ToString) = 3, Mid(Dt(0)("費用額3").ToString, 2, 1), IIf(Len(Dt(0)("費用額3").ToString) = 2, Left(Dt(0)("費用額3").ToString, 1), "")))))
                WS分1.Cells(55 + 61 * (i - 1), 88) = IIf(Dt(0)("費用額3").ToString = 0, "", Right(Dt(0)("費用額3").ToString, 1))
            End If
            If Not IsDBNull(Dt(0)("費用額4").ToString) Then
                WS分1.Cells(56 + 61 * (i - 1), 73) = IIf(Len(Dt(0)("費用額4").ToString) = 6, Left(Dt(0)("費用額4").ToString, 1), "")
                WS分1.Cells(56 + 61 * (i - 1), 76) = IIf(Len(Dt(0)("費用額4").ToString) = 6, Mid(Dt(0)("費用額4").ToString, 2, 1), IIf(Len(Dt(0)("費用額4").ToString) = 5, Left(Dt(0)("費用額4").ToString, 1), ""))
                WS分1.Cells(56 + 61 * (i - 1), 79) = IIf(Len(Dt(0)("費用額4").ToString) = 6, Mid(Dt(0)("費用額4").ToString, 3, 1), IIf(Len(Dt(0)("費用額4").ToString) = 5, Mid(Dt(0)("費用額4").ToString, 2, 1), IIf(Len(Dt(0)("費用額4").ToString) = 4, Left(Dt(0)("費用額4").ToString, 1), "")))
                WS分1.Cells(56 + 61 * (i - 1), 82) = IIf(Len(Dt(0)("費用額4").ToString) = 6, Mid(Dt(0)("費用額4").ToString, 4, 1), IIf(Len(Dt(0)("費用額4").ToString) = 5, Mid(Dt(0)("費用額4").ToString, 3, 1), IIf(Len(Dt(0)("費用額4").ToString) = 4, Mid(Dt(0)("費用額4").ToString, 2, 1), IIf(Len(Dt(0)("費用額4").ToString) = 3, Left(Dt(0)("費用額4").ToString, 1), ""))))
                WS分1.Cells(56 + 61 * (i - 1), 85) = IIf(Len(Dt(0)("費用額4").ToString) = 6, Mid(Dt(0)("費用額4").ToString, 5, 1), IIf(Len(Dt(0)("費用額4").ToString) = 5, Mid(Dt(0)("費用額4").ToString, 4, 1), IIf(Len(Dt(0)("費用額4").ToString) = 4, Mid(Dt(0)("費用額4").ToString, 3, 1), IIf(Len(Dt(0)("費用額4").ToString) = 3, Mid(Dt(0)("費用額4").ToString, 2, 1), IIf(Len(Dt(0)("費用額4").ToString) = 2, Left(Dt(0)("費用額4").ToString, 1), "")))))
                WS分1.Cells(56 + 61 * (i - 1), 88) = IIf(Dt(0)("費用額4").ToString = 0, "", Right(Dt(0)("費用額4").ToString, 1))

            End If

            ' After the digits are spread, a value whose first character is 0, such as 0 itself,
            ' blanks all six cost boxes. A zero amount therefore prints as an empty row rather
            ' than a lone 0 in the last box.
            If Left(Dt(0)("費用額1").ToString, 1) = 0 Then
                ' These clears must stay after the digit spreading above. If they ran earlier, the
                ' spreading would write the digits back into the boxes. A value such as 4500
                ' starts with 4, so its boxes are kept.
                WS分1.Cells(53 + 61 * (i - 1), 73) = ""
                WS分1.Cells(53 + 61 * (i - 1), 76) = ""
                WS分1.Cells(53 + 61 * (i - 1), 79) = ""
                WS分1.Cells(53 + 61 * (i - 1), 82) = ""
                WS分1.Cells(53 + 61 * (i - 1), 85) = ""
                WS分1.Cells(53 + 61 * (i - 1), 88) = ""
            End If
            If Left(Dt(0)("費用額2").ToString, 1) = 0 Then
                WS分1.Cells(54 + 61 * (i - 1), 73) = ""
                WS分1.Cells(54 + 61 * (i - 1), 76) = ""
                WS分1.Cells(54 + 61 * (i - 1), 79) = ""
                WS分1.Cells(54 + 61 * (i - 1), 82) = ""
                WS分1.Cells(54 + 61 * (i - 1), 85) = ""
                WS分1.Cells(54 + 61 * (i - 1), 88) = ""
            End If
            If Left(Dt(0)("費用額3").ToString, 1) = 0 Then
                WS分1.Cells(55 + 61 * (i - 1), 73) = ""
                WS分1.Cells(55 + 61 * (i - 1), 76) = ""
                WS分1.Cells(55 + 61 * (i - 1), 79) = ""
                WS分1.Cells(55 + 61 * (i - 1), 82) = ""
                WS分1.Cells(55 + 61 * (i - 1), 85) = ""
                WS分1.Cells(55 + 61 * (i - 1), 88) = ""
            End If
            If Left(Dt(0)("費用額4").ToString, 1) = 0 Then
                WS分1.Cells(56 + 61 * (i - 1), 73) = ""
                WS分1.Cells(56 + 61 * (i - 1), 76) = ""
                WS分1.Cells(56 + 61 * (i - 1), 79) = ""
                WS分1.Cells(56 + 61 * (i - 1), 82) = ""
                WS分1.Cells(56 + 61 * (i - 1), 85) = ""
                WS分1.Cells(56 + 61 * (i - 1), 88) = ""
            End If

            ' This uses the same six-box, right-aligned layout as the cost amount, at columns 91
            ' to 106.
            If Not IsDBNull(Dt(0)("保険分1").ToString) Then
                ' For 987 the boxes at columns 91, 94 and 97 stay blank, and columns 100, 103 and
                ' 106 get 9, 8 and 7. Insured shares use the same rows as the cost amounts beside
                ' them: 53 to 56, and 114 to 117 in block two.
                WS分1.Cells(53 + 61 * (i - 1), 91) = IIf(Len(Dt(0)("保険分1").ToString) = 6, Left(Dt(0)("保険分1").ToString, 1), "")
                WS分1.Cells(53 + 61 * (i - 1), 94) = IIf(Len(Dt(0)("保険分1").ToString) = 6, Mid(Dt(0)("保険分1").ToString, 2, 1), IIf(Len(Dt(0)("保険分1").ToString) = 5, Left(Dt(0)("保険分1").ToString, 1), ""))
                WS分1.Cells(53 + 61 * (i - 1), 97) = IIf(Len(Dt(0)("保険分1").ToString) = 6, Mid(Dt(0)("保険分1").ToString, 3, 1), IIf(Len(Dt(0)("保険分1").ToString) = 5, Mid(Dt(0)("保険分1").ToString, 2, 1), IIf(Len(Dt(0)("保険分1").ToString) = 4, Left(Dt(0)("保険分1").ToString, 1), "")))
                WS分1.Cells(53 + 61 * (i - 1), 100) = IIf(Len(Dt(0)("保険分1").ToString) = 6, Mid(Dt(0)("保険分1").ToString, 4, 1), IIf(Len(Dt(0)("保険分1").ToString) = 5, Mid(Dt(0)("保険分1").ToString, 3, 1), IIf(Len(Dt(0)("保険分1").ToString) = 4, Mid(Dt(0)("保険分1").ToString, 2, 1), IIf(Len(Dt(0)("保険分1").ToString) = 3, Left(Dt(0)("保険分1").ToString, 1), ""))))
                WS分1.Cells(53 + 61 * (i - 1), 103) = IIf(Len(Dt(0)("保険分1").ToString) = 6, Mid(Dt(0)("保険分1").ToString, 5, 1), IIf(Len(Dt(0)("保険分1").ToString) = 5, Mid(Dt(0)("保険分1").ToString, 4, 1), IIf(Len(Dt(0)("保険分1").ToString) = 4, Mid(Dt(0)("保険分1").ToString, 3, 1), IIf(Len(Dt(0)("保険分1").ToString) = 3, Mid(Dt(0)("保険分1").ToString, 2, 1), IIf(Len(Dt(0)("保険分1").ToString) = 2, Left(Dt(0)("保険分1").ToString, 1), "")))))
                WS分1.Cells(53 + 61 * (i - 1), 106) = IIf(Dt(0)("保険分1").ToString = 0, "", Right(Dt(0)("保険分1").ToString, 1))
            End If
            If Not IsDBNull(Dt(0)("保険分2").ToString) Then
                WS分1.Cells(54 + 61 * (i - 1), 91) = IIf(Len(Dt(0)("保険分2").ToString) = 6, Left(Dt(0)("保険分2").ToString, 1), "")
                WS分1.Cells(54 + 61 * (i - 1), 94) = IIf(Len(Dt(0)("保険分2").ToString) = 6, Mid(Dt(0)("保険分2").ToString, 2, 1), IIf(Len(Dt(0)("保険分2").ToString) = 5, Left(Dt(0)("保険分2").ToString, 1), ""))
                WS分1.Cells(54 + 61 * (i - 1), 97) = IIf(Len(Dt(0)("保険分2").ToString) = 6, Mid(Dt(0)("保険分2").ToString, 3, 1), IIf(Len(Dt(0)("保険分2").ToString) = 5, Mid(Dt(0)("保険分2").ToString, 2, 1), IIf(Len(Dt(0)("保険分2").ToString) = 4, Left(Dt(0)("保険分2").ToString, 1), "")))
                WS分1.Cells(54 + 61 * (i - 1), 100) = IIf(Len(Dt(0)("保険分2").ToString) = 6, Mid(Dt(0)("保険分2").ToString, 4, 1), IIf(Len(Dt(0)("保険分2").ToString) = 5, Mid(Dt(0)("保険分2").ToString, 3, 1), IIf(Len(Dt(0)("保険分2").ToString) = 4, Mid(Dt(0)("保険分2").ToString, 2, 1), IIf(Len(Dt(0)("保険分2").ToString) = 3, Left(Dt(0)("保険分2").ToString, 1), ""))))
                WS分1.Cells(54 + 61 * (i - 1), 103) = IIf(Len(Dt(0)("保険分2").ToString) = 6, Mid(Dt(0)("保険分2").ToString, 5, 1), IIf(Len(Dt(0)("保険分2").ToString) = 5, Mid(Dt(0)("保険分2").ToString, 4, 1), IIf(Len(Dt(0)("保険分2").ToString) = 4, Mid(Dt(0)("保険分2").ToString, 3, 1), IIf(Len(Dt(0)("保険分2").ToString) = 3, Mid(Dt(0)("保険分2").ToString, 2, 1), IIf(Len(Dt(0)("保険分2").ToString) = 2, Left(Dt(0)("保険分2").ToString, 1), "")))))
                WS分1.Cells(54 + 61 * (i - 1), 106) = IIf(Dt(0)("保険分2").ToString = 0, "", Right(Dt(0)("保険分2").ToString, 1))
            End If
            If Not IsDBNull(Dt(0)("保険分3").ToString) Then
                WS分1.Cells(55 + 61 * (i - 1), 91) = IIf(Len(Dt(0)("保険分3").ToString) = 6, Left(Dt(0)("保険分3").ToString, 1), "")
                WS分1.Cells(55 + 61 * (i - 1), 94) = IIf(Len(Dt(0)("保険分3").ToString) = 6, Mid(Dt(0)("保険分3").ToString, 2, 1), IIf(Len(Dt(0)("保険分3").ToString) = 5, Left(Dt(0)("保険分3").ToString, 1), ""))
                WS分1.Cells(55 + 61 * (i - 1), 97) = IIf(Len(Dt(0)("保険分3").ToString) = 6, Mid(Dt(0)("保険分3").ToString, 3, 1), IIf(Len(Dt(0)("保険分3").ToString) = 5, Mid(Dt(0)("保険分3").ToString, 2, 1), IIf(Len(Dt(0)("保険分3").ToString) = 4, Left(Dt(0)("保険分3").ToString, 1), "")))
                WS分1.Cells(55 + 61 * (i - 1), 100) = IIf(Len(Dt(0)("保険分3").ToString) = 6, Mid(Dt(0)("保険分3").ToString, 4, 1), IIf(Len(Dt(0)("保険分3").ToString) = 5, Mid(Dt(0)("保険分3").ToString, 3, 1), IIf(Len(Dt(0)("保険分3").ToString) = 4, Mid(Dt(0)("保険分3").ToString, 2, 1), IIf(Len(Dt(0)("保険分3").ToString) = 3, Left(Dt(0)("保険分3").ToString, 1), ""))))
                WS分1.Cells(55 + 61 * (i - 1), 103) = IIf(Len(Dt(0)("保険分3").ToString) = 6, Mid(Dt(0)("保険分3").ToString, 5, 1), IIf(Len(Dt(0)("保険分3").ToString) = 5, Mid(Dt(0)("保険分3").ToString, 4, 1), IIf(Len(Dt(0)("保険分3").ToString) = 4, Mid(Dt(0)("保険分3").ToString, 3, 1), IIf(Len(Dt(0)("保険分3").ToString) = 3, Mid(Dt(0)("保険分3").ToString, 2, 1), IIf(Len(Dt(0)("保険分3").ToString) = 2, Left(Dt(0)("保険分3").ToString, 1), "")))))
                WS分1.Cells(55 + 61 * (i - 1), 106) = IIf(Dt(0)("保険分3").ToString = 0, "", Right(Dt(0)("保険分3").ToString, 1))
            End If
            If Not IsDBNull(Dt(0)("保険分4").ToString) Then
                WS分1.Cells(56 + 61 * (i - 1), 91) = IIf(Len(Dt(0)("保険分4").ToString) = 6, Left(Dt(0)("保険分4").ToString, 1), "")
                WS分1.Cells(56 + 61 * (i - 1), 94) = IIf(Len(Dt(0)("保険分4").ToString) = 6, Mid(Dt(0)("保険分4").ToString, 2, 1), IIf(Len(Dt(0)("保険分4").ToString) = 5, Left(Dt(0)("保険分4").ToString, 1), ""))
                WS分1.Cells(56 + 61 * (i - 1), 97) = IIf(Len(Dt(0)("保険分4").ToString) = 6, Mid(Dt(0)("保険分4").ToString, 3, 1), IIf(Len(Dt(0)("保険分4").ToString) = 5, Mid(Dt(0)("保険分4").ToString, 2, 1), IIf(Len(Dt(0)("保険分4").ToString) = 4, Left(Dt(0)("保険分4").ToString, 1), "")))
                WS分1.Cells(56 + 61 * (i - 1), 100) = IIf(Len(Dt(0)("保険分4").ToString) = 6, Mid(Dt(0)("保険分4").ToString, 4, 1), IIf(Len(Dt(0)("保険分4").ToString) = 5, Mid(Dt(0)("保険分4").ToString, 3, 1), IIf(Len(Dt(0)("保険分4").ToString) = 4, Mid(Dt(0)("保険分4").ToString, 2, 1), IIf(Len(Dt(0)("保険分4").ToString) = 3, Left(Dt(0)("保険分4").ToString, 1), ""))))
                WS分1.Cells(56 + 61 * (i - 1), 103) = IIf(Len(Dt(0)("保険分4").ToString) = 6, Mid(Dt(0)("保険分4").ToString, 5, 1), IIf(Len(Dt(0)("保険分4").ToString) = 5, Mid(Dt(0)("保険分4").ToString, 4, 1), IIf(Len(Dt(0)("保険分4").ToString) = 4, Mid(Dt(0)("保険分4").ToString, 3, 1), IIf(Len(Dt(0)("保険分4").ToString) = 3, Mid(Dt(0)("保険分4").ToString, 2, 1), IIf(Len(Dt(0)("保険分4").ToString) = 2, Left(Dt(0)("保険分4").ToString, 1), "")))))
                WS分1.Cells(56 + 61 * (i - 1), 106) = IIf(Dt(0)("保険分4").ToString = 0, "", Right(Dt(0)("保険分4").ToString, 1))
            End If

            ' This follows the cost-amount rule: a leading 0 in the insured share empties all six
            ' boxes from column 91 to 106.
            If Left(Dt(0)("保険分1").ToString, 1) = 0 Then
                ' Like the cost clears, this block runs after the insured digits are written, so a
                ' leading 0 overrides whatever the spreading put into these six boxes.
                WS分1.Cells(53 + 61 * (i - 1), 91) = ""
                WS分1.Cells(53 + 61 * (i - 1), 94) = ""
                WS分1.Cells(53 + 61 * (i - 1), 97) = ""
                WS分1.Cells(53 + 61 * (i - 1), 100) = ""
                WS分1.Cells(53 + 61 * (i - 1), 103) = ""
                WS分1.Cells(53 + 61 * (i - 1), 106) = ""
            End If
            If Left(Dt(0)("保険分2").ToString, 1) = 0 Then
                WS分1.Cells(54 + 61 * (i - 1), 91) = ""
                WS分1.Cells(54 + 61 * (i - 1), 94) = ""
                WS分1.Cells(54 + 61 * (i - 1), 97) = ""
                WS分1.Cells(54 + 61 * (i - 1), 100) = ""
                WS分1.Cells(54 + 61 * (i - 1), 103) = ""
                WS分1.Cells(54 + 61 * (i - 1), 106) = ""
            End If
            If Left(Dt(0)("保険分3").ToString, 1) = 0 Then
                WS分1.Cells(55 + 61 * (i - 1), 91) = ""
                WS分1.Cells(55 + 61 * (i - 1), 94) = ""
                WS分1.Cells(55 + 61 * (i - 1), 97) = ""
                WS分1.Cells(55 + 61 * (i - 1), 100) = ""
                WS分1.Cells(55 + 61 * (i - 1), 103) = ""
                WS分1.Cells(55 + 61 * (i - 1), 106) = ""
            End If
            If Left(Dt(0)("保険分4").ToString, 1) = 0 Then
                WS分1.Cells(56 + 61 * (i - 1), 91) = ""
                WS分1.Cells(56 + 61 * (i - 1), 94) = ""
                WS分1.Cells(56 + 61 * (i - 1), 97) = ""
                WS分1.Cells(56 + 61 * (i - 1), 100) = ""
                WS分1.Cells(56 + 61 * (i - 1), 103) = ""
                WS分1.Cells(56 + 61 * (i - 1), 106) = ""
            End If

        Next

        ' Only the local alias is dropped here. The worksheet is still referenced by xlSheet, and
        ' the workbook and the application stay open for the save below.
        WS分1 = Nothing

        ' With alerts off, SaveAs replaces an existing file of the same name in My Documents
        ' without asking. Alerts are switched back on at the end.
        xlApp.DisplayAlerts = False


        ' Version comes back as text such as "12.0" and is compared as a number. Version 12 is the
        ' first Excel that saves .xlsx files. On an older Excel nothing is saved and the workbook
        ' stays open.
        If xlApp.Version >= 12 Then
            ' Personal is the user's My Documents folder. The file name matches the one opened
            ' above, so the file is saved back in place.
            strFullPath = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第五複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' ActiveWorkbook is the book opened above, the only one opened in this new Excel
            ' instance. SaveAs is given no format argument; the name ends in .xlsx.
            xlApp.ActiveWorkbook.SaveAs(strFullPath)
            提供サービス_実績フォロー.Cursor = Cursors.Default

            ' True saves on close. After SaveAs, that save goes to the My Documents path again.
            xlApp.ActiveWorkbook.Close(True)
        End If

        ' Alerts are turned back on only after the save and close are done, so they never prompt
        ' during the overwrite.
        xlApp.DisplayAlerts = True
        ' Quit ends the hidden instance that was started at the top of this sub. It runs after the
        ' version test, whichever branch that test took.
        xlApp.Quit()
        ' The application object is passed to MRComObject only after Quit has been called on it.
        MRComObject(xlApp)

    End Sub


End Module
