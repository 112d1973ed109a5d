' Fills an existing Excel workbook with the figures of one 様式第五 record and the service lines shown
' in DataGridView2, then saves it back and shuts Excel down. The workbook is found in Documents by
' the person's name and month. A hidden Excel instance opens the workbook, and the record is read
' once into a DataTable through Jet OLE DB. Each amount is then split into single characters, one
' per printed box, right-aligned by the length of its text, and written into three copies of the
' same block spaced 61 rows apart; the grid lines go only to rows 23 and down. All inputs come
' from controls on 提供サービス_実績フォロー, so the name, month and number must be set there before the call.
' The Finally block quits Excel whether or not an exception occurs, and any exception still
' reaches the caller.
Partial Module 帳票サービス提供証明書7複数公費3作成

    ''' <summary>
    ''' This fills the first sheet of the user's workbook for the month. The amounts come from the
    ''' 様式第五 record, and the service lines come from DataGridView2 on 提供サービス_実績フォロー. A copy is then
    ''' saved under Documents. It reads 氏名, cbo実施年月 and txt整理番号 from that form and needs the
    ''' matching record to exist.
    ''' </summary>
    Public Sub 様式第五4()
        ' Used only to fill the DataTable. It is opened just before the query and closed right
        ' after Fill, so the rest of the method works from the rows held in memory.
        Dim oleDbconnection_Excel As OleDb.OleDbConnection
        ' Runs the single SELECT below. Because the connection is already open when Fill runs,
        ' Fill leaves it open, and the explicit Close afterwards is what releases it.
        Dim oleDbdataAdapter_Excel As OleDb.OleDbDataAdapter
        ' Holds the matched 様式第五 rows. Every read below goes through Rows(0) by column name, so a
        ' renamed or missing column raises ArgumentException at its first read.
        Dim dataTable_Excel As DataTable

        ' Created before the Try, so if creating it fails there is nothing to quit. Once it
        ' exists, the Finally block always calls Quit on it.
        Dim appEXL As Microsoft.Office.Interop.Excel.Application
        Dim bookEXL As Microsoft.Office.Interop.Excel.Workbook
        ' The Workbooks collection of this instance. Open on it returns the one workbook that the
        ' rest of the method writes to and saves.
        Dim bookEXL_s As Microsoft.Office.Interop.Excel.Workbooks
        ' Full path of the workbook to open, built from the person's name and the month shown on
        ' the form. A name or month that contains characters not allowed in file names makes Open
        ' fail, and the Finally block then quits Excel.
        Dim fileName As String
        ' The first worksheet. The With block below reaches every cell through it as Cells(row,
        ' column), with rows and columns both counted from 1, so column 85 is the 85th column from
        ' the left.
        Dim sheetEXL As Microsoft.Office.Interop.Excel.Worksheet

        ' The Worksheets collection of the opened workbook, kept only so that its first item can
        ' be taken.
        Dim sheetEXL_s As Microsoft.Office.Interop.Excel.Sheets


        ' Loop counters. Each of i through w runs from 1 to 3 and picks one of the three copies,
        ' whose rows are offset by 61 * (counter - 1): 0, 61 or 122. x indexes the grid rows.
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim m As Integer
        Dim n As Integer
        Dim p As Integer
        Dim q As Integer
        Dim s As Integer
        Dim t As Integer
        Dim u As Integer
        Dim v As Integer
        Dim w As Integer
        Dim x As Integer
        ' Save path. SpecialFolder.Personal and SpecialFolder.MyDocuments are the same enumeration
        ' value, so this path equals fileName and SaveAs writes over the file that was opened.
        Dim sourceName As String

        ' This starts a separate Excel instance, and all work below happens in it.
        appEXL = New Microsoft.Office.Interop.Excel.Application
        ' No Catch follows. An exception from Open, the query, Rows(0) or a text-to-number
        ' conversion goes to the caller after Finally has quit Excel, and cells written before the
        ' failure are never saved.
        Try
        bookEXL_s = appEXL.Workbooks

        ' This name must match the workbook the first step saved for this user and month. Open fails
        ' if no file in Documents has this exact name. The save below uses the same pattern.
        fileName = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書7複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The third argument of Workbooks.Open is ReadOnly, so False opens the workbook for
        ' writing.
        bookEXL = bookEXL_s.Open(fileName, , False)
        ' Worksheets lists only worksheets, so Item(1) skips past any chart sheet when it counts.
        sheetEXL_s = bookEXL.Worksheets
        ' Item(1) is the first sheet in tab order. Every write below goes to this sheet only.
        sheetEXL = sheetEXL_s.Item(1)

        ' The instance stays hidden for the whole run, so any prompt it raised could not be seen.
        ' DisplayAlerts is off before SaveAs and again before Quit, so those calls raise no
        ' prompt.
        appEXL.Visible = False
        appEXL.Visible = False

        '接続オブジェクトのインスタンス化
        '引数には接続文字列を指定する
        oleDbconnection_Excel = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        '接続オブジェクトを開く
        oleDbconnection_Excel.Open()

        'SQLオブジェクトのインスタンス化
        '引数にはSQLと接続オブジェクトを指定する
        oleDbdataAdapter_Excel = _
            New OleDb.OleDbDataAdapter("SELECT * FROM 様式第五 WHERE 実施年月=?" & " AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), oleDbconnection_Excel)
        ' OLE DB for Jet binds "?" placeholders by position, and the name "@実施年月" is not used for
        ' matching. Any new "?" in the query needs its parameter added in the same order. 整理番号 is
        ' put into the SQL text through Val, so only a number reaches the query: "12" becomes 12,
        ' and an empty box becomes 0.
        oleDbdataAdapter_Excel.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)

        'データセットオブジェクトのインスタンス化と
        'データの抽出
        dataTable_Excel = New DataTable
        ' Every block below reads Rows(0) only. If no record matches the month and 整理番号, Rows(0)
        ' raises IndexOutOfRangeException before any cell is written. If several records match,
        ' only the first one returned is used.
        oleDbdataAdapter_Excel.Fill(dataTable_Excel)
        ' The DataTable keeps its rows after the connection closes. Closing here frees the
        ' database file before the long run of Excel writes.
        oleDbconnection_Excel.Close()
        '★保険分特定治療給付単位数 
        With sheetEXL
            ' The form has one box per digit, filled from the right. Six boxes sit in columns 85,
            ' 90, 95, 100, 105 and 110. The last digit always goes to 110, and leading boxes stay
            ' blank for shorter values. For example, "1234" gives "", "", "1", "2", "3", "4". The
            ' loop writes the same value into three copies of the block, at rows 46, 107 and 168
            ' (46 + 61 * (i - 1)). Text longer than 6 characters matches no length branch, so only
            ' its last digit is written.
            For i = 1 To 3 Step 1
                ' The length of the text picks every box below. ToString of a DBNull field gives
                ' an empty string, whose length is 0, so the five nested IIf cells get "" and
                ' column 110 gets "" as well.
                If Not IsDBNull(dataTable_Excel.Rows(0).Item("保険分特定治療給付単位数").ToString) Then
                    ' IIf evaluates every branch, so each Left and Mid runs even when the text is
                    ' short. Mid past the end of the text returns an empty string rather than
                    ' failing.
                    .Cells((0 + 46 + 61 * (i - 1)), 85) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分特定治療給付単位数").ToString) = 6, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("保険分特定治療給付単位数").ToString, 1), "")
                    ' Each box nests one IIf for every length that still reaches it, so column 90
                    ' holds the 2nd character of a 6-character value or the 1st of a 5-character
                    ' one. For "12345": 85 gets "", 90 gets 1, 95 gets 2, 100 gets 3, 105 gets 4
                    ' and 110 gets 5.
                    .Cells((0 + 46 + 61 * (i - 1)), 90) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分特定治療給付単位数").ToString) = 6, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("保険分特定治療給付単位数").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分特定治療給付単位数").ToString) = 5, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("保険分特定治療給付単位数").ToString, 1), ""))
                    ' Three lengths reach column 95, which takes the 3rd, 2nd or 1st character for
                    ' lengths 6, 5 and 4. For "456" none of them match, so 95 is "" and the digits
                    ' go to 100, 105 and 110.
                    .Cells((0 + 46 + 61 * (i - 1)), 95) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分特定治療給付単位数").ToString) = 6, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("保険分特定治療給付単位数").ToString, 3, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分特定治療給付単位数").ToString) = 5, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("保険分特定治療給付単位数").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分特定治療給付単位数").ToString) = 4, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("保険分特定治療給付単位数").ToString, 1), "")))
                    ' Column 100 is the third box from the right, so any value of 3 to 6
                    ' characters fills it. For "456" it gets the 4 by Left.
                    .Cells((0 + 46 + 61 * (i - 1)), 100) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分特定治療給付単位数").ToString) = 6, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("保険分特定治療給付単位数").ToString, 4, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分特定治療給付単位数").ToString) = 5, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("保険分特定治療給付単位数").ToString, 3, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分特定治療給付単位数").ToString) = 4, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("保険分特定治療給付単位数").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分特定治療給付単位数").ToString) = 3, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("保険分特定治療給付単位数").ToString, 1), ""))))
                    ' This is the deepest nesting. Lengths 6 down to 2 each map to one character
                    ' here, always the second from the right. A 1-character value falls through to
                    ' "" and shows only in column 110.
                    .Cells((0 + 46 + 61 * (i - 1)), 105) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分特定治療給付単位数").ToString) = 6, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("保険分特定治療給付単位数").ToString, 5, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分特定治療給付単位数").ToString) = 5, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("保険分特定治療給付単位数").ToString, 4, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分特定治療給付単位数").ToString) = 4, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("保険分特定治療給付単位数").ToString, 3, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分特定治療給付単位数").ToString) = 3, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("保険分特定治療給付単位数").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分特定治療給付単位数").ToString) = 2, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("保険分特定治療給付単位数").ToString, 1), "")))))
                    ' Right is not tied to length, so a one-digit value such as "7" lands in
                    ' column 110 alone. An empty value writes "" here.
                    .Cells((0 + 46 + 61 * (i - 1)), 110) = Microsoft.VisualBasic.Right(dataTable_Excel.Rows(0).Item("保険分特定治療給付単位数").ToString, 1)
                End If
            Next i
            ' The rate uses three boxes at columns 85, 90 and 95 in row 48 of each copy. "100"
            ' gives 1, 0, 0, "90" gives "", 9, 0, and 0 leaves all three blank. Comparing the text
            ' with a number converts the text to Double. An empty or non-numeric value therefore
            ' raises InvalidCastException.
            For j = 1 To 3 Step 1
                ' Unlike the other guards, this one tests the field itself rather than its
                ' ToString text. A DBNull rate therefore skips all three boxes and leaves whatever
                ' the workbook already held there.
                If Not IsDBNull(dataTable_Excel.Rows(0).Item("保険分特定治療給付率")) Then
                    ' Only a rate equal to 100 puts 1 in the hundreds box. Every other rate writes
                    ' "" there.
                    .Cells((2 + 46 + 61 * (j - 1)), 85) = Microsoft.VisualBasic.IIf(dataTable_Excel.Rows(0).Item("保険分特定治療給付率").ToString = 100, 1, "")
                    ' A rate of exactly 100 puts 0 in the tens box. Below 100 the first character
                    ' goes there, so "90" gives "9".
                    .Cells((2 + 46 + 61 * (j - 1)), 90) = Microsoft.VisualBasic.IIf(dataTable_Excel.Rows(0).Item("保険分特定治療給付率").ToString = 0, "", Microsoft.VisualBasic.IIf(dataTable_Excel.Rows(0).Item("保険分特定治療給付率").ToString < 100, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("保険分特定治療給付率").ToString, 1), 0))
                    ' The ones box takes the last character unless the rate is 0. "100" gives 0,
                    ' "90" gives 0 and "85" gives 5.
                    .Cells((2 + 46 + 61 * (j - 1)), 95) = Microsoft.VisualBasic.IIf(dataTable_Excel.Rows(0).Item("保険分特定治療給付率").ToString = 0, "", Microsoft.VisualBasic.Right(dataTable_Excel.Rows(0).Item("保険分特定治療給付率").ToString, 1))
                End If
            Next j
            ' The insurance claim for specific treatment goes to row 49 of each copy, using the
            ' same six boxes at columns 85 to 110.
            For k = 1 To 3 Step 1
                ' Same six-box split as the units block, applied to the claim text in row 49 of
                ' each copy. A DBNull value again writes "" into all six boxes.
                If Not IsDBNull(dataTable_Excel.Rows(0).Item("保険分特定治療請求額").ToString) Then
                    ' Only a 6-character claim such as "123456" reaches the first box. Any shorter
                    ' claim leaves column 85 blank.
                    .Cells((0 + 49 + 61 * (k - 1)), 85) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分特定治療請求額").ToString) = 6, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("保険分特定治療請求額").ToString, 1), "")
                    .Cells((0 + 49 + 61 * (k - 1)), 90) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分特定治療請求額").ToString) = 6, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("保険分特定治療請求額").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分特定治療請求額").ToString) = 5, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("保険分特定治療請求額").ToString, 1), ""))
                    .Cells((0 + 49 + 61 * (k - 1)), 95) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分特定治療請求額").ToString) = 6, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("保険分特定治療請求額").ToString, 3, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分特定治療請求額").ToString) = 5, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("保険分特定治療請求額").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分特定治療請求額").ToString) = 4, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("保険分特定治療請求額").ToString, 1), "")))
                    .Cells((0 + 49 + 61 * (k - 1)), 100) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分特定治療請求額").ToString) = 6, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("保険分特定治療請求額").ToString, 4, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分特定治療請求額").ToString) = 5, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("保険分特定治療請求額").ToString, 3, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分特定治療請求額").ToString) = 4, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("保険分特定治療請求額").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分特定治療請求額").ToString) = 3, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("保険分特定治療請求額").ToString, 1), ""))))
                    .Cells((0 + 49 + 61 * (k - 1)), 105) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分特定治療請求額").ToString) = 6, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("保険分特定治療請求額").ToString, 5, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分特定治療請求額").ToString) = 5, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("保険分特定治療請求額").ToString, 4, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分特定治療請求額").ToString) = 4, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("保険分特定治療請求額").ToString, 3, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分特定治療請求額").ToString) = 3, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("保険分特定治療請求額").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分特定治療請求額").ToString) = 2, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("保険分特定治療請求額").ToString, 1), "")))))
                    ' For "2500", boxes 85 and 90 stay "", and 2, 5, 0 and 0 go to 95, 100, 105
                    ' and 110. Zeros are printed here because this column has no zero test.
                    .Cells((0 + 49 + 61 * (k - 1)), 110) = Microsoft.VisualBasic.Right(dataTable_Excel.Rows(0).Item("保険分特定治療請求額").ToString, 1)
                End If
            Next k
            ' The insurance user charge goes to row 50 of each copy, using the same six boxes.
            For m = 1 To 3 Step 1
                ' Row 50 takes the user charge under the same rules as rows 46 and 49:
                ' right-aligned by length, with the last character always in 110.
                If Not IsDBNull(dataTable_Excel.Rows(0).Item("保険分特定治療利用者負担額").ToString) Then
                    .Cells((0 + 50 + 61 * (m - 1)), 85) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分特定治療利用者負担額").ToString) = 6, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("保険分特定治療利用者負担額").ToString, 1), "")
                    .Cells((0 + 50 + 61 * (m - 1)), 90) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分特定治療利用者負担額").ToString) = 6, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("保険分特定治療利用者負担額").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分特定治療利用者負担額").ToString) = 5, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("保険分特定治療利用者負担額").ToString, 1), ""))
                    .Cells((0 + 50 + 61 * (m - 1)), 95) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分特定治療利用者負担額").ToString) = 6, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("保険分特定治療利用者負担額").ToString, 3, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分特定治療利用者負担額").ToString) = 5, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("保険分特定治療利用者負担額").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分特定治療利用者負担額").ToString) = 4, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("保険分特定治療利用者負担額").ToString, 1), "")))
                    .Cells((0 + 50 + 61 * (m - 1)), 100) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分特定治療利用者負担額").ToString) = 6, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("保険分特定治療利用者負担額").ToString, 4, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分特定治療利用者負担額").ToString) = 5, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("保険分特定治療利用者負担額").ToString, 3, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分特定治療利用者負担額").ToString) = 4, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("保険分特定治療利用者負担額").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分特定治療利用者負担額").ToString) = 3, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("保険分特定治療利用者負担額").ToString, 1), ""))))
                    .Cells((0 + 50 + 61 * (m - 1)), 105) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分特定治療利用者負担額").ToString) = 6, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("保険分特定治療利用者負担額").ToString, 5, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分特定治療利用者負担額").ToString) = 5, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("保険分特定治療利用者負担額").ToString, 4, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分特定治療利用者負担額").ToString) = 4, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("保険分特定治療利用者負担額").ToString, 3, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分特定治療利用者負担額").ToString) = 3, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("保険分特定治療利用者負担額").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分特定治療利用者負担額").ToString) = 2, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("保険分特定治療利用者負担額").ToString, 1), "")))))
                    .Cells((0 + 50 + 61 * (m - 1)), 110) = Microsoft.VisualBasic.Right(dataTable_Excel.Rows(0).Item("保険分特定治療利用者負担額").ToString, 1)
                End If
            Next m
            ' The public-expense amounts use the same scheme, one block to the right, in columns
            ' 115 to 140, step 5.
            For n = 1 To 3 Step 1
                ' Rows 46, 107 and 168 thus carry two numbers side by side: the insurance units in
                ' 85 to 110 and the public units in 115 to 140.
                If Not IsDBNull(dataTable_Excel.Rows(0).Item("公費分特定治療給付単位数").ToString) Then
                    .Cells((0 + 46 + 61 * (n - 1)), 115) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("公費分特定治療給付単位数").ToString) = 6, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("公費分特定治療給付単位数").ToString, 1), "")
                    .Cells((0 + 46 + 61 * (n - 1)), 120) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("公費分特定治療給付単位数").ToString) = 6, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("公費分特定治療給付単位数").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("公費分特定治療給付単位数").ToString) = 5, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("公費分特定治療給付単位数").ToString, 1), ""))
                    ' For "3000" the public boxes read "", "", 3, 0, 0 and 0 across 115 to 140.
                    ' Column 125 takes the 1st of a 4-character value by Left.
                    .Cells((0 + 46 + 61 * (n - 1)), 125) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("公費分特定治療給付単位数").ToString) = 6, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("公費分特定治療給付単位数").ToString, 3, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("公費分特定治療給付単位数").ToString) = 5, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("公費分特定治療給付単位数").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("公費分特定治療給付単位数").ToString) = 4, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("公費分特定治療給付単位数").ToString, 1), "")))
                    .Cells((0 + 46 + 61 * (n - 1)), 130) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("公費分特定治療給付単位数").ToString) = 6, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("公費分特定治療給付単位数").ToString, 4, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("公費分特定治療給付単位数").ToString) = 5, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("公費分特定治療給付単位数").ToString, 3, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("公費分特定治療給付単位数").ToString) = 4, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("公費分特定治療給付単位数").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("公費分特定治療給付単位数").ToString) = 3, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("公費分特定治療給付単位数").ToString, 1), ""))))
                    .Cells((0 + 46 + 61 * (n - 1)), 135) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("公費分特定治療給付単位数").ToString) = 6, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("公費分特定治療給付単位数").ToString, 5, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("公費分特定治療給付単位数").ToString) = 5, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("公費分特定治療給付単位数").ToString, 4, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("公費分特定治療給付単位数").ToString) = 4, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("公費分特定治療給付単位数").ToString, 3, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("公費分特定治療給付単位数").ToString) = 3, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("公費分特定治療給付単位数").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("公費分特定治療給付単位数").ToString) = 2, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("公費分特定治療給付単位数").ToString, 1), "")))))
                    ' As on the insurance side, column 140 gets the last character whatever the
                    ' length, so a 1-digit public value still shows.
                    .Cells((0 + 46 + 61 * (n - 1)), 140) = Microsoft.VisualBasic.Right(dataTable_Excel.Rows(0).Item("公費分特定治療給付単位数").ToString, 1)
                End If
            Next n
            For p = 1 To 3 Step 1
                ' This guard tests the ToString text, so a DBNull rate is not skipped. Its empty
                ' text reaches the numeric comparison with 100 in column 115 and raises
                ' InvalidCastException.
                If Not IsDBNull(dataTable_Excel.Rows(0).Item("公費分特定治療給付率").ToString) Then
                    ' Unlike the insurance rate, a public-expense rate of 0 is not blanked. 120
                    ' gets "0" from Left, and 125 gets "0" from Right.
                    .Cells((2 + 46 + 61 * (p - 1)), 115) = Microsoft.VisualBasic.IIf(dataTable_Excel.Rows(0).Item("公費分特定治療給付率").ToString = 100, 1, "")
                    ' For "100", 115 gets 1, 120 gets 0 and 125 gets 0. For "90" they are "", 9
                    ' and 0.
                    .Cells((2 + 46 + 61 * (p - 1)), 120) = Microsoft.VisualBasic.IIf(dataTable_Excel.Rows(0).Item("公費分特定治療給付率").ToString = 100, 0, _
                        Microsoft.VisualBasic.IIf(dataTable_Excel.Rows(0).Item("公費分特定治療給付率").ToString < 100, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("公費分特定治療給付率").ToString, 1), ""))
                    .Cells((2 + 46 + 61 * (p - 1)), 125) = Microsoft.VisualBasic.Right(dataTable_Excel.Rows(0).Item("公費分特定治療給付率").ToString, 1)
                End If
            Next p
            ' Public claim: row 49 of each copy, columns 115 to 140, with the same right-aligned
            ' split as the insurance claim in 85 to 110.
            For q = 1 To 3 Step 1
                If Not IsDBNull(dataTable_Excel.Rows(0).Item("公費分特定治療請求額").ToString) Then
                    .Cells((0 + 49 + 61 * (q - 1)), 115) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("公費分特定治療請求額").ToString) = 6, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("公費分特定治療請求額").ToString, 1), "")
                    ' For a 5-character public claim such as "12345", the six boxes read "", 1, 2,
                    ' 3, 4 and 5.
                    .Cells((0 + 49 + 61 * (q - 1)), 120) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("公費分特定治療請求額").ToString) = 6, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("公費分特定治療請求額").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("公費分特定治療請求額").ToString) = 5, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("公費分特定治療請求額").ToString, 1), ""))
                    .Cells((0 + 49 + 61 * (q - 1)), 125) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("公費分特定治療請求額").ToString) = 6, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("公費分特定治療請求額").ToString, 3, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("公費分特定治療請求額").ToString) = 5, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("公費分特定治療請求額").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("公費分特定治療請求額").ToString) = 4, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("公費分特定治療請求額").ToString, 1), "")))
                    .Cells((0 + 49 + 61 * (q - 1)), 130) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("公費分特定治療請求額").ToString) = 6, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("公費分特定治療請求額").ToString, 4, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("公費分特定治療請求額").ToString) = 5, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("公費分特定治療請求額").ToString, 3, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("公費分特定治療請求額").ToString) = 4, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("公費分特定治療請求額").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("公費分特定治療請求額").ToString) = 3, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("公費分特定治療請求額").ToString, 1), ""))))
                    .Cells((0 + 49 + 61 * (q - 1)), 135) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("公費分特定治療請求額").ToString) = 6, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("公費分特定治療請求額").ToString, 5, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("公費分特定治療請求額").ToString) = 5, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("公費分特定治療請求額").ToString, 4, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("公費分特定治療請求額").ToString) = 4, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("公費分特定治療請求額").ToString, 3, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("公費分特定治療請求額").ToString) = 3, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("公費分特定治療請求額").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("公費分特定治療請求額").ToString) = 2, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("公費分特定治療請求額").ToString, 1), "")))))
                    .Cells((0 + 49 + 61 * (q - 1)), 140) = Microsoft.VisualBasic.Right(dataTable_Excel.Rows(0).Item("公費分特定治療請求額").ToString, 1)
                End If
            Next q
            ' Public user charge: row 50 of each copy, columns 115 to 140. Rows 49 and 50 each
            ' hold an insurance figure on the left and a public figure on the right.
            For s = 1 To 3 Step 1
                If Not IsDBNull(dataTable_Excel.Rows(0).Item("公費分特定治療利用者負担額").ToString) Then
                    .Cells((0 + 50 + 61 * (s - 1)), 115) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("公費分特定治療利用者負担額").ToString) = 6, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("公費分特定治療利用者負担額").ToString, 1), "")
                    .Cells((0 + 50 + 61 * (s - 1)), 120) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("公費分特定治療利用者負担額").ToString) = 6, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("公費分特定治療利用者負担額").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("公費分特定治療利用者負担額").ToString) = 5, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("公費分特定治療利用者負担額").ToString, 1), ""))
                    .Cells((0 + 50 + 61 * (s - 1)), 125) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("公費分特定治療利用者負担額").ToString) = 6, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("公費分特定治療利用者負担額").ToString, 3, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("公費分特定治療利用者負担額").ToString) = 5, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("公費分特定治療利用者負担額").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("公費分特定治療利用者負担額").ToString) = 4, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("公費分特定治療利用者負担額").ToString, 1), "")))
                    ' Column 130 takes the 4th, 3rd, 2nd or 1st character for lengths 6 down to 3.
                    ' For "800" it gets 8, and 0 and 0 go to 135 and 140.
                    .Cells((0 + 50 + 61 * (s - 1)), 130) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("公費分特定治療利用者負担額").ToString) = 6, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("公費分特定治療利用者負担額").ToString, 4, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("公費分特定治療利用者負担額").ToString) = 5, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("公費分特定治療利用者負担額").ToString, 3, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("公費分特定治療利用者負担額").ToString) = 4, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("公費分特定治療利用者負担額").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("公費分特定治療利用者負担額").ToString) = 3, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("公費分特定治療利用者負担額").ToString, 1), ""))))
                    .Cells((0 + 50 + 61 * (s - 1)), 135) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("公費分特定治療利用者負担額").ToString) = 6, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("公費分特定治療利用者負担額").ToString, 5, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("公費分特定治療利用者負担額").ToString) = 5, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("公費分特定治療利用者負担額").ToString, 4, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("公費分特定治療利用者負担額").ToString) = 4, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("公費分特定治療利用者負担額").ToString, 3, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("公費分特定治療利用者負担額").ToString) = 3, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("公費分特定治療利用者負担額").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("公費分特定治療利用者負担額").ToString) = 2, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("公費分特定治療利用者負担額").ToString, 1), "")))))
                    .Cells((0 + 50 + 61 * (s - 1)), 140) = Microsoft.VisualBasic.Right(dataTable_Excel.Rows(0).Item("公費分特定治療利用者負担額").ToString, 1)
                End If
            Next s
            ' One loop writes four charge rows per copy, rows 53 to 56, one for each of 利用者負担額1 to
            ' 利用者負担額4. Each uses five boxes at columns 130, 133, 136, 139 and 142, right-aligned
            ' by length, so values up to 5 characters fit. For "1200" the boxes read "", 1, 2, 0
            ' and 0.
            For t = 1 To 3 Step 1
                If Not IsDBNull(dataTable_Excel.Rows(0).Item("利用者負担額1").ToString) Then
                    ' Only a 5-character value reaches the leftmost box. A value of 6 or more
                    ' characters matches no branch, and only its last character appears, in 142.
                    .Cells((0 + 53 + 61 * (t - 1)), 130) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額1").ToString) = 5, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("利用者負担額1").ToString, 1), "")
                    .Cells((0 + 53 + 61 * (t - 1)), 133) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額1").ToString) = 5, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("利用者負担額1").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額1").ToString) = 4, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("利用者負担額1").ToString, 1), ""))
                    .Cells((0 + 53 + 61 * (t - 1)), 136) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額1").ToString) = 5, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("利用者負担額1").ToString, 3, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額1").ToString) = 4, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("利用者負担額1").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額1").ToString) = 3, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("利用者負担額1").ToString, 1), "")))
                    .Cells((0 + 53 + 61 * (t - 1)), 139) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額1").ToString) = 5, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("利用者負担額1").ToString, 4, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額1").ToString) = 4, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("利用者負担額1").ToString, 3, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額1").ToString) = 3, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("利用者負担額1").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額1").ToString) = 2, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("利用者負担額1").ToString, 1), ""))))
                    ' A value of 0 leaves the last box blank, so a zero charge prints nothing. The
                    ' numeric comparison treats "0" and "00" alike.
                    .Cells((0 + 53 + 61 * (t - 1)), 142) = Microsoft.VisualBasic.IIf(dataTable_Excel.Rows(0).Item("利用者負担額1").ToString = 0, "", Microsoft.VisualBasic.Right(dataTable_Excel.Rows(0).Item("利用者負担額1").ToString, 1))
                End If
                ' Same five-box rule in row 54. The zero test in column 142 compares text with a
                ' number, so an empty 利用者負担額2 raises InvalidCastException there, after columns 130
                ' to 139 have been written.
                If Not IsDBNull(dataTable_Excel.Rows(0).Item("利用者負担額2").ToString) Then
                    .Cells((0 + 54 + 61 * (t - 1)), 130) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額2").ToString) = 5, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("利用者負担額2").ToString, 1), "")
                    .Cells((0 + 54 + 61 * (t - 1)), 133) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額2").ToString) = 5, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("利用者負担額2").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額2").ToString) = 4, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("利用者負担額2").ToString, 1), ""))
                    .Cells((0 + 54 + 61 * (t - 1)), 136) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額2").ToString) = 5, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("利用者負担額2").ToString, 3, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額2").ToString) = 4, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("利用者負担額2").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額2").ToString) = 3, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("利用者負担額2").ToString, 1), "")))
                    .Cells((0 + 54 + 61 * (t - 1)), 139) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額2").ToString) = 5, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("利用者負担額2").ToString, 4, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額2").ToString) = 4, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("利用者負担額2").ToString, 3, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額2").ToString) = 3, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("利用者負担額2").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額2").ToString) = 2, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("利用者負担額2").ToString, 1), ""))))
                    .Cells((0 + 54 + 61 * (t - 1)), 142) = Microsoft.VisualBasic.IIf(dataTable_Excel.Rows(0).Item("利用者負担額2").ToString = 0, "", Microsoft.VisualBasic.Right(dataTable_Excel.Rows(0).Item("利用者負担額2").ToString, 1))
                End If
                ' Row 55, with the same layout and the same zero test, for 利用者負担額3.
                If Not IsDBNull(dataTable_Excel.Rows(0).Item("利用者負担額3").ToString) Then
                    .Cells((0 + 55 + 61 * (t - 1)), 130) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額3").ToString) = 5, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("利用者負担額3").ToString, 1), "")
                    .Cells((0 + 55 + 61 * (t - 1)), 133) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額3").ToString) = 5, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("利用者負担額3").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額3").ToString) = 4, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("利用者負担額3").ToString, 1), ""))
                    .Cells((0 + 55 + 61 * (t - 1)), 136) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額3").ToString) = 5, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("利用者負担額3").ToString, 3, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額3").ToString) = 4, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("利用者負担額3").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額3").ToString) = 3, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("利用者負担額3").ToString, 1), "")))
                    .Cells((0 + 55 + 61 * (t - 1)), 139) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額3").ToString) = 5, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("利用者負担額3").ToString, 4, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額3").ToString) = 4, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("利用者負担額3").ToString, 3, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額3").ToString) = 3, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("利用者負担額3").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額3").ToString) = 2, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("利用者負担額3").ToString, 1), ""))))
                    .Cells((0 + 55 + 61 * (t - 1)), 142) = Microsoft.VisualBasic.IIf(dataTable_Excel.Rows(0).Item("利用者負担額3").ToString = 0, "", Microsoft.VisualBasic.Right(dataTable_Excel.Rows(0).Item("利用者負担額3").ToString, 1))
                End If
                ' Row 56 is the last of the four charge rows and holds 利用者負担額4. The next loop
                ' writes row 57.
                If Not IsDBNull(dataTable_Excel.Rows(0).Item("利用者負担額4").ToString) Then
                    .Cells((0 + 56 + 61 * (t - 1)), 130) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額4").ToString) = 5, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("利用者負担額4").ToString, 1), "")
                    .Cells((0 + 56 + 61 * (t - 1)), 133) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額4").ToString) = 5, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("利用者負担額4").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額4").ToString) = 4, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("利用者負担額4").ToString, 1), ""))
                    .Cells((0 + 56 + 61 * (t - 1)), 136) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額4").ToString) = 5, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("利用者負担額4").ToString, 3, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額4").ToString) = 4, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("利用者負担額4").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額4").ToString) = 3, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("利用者負担額4").ToString, 1), "")))
                    .Cells((0 + 56 + 61 * (t - 1)), 139) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額4").ToString) = 5, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("利用者負担額4").ToString, 4, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額4").ToString) = 4, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("利用者負担額4").ToString, 3, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額4").ToString) = 3, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("利用者負担額4").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額4").ToString) = 2, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("利用者負担額4").ToString, 1), ""))))
                    .Cells((0 + 56 + 61 * (t - 1)), 142) = Microsoft.VisualBasic.IIf(dataTable_Excel.Rows(0).Item("利用者負担額4").ToString = 0, "", Microsoft.VisualBasic.Right(dataTable_Excel.Rows(0).Item("利用者負担額4").ToString, 1))
                End If
            Next t
            ' The total cost goes to row 57 in six boxes at columns 73 to 88, step 3, filled from
            ' the right. For example, "45000" gives "", 4, 5, 0, 0, 0.
            For u = 1 To 3 Step 1
                ' This guard compares the text with "", so a DBNull or empty total skips all six
                ' boxes, and they keep their current content.
                If dataTable_Excel.Rows(0).Item("費用額合計").ToString <> "" Then
                    ' A 6-character total fills all six boxes, so "123456" puts 1 to 6 in order
                    ' across 73 to 88.
                    .Cells((0 + 57 + 61 * (u - 1)), 73) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("費用額合計").ToString) = 6, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("費用額合計").ToString, 1), "")
                    .Cells((0 + 57 + 61 * (u - 1)), 76) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("費用額合計").ToString) = 6, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("費用額合計").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("費用額合計").ToString) = 5, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("費用額合計").ToString, 1), ""))
                    .Cells((0 + 57 + 61 * (u - 1)), 79) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("費用額合計").ToString) = 6, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("費用額合計").ToString, 3, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("費用額合計").ToString) = 5, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("費用額合計").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("費用額合計").ToString) = 4, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("費用額合計").ToString, 1), "")))
                    ' Column 82 takes the 4th, 3rd, 2nd or 1st character for lengths 6, 5, 4 and
                    ' 3. "800" puts 8 here and 0 and 0 in 85 and 88.
                    .Cells((0 + 57 + 61 * (u - 1)), 82) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("費用額合計").ToString) = 6, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("費用額合計").ToString, 4, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("費用額合計").ToString) = 5, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("費用額合計").ToString, 3, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("費用額合計").ToString) = 4, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("費用額合計").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("費用額合計").ToString) = 3, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("費用額合計").ToString, 1), ""))))
                    .Cells((0 + 57 + 61 * (u - 1)), 85) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("費用額合計").ToString) = 6, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("費用額合計").ToString, 5, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("費用額合計").ToString) = 5, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("費用額合計").ToString, 4, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("費用額合計").ToString) = 4, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("費用額合計").ToString, 3, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("費用額合計").ToString) = 3, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("費用額合計").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("費用額合計").ToString) = 2, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("費用額合計").ToString, 1), "")))))
                    ' The test is numeric, so "0" and "000" both blank the last box, while "10"
                    ' still prints 0 here.
                    .Cells((0 + 57 + 61 * (u - 1)), 88) = Microsoft.VisualBasic.IIf(dataTable_Excel.Rows(0).Item("費用額合計").ToString = 0, "", Microsoft.VisualBasic.Right(dataTable_Excel.Rows(0).Item("費用額合計").ToString, 1))
                End If
                ' This check runs outside the guard above and overrides it. Text starting with
                ' "0", such as "0500", would otherwise print 0, 5, 0, 0 in the boxes, so all six
                ' boxes of row 57 are cleared instead. Left on an empty value gives "", which does
                ' not match "0".
                If Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("費用額合計").ToString, 1) = "0" Then
                    .Cells((0 + 57 + 61 * (u - 1)), 73) = ""
                    .Cells((0 + 57 + 61 * (u - 1)), 76) = ""
                    .Cells((0 + 57 + 61 * (u - 1)), 79) = ""
                    .Cells((0 + 57 + 61 * (u - 1)), 82) = ""
                    .Cells((0 + 57 + 61 * (u - 1)), 85) = ""
                    .Cells((0 + 57 + 61 * (u - 1)), 88) = ""
                End If
            Next u
            ' The total user charge shares row 57 with the total cost but uses columns 130 to 142,
            ' five boxes, step 3.
            For v = 1 To 3 Step 1
                ' Five boxes at 130 to 142, the same columns as rows 53 to 56, so the total sits
                ' below the four charges.
                If Not IsDBNull(dataTable_Excel.Rows(0).Item("利用者負担額合計").ToString) Then
                    ' Only a 5-character total reaches 130, so "10000" gives 1, 0, 0, 0 and 0.
                    .Cells((0 + 57 + 61 * (v - 1)), 130) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額合計").ToString) = 5, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("利用者負担額合計").ToString, 1), "")
                    .Cells((0 + 57 + 61 * (v - 1)), 133) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額合計").ToString) = 5, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("利用者負担額合計").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額合計").ToString) = 4, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("利用者負担額合計").ToString, 1), ""))
                    .Cells((0 + 57 + 61 * (v - 1)), 136) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額合計").ToString) = 5, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("利用者負担額合計").ToString, 3, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額合計").ToString) = 4, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("利用者負担額合計").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額合計").ToString) = 3, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("利用者負担額合計").ToString, 1), "")))
                    .Cells((0 + 57 + 61 * (v - 1)), 139) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額合計").ToString) = 5, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("利用者負担額合計").ToString, 4, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額合計").ToString) = 4, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("利用者負担額合計").ToString, 3, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額合計").ToString) = 3, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("利用者負担額合計").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("利用者負担額合計").ToString) = 2, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("利用者負担額合計").ToString, 1), ""))))
                    ' As with the four charges, an empty total makes this numeric comparison raise
                    ' InvalidCastException. A total of 0 blanks the box.
                    .Cells((0 + 57 + 61 * (v - 1)), 142) = Microsoft.VisualBasic.IIf(dataTable_Excel.Rows(0).Item("利用者負担額合計").ToString = 0, "", Microsoft.VisualBasic.Right(dataTable_Excel.Rows(0).Item("利用者負担額合計").ToString, 1))
                End If
            Next v
            ' The insurance claim goes to row 58 in six boxes at columns 91 to 106, step 3.
            For w = 1 To 3 Step 1
                ' Row 58 has its own columns, 91 to 106 in steps of 3. For "45000" they get "", 4,
                ' 5, 0, 0 and 0.
                If Not IsDBNull(dataTable_Excel.Rows(0).Item("保険分請求額").ToString) Then
                    ' A 6-character claim such as "123456" fills 91 through 106 in order.
                    .Cells((0 + 58 + 61 * (w - 1)), 91) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分請求額").ToString) = 6, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("保険分請求額").ToString, 1), "")
                    .Cells((0 + 58 + 61 * (w - 1)), 94) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分請求額").ToString) = 6, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("保険分請求額").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分請求額").ToString) = 5, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("保険分請求額").ToString, 1), ""))
                    .Cells((0 + 58 + 61 * (w - 1)), 97) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分請求額").ToString) = 6, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("保険分請求額").ToString, 3, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分請求額").ToString) = 5, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("保険分請求額").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分請求額").ToString) = 4, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("保険分請求額").ToString, 1), "")))
                    .Cells((0 + 58 + 61 * (w - 1)), 100) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分請求額").ToString) = 6, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("保険分請求額").ToString, 4, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分請求額").ToString) = 5, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("保険分請求額").ToString, 3, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分請求額").ToString) = 4, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("保険分請求額").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分請求額").ToString) = 3, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("保険分請求額").ToString, 1), ""))))
                    .Cells((0 + 58 + 61 * (w - 1)), 103) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分請求額").ToString) = 6, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("保険分請求額").ToString, 5, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分請求額").ToString) = 5, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("保険分請求額").ToString, 4, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分請求額").ToString) = 4, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("保険分請求額").ToString, 3, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分請求額").ToString) = 3, Microsoft.VisualBasic.Mid(dataTable_Excel.Rows(0).Item("保険分請求額").ToString, 2, 1), _
                        Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Len(dataTable_Excel.Rows(0).Item("保険分請求額").ToString) = 2, Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("保険分請求額").ToString, 1), "")))))
                    ' A claim of 0 blanks this box. For an empty value, the numeric comparison
                    ' raises InvalidCastException before the override below runs.
                    .Cells((0 + 58 + 61 * (w - 1)), 106) = Microsoft.VisualBasic.IIf(dataTable_Excel.Rows(0).Item("保険分請求額").ToString = 0, "", Microsoft.VisualBasic.Right(dataTable_Excel.Rows(0).Item("保険分請求額").ToString, 1))
                End If
                ' This override is the same as the one for 費用額合計: text starting with "0" clears
                ' all six boxes of row 58.
                If Microsoft.VisualBasic.Left(dataTable_Excel.Rows(0).Item("保険分請求額").ToString, 1) = 0 Then
                    .Cells((0 + 58 + 61 * (w - 1)), 91) = ""
                    .Cells((0 + 58 + 61 * (w - 1)), 94) = ""
                    .Cells((0 + 58 + 61 * (w - 1)), 97) = ""
                    .Cells((0 + 58 + 61 * (w - 1)), 100) = ""
                    .Cells((0 + 58 + 61 * (w - 1)), 103) = ""
                    .Cells((0 + 58 + 61 * (w - 1)), 106) = ""
                End If
            Next w

            ' Each grid row becomes one sheet row starting at row 23, with no upper limit. A 24th
            ' grid row (x = 23) would land on row 46, where the first totals block starts.
            For x = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1
                ' The service content is written whole into column 6, not split into boxes.
                .Cells(23 + x, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(1).Value  'サービス内容を抽出

                'サービスコードの分割
                .Cells(23 + x, 35) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(2).Value, 1)
                ' The service code is written left to right: the first character goes to 35 and
                ' the last to 50 by Right. This assumes a six-character code, so "ABCDEF" gives A
                ' to F across columns 35 to 50.
                .Cells(23 + x, 38) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(2).Value, 2, 1)
                .Cells(23 + x, 41) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(2).Value, 3, 1)
                .Cells(23 + x, 44) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(2).Value, 4, 1)
                .Cells(23 + x, 47) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(2).Value, 5, 1)
                .Cells(23 + x, 50) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(2).Value, 1)

                '回数の分割
                If Len(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(3).Value) = 4 Then
                    ' The count uses four boxes at columns 53, 56, 59 and 62, filled from the
                    ' right. "1234" fills all four. Lengths 3 and 2 are handled below. A
                    ' 1-character count matches no branch, and its boxes keep whatever the
                    ' workbook already had.
                    .Cells(23 + x, 53) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(3).Value, 1)
                    .Cells(23 + x, 56) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(3).Value, 2, 1)
                    .Cells(23 + x, 59) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(3).Value, 3, 1)
                    .Cells(23 + x, 62) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(3).Value, 1)
                End If

                ' For a 3-digit count, "123" gives "", 1, 2, 3. The first box is cleared so a
                ' value left from the template does not show.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(3).Value)) = 3 Then
                    .Cells(23 + x, 53) = ""
                    .Cells(23 + x, 56) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(3).Value, 1)
                    .Cells(23 + x, 59) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(3).Value, 2, 1)
                    .Cells(23 + x, 62) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(3).Value, 1)
                End If

                ' For a 2-digit count, "12" gives "", "", 1, 2.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(3).Value)) = 2 Then
                    .Cells(23 + x, 53) = ""
                    .Cells(23 + x, 56) = ""
                    .Cells(23 + x, 59) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(3).Value, 1)
                    .Cells(23 + x, 62) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(3).Value, 1)

                End If

                ' A 2-character value fills 65 and 68. A 1-character value writes only 68 and
                ' leaves 65 as it was. A cell that holds Nothing instead of DBNull passes this
                ' check and has length 0 after CStr. Both boxes then stay as they were.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(4).Value) Then
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(4).Value)) = 2 Then  '指定がある場合
                        .Cells(23 + x, 65) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(4).Value, 1)
                        .Cells(23 + x, 68) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(4).Value, 1)
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(4).Value)) = 1 Then 'フォーマットにおとして要素は１字以下とする。
                        .Cells(23 + x, 68) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(4).Value, 1)
                    End If
                Else
                    ' A DBNull cell clears both boxes, so a value left in the template row does
                    ' not show.
                    .Cells(23 + x, 65) = ""  '指定がない場合
                    .Cells(23 + x, 68) = ""
                End If

                ' This field uses six boxes at columns 71 to 86, step 3, filled from the right for
                ' lengths 2 to 6. Text of length 1 or longer than 6 writes nothing. Comparing a
                ' character with 0 converts it to a number, so a non-digit character there raises
                ' InvalidCastException.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value) Then  '日数と内容を抽出
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value)) = 6 Then
                        ' For 6-character text, a leading "0" is blanked: "012345" leaves 71
                        ' empty.
                        .Cells(23 + x, 71) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value, 1) = 0, "", Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value, 1))
                        ' Boxes 74 to 83 take characters 2 to 5 as they are, so inner zeros print.
                        ' "012345" gives "", 1, 2, 3, 4 and 5.
                        .Cells(23 + x, 74) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value, 2, 1)
                        .Cells(23 + x, 77) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value, 3, 1)
                        .Cells(23 + x, 80) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value, 4, 1)
                        .Cells(23 + x, 83) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value, 5, 1)
                        ' For 6-character text, a final "0" is printed: "123450" puts 0 in 86.
                        .Cells(23 + x, 86) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value, 1)
                    End If

                    ' Five-character text is copied as is, with no zero blanking.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value)) = 5 Then
                        .Cells(23 + x, 71) = ""
                        .Cells(23 + x, 74) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value, 1)
                        .Cells(23 + x, 77) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value, 2, 1)
                        .Cells(23 + x, 80) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value, 3, 1)
                        .Cells(23 + x, 83) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value, 4, 1)
                        .Cells(23 + x, 86) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value, 1)
                    End If

                    ' A 4-character value starts at 77. "1234" gives "", "", 1, 2, 3 and 4, and a
                    ' leading "0" is printed as it is.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value)) = 4 Then
                        .Cells(23 + x, 71) = ""
                        .Cells(23 + x, 74) = ""
                        .Cells(23 + x, 77) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value, 1)
                        .Cells(23 + x, 80) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value, 2, 1)
                        .Cells(23 + x, 83) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value, 3, 1)
                        .Cells(23 + x, 86) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value, 1)
                    End If

                    ' For 3-character text, a "0" in the first position is blanked. "105"
                    ' gives 1, 0, 5, and "100" gives 1, 0, 0.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value)) = 3 Then
                        .Cells(23 + x, 71) = ""
                        .Cells(23 + x, 74) = ""
                        .Cells(23 + x, 77) = ""
                        .Cells(23 + x, 80) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value, 1) = 0, "", Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value, 1))
                        .Cells(23 + x, 83) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value, 2, 1)
                        .Cells(23 + x, 86) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value, 1)
                    End If

                    ' Two-character text is copied into 83 and 86 with no zero blanking.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value)) = 2 Then
                        .Cells(23 + x, 71) = ""
                        .Cells(23 + x, 74) = ""
                        .Cells(23 + x, 77) = ""
                        .Cells(23 + x, 80) = ""
                        .Cells(23 + x, 83) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value, 1)
                        .Cells(23 + x, 86) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(5).Value, 1)
                    End If
                Else
                    ' A DBNull cell clears all six boxes, 71 to 86.
                    .Cells(23 + x, 71) = "" '日数と内容を抽出しない場合
                    .Cells(23 + x, 74) = ""
                    .Cells(23 + x, 77) = ""
                    .Cells(23 + x, 80) = ""
                    .Cells(23 + x, 83) = ""
                    .Cells(23 + x, 86) = ""
                End If

                ' The date takes two boxes. "15" gives 1, 5, and "5" gives "", 5. Any other length
                ' leaves both boxes as they were.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(6).Value) Then  '実施日を抽出
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(6).Value)) = 2 Then
                        .Cells(23 + x, 89) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(6).Value, 1)
                        .Cells(23 + x, 92) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(6).Value, 1)
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(6).Value)) = 1 Then
                        .Cells(23 + x, 89) = ""
                        .Cells(23 + x, 92) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(6).Value, 1)
                    End If
                Else
                    .Cells(23 + x, 89) = ""
                    .Cells(23 + x, 92) = ""
                End If


                ' The time uses five boxes at columns 95 to 107, step 3, filled from the right.
                ' For example, "930" gives "", "", 9, 3, 0. Text longer than 5 characters writes
                ' nothing.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(7).Value) Then  '実施時間を抽出
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(7).Value)) = 5 Then
                        .Cells(23 + x, 95) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(7).Value, 1)
                        .Cells(23 + x, 98) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(7).Value, 2, 1)
                        .Cells(23 + x, 101) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(7).Value, 3, 1)
                        .Cells(23 + x, 104) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(7).Value, 4, 1)
                        .Cells(23 + x, 107) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(7).Value, 1)
                    End If

                    ' A 4-character time starts at 98. "1030" gives "", 1, 0, 3 and 0, with zeros
                    ' printed.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(7).Value)) = 4 Then
                        .Cells(23 + x, 95) = ""
                        .Cells(23 + x, 98) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(7).Value, 1)
                        .Cells(23 + x, 101) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(7).Value, 2, 1)
                        .Cells(23 + x, 104) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(7).Value, 3, 1)
                        .Cells(23 + x, 107) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(7).Value, 1)
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(7).Value)) = 3 Then
                        .Cells(23 + x, 95) = ""
                        .Cells(23 + x, 98) = ""
                        .Cells(23 + x, 101) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(7).Value, 1)
                        .Cells(23 + x, 104) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(7).Value, 2, 1)
                        .Cells(23 + x, 107) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(7).Value, 1)
                    End If

                    ' A 2-character time fills only the last two boxes, so "45" gives "", "", "",
                    ' 4 and 5.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(7).Value)) = 2 Then
                        .Cells(23 + x, 95) = ""
                        .Cells(23 + x, 98) = ""
                        .Cells(23 + x, 101) = ""
                        .Cells(23 + x, 104) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(7).Value, 1)
                        .Cells(23 + x, 107) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(7).Value, 1)
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(7).Value)) = 1 Then
                        .Cells(23 + x, 95) = ""
                        .Cells(23 + x, 98) = ""
                        .Cells(23 + x, 101) = ""
                        .Cells(23 + x, 104) = ""
                        ' A lone "0" is blanked, so a zero time prints nothing. Longer values keep
                        ' their zeros.
                        .Cells(23 + x, 107) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(7).Value, 1) = 0, "", Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(7).Value, 1))
                    End If
                Else
                    ' A DBNull time clears all five boxes.
                    .Cells(23 + x, 95) = ""
                    .Cells(23 + x, 98) = ""
                    .Cells(23 + x, 101) = ""
                    .Cells(23 + x, 104) = ""
                    .Cells(23 + x, 107) = ""
                End If

                ' The unit count is written whole into column 110, not split into digits. DBNull
                ' becomes "".
                .Cells(23 + x, 110) = Microsoft.VisualBasic.IIf(Microsoft.VisualBasic.IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(x).Cells(10).Value) 'サービス単位数の抽出
            Next x

        End With
        ' With alerts off, SaveAs replaces an existing file of the same name in Documents without
        ' the overwrite prompt.
        appEXL.DisplayAlerts = False

        ' Version is text such as "12.0". Comparing it with 12 converts it to a number. With an
        ' earlier version the workbook is neither saved nor closed.
        If appEXL.Version >= 12 Then
            '使用中のファイルは上書き保存
            sourceName = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments) & "\サービス提供証明書7複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' ActiveWorkbook is the workbook opened above, since this hidden instance opened no
            ' other. It is saved back to Documents.
            appEXL.ActiveWorkbook.SaveAs(sourceName)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' The True argument saves any pending changes to the Documents path the workbook was
            ' saved under.
            appEXL.ActiveWorkbook.Close(True)
        End If
        ' Alerts are turned back on so later prompts from this Excel instance are shown again.
        appEXL.DisplayAlerts = True
        oleDbconnection_Excel.Close()
        Finally
            ' Turned off again so that Quit raises no save prompt for a workbook still open after
            ' an exception or when the version check skipped the save. Its unsaved changes are
            ' then dropped.
            appEXL.DisplayAlerts = False
            ' Ends this Excel instance. On the normal path the workbook was closed before this, so
            ' nothing else is open in it.
            appEXL.Quit()
            ' appEXL is passed to MRComObject only after Quit, as the last step before the method
            ' returns.
            MRComObject(appEXL)
        End Try

    End Sub


End Module
