' Opens the saved certificate workbook for the client name and month shown on 提供サービス_実績フォロー, reads
' one 様式第五 record chosen by month and number, and writes its totals into boxed cells one character
' per box. It then copies every row of that form's DataGridView2 into both copies, stamps fixed
' marks, saves and quits Excel. Control runs straight through the single method with no branching
' between stages. The form's name and month controls are read both to open and to save the file,
' so the two paths match only while that text stays the same. The Excel objects are handed to
' MRComObject in the reverse of the order they were obtained.
Partial Module 帳票サービス提供証明書7複数公費2作成
    ''' <summary>
    ''' Fills one client's monthly certificate in two copies on the first worksheet: the first copy
    ''' starts at row 23 and the second repeats it lower down. Totals come from the 様式第五 record and
    ''' detail rows from DataGridView2. The workbook must already exist at the Documents path built
    ''' below, and the result is saved back under the same name.
    ''' </summary>
    Sub 様式第五4()

        ' The database side uses three objects. cn is opened once, da runs a single parameterised
        ' SELECT through it, and dt receives the rows that every dt(0) read below depends on.
        Dim cn As OleDb.OleDbConnection
        ' The adapter's SelectCommand carries the two positional parameters added after the SQL
        ' text.
        Dim da As OleDb.OleDbDataAdapter
        ' Filled once by da.Fill and then only read. Every total on the form comes from its first
        ' row.
        Dim dt As DataTable

        ' Each Excel object gets its own variable so that the cleanup at the end can hand every
        ' one of them to MRComObject separately.
        Dim Excel As Microsoft.Office.Interop.Excel.Application
        ' Book is the workbook returned by Books.Open. Later, saving and closing go through
        ' Excel.ActiveWorkbook, which is this same workbook because no other book is opened in
        ' this instance.
        Dim Book As Microsoft.Office.Interop.Excel.Workbook
        ' Books is taken from the new Application and is the collection that Open is called on.
        Dim Books As Microsoft.Office.Interop.Excel.Workbooks
        ' Full path of the workbook to open. It is built from the same pieces as SavefileName
        ' further down.
        Dim BookPass As String

        ' Sheet is the only worksheet written to. Every .Cells call inside the With block targets
        ' it.
        Dim Sheet As Microsoft.Office.Interop.Excel.Worksheet
        ' Sheets is the worksheet collection of Book, kept so it can be handed to MRComObject on
        ' its own.
        Dim Sheets As Microsoft.Office.Interop.Excel.Sheets

        ' Copy index for the totals loops, 1 for the upper copy and 2 for the lower one. It is
        ' multiplied as (行位置 - 1) so that copy one adds no offset.
        Dim 行位置 As Integer
        ' Zero-based index into DataGridView2 rows. It is added directly to form row 23, so grid
        ' row 0 lands on row 23.
        Dim 行数 As Integer
        ' Copy index for the detail loop, 1 or 2, turned into a 0 or 64-row offset.
        Dim ページ As Integer

        '***************************
        '★★★Excelへの書き込み処理★★★
        '***************************

        'Excelインスタンス作成
        Excel = New Microsoft.Office.Interop.Excel.Application

        'Excel上のブックを操作するオブジェクトを取得
        Books = Excel.Workbooks

        ' The workbook is opened from and later saved back to this same path. Any cell this run
        ' does not write keeps whatever the last saved run left in it. For example, name text X
        ' and month text 201504 give Documents\サービス提供証明書7複数公費(X_201504).xlsx.
        BookPass = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書7複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

        'ブックを開く
        Book = Books.Open(BookPass, , False)

        ' The first worksheet holds both copies of the form. Every write below goes to this one
        ' sheet.
        Sheets = Book.Worksheets

        ' Item(1) picks the sheet by position, not by name. Reordering the sheets in the workbook
        ' changes which sheet receives every write below.
        Sheet = Sheets.Item(1)

        ' Excel stays hidden while the cells are filled.
        Excel.Visible = False

        ' An Excel instance started through automation normally starts hidden, so both assignments
        ' keep it out of view rather than change its state.
        Excel.Visible = False

        'AccessDBへの接続を開く
        cn = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The Jet 4.0 OLE DB provider exists only as a 32-bit component, so this process must run
        ' as 32-bit for the connection to open.
        cn.Open()

        '※1  検索するテーブル・クエリ名と対象を格納するDataTableを指定してあげる
        da = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第五 WHERE 実施年月=? AND 整理番号 =?", cn)
        ' The month is passed as the combo box text as typed or selected. The stored 実施年月 value
        ' must match that exact text for the row to be found.
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' OLE DB binds "?" markers by position, not by name, so these two AddWithValue calls must
        ' stay in the same order as the markers in the SQL. Val turns non-numeric text into 0.
        da.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
        ' A new DataTable is made on each run, so rows from an earlier call never mix into this
        ' one.
        dt = New DataTable
        ' Only the first matching record, dt(0), is read below, so the month and number must match
        ' at least one row.
        da.Fill(dt)

        ' All cell writes inside this block use Cells(row, column) on the first sheet, with
        ' 1-based row and column numbers.
        With Sheet

            ' Each total is written twice, once per copy, and the second copy sits 61 rows lower.
            ' Row 46 becomes 46 on copy one and 107 on copy two.
            For 行位置 = 1 To 2
                ' A DB null field turns into an empty string through ToString. In that case every
                ' Len test below fails and Right returns an empty string, so all six boxes are
                ' written blank.
                If Not IsDBNull(dt(0).Item("保険分特定治療給付単位数").ToString) Then
                    ' Amounts are right-aligned one digit per box across six boxes five columns
                    ' apart (85, 90, ..., 110). For example, "12345" leaves 85 blank and puts 1 in
                    ' 90, 2 in 95, 3 in 100, 4 in 105 and 5 in 110. The layout covers up to six
                    ' digits.
                    .Cells(46 + (61 * (行位置 - 1)), 85) = IIf(Len(dt(0).Item("保険分特定治療給付単位数").ToString) = 6, Left(dt(0).Item("保険分特定治療給付単位数").ToString, 1), "")
                    ' Column 90 is the second box from the left. "654321" gives 5 by Mid(…, 2, 1),
                    ' and "54321" gives 5 by Left. Lengths 4 and under leave it blank.
                    .Cells(46 + (61 * (行位置 - 1)), 90) = IIf(Len(dt(0).Item("保険分特定治療給付単位数").ToString) = 6, Mid(dt(0).Item("保険分特定治療給付単位数").ToString, 2, 1), IIf(Len(dt(0).Item("保険分特定治療給付単位数").ToString) = 5, Left(dt(0).Item("保険分特定治療給付単位数").ToString, 1), ""))
                    ' Column 95 holds the fourth digit from the right. A six-character amount
                    ' supplies its 3rd character, five its 2nd, and four its 1st. For example,
                    ' "4321" puts 4 here.
                    .Cells(46 + (61 * (行位置 - 1)), 95) = IIf(Len(dt(0).Item("保険分特定治療給付単位数").ToString) = 6, Mid(dt(0).Item("保険分特定治療給付単位数").ToString, 3, 1), IIf(Len(dt(0).Item("保険分特定治療給付単位数").ToString) = 5, Mid(dt(0).Item("保険分特定治療給付単位数").ToString, 2, 1), IIf(Len(dt(0).Item("保険分特定治療給付単位数").ToString) = 4, Left(dt(0).Item("保険分特定治療給付単位数").ToString, 1), "")))
                    ' Column 100 holds the third digit from the right. For "321", Left gives 3,
                    ' and 2 and 1 follow in columns 105 and 110.
                    .Cells(46 + (61 * (行位置 - 1)), 100) = IIf(Len(dt(0).Item("保険分特定治療給付単位数").ToString) = 6, Mid(dt(0).Item("保険分特定治療給付単位数").ToString, 4, 1), IIf(Len(dt(0).Item("保険分特定治療給付単位数").ToString) = 5, Mid(dt(0).Item("保険分特定治療給付単位数").ToString, 3, 1), IIf(Len(dt(0).Item("保険分特定治療給付単位数").ToString) = 4, Mid(dt(0).Item("保険分特定治療給付単位数").ToString, 2, 1), IIf(Len(dt(0).Item("保険分特定治療給付単位数").ToString) = 3, Left(dt(0).Item("保険分特定治療給付単位数").ToString, 1), ""))))
                    ' Column 105 holds the second digit from the right. For "21" it takes 2, and a
                    ' single-digit amount leaves it blank. An amount longer than six characters
                    ' matches no length here, so only column 110 gets a digit.
                    .Cells(46 + (61 * (行位置 - 1)), 105) = IIf(Len(dt(0).Item("保険分特定治療給付単位数").ToString) = 6, Mid(dt(0).Item("保険分特定治療給付単位数").ToString, 5, 1), IIf(Len(dt(0).Item("保険分特定治療給付単位数").ToString) = 5, Mid(dt(0).Item("保険分特定治療給付単位数").ToString, 4, 1), IIf(Len(dt(0).Item("保険分特定治療給付単位数").ToString) = 4, Mid(dt(0).Item("保険分特定治療給付単位数").ToString, 3, 1), IIf(Len(dt(0).Item("保険分特定治療給付単位数").ToString) = 3, Mid(dt(0).Item("保険分特定治療給付単位数").ToString, 2, 1), IIf(Len(dt(0).Item("保険分特定治療給付単位数").ToString) = 2, Left(dt(0).Item("保険分特定治療給付単位数").ToString, 1), "")))))
                    ' The last box always gets the final character, so an amount of "0" prints a
                    ' single 0 in column 110.
                    .Cells(46 + (61 * (行位置 - 1)), 110) = Right(dt(0).Item("保険分特定治療給付単位数").ToString, 1)

                End If

            Next

            ' Rate boxes sit two rows below the units, on row 48 for copy one and row 109 for copy
            ' two.
            For 行位置 = 1 To 2
                ' A null rate becomes empty text here, and CDbl in the lines below cannot convert
                ' empty text.
                If Not IsDBNull(dt(0).Item("保険分特定治療給付率").ToString) Then
                    ' The rate goes into three boxes. For example, 100 gives 1, 0, 0, and 90 gives
                    ' blank, 9, 0. A rate of 0 leaves all three boxes blank.
                    .Cells(48 + (61 * (行位置 - 1)), 85) = IIf(CDbl(dt(0).Item("保険分特定治療給付率").ToString) = 100, 1, "")
                    ' IIf evaluates all of its arguments before choosing one. The CDbl and Left
                    ' calls inside both branches run for every rate, including 0 and 100.
                    .Cells(48 + (61 * (行位置 - 1)), 90) = IIf(CDbl(dt(0).Item("保険分特定治療給付率").ToString) = 0, "", IIf(CDbl(dt(0).Item("保険分特定治療給付率").ToString) < 100, Left(dt(0).Item("保険分特定治療給付率").ToString, 1), 0))
                    ' Column 95 takes the last character of the rate text, so both 100 and 90 end
                    ' in 0 here. Only a rate of exactly 0 blanks it.
                    .Cells(48 + (61 * (行位置 - 1)), 95) = IIf(CDbl(dt(0).Item("保険分特定治療給付率").ToString) = 0, "", Right(dt(0).Item("保険分特定治療給付率").ToString, 1))
                End If
            Next

            ' Claim amounts go on row 49 of copy one and row 110 of copy two, in the same six
            ' insurance columns as the units.
            For 行位置 = 1 To 2
                ' Null gives empty text, which blanks all six claim boxes by the same length logic
                ' as the units block.
                If Not IsDBNull(dt(0).Item("保険分特定治療請求額").ToString) Then
                    ' Column 85 is used only by six-character claims. For example, "1200" leaves
                    ' 85 and 90 blank and fills 95 to 110 with 1, 2, 0, 0.
                    .Cells(49 + (61 * (行位置 - 1)), 85) = IIf(Len(dt(0).Item("保険分特定治療請求額").ToString) = 6, Left(dt(0).Item("保険分特定治療請求額").ToString, 1), "")
                    ' For a five-character claim, this box gets the first digit. For six
                    ' characters it gets the second.
                    .Cells(49 + (61 * (行位置 - 1)), 90) = IIf(Len(dt(0).Item("保険分特定治療請求額").ToString) = 6, Mid(dt(0).Item("保険分特定治療請求額").ToString, 2, 1), IIf(Len(dt(0).Item("保険分特定治療請求額").ToString) = 5, Left(dt(0).Item("保険分特定治療請求額").ToString, 1), ""))
                    ' Column 95 gets a digit from four-character claims and longer.
                    .Cells(49 + (61 * (行位置 - 1)), 95) = IIf(Len(dt(0).Item("保険分特定治療請求額").ToString) = 6, Mid(dt(0).Item("保険分特定治療請求額").ToString, 3, 1), IIf(Len(dt(0).Item("保険分特定治療請求額").ToString) = 5, Mid(dt(0).Item("保険分特定治療請求額").ToString, 2, 1), IIf(Len(dt(0).Item("保険分特定治療請求額").ToString) = 4, Left(dt(0).Item("保険分特定治療請求額").ToString, 1), "")))
                    ' Column 100 gets a digit from three-character claims and longer.
                    .Cells(49 + (61 * (行位置 - 1)), 100) = IIf(Len(dt(0).Item("保険分特定治療請求額").ToString) = 6, Mid(dt(0).Item("保険分特定治療請求額").ToString, 4, 1), IIf(Len(dt(0).Item("保険分特定治療請求額").ToString) = 5, Mid(dt(0).Item("保険分特定治療請求額").ToString, 3, 1), IIf(Len(dt(0).Item("保険分特定治療請求額").ToString) = 4, Mid(dt(0).Item("保険分特定治療請求額").ToString, 2, 1), IIf(Len(dt(0).Item("保険分特定治療請求額").ToString) = 3, Left(dt(0).Item("保険分特定治療請求額").ToString, 1), ""))))
                    ' Column 105 gets a digit from two-character claims and longer.
                    .Cells(49 + (61 * (行位置 - 1)), 105) = IIf(Len(dt(0).Item("保険分特定治療請求額").ToString) = 6, Mid(dt(0).Item("保険分特定治療請求額").ToString, 5, 1), IIf(Len(dt(0).Item("保険分特定治療請求額").ToString) = 5, Mid(dt(0).Item("保険分特定治療請求額").ToString, 4, 1), IIf(Len(dt(0).Item("保険分特定治療請求額").ToString) = 4, Mid(dt(0).Item("保険分特定治療請求額").ToString, 3, 1), IIf(Len(dt(0).Item("保険分特定治療請求額").ToString) = 3, Mid(dt(0).Item("保険分特定治療請求額").ToString, 2, 1), IIf(Len(dt(0).Item("保険分特定治療請求額").ToString) = 2, Left(dt(0).Item("保険分特定治療請求額").ToString, 1), "")))))

                    ' The ones digit is written whatever the length, so "0" prints 0 in column
                    ' 110.
                    .Cells(49 + (61 * (行位置 - 1)), 110) = Right(dt(0).Item("保険分特定治療請求額").ToString, 1)

                End If

            Next

            ' User-burden amounts for the insurance side go on row 50 and row 111.
            For 行位置 = 1 To 2
                ' Same six-box split as the claim. "980" leaves 85, 90 and 95 blank and puts 9, 8,
                ' 0 in 100, 105 and 110.
                If Not IsDBNull(dt(0).Item("保険分特定治療利用者負担額").ToString) Then
                    ' Only a six-character burden fills column 85.
                    .Cells(50 + (61 * (行位置 - 1)), 85) = IIf(Len(dt(0).Item("保険分特定治療利用者負担額").ToString) = 6, Left(dt(0).Item("保険分特定治療利用者負担額").ToString, 1), "")
                    ' The first digit lands here for five characters, the second for six.
                    .Cells(50 + (61 * (行位置 - 1)), 90) = IIf(Len(dt(0).Item("保険分特定治療利用者負担額").ToString) = 6, Mid(dt(0).Item("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(dt(0).Item("保険分特定治療利用者負担額").ToString) = 5, Left(dt(0).Item("保険分特定治療利用者負担額").ToString, 1), ""))
                    ' Column 95 is the fourth box from the right.
                    .Cells(50 + (61 * (行位置 - 1)), 95) = IIf(Len(dt(0).Item("保険分特定治療利用者負担額").ToString) = 6, Mid(dt(0).Item("保険分特定治療利用者負担額").ToString, 3, 1), IIf(Len(dt(0).Item("保険分特定治療利用者負担額").ToString) = 5, Mid(dt(0).Item("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(dt(0).Item("保険分特定治療利用者負担額").ToString) = 4, Left(dt(0).Item("保険分特定治療利用者負担額").ToString, 1), "")))
                    ' Column 100 is the third box from the right.
                    .Cells(50 + (61 * (行位置 - 1)), 100) = IIf(Len(dt(0).Item("保険分特定治療利用者負担額").ToString) = 6, Mid(dt(0).Item("保険分特定治療利用者負担額").ToString, 4, 1), IIf(Len(dt(0).Item("保険分特定治療利用者負担額").ToString) = 5, Mid(dt(0).Item("保険分特定治療利用者負担額").ToString, 3, 1), IIf(Len(dt(0).Item("保険分特定治療利用者負担額").ToString) = 4, Mid(dt(0).Item("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(dt(0).Item("保険分特定治療利用者負担額").ToString) = 3, Left(dt(0).Item("保険分特定治療利用者負担額").ToString, 1), ""))))
                    ' Column 105 is the tens position.
                    .Cells(50 + (61 * (行位置 - 1)), 105) = IIf(Len(dt(0).Item("保険分特定治療利用者負担額").ToString) = 6, Mid(dt(0).Item("保険分特定治療利用者負担額").ToString, 5, 1), IIf(Len(dt(0).Item("保険分特定治療利用者負担額").ToString) = 5, Mid(dt(0).Item("保険分特定治療利用者負担額").ToString, 4, 1), IIf(Len(dt(0).Item("保険分特定治療利用者負担額").ToString) = 4, Mid(dt(0).Item("保険分特定治療利用者負担額").ToString, 3, 1), IIf(Len(dt(0).Item("保険分特定治療利用者負担額").ToString) = 3, Mid(dt(0).Item("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(dt(0).Item("保険分特定治療利用者負担額").ToString) = 2, Left(dt(0).Item("保険分特定治療利用者負担額").ToString, 1), "")))))
                    ' The ones digit always goes to column 110, with no zero blanking, unlike the
                    ' five-box rows further down.
                    .Cells(50 + (61 * (行位置 - 1)), 110) = Right(dt(0).Item("保険分特定治療利用者負担額").ToString, 1)
                End If

            Next

            ' The public-funds units share row 46 (107 on copy two) with the insurance units but
            ' use columns 115 to 140.
            For 行位置 = 1 To 2
                ' A null becomes empty text, blanking all six boxes.
                If Not IsDBNull(dt(0).Item("公費分特定治療給付単位数").ToString) Then

                    ' Same six-box layout as the insurance block, shifted 30 columns to the right
                    ' (115 through 140).
                    .Cells(46 + (61 * (行位置 - 1)), 115) = IIf(Len(dt(0).Item("公費分特定治療給付単位数").ToString) = 6, Left(dt(0).Item("公費分特定治療給付単位数").ToString, 1), "")

                    ' "3000" leaves 115 and 120 blank and writes 3, 0, 0, 0 into 125, 130, 135 and
                    ' 140.
                    .Cells(46 + (61 * (行位置 - 1)), 120) = IIf(Len(dt(0).Item("公費分特定治療給付単位数").ToString) = 6, Mid(dt(0).Item("公費分特定治療給付単位数").ToString, 2, 1), IIf(Len(dt(0).Item("公費分特定治療給付単位数").ToString) = 5, Left(dt(0).Item("公費分特定治療給付単位数").ToString, 1), ""))
                    ' Column 125 gets the leftmost digit of a four-character amount.
                    .Cells(46 + (61 * (行位置 - 1)), 125) = IIf(Len(dt(0).Item("公費分特定治療給付単位数").ToString) = 6, Mid(dt(0).Item("公費分特定治療給付単位数").ToString, 3, 1), IIf(Len(dt(0).Item("公費分特定治療給付単位数").ToString) = 5, Mid(dt(0).Item("公費分特定治療給付単位数").ToString, 2, 1), IIf(Len(dt(0).Item("公費分特定治療給付単位数").ToString) = 4, Left(dt(0).Item("公費分特定治療給付単位数").ToString, 1), "")))
                    ' Column 130 holds the hundreds digit of any amount of three or more
                    ' characters.
                    .Cells(46 + (61 * (行位置 - 1)), 130) = IIf(Len(dt(0).Item("公費分特定治療給付単位数").ToString) = 6, Mid(dt(0).Item("公費分特定治療給付単位数").ToString, 4, 1), IIf(Len(dt(0).Item("公費分特定治療給付単位数").ToString) = 5, Mid(dt(0).Item("公費分特定治療給付単位数").ToString, 3, 1), IIf(Len(dt(0).Item("公費分特定治療給付単位数").ToString) = 4, Mid(dt(0).Item("公費分特定治療給付単位数").ToString, 2, 1), IIf(Len(dt(0).Item("公費分特定治療給付単位数").ToString) = 3, Left(dt(0).Item("公費分特定治療給付単位数").ToString, 1), ""))))
                    ' Column 135 holds the tens digit of any amount of two or more characters.
                    .Cells(46 + (61 * (行位置 - 1)), 135) = IIf(Len(dt(0).Item("公費分特定治療給付単位数").ToString) = 6, Mid(dt(0).Item("公費分特定治療給付単位数").ToString, 5, 1), IIf(Len(dt(0).Item("公費分特定治療給付単位数").ToString) = 5, Mid(dt(0).Item("公費分特定治療給付単位数").ToString, 4, 1), IIf(Len(dt(0).Item("公費分特定治療給付単位数").ToString) = 4, Mid(dt(0).Item("公費分特定治療給付単位数").ToString, 3, 1), IIf(Len(dt(0).Item("公費分特定治療給付単位数").ToString) = 3, Mid(dt(0).Item("公費分特定治療給付単位数").ToString, 2, 1), IIf(Len(dt(0).Item("公費分特定治療給付単位数").ToString) = 2, Left(dt(0).Item("公費分特定治療給付単位数").ToString, 1), "")))))
                    ' Right always supplies the ones digit, so even a zero amount prints here.
                    .Cells(46 + (61 * (行位置 - 1)), 140) = Right(dt(0).Item("公費分特定治療給付単位数").ToString, 1)
                End If
            Next

            ' Public rate on row 48 / 109, in columns 115, 120 and 125.
            For 行位置 = 1 To 2
                ' The condition works on text, so a null rate reaches the CDbl below as empty
                ' text.
                If Not IsDBNull(dt(0).Item("公費分特定治療給付率").ToString) Then
                    ' For this rate, 100 gives 1, 0, 0, and 90 gives blank, 9, 0. A rate of 0
                    ' gives blank, 0, 0, because 0 is below 100 and Right still writes the last
                    ' character.
                    .Cells(48 + (61 * (行位置 - 1)), 115) = IIf(CDbl(dt(0).Item("公費分特定治療給付率").ToString) = 100, 1, "")
                    ' Column 120 branches three ways: 100 gives 0, below 100 gives the first
                    ' character, and above 100 gives blank. For example, 120 yields blank, blank,
                    ' 0.
                    .Cells(48 + (61 * (行位置 - 1)), 120) = IIf(CDbl(dt(0).Item("公費分特定治療給付率").ToString) = 100, 0, IIf(CDbl(dt(0).Item("公費分特定治療給付率").ToString) < 100, Left(dt(0).Item("公費分特定治療給付率").ToString, 1), ""))
                    ' No zero test here, unlike the insurance rate, so the last character of the
                    ' rate is always written.
                    .Cells(48 + (61 * (行位置 - 1)), 125) = Right(dt(0).Item("公費分特定治療給付率").ToString, 1)
                End If

            Next

            ' Public claim amounts use row 49 / 110, columns 115 to 140.
            For 行位置 = 1 To 2
                ' Null text blanks every box in this block.
                If Not IsDBNull(dt(0).Item("公費分特定治療請求額").ToString) Then
                    ' Filled only when the claim has six characters.
                    .Cells(49 + (61 * (行位置 - 1)), 115) = IIf(Len(dt(0).Item("公費分特定治療請求額").ToString) = 6, Left(dt(0).Item("公費分特定治療請求額").ToString, 1), "")
                    ' Leftmost digit of five, or second of six.
                    .Cells(49 + (61 * (行位置 - 1)), 120) = IIf(Len(dt(0).Item("公費分特定治療請求額").ToString) = 6, Mid(dt(0).Item("公費分特定治療請求額").ToString, 2, 1), IIf(Len(dt(0).Item("公費分特定治療請求額").ToString) = 5, Left(dt(0).Item("公費分特定治療請求額").ToString, 1), ""))
                    ' Third box from the left, so it covers amounts of four characters and more.
                    .Cells(49 + (61 * (行位置 - 1)), 125) = IIf(Len(dt(0).Item("公費分特定治療請求額").ToString) = 6, Mid(dt(0).Item("公費分特定治療請求額").ToString, 3, 1), IIf(Len(dt(0).Item("公費分特定治療請求額").ToString) = 5, Mid(dt(0).Item("公費分特定治療請求額").ToString, 2, 1), IIf(Len(dt(0).Item("公費分特定治療請求額").ToString) = 4, Left(dt(0).Item("公費分特定治療請求額").ToString, 1), "")))
                    ' Hundreds position. "750" writes 7 here, 5 in 135 and 0 in 140.
                    .Cells(49 + (61 * (行位置 - 1)), 130) = IIf(Len(dt(0).Item("公費分特定治療請求額").ToString) = 6, Mid(dt(0).Item("公費分特定治療請求額").ToString, 4, 1), IIf(Len(dt(0).Item("公費分特定治療請求額").ToString) = 5, Mid(dt(0).Item("公費分特定治療請求額").ToString, 3, 1), IIf(Len(dt(0).Item("公費分特定治療請求額").ToString) = 4, Mid(dt(0).Item("公費分特定治療請求額").ToString, 2, 1), IIf(Len(dt(0).Item("公費分特定治療請求額").ToString) = 3, Left(dt(0).Item("公費分特定治療請求額").ToString, 1), ""))))
                    ' Tens position, left blank for single-digit claims.
                    .Cells(49 + (61 * (行位置 - 1)), 135) = IIf(Len(dt(0).Item("公費分特定治療請求額").ToString) = 6, Mid(dt(0).Item("公費分特定治療請求額").ToString, 5, 1), IIf(Len(dt(0).Item("公費分特定治療請求額").ToString) = 5, Mid(dt(0).Item("公費分特定治療請求額").ToString, 4, 1), IIf(Len(dt(0).Item("公費分特定治療請求額").ToString) = 4, Mid(dt(0).Item("公費分特定治療請求額").ToString, 3, 1), IIf(Len(dt(0).Item("公費分特定治療請求額").ToString) = 3, Mid(dt(0).Item("公費分特定治療請求額").ToString, 2, 1), IIf(Len(dt(0).Item("公費分特定治療請求額").ToString) = 2, Left(dt(0).Item("公費分特定治療請求額").ToString, 1), "")))))
                    ' Ones position, always written, including for "0".
                    .Cells(49 + (61 * (行位置 - 1)), 140) = Right(dt(0).Item("公費分特定治療請求額").ToString, 1)

                End If

            Next

            ' Public user-burden amounts use row 50 / 111, columns 115 to 140.
            For 行位置 = 1 To 2
                ' Null gives empty text and blanks the row.
                If Not IsDBNull(dt(0).Item("公費分特定治療利用者負担額").ToString) Then
                    ' Used only for six-character amounts.
                    .Cells(50 + (61 * (行位置 - 1)), 115) = IIf(Len(dt(0).Item("公費分特定治療利用者負担額").ToString) = 6, Left(dt(0).Item("公費分特定治療利用者負担額").ToString, 1), "")
                    ' Used for amounts of five characters and more.
                    .Cells(50 + (61 * (行位置 - 1)), 120) = IIf(Len(dt(0).Item("公費分特定治療利用者負担額").ToString) = 6, Mid(dt(0).Item("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(dt(0).Item("公費分特定治療利用者負担額").ToString) = 5, Left(dt(0).Item("公費分特定治療利用者負担額").ToString, 1), ""))
                    ' Used for amounts of four characters and more.
                    .Cells(50 + (61 * (行位置 - 1)), 125) = IIf(Len(dt(0).Item("公費分特定治療利用者負担額").ToString) = 6, Mid(dt(0).Item("公費分特定治療利用者負担額").ToString, 3, 1), IIf(Len(dt(0).Item("公費分特定治療利用者負担額").ToString) = 5, Mid(dt(0).Item("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(dt(0).Item("公費分特定治療利用者負担額").ToString) = 4, Left(dt(0).Item("公費分特定治療利用者負担額").ToString, 1), "")))
                    ' Used for amounts of three characters and more.
                    .Cells(50 + (61 * (行位置 - 1)), 130) = IIf(Len(dt(0).Item("公費分特定治療利用者負担額").ToString) = 6, Mid(dt(0).Item("公費分特定治療利用者負担額").ToString, 4, 1), IIf(Len(dt(0).Item("公費分特定治療利用者負担額").ToString) = 5, Mid(dt(0).Item("公費分特定治療利用者負担額").ToString, 3, 1), IIf(Len(dt(0).Item("公費分特定治療利用者負担額").ToString) = 4, Mid(dt(0).Item("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(dt(0).Item("公費分特定治療利用者負担額").ToString) = 3, Left(dt(0).Item("公費分特定治療利用者負担額").ToString, 1), ""))))
                    ' Used for amounts of two characters and more.
                    .Cells(50 + (61 * (行位置 - 1)), 135) = IIf(Len(dt(0).Item("公費分特定治療利用者負担額").ToString) = 6, Mid(dt(0).Item("公費分特定治療利用者負担額").ToString, 5, 1), IIf(Len(dt(0).Item("公費分特定治療利用者負担額").ToString) = 5, Mid(dt(0).Item("公費分特定治療利用者負担額").ToString, 4, 1), IIf(Len(dt(0).Item("公費分特定治療利用者負担額").ToString) = 4, Mid(dt(0).Item("公費分特定治療利用者負担額").ToString, 3, 1), IIf(Len(dt(0).Item("公費分特定治療利用者負担額").ToString) = 3, Mid(dt(0).Item("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(dt(0).Item("公費分特定治療利用者負担額").ToString) = 2, Left(dt(0).Item("公費分特定治療利用者負担額").ToString, 1), "")))))
                    ' Always receives the last character of the amount.
                    .Cells(50 + (61 * (行位置 - 1)), 140) = Right(dt(0).Item("公費分特定治療利用者負担額").ToString, 1)
                End If

            Next

            ' The four user-burden amounts go in rows 53 to 56 as five boxes three columns apart
            ' (130, 133, ..., 142), right-aligned. For example, "4500" gives blank, 4, 5, 0, 0.
            For 行位置 = 1 To 2
                ' First burden line is row 53 on copy one and row 114 on copy two.
                If Not IsDBNull(dt(0).Item("利用者負担額1").ToString) Then
                    ' Column 130 is the leftmost of five boxes, used only when the amount has five
                    ' characters.
                    .Cells(53 + (61 * (行位置 - 1)), 130) = IIf(Len(dt(0).Item("利用者負担額1").ToString) = 5, Left(dt(0).Item("利用者負担額1").ToString, 1), "")
                    ' "4500" puts its 4 here via Left, because four characters start one box in.
                    .Cells(53 + (61 * (行位置 - 1)), 133) = IIf(Len(dt(0).Item("利用者負担額1").ToString) = 5, Mid(dt(0).Item("利用者負担額1").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額1").ToString) = 4, Left(dt(0).Item("利用者負担額1").ToString, 1), ""))
                    ' Column 136 is the hundreds box. It takes the first character of a
                    ' three-character amount.
                    .Cells(53 + (61 * (行位置 - 1)), 136) = IIf(Len(dt(0).Item("利用者負担額1").ToString) = 5, Mid(dt(0).Item("利用者負担額1").ToString, 3, 1), IIf(Len(dt(0).Item("利用者負担額1").ToString) = 4, Mid(dt(0).Item("利用者負担額1").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額1").ToString) = 3, Left(dt(0).Item("利用者負担額1").ToString, 1), "")))
                    ' Column 139 is the tens box. "50" writes 5 here and 0 in 142. An amount
                    ' longer than five characters matches no length, so only column 142 gets a
                    ' digit.
                    .Cells(53 + (61 * (行位置 - 1)), 139) = IIf(Len(dt(0).Item("利用者負担額1").ToString) = 5, Mid(dt(0).Item("利用者負担額1").ToString, 4, 1), IIf(Len(dt(0).Item("利用者負担額1").ToString) = 4, Mid(dt(0).Item("利用者負担額1").ToString, 3, 1), IIf(Len(dt(0).Item("利用者負担額1").ToString) = 3, Mid(dt(0).Item("利用者負担額1").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額1").ToString) = 2, Left(dt(0).Item("利用者負担額1").ToString, 1), ""))))
                    ' Unlike the six-box blocks, a zero amount blanks the last box too, so 0
                    ' leaves the whole row empty. CDbl needs numeric text here, and an empty
                    ' string makes it throw.
                    .Cells(53 + (61 * (行位置 - 1)), 142) = IIf(CDbl(dt(0).Item("利用者負担額1").ToString) = 0, "", Right(dt(0).Item("利用者負担額1").ToString, 1))
                End If

                ' Second burden line is row 54, or row 115 on the lower copy.
                If Not IsDBNull(dt(0).Item("利用者負担額2").ToString) Then
                    ' Same five-box split as line one, shifted down one row.
                    .Cells(54 + (61 * (行位置 - 1)), 130) = IIf(Len(dt(0).Item("利用者負担額2").ToString) = 5, Left(dt(0).Item("利用者負担額2").ToString, 1), "")
                    ' Column 133 gets the first digit of a four-character amount.
                    .Cells(54 + (61 * (行位置 - 1)), 133) = IIf(Len(dt(0).Item("利用者負担額2").ToString) = 5, Mid(dt(0).Item("利用者負担額2").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額2").ToString) = 4, Left(dt(0).Item("利用者負担額2").ToString, 1), ""))
                    ' Column 136 gets the hundreds digit.
                    .Cells(54 + (61 * (行位置 - 1)), 136) = IIf(Len(dt(0).Item("利用者負担額2").ToString) = 5, Mid(dt(0).Item("利用者負担額2").ToString, 3, 1), IIf(Len(dt(0).Item("利用者負担額2").ToString) = 4, Mid(dt(0).Item("利用者負担額2").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額2").ToString) = 3, Left(dt(0).Item("利用者負担額2").ToString, 1), "")))
                    ' Column 139 gets the tens digit.
                    .Cells(54 + (61 * (行位置 - 1)), 139) = IIf(Len(dt(0).Item("利用者負担額2").ToString) = 5, Mid(dt(0).Item("利用者負担額2").ToString, 4, 1), IIf(Len(dt(0).Item("利用者負担額2").ToString) = 4, Mid(dt(0).Item("利用者負担額2").ToString, 3, 1), IIf(Len(dt(0).Item("利用者負担額2").ToString) = 3, Mid(dt(0).Item("利用者負担額2").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額2").ToString) = 2, Left(dt(0).Item("利用者負担額2").ToString, 1), ""))))
                    ' A zero amount leaves 142 blank. The Len tests already blank the other four
                    ' boxes for a single character.
                    .Cells(54 + (61 * (行位置 - 1)), 142) = IIf(CDbl(dt(0).Item("利用者負担額2").ToString) = 0, "", Right(dt(0).Item("利用者負担額2").ToString, 1))
                End If

                ' Third burden line is row 55, or row 116 on the lower copy.
                If Not IsDBNull(dt(0).Item("利用者負担額3").ToString) Then
                    ' Filled only for five-character amounts.
                    .Cells(55 + (61 * (行位置 - 1)), 130) = IIf(Len(dt(0).Item("利用者負担額3").ToString) = 5, Left(dt(0).Item("利用者負担額3").ToString, 1), "")
                    ' Filled for four and five characters.
                    .Cells(55 + (61 * (行位置 - 1)), 133) = IIf(Len(dt(0).Item("利用者負担額3").ToString) = 5, Mid(dt(0).Item("利用者負担額3").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額3").ToString) = 4, Left(dt(0).Item("利用者負担額3").ToString, 1), ""))
                    ' Filled for three or more characters.
                    .Cells(55 + (61 * (行位置 - 1)), 136) = IIf(Len(dt(0).Item("利用者負担額3").ToString) = 5, Mid(dt(0).Item("利用者負担額3").ToString, 3, 1), IIf(Len(dt(0).Item("利用者負担額3").ToString) = 4, Mid(dt(0).Item("利用者負担額3").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額3").ToString) = 3, Left(dt(0).Item("利用者負担額3").ToString, 1), "")))
                    ' Filled for two or more characters.
                    .Cells(55 + (61 * (行位置 - 1)), 139) = IIf(Len(dt(0).Item("利用者負担額3").ToString) = 5, Mid(dt(0).Item("利用者負担額3").ToString, 4, 1), IIf(Len(dt(0).Item("利用者負担額3").ToString) = 4, Mid(dt(0).Item("利用者負担額3").ToString, 3, 1), IIf(Len(dt(0).Item("利用者負担額3").ToString) = 3, Mid(dt(0).Item("利用者負担額3").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額3").ToString) = 2, Left(dt(0).Item("利用者負担額3").ToString, 1), ""))))
                    ' The zero test uses CDbl of the whole text, so "0" blanks this box.
                    .Cells(55 + (61 * (行位置 - 1)), 142) = IIf(CDbl(dt(0).Item("利用者負担額3").ToString) = 0, "", Right(dt(0).Item("利用者負担額3").ToString, 1))
                End If

                ' Fourth burden line is row 56, or row 117 on the lower copy.
                If Not IsDBNull(dt(0).Item("利用者負担額4").ToString) Then
                    ' Column 130 for five-character amounts only.
                    .Cells(56 + (61 * (行位置 - 1)), 130) = IIf(Len(dt(0).Item("利用者負担額4").ToString) = 5, Left(dt(0).Item("利用者負担額4").ToString, 1), "")
                    ' Column 133 for amounts of four characters and more.
                    .Cells(56 + (61 * (行位置 - 1)), 133) = IIf(Len(dt(0).Item("利用者負担額4").ToString) = 5, Mid(dt(0).Item("利用者負担額4").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額4").ToString) = 4, Left(dt(0).Item("利用者負担額4").ToString, 1), ""))
                    ' Column 136 for amounts of three characters and more.
                    .Cells(56 + (61 * (行位置 - 1)), 136) = IIf(Len(dt(0).Item("利用者負担額4").ToString) = 5, Mid(dt(0).Item("利用者負担額4").ToString, 3, 1), IIf(Len(dt(0).Item("利用者負担額4").ToString) = 4, Mid(dt(0).Item("利用者負担額4").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額4").ToString) = 3, Left(dt(0).Item("利用者負担額4").ToString, 1), "")))
                    ' Column 139 for amounts of two characters and more.
                    .Cells(56 + (61 * (行位置 - 1)), 139) = IIf(Len(dt(0).Item("利用者負担額4").ToString) = 5, Mid(dt(0).Item("利用者負担額4").ToString, 4, 1), IIf(Len(dt(0).Item("利用者負担額4").ToString) = 4, Mid(dt(0).Item("利用者負担額4").ToString, 3, 1), IIf(Len(dt(0).Item("利用者負担額4").ToString) = 3, Mid(dt(0).Item("利用者負担額4").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額4").ToString) = 2, Left(dt(0).Item("利用者負担額4").ToString, 1), ""))))
                    ' The last box is blanked when the value is zero, and gets the ones digit
                    ' otherwise.
                    .Cells(56 + (61 * (行位置 - 1)), 142) = IIf(CDbl(dt(0).Item("利用者負担額4").ToString) = 0, "", Right(dt(0).Item("利用者負担額4").ToString, 1))
                End If

            Next

            ' The cost total uses six boxes three columns apart (73 through 88) in row 57 of each
            ' copy, and a zero total blanks the last box.
            For 行位置 = 1 To 2
                ' Row 57 of copy one and row 118 of copy two carry this total on the left and the
                ' burden total on the right (130 to 142). The two column ranges do not overlap.
                If Not IsDBNull(dt(0).Item("費用額合計").ToString) Then
                    ' "150000" fills all six boxes: 1, 5, 0, 0, 0, 0 across columns 73 to 88.
                    .Cells(57 + (61 * (行位置 - 1)), 73) = IIf(Len(dt(0).Item("費用額合計").ToString) = 6, Left(dt(0).Item("費用額合計").ToString, 1), "")
                    ' Column 76 gets the first digit of a five-character total.
                    .Cells(57 + (61 * (行位置 - 1)), 76) = IIf(Len(dt(0).Item("費用額合計").ToString) = 6, Mid(dt(0).Item("費用額合計").ToString, 2, 1), IIf(Len(dt(0).Item("費用額合計").ToString) = 5, Left(dt(0).Item("費用額合計").ToString, 1), ""))
                    ' Column 79 gets the first digit of a four-character total.
                    .Cells(57 + (61 * (行位置 - 1)), 79) = IIf(Len(dt(0).Item("費用額合計").ToString) = 6, Mid(dt(0).Item("費用額合計").ToString, 3, 1), IIf(Len(dt(0).Item("費用額合計").ToString) = 5, Mid(dt(0).Item("費用額合計").ToString, 2, 1), IIf(Len(dt(0).Item("費用額合計").ToString) = 4, Left(dt(0).Item("費用額合計").ToString, 1), "")))
                    ' Column 82 is the hundreds box.
                    .Cells(57 + (61 * (行位置 - 1)), 82) = IIf(Len(dt(0).Item("費用額合計").ToString) = 6, Mid(dt(0).Item("費用額合計").ToString, 4, 1), IIf(Len(dt(0).Item("費用額合計").ToString) = 5, Mid(dt(0).Item("費用額合計").ToString, 3, 1), IIf(Len(dt(0).Item("費用額合計").ToString) = 4, Mid(dt(0).Item("費用額合計").ToString, 2, 1), IIf(Len(dt(0).Item("費用額合計").ToString) = 3, Left(dt(0).Item("費用額合計").ToString, 1), ""))))
                    ' Column 85 is the tens box.
                    .Cells(57 + (61 * (行位置 - 1)), 85) = IIf(Len(dt(0).Item("費用額合計").ToString) = 6, Mid(dt(0).Item("費用額合計").ToString, 5, 1), IIf(Len(dt(0).Item("費用額合計").ToString) = 5, Mid(dt(0).Item("費用額合計").ToString, 4, 1), IIf(Len(dt(0).Item("費用額合計").ToString) = 4, Mid(dt(0).Item("費用額合計").ToString, 3, 1), IIf(Len(dt(0).Item("費用額合計").ToString) = 3, Mid(dt(0).Item("費用額合計").ToString, 2, 1), IIf(Len(dt(0).Item("費用額合計").ToString) = 2, Left(dt(0).Item("費用額合計").ToString, 1), "")))))
                    ' Column 88 gets the ones digit unless the total is zero.
                    .Cells(57 + (61 * (行位置 - 1)), 88) = IIf(CDbl(dt(0).Item("費用額合計").ToString) = 0, "", Right(dt(0).Item("費用額合計").ToString, 1))
                End If
                ' When the first character is "0", which for a whole number happens only with the
                ' value 0, all six boxes are cleared after being filled above.
                If Left(dt(0).Item("費用額合計").ToString, 1) = 0 Then
                    ' The clearing is outside the null guard, so it runs on each pass of 行位置 and
                    ' clears both copies' boxes.
                    .Cells(57 + (61 * (行位置 - 1)), 73) = ""
                    ' Cleared boxes are written as empty strings rather than deleted, so cell
                    ' formatting stays in place.
                    .Cells(57 + (61 * (行位置 - 1)), 76) = ""
                    ' Column 79 is cleared with the rest.
                    .Cells(57 + (61 * (行位置 - 1)), 79) = ""
                    ' Column 82 is cleared with the rest.
                    .Cells(57 + (61 * (行位置 - 1)), 82) = ""
                    ' Column 85 is cleared with the rest.
                    .Cells(57 + (61 * (行位置 - 1)), 85) = ""
                    ' Column 88 is cleared last, leaving the whole total row empty for zero.
                    .Cells(57 + (61 * (行位置 - 1)), 88) = ""
                End If
            Next
            ' Same five-box layout as the user-burden rows, placed in row 57 (columns 130 to 142).
            For 行位置 = 1 To 2
                ' The burden total sits on the same row as the cost total, in the five burden
                ' columns.
                If Not IsDBNull(dt(0).Item("利用者負担額合計").ToString) Then
                    ' Column 130 gets a digit only for a five-character total.
                    .Cells(57 + (61 * (行位置 - 1)), 130) = IIf(Len(dt(0).Item("利用者負担額合計").ToString) = 5, Left(dt(0).Item("利用者負担額合計").ToString, 1), "")
                    ' Column 133 gets the first digit of four characters or the second of five.
                    .Cells(57 + (61 * (行位置 - 1)), 133) = IIf(Len(dt(0).Item("利用者負担額合計").ToString) = 5, Mid(dt(0).Item("利用者負担額合計").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額合計").ToString) = 4, Left(dt(0).Item("利用者負担額合計").ToString, 1), ""))
                    ' Column 136 is the hundreds box.
                    .Cells(57 + (61 * (行位置 - 1)), 136) = IIf(Len(dt(0).Item("利用者負担額合計").ToString) = 5, Mid(dt(0).Item("利用者負担額合計").ToString, 3, 1), IIf(Len(dt(0).Item("利用者負担額合計").ToString) = 4, Mid(dt(0).Item("利用者負担額合計").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額合計").ToString) = 3, Left(dt(0).Item("利用者負担額合計").ToString, 1), "")))
                    ' Column 139 is the tens box. "75" puts 7 here and 5 in 142.
                    .Cells(57 + (61 * (行位置 - 1)), 139) = IIf(Len(dt(0).Item("利用者負担額合計").ToString) = 5, Mid(dt(0).Item("利用者負担額合計").ToString, 4, 1), IIf(Len(dt(0).Item("利用者負担額合計").ToString) = 4, Mid(dt(0).Item("利用者負担額合計").ToString, 3, 1), IIf(Len(dt(0).Item("利用者負担額合計").ToString) = 3, Mid(dt(0).Item("利用者負担額合計").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額合計").ToString) = 2, Left(dt(0).Item("利用者負担額合計").ToString, 1), ""))))
                    ' A zero total leaves the ones box blank. No block clear follows for this
                    ' total.
                    .Cells(57 + (61 * (行位置 - 1)), 142) = IIf(CDbl(dt(0).Item("利用者負担額合計").ToString) = 0, "", Right(dt(0).Item("利用者負担額合計").ToString, 1))
                End If

            Next

            ' The insurance claim amount uses six boxes three columns apart (91 through 106) in
            ' row 58 of each copy.
            For 行位置 = 1 To 2
                ' The insurance claim goes on row 58 and row 119, columns 91 to 106.
                If Not IsDBNull(dt(0).Item("保険分請求額").ToString) Then

                    ' A six-character claim such as "123456" fills 91 to 106 with 1 to 6.
                    .Cells(58 + (61 * (行位置 - 1)), 91) = IIf(Len(dt(0).Item("保険分請求額").ToString) = 6, Left(dt(0).Item("保険分請求額").ToString, 1), "")
                    ' Column 94 gets the first digit of a five-character claim.
                    .Cells(58 + (61 * (行位置 - 1)), 94) = IIf(Len(dt(0).Item("保険分請求額").ToString) = 6, Mid(dt(0).Item("保険分請求額").ToString, 2, 1), IIf(Len(dt(0).Item("保険分請求額").ToString) = 5, Left(dt(0).Item("保険分請求額").ToString, 1), ""))
                    ' Column 97 gets the first digit of a four-character claim.
                    .Cells(58 + (61 * (行位置 - 1)), 97) = IIf(Len(dt(0).Item("保険分請求額").ToString) = 6, Mid(dt(0).Item("保険分請求額").ToString, 3, 1), IIf(Len(dt(0).Item("保険分請求額").ToString) = 5, Mid(dt(0).Item("保険分請求額").ToString, 2, 1), IIf(Len(dt(0).Item("保険分請求額").ToString) = 4, Left(dt(0).Item("保険分請求額").ToString, 1), "")))
                    ' Column 100 is the hundreds box.
                    .Cells(58 + (61 * (行位置 - 1)), 100) = IIf(Len(dt(0).Item("保険分請求額").ToString) = 6, Mid(dt(0).Item("保険分請求額").ToString, 4, 1), IIf(Len(dt(0).Item("保険分請求額").ToString) = 5, Mid(dt(0).Item("保険分請求額").ToString, 3, 1), IIf(Len(dt(0).Item("保険分請求額").ToString) = 4, Mid(dt(0).Item("保険分請求額").ToString, 2, 1), IIf(Len(dt(0).Item("保険分請求額").ToString) = 3, Left(dt(0).Item("保険分請求額").ToString, 1), ""))))
                    ' Column 103 is the tens box.
                    .Cells(58 + (61 * (行位置 - 1)), 103) = IIf(Len(dt(0).Item("保険分請求額").ToString) = 6, Mid(dt(0).Item("保険分請求額").ToString, 5, 1), IIf(Len(dt(0).Item("保険分請求額").ToString) = 5, Mid(dt(0).Item("保険分請求額").ToString, 4, 1), IIf(Len(dt(0).Item("保険分請求額").ToString) = 4, Mid(dt(0).Item("保険分請求額").ToString, 3, 1), IIf(Len(dt(0).Item("保険分請求額").ToString) = 3, Mid(dt(0).Item("保険分請求額").ToString, 2, 1), IIf(Len(dt(0).Item("保険分請求額").ToString) = 2, Left(dt(0).Item("保険分請求額").ToString, 1), "")))))
                    ' The ones box is blank for zero and holds the last digit otherwise.
                    .Cells(58 + (61 * (行位置 - 1)), 106) = IIf(CDbl(dt(0).Item("保険分請求額").ToString) = 0, "", Right(dt(0).Item("保険分請求額").ToString, 1))

                End If
                ' Same zero rule as the cost total: a leading "0" clears all six boxes.
                If Left(dt(0).Item("保険分請求額").ToString, 1) = 0 Then
                    ' As with the cost total, this clearing runs for both copies, outside the null
                    ' guard.
                    .Cells(58 + (61 * (行位置 - 1)), 91) = ""
                    ' Column 94 is cleared with the rest.
                    .Cells(58 + (61 * (行位置 - 1)), 94) = ""
                    ' Column 97 is cleared with the rest.
                    .Cells(58 + (61 * (行位置 - 1)), 97) = ""
                    ' Column 100 is cleared with the rest.
                    .Cells(58 + (61 * (行位置 - 1)), 100) = ""
                    ' Column 103 is cleared with the rest.
                    .Cells(58 + (61 * (行位置 - 1)), 103) = ""
                    ' Column 106 is cleared last, so a zero claim leaves row 58 blank in these
                    ' boxes.
                    .Cells(58 + (61 * (行位置 - 1)), 106) = ""
                End If
            Next

            ' Each grid row becomes one form row, starting at row 23 and going down one row per
            ' grid row.
            For 行数 = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1

                ' The detail rows of the second copy are 64 rows lower than the first, so grid row
                ' 0 lands on rows 23 and 87. The totals above use an offset of 61 instead.
                For ページ = 1 To 2
                    ' Grid column 1 is copied as is into column 6.
                    .Cells(23 + 行数 + (64 * (ページ - 1)), 6) = 提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(1).Value
                    ' Grid column 2 is split into six boxes three columns apart (35 through 50),
                    ' taking characters 1 to 5 and then the last one. This assumes the value is
                    ' exactly six characters long.
                    .Cells(23 + 行数 + (64 * (ページ - 1)), 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(2).Value, 1)
                    ' Grid row n fills form row 23 + n. Rows 23 to 45 lie above the first totals
                    ' row 46, so 23 grid rows fit in copy one before reaching it.
                    .Cells(23 + 行数 + (64 * (ページ - 1)), 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(2).Value, 2, 1)
                    ' Third character of grid column 2 goes into column 41.
                    .Cells(23 + 行数 + (64 * (ページ - 1)), 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(2).Value, 3, 1)
                    ' Fourth character goes into column 44.
                    .Cells(23 + 行数 + (64 * (ページ - 1)), 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(2).Value, 4, 1)
                    ' Fifth character goes into column 47.
                    .Cells(23 + 行数 + (64 * (ページ - 1)), 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(2).Value, 5, 1)
                    ' Right takes the final character, which for "123456" is 6 in column 50.
                    .Cells(23 + 行数 + (64 * (ページ - 1)), 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(2).Value, 1)

                    ' Grid column 3 is right-aligned into four boxes (53, 56, 59, 62). For
                    ' example, "123" gives blank, 1, 2, 3. Only lengths 2 to 4 are handled, and
                    ' any other length writes nothing to these boxes.
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(3).Value) = 4 Then
                        ' Four characters fill all four boxes, for example "1234" gives 1, 2, 3,
                        ' 4, so nothing needs blanking.
                        .Cells(23 + 行数 + (64 * (ページ - 1)), 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(3).Value, 1)
                        ' Column 56 takes the second of four characters.
                        .Cells(23 + 行数 + (64 * (ページ - 1)), 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(3).Value, 2, 1)
                        ' Column 59 takes the third of four characters.
                        .Cells(23 + 行数 + (64 * (ページ - 1)), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(3).Value, 3, 1)
                        ' Column 62 takes the last character.
                        .Cells(23 + 行数 + (64 * (ページ - 1)), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(3).Value, 1)
                    End If
                    ' The three length tests are separate If blocks rather than ElseIf. At most
                    ' one matches, because a value has one length.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(3).Value)) = 3 Then
                        ' Column 53 is blanked because a three-character value starts one box to
                        ' the right.
                        .Cells(23 + 行数 + (64 * (ページ - 1)), 53) = ""
                        ' Column 56 takes the first of three characters.
                        .Cells(23 + 行数 + (64 * (ページ - 1)), 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(3).Value, 1)
                        ' Column 59 takes the middle character.
                        .Cells(23 + 行数 + (64 * (ページ - 1)), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(3).Value, 2, 1)
                        ' Column 62 takes the last character.
                        .Cells(23 + 行数 + (64 * (ページ - 1)), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(3).Value, 1)
                    End If
                    ' Two characters fill only the last two boxes. For example, "45" gives blank,
                    ' blank, 4, 5.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(3).Value)) = 2 Then
                        ' Column 53 is blanked for a two-character value.
                        .Cells(23 + 行数 + (64 * (ページ - 1)), 53) = ""
                        ' Column 56 is blanked for a two-character value.
                        .Cells(23 + 行数 + (64 * (ページ - 1)), 56) = ""
                        ' Column 59 takes the first character.
                        .Cells(23 + 行数 + (64 * (ページ - 1)), 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(3).Value, 1)
                        ' Column 62 takes the second character.
                        .Cells(23 + 行数 + (64 * (ページ - 1)), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(3).Value, 1)
                    End If

                    ' Grid column 4 goes into two boxes (65, 68), right-aligned. A single digit
                    ' fills only 68, and a null clears both.
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(4).Value) Then

                        ' Two characters fill both boxes. For example, "12" gives 1 in 65 and 2 in
                        ' 68.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(4).Value)) = 2 Then
                            ' Column 65 takes the first character.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 65) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(4).Value, 1)
                            ' Column 68 takes the second character.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(4).Value, 1)
                        End If
                        ' This branch does not write column 65, so that box keeps the value
                        ' already in the saved workbook.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(4).Value)) = 1 Then
                            ' Column 68 takes the single character.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(4).Value, 1)
                        End If

                    Else
                        ' A null value blanks column 65.
                        .Cells(23 + 行数 + (64 * (ページ - 1)), 65) = ""
                        ' A null value blanks column 68.
                        .Cells(23 + 行数 + (64 * (ページ - 1)), 68) = ""
                    End If


                    ' Grid column 5 goes into six boxes three columns apart (71 through 86),
                    ' right-aligned for lengths 2 to 6. A null clears all six boxes.
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(5).Value) Then
                        ' Lengths 2 to 6 are each handled. A one-character value writes none of
                        ' these six boxes.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(5).Value)) = 6 Then
                            ' In a six-character value, a leading "0" is shown as a blank box
                            ' rather than a printed zero.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 71) = IIf(CDbl(Left(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(5).Value, 1)) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(5).Value, 1))
                            ' For "012345", column 71 stays blank and 74 to 86 get 1, 2, 3, 4, 5.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 74) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(5).Value, 2, 1)
                            ' Column 77 takes the third character.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(5).Value, 3, 1)
                            ' Column 80 takes the fourth character.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(5).Value, 4, 1)
                            ' Column 83 takes the fifth character.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(5).Value, 5, 1)
                            ' Column 86 takes the last character.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(5).Value, 1)
                        End If
                        ' Five characters skip the first box. For example, "12345" gives blank, 1,
                        ' 2, 3, 4, 5.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(5).Value)) = 5 Then
                            ' Column 71 is blanked for five characters.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 71) = ""
                            ' Column 74 takes the first character.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 74) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(5).Value, 1)
                            ' Column 77 takes the second character.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(5).Value, 2, 1)
                            ' Column 80 takes the third character.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(5).Value, 3, 1)
                            ' Column 83 takes the fourth character.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(5).Value, 4, 1)
                            ' Column 86 takes the last character.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(5).Value, 1)
                        End If
                        ' Four characters fill columns 77 to 86 after two blanks.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(5).Value)) = 4 Then
                            ' Column 71 is blanked for four characters.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 71) = ""
                            ' Column 74 is blanked for four characters.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 74) = ""
                            ' Column 77 takes the first of four characters.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 77) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(5).Value, 1)
                            ' Column 80 takes the second character.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(5).Value, 2, 1)
                            ' Column 83 takes the third character.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(5).Value, 3, 1)
                            ' Column 86 takes the last character.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(5).Value, 1)
                        End If
                        ' Three characters fill columns 80 to 86, and the first is blanked if it
                        ' is 0. For example, "050" gives blank, 5, 0.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(5).Value)) = 3 Then
                            ' Column 71 is blanked for three characters.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 71) = ""
                            ' Column 74 is blanked for three characters.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 74) = ""
                            ' Column 77 is blanked for three characters.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 77) = ""
                            ' This leading-zero test applies only to the six- and three-character
                            ' cases. The five-, four- and two-character cases print a leading 0 as
                            ' written.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 80) = IIf(CDbl(Left(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(5).Value, 1)) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(5).Value, 1))
                            ' Column 83 takes the middle character.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(5).Value, 2, 1)
                            ' Column 86 takes the last character.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(5).Value, 1)
                        End If
                        ' Two characters go into the last two boxes. For example, "75" gives 7 in
                        ' 83 and 5 in 86.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(5).Value)) = 2 Then
                            ' Column 71 is blanked for two characters.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 71) = ""
                            ' Column 74 is blanked for two characters.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 74) = ""
                            ' Column 77 is blanked for two characters.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 77) = ""
                            ' Column 80 is blanked for two characters.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 80) = ""
                            ' Column 83 takes the first character.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 83) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(5).Value, 1)
                            ' Column 86 takes the second character.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(5).Value, 1)
                        End If
                    Else
                        ' A null value blanks column 71.
                        .Cells(23 + 行数 + (64 * (ページ - 1)), 71) = ""
                        ' A null value blanks column 74.
                        .Cells(23 + 行数 + (64 * (ページ - 1)), 74) = ""
                        ' A null value blanks column 77.
                        .Cells(23 + 行数 + (64 * (ページ - 1)), 77) = ""
                        ' A null value blanks column 80.
                        .Cells(23 + 行数 + (64 * (ページ - 1)), 80) = ""
                        ' A null value blanks column 83.
                        .Cells(23 + 行数 + (64 * (ページ - 1)), 83) = ""
                        ' A null value blanks column 86.
                        .Cells(23 + 行数 + (64 * (ページ - 1)), 86) = ""
                    End If


                    ' Grid column 6 goes into two boxes (89, 92). A single digit leaves 89 blank,
                    ' and a null clears both.
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(6).Value) Then

                        ' Two characters fill both boxes. For example, "30" gives 3 in 89 and 0 in
                        ' 92.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(6).Value)) = 2 Then
                            ' Column 89 takes the first character.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(6).Value, 1)
                            ' Column 92 takes the second character.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(6).Value, 1)
                        End If
                        ' Unlike grid column 4, this one-character branch also blanks the left
                        ' box.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(6).Value)) = 1 Then
                            ' Column 89 is blanked for one character.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 89) = ""
                            ' Column 92 takes the single character.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(6).Value, 1)
                        End If

                    Else
                        ' A null value blanks column 89.
                        .Cells(23 + 行数 + (64 * (ページ - 1)), 89) = ""
                        ' A null value blanks column 92.
                        .Cells(23 + 行数 + (64 * (ページ - 1)), 92) = ""
                    End If
                    ' Grid column 7 is right-aligned into five boxes three columns apart (95
                    ' through 107). For example, "350" gives blank, blank, 3, 5, 0.
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(7).Value) Then
                        ' Five characters fill all five boxes. For example, "12345" gives 1, 2, 3,
                        ' 4, 5 from 95 to 107.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(7).Value)) = 5 Then
                            ' Column 95 takes the first character.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(7).Value, 1)
                            ' Column 98 takes the second character.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(7).Value, 2, 1)
                            ' Column 101 takes the third character.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(7).Value, 3, 1)
                            ' Column 104 takes the fourth character.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(7).Value, 4, 1)
                            ' Column 107 takes the last character.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(7).Value, 1)
                        End If
                        ' Four characters leave column 95 blank.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(7).Value)) = 4 Then
                            ' Column 95 is blanked for four characters.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 95) = ""
                            ' Column 98 takes the first character.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(7).Value, 1)
                            ' Column 101 takes the second character.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(7).Value, 2, 1)
                            ' Column 104 takes the third character.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(7).Value, 3, 1)
                            ' Column 107 takes the last character.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(7).Value, 1)
                        End If
                        ' Three characters take columns 101 to 107.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(7).Value)) = 3 Then
                            ' Column 95 is blanked for three characters.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 95) = ""
                            ' Column 98 is blanked for three characters.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 98) = ""
                            ' Column 101 takes the first character.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(7).Value, 1)
                            ' Column 104 takes the middle character.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(7).Value, 2, 1)
                            ' Column 107 takes the last character.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(7).Value, 1)
                        End If
                        ' Two characters, for example "80", give 8 in 104 and 0 in 107.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(7).Value)) = 2 Then
                            ' Column 95 is blanked for two characters.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 95) = ""
                            ' Column 98 is blanked for two characters.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 98) = ""
                            ' Column 101 is blanked for two characters.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 101) = ""
                            ' Column 104 takes the first character.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(7).Value, 1)
                            ' Column 107 takes the second character.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(7).Value, 1)
                        End If
                        ' One character is the only length in this column with a zero test. For
                        ' example, "7" prints 7 in column 107.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(7).Value)) = 1 Then
                            ' Column 95 is blanked for one character.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 95) = ""
                            ' Column 98 is blanked for one character.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 98) = ""
                            ' Column 101 is blanked for one character.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 101) = ""
                            ' Column 104 is blanked for one character.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 104) = ""
                            ' A single-digit 0 leaves the last box blank, so a zero prints as an
                            ' empty row of boxes.
                            .Cells(23 + 行数 + (64 * (ページ - 1)), 107) = IIf(CDbl(Right(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(7).Value, 1)) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(7).Value, 1))
                        End If
                    Else
                        ' A null value blanks column 95.
                        .Cells(23 + 行数 + (64 * (ページ - 1)), 95) = ""
                        ' A null value blanks column 98.
                        .Cells(23 + 行数 + (64 * (ページ - 1)), 98) = ""
                        ' A null value blanks column 101.
                        .Cells(23 + 行数 + (64 * (ページ - 1)), 101) = ""
                        ' A null value blanks column 104.
                        .Cells(23 + 行数 + (64 * (ページ - 1)), 104) = ""
                        ' A null value blanks column 107.
                        .Cells(23 + 行数 + (64 * (ページ - 1)), 107) = ""

                    End If

                    ' Grid column 10 is copied as is, and a DB null becomes an empty cell.
                    .Cells(23 + 行数 + (64 * (ページ - 1)), 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(行数).Cells(10).Value)

                Next
            Next
            ' Fixed values written into each copy. Copy one uses row 62 and copy two uses row 124,
            ' which is 62 rows lower. The two copies differ only in column 130, which gets 1 on
            ' the first and 2 on the second.
            .Cells(62, 115) = 2
            ' No detail column is 115 or 130, so the grid loop above never writes these cells,
            ' whatever the row count.
            .Cells(62, 130) = 1
            ' Row 124 holds the lower copy's fixed values, with the same 2 in column 115 as the
            ' upper copy.
            .Cells(124, 115) = 2
            ' Column 130 gets 2 here, so the two copies can be told apart by this value.
            .Cells(124, 130) = 2

        End With

        ' With alerts off, SaveAs replaces an existing file of the same name in Documents without
        ' asking.
        Excel.DisplayAlerts = False
        ' The .xlsx format needs Excel version 12 or later. On an older version nothing is saved
        ' or closed here.
        If CDbl(Excel.Version) >= 12 Then

            ' The path is rebuilt from the form controls rather than reused from BookPass. It
            ' names the opened file only while the name and month text are unchanged.
            Dim SavefileName As String
            ' The name repeats the template's name pattern (client name plus month), so there is
            ' one output file per client and month. Running it again for the same pair replaces
            ' the earlier file.
            SavefileName = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書7複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' SaveAs writes the workbook back to its path in the Documents folder.
            Excel.ActiveWorkbook.SaveAs(SavefileName)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' Close(True) saves again, to the path given by SaveAs, before closing.
            Excel.ActiveWorkbook.Close(True)

        End If
        ' Alerts are turned back on before Excel quits, so the setting does not stay off for the
        ' session.
        Excel.DisplayAlerts = True

        ' The sheet, sheets, book and books objects are passed to MRComObject in that order,
        ' before Quit. The application object is passed only after Quit.
        MRComObject(Sheet, False)
        ' The objects are handed over in the exact reverse of how they were obtained: Sheet from
        ' Sheets, Sheets from Book, Book from Books, Books from Excel.
        MRComObject(Sheets, False)
        ' Book follows its worksheet collection.
        MRComObject(Book, False)
        ' Books is the last collection from the application to be handed over before Quit.
        MRComObject(Books, False)

        ' Quit ends the Excel instance made by New Application at the top, which stayed hidden
        ' throughout.
        Excel.Quit()

        ' The application object is passed last, after Quit, completing the reverse order.
        MRComObject(Excel, False)

    End Sub


End Module
