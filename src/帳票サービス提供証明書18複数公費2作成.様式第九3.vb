' Fills the first worksheet of an existing Excel workbook with one record from the 様式第九 table,
' then saves the workbook back under the same name in Documents. The client name and month on the
' 提供サービス_実績フォロー form choose both the workbook file and the record. The form's progress bar and
' cursor are updated as the work goes on. Each amount is written one digit per cell, right-aligned
' into a row of boxes three columns apart, and most fields print nothing when the amount is 0. The
' Try/Finally holds the Excel instance and the database connection, so once Excel has started it
' is quit and its COM references are passed to MRComObject whether or not the fill succeeds.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Imports Excel = Microsoft.Office.Interop.Excel

Partial Module 帳票サービス提供証明書18複数公費2作成

    ''' <summary>
    ''' Takes no arguments. The record key and the file name are both read from controls on the
    ''' 提供サービス_実績フォロー form, so that form must be loaded, with 氏名, cbo実施年月 and txt整理番号 filled, before
    ''' this runs.
    ''' </summary>
    Public Sub 様式第九3()

        ' Disposed in the Finally. It stays Nothing if something fails before it is created, which
        ' is why the Finally tests it first.
        Dim cn As OleDbConnection
        ' Runs the parameterized SELECT against 様式第九 over cn.
        Dim ad As OleDbDataAdapter
        ' Created before the Try so that the Finally can always reach it to quit Excel.
        Dim xlApp As Excel.Application
        Dim xlBook As Excel.Workbook
        ' Kept in its own variable so it can be handed to MRComObject separately in the Finally.
        Dim xlBooks As Excel.Workbooks
        ' Holds the workbook path. It is built once to open the file and built again from the same
        ' pattern just before SaveAs.
        Dim nm As String
        ' j, m and n each drive a loop that runs once, so each row offset 61 * (counter - 1) is
        ' zero. p runs twice and r seven times, for the zero blanking of template cells near the
        ' end.
        Dim j As Integer
        Dim m As Integer
        Dim p As Integer
        Dim n As Integer
        Dim r As Integer
        ' Jet 4.0 OLE DB connection string pointing at a fixed .mdb file path.
        Dim w As String

        'Excelオブジェクトの作成
        xlApp = New Excel.Application
        ' The Try starts only after Excel has been started. From here on, any exception still
        ' reaches the Finally, which quits Excel and disposes the connection.
        Try
        xlBooks = xlApp.Workbooks

        ' The template must already exist in Documents under exactly this name, built from
        ' the client name and month shown on the form. The save path below uses the same pattern,
        ' so the two must change together.
        nm = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書18複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        'Ecxelブックを開く
        xlBook = xlBooks.Open(nm)
        'ブック内のシートのコレクション
        Dim sheets As Excel.Sheets = xlBook.Worksheets
        ' Only the first worksheet by position is filled. Any later sheets in the workbook are
        ' left as they are.
        Dim Sheet1 As Excel.Worksheet = sheets(1)        'シート１

        'Excelを非表示にする
        xlApp.Visible = False

        'DBへの接続文字列
        w = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb"
        'DBへの接続を開く
        cn = New OleDbConnection(w)
        ' The connection is opened explicitly. Because it is already open, ad.Fill leaves it open
        ' afterwards, and it stays open until the Finally disposes it.
        cn.Open()

        '印刷用
        ad = New OleDbDataAdapter("SELECT * FROM 様式第九 WHERE 実施年月=? AND 整理番号 =?", cn)  '7/23 追加
        ' OLE DB ? placeholders bind by position, not by name. These two AddWithValue calls must
        ' stay in the same order as the placeholders in the SELECT: 実施年月 first, 整理番号 second. The
        ' month is sent exactly as the combo box text shows it.
        ad.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val turns the text into a Double by reading only its leading digits. For example, "0123"
        ' becomes 123. Text with no leading digits becomes 0, which then matches only a record
        ' whose 整理番号 is 0.
        ad.SelectCommand.Parameters.AddWithValue("整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))

        ' ds and dt end up as the same DataTable object, and every read below goes through dt.
        Dim ds As DataTable
        Dim dt As DataTable

        ' Fill takes its columns from the query result, so each column name read below must exist
        ' in 様式第九 exactly as spelled here, or that read raises an exception.
        ds = New DataTable
        ' Every later read uses dt.Rows(0). When several rows match, only the first is printed.
        ' When none match, the first such read raises an exception, the Finally runs, and nothing
        ' is saved.
        ad.Fill(ds)

        dt = ds

        '開始ページ

        With Sheet1
            ' Runs once with j = 1, so 55 + 61 * (j - 1) is row 55 and 116 + 61 * (j - 1) is row
            ' 116. Each second detail line sits exactly 61 rows below the first, the same spacing
            ' used by every row offset in this method.
            For j = 1 To 1
                If Not IsDBNull(dt.Rows(0)("サービス内容1").ToString) = True Then
                    ' The printed service text is normalized. Text of 5 or more characters ending
                    ' in 食費 prints as 食費, text ending in 室 prints as 居住費, and anything else prints
                    ' as stored. IIf evaluates all its arguments, so both Like tests run every
                    ' time, and only the chosen value reaches column 6.
                    .Cells(55 + (61 * (j - 1)), 6) = IIf(Len(dt.Rows(0)("サービス内容1").ToString) >= 5 And dt.Rows(0)("サービス内容1").ToString Like "*食費", "食費", IIf(dt.Rows(0)("サービス内容1").ToString Like "*室", "居住費", dt.Rows(0)("サービス内容1").ToString))  '7/23 変更
                End If
                If Not IsDBNull(dt.Rows(0)("サービス内容2").ToString) = True Then
                    ' Same mapping as the first line, applied to サービス内容2 at row 116.
                    .Cells(116 + (61 * (j - 1)), 6) = IIf(Len(dt.Rows(0)("サービス内容2").ToString) >= 5 And dt.Rows(0)("サービス内容2").ToString Like "*食費", "食費", IIf(dt.Rows(0)("サービス内容2").ToString Like "*室", "居住費", dt.Rows(0)("サービス内容2").ToString)) '7/23 変更
                End If
                If Not IsDBNull(dt.Rows(0)("サービスコード1").ToString) = True Then
                    ' The service code is spread over six boxes, columns 22 to 37 in steps of 3:
                    ' characters 1 to 5 in order, then the last character. A six-character code
                    ' therefore puts one character in each box.
                    .Cells(55 + (61 * (j - 1)), 22) = Left(dt.Rows(0)("サービスコード1").ToString, 1)
                    .Cells(55 + (61 * (j - 1)), 25) = Mid(dt.Rows(0)("サービスコード1").ToString, 2, 1)
                    .Cells(55 + (61 * (j - 1)), 28) = Mid(dt.Rows(0)("サービスコード1").ToString, 3, 1)
                    .Cells(55 + (61 * (j - 1)), 31) = Mid(dt.Rows(0)("サービスコード1").ToString, 4, 1)
                    .Cells(55 + (61 * (j - 1)), 34) = Mid(dt.Rows(0)("サービスコード1").ToString, 5, 1)
                    .Cells(55 + (61 * (j - 1)), 37) = Right(dt.Rows(0)("サービスコード1").ToString, 1)
                End If
                If Not IsDBNull(dt.Rows(0)("サービスコード2").ToString) = True Then
                    ' Same six-box split, for サービスコード2 on row 116.
                    .Cells(116 + (61 * (j - 1)), 22) = Left(dt.Rows(0)("サービスコード2").ToString, 1)
                    .Cells(116 + (61 * (j - 1)), 25) = Mid(dt.Rows(0)("サービスコード2").ToString, 2, 1)
                    .Cells(116 + (61 * (j - 1)), 28) = Mid(dt.Rows(0)("サービスコード2").ToString, 3, 1)
                    .Cells(116 + (61 * (j - 1)), 31) = Mid(dt.Rows(0)("サービスコード2").ToString, 4, 1)
                    .Cells(116 + (61 * (j - 1)), 34) = Mid(dt.Rows(0)("サービスコード2").ToString, 5, 1)
                    .Cells(116 + (61 * (j - 1)), 37) = Right(dt.Rows(0)("サービスコード2").ToString, 1)
                End If
                ' When 費用単価1 is Null, this block is skipped and the four boxes keep whatever the
                ' template holds.
                If Not IsDBNull(dt.Rows(0)("費用単価1")) = True Then
                    ' The unit price is right-aligned into four boxes, columns 40, 43, 46 and 49,
                    ' and each box picks its digit by the value's length. For "392" the boxes get
                    ' "", "3", "9", "2"; for "1250" they get "1", "2", "5", "0". A value longer
                    ' than four digits matches none of the length tests, so only its last digit
                    ' appears, in column 49.
                    .Cells(55 + (61 * (j - 1)), 40) = IIf(Len(dt.Rows(0)("費用単価1").ToString) = 4, Left(dt.Rows(0)("費用単価1").ToString, 1), "")
                    .Cells(55 + (61 * (j - 1)), 43) = IIf(Len(dt.Rows(0)("費用単価1").ToString) = 4, Mid(dt.Rows(0)("費用単価1").ToString, 2, 1), IIf(Len(dt.Rows(0)("費用単価1").ToString) = 3, Left(dt.Rows(0)("費用単価1").ToString, 1), ""))
                    .Cells(55 + (61 * (j - 1)), 46) = IIf(Len(dt.Rows(0)("費用単価1").ToString) = 4, Mid(dt.Rows(0)("費用単価1").ToString, 3, 1), IIf(Len(dt.Rows(0)("費用単価1").ToString) = 3, Mid(dt.Rows(0)("費用単価1").ToString, 2, 1), IIf(Len(dt.Rows(0)("費用単価1").ToString) = 2, Left(dt.Rows(0)("費用単価1").ToString, 1), "")))
                    ' With Option Strict Off, the text is compared with 0 as a number, so the
                    ' column must hold numeric text here. A stored 0 blanks this last box, and
                    ' since the other boxes need a length of 2 or more, nothing prints at all.
                    .Cells(55 + (61 * (j - 1)), 49) = IIf(dt.Rows(0)("費用単価1").ToString = 0, "", Right(dt.Rows(0)("費用単価1").ToString, 1))
                End If
                ' Repeats the four-box unit price layout for 費用単価2 on row 116; a Null value skips
                ' it.
                If Not IsDBNull(dt.Rows(0)("費用単価2")) = True Then
                    .Cells(116 + (61 * (j - 1)), 40) = IIf(Len(dt.Rows(0)("費用単価2").ToString) = 4, Left(dt.Rows(0)("費用単価2").ToString, 1), "")
                    .Cells(116 + (61 * (j - 1)), 43) = IIf(Len(dt.Rows(0)("費用単価2").ToString) = 4, Mid(dt.Rows(0)("費用単価2").ToString, 2, 1), IIf(Len(dt.Rows(0)("費用単価2").ToString) = 3, Left(dt.Rows(0)("費用単価2").ToString, 1), ""))
                    .Cells(116 + (61 * (j - 1)), 46) = IIf(Len(dt.Rows(0)("費用単価2").ToString) = 4, Mid(dt.Rows(0)("費用単価2").ToString, 3, 1), IIf(Len(dt.Rows(0)("費用単価2").ToString) = 3, Mid(dt.Rows(0)("費用単価2").ToString, 2, 1), IIf(Len(dt.Rows(0)("費用単価2").ToString) = 2, Left(dt.Rows(0)("費用単価2").ToString, 1), "")))
                    .Cells(116 + (61 * (j - 1)), 49) = IIf(dt.Rows(0)("費用単価2").ToString = 0, "", Right(dt.Rows(0)("費用単価2").ToString, 1))
                End If
                ' 負担限度額1 uses the same four-box, length-driven layout as the unit price, in
                ' columns 52, 55, 58 and 61.
                If Not IsDBNull(dt.Rows(0)("負担限度額1").ToString) = True Then
                    .Cells(55 + (61 * (j - 1)), 52) = IIf(Len(dt.Rows(0)("負担限度額1").ToString) = 4, Left(dt.Rows(0)("負担限度額1").ToString, 1), "")
                    .Cells(55 + (61 * (j - 1)), 55) = IIf(Len(dt.Rows(0)("負担限度額1").ToString) = 4, Mid(dt.Rows(0)("負担限度額1").ToString, 2, 1), IIf(Len(dt.Rows(0)("負担限度額1").ToString) = 3, Left(dt.Rows(0)("負担限度額1").ToString, 1), ""))
                    .Cells(55 + (61 * (j - 1)), 58) = IIf(Len(dt.Rows(0)("負担限度額1").ToString) = 4, Mid(dt.Rows(0)("負担限度額1").ToString, 3, 1), IIf(Len(dt.Rows(0)("負担限度額1").ToString) = 3, Mid(dt.Rows(0)("負担限度額1").ToString, 2, 1), IIf(Len(dt.Rows(0)("負担限度額1").ToString) = 2, Left(dt.Rows(0)("負担限度額1").ToString, 1), "")))
                    ' As with the unit price, a limit of 0 blanks the last box, which leaves all
                    ' four boxes empty.
                    .Cells(55 + (61 * (j - 1)), 61) = IIf(dt.Rows(0)("負担限度額1").ToString = 0, "", Right(dt.Rows(0)("負担限度額1").ToString, 1))
                End If
                ' Same four boxes for 負担限度額2 on row 116.
                If Not IsDBNull(dt.Rows(0)("負担限度額2").ToString) = True Then
                    .Cells(116 + (61 * (j - 1)), 52) = IIf(Len(dt.Rows(0)("負担限度額2").ToString) = 4, Left(dt.Rows(0)("負担限度額2").ToString, 1), "")
                    .Cells(116 + (61 * (j - 1)), 55) = IIf(Len(dt.Rows(0)("負担限度額2").ToString) = 4, Mid(dt.Rows(0)("負担限度額2").ToString, 2, 1), IIf(Len(dt.Rows(0)("負担限度額2").ToString) = 3, Left(dt.Rows(0)("負担限度額2").ToString, 1), ""))
                    .Cells(116 + (61 * (j - 1)), 58) = IIf(Len(dt.Rows(0)("負担限度額2").ToString) = 4, Mid(dt.Rows(0)("負担限度額2").ToString, 3, 1), IIf(Len(dt.Rows(0)("負担限度額2").ToString) = 3, Mid(dt.Rows(0)("負担限度額2").ToString, 2, 1), IIf(Len(dt.Rows(0)("負担限度額2").ToString) = 2, Left(dt.Rows(0)("負担限度額2").ToString, 1), "")))
                    .Cells(116 + (61 * (j - 1)), 61) = IIf(dt.Rows(0)("負担限度額2").ToString = 0, "", Right(dt.Rows(0)("負担限度額2").ToString, 1))
                End If
                ' 日数1 fills two boxes, columns 64 and 67. A two-digit count splits into tens and
                ' units ("15" gives "1", "5"), a one-digit count leaves the tens box empty, and 0
                ' leaves both empty.
                If Not IsDBNull(dt.Rows(0)("日数1").ToString) = True Then
                    .Cells(55 + (61 * (j - 1)), 64) = IIf(Len(dt.Rows(0)("日数1").ToString) = 2, Left(dt.Rows(0)("日数1").ToString, 1), "")
                    .Cells(55 + (61 * (j - 1)), 67) = IIf(dt.Rows(0)("日数1").ToString = 0, "", Right(dt.Rows(0)("日数1").ToString, 1))
                End If
                ' Same two-box day count for 日数2 on row 116.
                If Not IsDBNull(dt.Rows(0)("日数2").ToString) = True Then
                    .Cells(116 + (61 * (j - 1)), 64) = IIf(Len(dt.Rows(0)("日数2").ToString) = 2, Left(dt.Rows(0)("日数2").ToString, 1), "")
                    .Cells(116 + (61 * (j - 1)), 67) = IIf(dt.Rows(0)("日数2").ToString = 0, "", Right(dt.Rows(0)("日数2").ToString, 1))
                End If
                ' 費用額1 is right-aligned into six boxes, columns 70 to 85. For "48600" (length 5)
                ' the boxes are: column 70 "", 73 "4", 76 "8", 79 "6", 82 "0", 85 "0". Each level
                ' of nesting moves the start one position for every digit the value falls short of
                ' six.
                If Not IsDBNull(dt.Rows(0)("費用額1").ToString) = True Then
                    .Cells(55 + (61 * (j - 1)), 70) = IIf(Len(dt.Rows(0)("費用額1").ToString) = 6, Left(dt.Rows(0)("費用額1").ToString, 1), "")
                    .Cells(55 + (61 * (j - 1)), 73) = IIf(Len(dt.Rows(0)("費用額1").ToString) = 6, Mid(dt.Rows(0)("費用額1").ToString, 2, 1), IIf(Len(dt.Rows(0)("費用額1").ToString) = 5, Left(dt.Rows(0)("費用額1").ToString, 1), ""))
                    .Cells(55 + (61 * (j - 1)), 76) = IIf(Len(dt.Rows(0)("費用額1").ToString) = 6, Mid(dt.Rows(0)("費用額1").ToString, 3, 1), IIf(Len(dt.Rows(0)("費用額1").ToString) = 5, Mid(dt.Rows(0)("費用額1").ToString, 2, 1), IIf(Len(dt.Rows(0)("費用額1").ToString) = 4, Left(dt.Rows(0)("費用額1").ToString, 1), "")))
                    .Cells(55 + (61 * (j - 1)), 79) = IIf(Len(dt.Rows(0)("費用額1").ToString) = 6, Mid(dt.Rows(0)("費用額1").ToString, 4, 1), IIf(Len(dt.Rows(0)("費用額1").ToString) = 5, Mid(dt.Rows(0)("費用額1").ToString, 3, 1), IIf(Len(dt.Rows(0)("費用額1").ToString) = 4, Mid(dt.Rows(0)("費用額1").ToString, 2, 1), IIf(Len(dt.Rows(0)("費用額1").ToString) = 3, Left(dt.Rows(0)("費用額1").ToString, 1), ""))))
                    .Cells(55 + (61 * (j - 1)), 82) = IIf(Len(dt.Rows(0)("費用額1").ToString) = 6, Mid(dt.Rows(0)("費用額1").ToString, 5, 1), IIf(Len(dt.Rows(0)("費用額1").ToString) = 5, Mid(dt.Rows(0)("費用額1").ToString, 4, 1), IIf(Len(dt.Rows(0)("費用額1").ToString) = 4, Mid(dt.Rows(0)("費用額1").ToString, 3, 1), IIf(Len(dt.Rows(0)("費用額1").ToString) = 3, Mid(dt.Rows(0)("費用額1").ToString, 2, 1), IIf(Len(dt.Rows(0)("費用額1").ToString) = 2, Left(dt.Rows(0)("費用額1").ToString, 1), "")))))
                    ' The last box is blanked only for a zero amount. A non-zero amount always
                    ' shows its final digit here, even when it has more than six digits.
                    .Cells(55 + (61 * (j - 1)), 85) = IIf(dt.Rows(0)("費用額1").ToString = 0, "", Right(dt.Rows(0)("費用額1").ToString, 1))
                End If
                ' Same six-box layout for 費用額2 on row 116.
                If Not IsDBNull(dt.Rows(0)("費用額2").ToString) = True Then
                    .Cells(116 + (61 * (j - 1)), 70) = IIf(Len(dt.Rows(0)("費用額2").ToString) = 6, Left(dt.Rows(0)("費用額2").ToString, 1), "")
                    .Cells(116 + (61 * (j - 1)), 73) = IIf(Len(dt.Rows(0)("費用額2").ToString) = 6, Mid(dt.Rows(0)("費用額2").ToString, 2, 1), IIf(Len(dt.Rows(0)("費用額2").ToString) = 5, Left(dt.Rows(0)("費用額2").ToString, 1), ""))
                    .Cells(116 + (61 * (j - 1)), 76) = IIf(Len(dt.Rows(0)("費用額2").ToString) = 6, Mid(dt.Rows(0)("費用額2").ToString, 3, 1), IIf(Len(dt.Rows(0)("費用額2").ToString) = 5, Mid(dt.Rows(0)("費用額2").ToString, 2, 1), IIf(Len(dt.Rows(0)("費用額2").ToString) = 4, Left(dt.Rows(0)("費用額2").ToString, 1), "")))
                    .Cells(116 + (61 * (j - 1)), 79) = IIf(Len(dt.Rows(0)("費用額2").ToString) = 6, Mid(dt.Rows(0)("費用額2").ToString, 4, 1), IIf(Len(dt.Rows(0)("費用額2").ToString) = 5, Mid(dt.Rows(0)("費用額2").ToString, 3, 1), IIf(Len(dt.Rows(0)("費用額2").ToString) = 4, Mid(dt.Rows(0)("費用額2").ToString, 2, 1), IIf(Len(dt.Rows(0)("費用額2").ToString) = 3, Left(dt.Rows(0)("費用額2").ToString, 1), ""))))
                    .Cells(116 + (61 * (j - 1)), 82) = IIf(Len(dt.Rows(0)("費用額2").ToString) = 6, Mid(dt.Rows(0)("費用額2").ToString, 5, 1), IIf(Len(dt.Rows(0)("費用額2").ToString) = 5, Mid(dt.Rows(0)("費用額2").ToString, 4, 1), IIf(Len(dt.Rows(0)("費用額2").ToString) = 4, Mid(dt.Rows(0)("費用額2").ToString, 3, 1), IIf(Len(dt.Rows(0)("費用額2").ToString) = 3, Mid(dt.Rows(0)("費用額2").ToString, 2, 1), IIf(Len(dt.Rows(0)("費用額2").ToString) = 2, Left(dt.Rows(0)("費用額2").ToString, 1), "")))))
                    .Cells(116 + (61 * (j - 1)), 85) = IIf(dt.Rows(0)("費用額2").ToString = 0, "", Right(dt.Rows(0)("費用額2").ToString, 1))
                End If
                ' Clears all six 費用額1 boxes when the first character of the stored text is 0. This
                ' must stay after the fill above, because it overwrites what that fill wrote.
                If Left(dt.Rows(0)("費用額1").ToString, 1) = 0 Then
                    .Cells(55 + (61 * (j - 1)), 70) = ""
                    .Cells(55 + (61 * (j - 1)), 73) = ""
                    .Cells(55 + (61 * (j - 1)), 76) = ""
                    .Cells(55 + (61 * (j - 1)), 79) = ""
                    .Cells(55 + (61 * (j - 1)), 82) = ""
                    .Cells(55 + (61 * (j - 1)), 85) = ""
                End If
                ' Same clearing for 費用額2 on row 116, again after its fill.
                If Left(dt.Rows(0)("費用額2").ToString, 1) = 0 Then
                    .Cells(116 + (61 * (j - 1)), 70) = ""
                    .Cells(116 + (61 * (j - 1)), 73) = ""
                    .Cells(116 + (61 * (j - 1)), 76) = ""
                    .Cells(116 + (61 * (j - 1)), 79) = ""
                    .Cells(116 + (61 * (j - 1)), 82) = ""
                    .Cells(116 + (61 * (j - 1)), 85) = ""
                End If
                提供サービス_実績フォロー.ToolStripProgressBar1.Value = 70
                ' 保険分1 uses the six-box layout of 費用額1, in columns 88 to 103. The progress bar set
                ' just above shows 70 on the form while the rest of the sheet is written.
                If Not IsDBNull(dt.Rows(0)("保険分1").ToString) = True Then
                    .Cells(55 + (61 * (j - 1)), 88) = IIf(Len(dt.Rows(0)("保険分1").ToString) = 6, Left(dt.Rows(0)("保険分1").ToString, 1), "")
                    .Cells(55 + (61 * (j - 1)), 91) = IIf(Len(dt.Rows(0)("保険分1").ToString) = 6, Mid(dt.Rows(0)("保険分1").ToString, 2, 1), IIf(Len(dt.Rows(0)("保険分1").ToString) = 5, Left(dt.Rows(0)("保険分1").ToString, 1), ""))
                    .Cells(55 + (61 * (j - 1)), 94) = IIf(Len(dt.Rows(0)("保険分1").ToString) = 6, Mid(dt.Rows(0)("保険分1").ToString, 3, 1), IIf(Len(dt.Rows(0)("保険分1").ToString) = 5, Mid(dt.Rows(0)("保険分1").ToString, 2, 1), IIf(Len(dt.Rows(0)("保険分1").ToString) = 4, Left(dt.Rows(0)("保険分1").ToString, 1), "")))
                    .Cells(55 + (61 * (j - 1)), 97) = IIf(Len(dt.Rows(0)("保険分1").ToString) = 6, Mid(dt.Rows(0)("保険分1").ToString, 4, 1), IIf(Len(dt.Rows(0)("保険分1").ToString) = 5, Mid(dt.Rows(0)("保険分1").ToString, 3, 1), IIf(Len(dt.Rows(0)("保険分1").ToString) = 4, Mid(dt.Rows(0)("保険分1").ToString, 2, 1), IIf(Len(dt.Rows(0)("保険分1").ToString) = 3, Left(dt.Rows(0)("保険分1").ToString, 1), ""))))
                    .Cells(55 + (61 * (j - 1)), 100) = IIf(Len(dt.Rows(0)("保険分1").ToString) = 6, Mid(dt.Rows(0)("保険分1").ToString, 5, 1), IIf(Len(dt.Rows(0)("保険分1").ToString) = 5, Mid(dt.Rows(0)("保険分1").ToString, 4, 1), IIf(Len(dt.Rows(0)("保険分1").ToString) = 4, Mid(dt.Rows(0)("保険分1").ToString, 3, 1), IIf(Len(dt.Rows(0)("保険分1").ToString) = 3, Mid(dt.Rows(0)("保険分1").ToString, 2, 1), IIf(Len(dt.Rows(0)("保険分1").ToString) = 2, Left(dt.Rows(0)("保険分1").ToString, 1), "")))))
                    .Cells(55 + (61 * (j - 1)), 103) = IIf(dt.Rows(0)("保険分1").ToString = 0, "", Right(dt.Rows(0)("保険分1").ToString, 1))
                End If
                ' Same six boxes for 保険分2 on row 116.
                If Not IsDBNull(dt.Rows(0)("保険分2").ToString) = True Then
                    .Cells(116 + (61 * (j - 1)), 88) = IIf(Len(dt.Rows(0)("保険分2").ToString) = 6, Left(dt.Rows(0)("保険分2").ToString, 1), "")
                    .Cells(116 + (61 * (j - 1)), 91) = IIf(Len(dt.Rows(0)("保険分2").ToString) = 6, Mid(dt.Rows(0)("保険分2").ToString, 2, 1), IIf(Len(dt.Rows(0)("保険分2").ToString) = 5, Left(dt.Rows(0)("保険分2").ToString, 1), ""))
                    .Cells(116 + (61 * (j - 1)), 94) = IIf(Len(dt.Rows(0)("保険分2").ToString) = 6, Mid(dt.Rows(0)("保険分2").ToString, 3, 1), IIf(Len(dt.Rows(0)("保険分2").ToString) = 5, Mid(dt.Rows(0)("保険分2").ToString, 2, 1), IIf(Len(dt.Rows(0)("保険分2").ToString) = 4, Left(dt.Rows(0)("保険分2").ToString, 1), "")))
                    .Cells(116 + (61 * (j - 1)), 97) = IIf(Len(dt.Rows(0)("保険分2").ToString) = 6, Mid(dt.Rows(0)("保険分2").ToString, 4, 1), IIf(Len(dt.Rows(0)("保険分2").ToString) = 5, Mid(dt.Rows(0)("保険分2").ToString, 3, 1), IIf(Len(dt.Rows(0)("保険分2").ToString) = 4, Mid(dt.Rows(0)("保険分2").ToString, 2, 1), IIf(Len(dt.Rows(0)("保険分2").ToString) = 3, Left(dt.Rows(0)("保険分2").ToString, 1), ""))))
                    .Cells(116 + (61 * (j - 1)), 100) = IIf(Len(dt.Rows(0)("保険分2").ToString) = 6, Mid(dt.Rows(0)("保険分2").ToString, 5, 1), IIf(Len(dt.Rows(0)("保険分2").ToString) = 5, Mid(dt.Rows(0)("保険分2").ToString, 4, 1), IIf(Len(dt.Rows(0)("保険分2").ToString) = 4, Mid(dt.Rows(0)("保険分2").ToString, 3, 1), IIf(Len(dt.Rows(0)("保険分2").ToString) = 3, Mid(dt.Rows(0)("保険分2").ToString, 2, 1), IIf(Len(dt.Rows(0)("保険分2").ToString) = 2, Left(dt.Rows(0)("保険分2").ToString, 1), "")))))
                    .Cells(116 + (61 * (j - 1)), 103) = IIf(dt.Rows(0)("保険分2").ToString = 0, "", Right(dt.Rows(0)("保険分2").ToString, 1))
                End If
                ' As with 費用額, a leading 0 clears every 保険分1 box. It runs after the fill so that
                ' its blanks win.
                If Left(dt.Rows(0)("保険分1").ToString, 1) = 0 Then
                    .Cells(55 + (61 * (j - 1)), 88) = ""
                    .Cells(55 + (61 * (j - 1)), 91) = ""
                    .Cells(55 + (61 * (j - 1)), 94) = ""
                    .Cells(55 + (61 * (j - 1)), 97) = ""
                    .Cells(55 + (61 * (j - 1)), 100) = ""
                    .Cells(55 + (61 * (j - 1)), 103) = ""
                End If
                ' Leading-zero clearing for 保険分2, after its fill.
                If Left(dt.Rows(0)("保険分2").ToString, 1) = 0 Then
                    .Cells(116 + (61 * (j - 1)), 88) = ""
                    .Cells(116 + (61 * (j - 1)), 91) = ""
                    .Cells(116 + (61 * (j - 1)), 94) = ""
                    .Cells(116 + (61 * (j - 1)), 97) = ""
                    .Cells(116 + (61 * (j - 1)), 100) = ""
                    .Cells(116 + (61 * (j - 1)), 103) = ""
                End If
                ' From here on the values are written with no Null check around them. 公費日数 uses
                ' two boxes, columns 106 and 109, like 日数.
                .Cells(55 + (61 * (j - 1)), 106) = IIf(Len(dt.Rows(0)("公費日数1").ToString) = 2, Left(dt.Rows(0)("公費日数1").ToString, 1), "")
                ' The zero test uses Val, and Val("") and Val("0") are both 0, so an empty or zero
                ' count prints nothing in the units box.
                .Cells(55 + (61 * (j - 1)), 109) = IIf(Val(dt.Rows(0)("公費日数1").ToString) = 0, "", Right(dt.Rows(0)("公費日数1").ToString, 1))
                .Cells(116 + (61 * (j - 1)), 106) = IIf(Len(dt.Rows(0)("公費日数2").ToString) = 2, Left(dt.Rows(0)("公費日数2").ToString, 1), "")
                .Cells(116 + (61 * (j - 1)), 109) = IIf(Val(dt.Rows(0)("公費日数2").ToString) = 0, "", Right(dt.Rows(0)("公費日数2").ToString, 1))
                '７／２３公費証明書-------------------------------------
                .Cells(55 + (61 * (j - 1)), 112) = IIf(Len(dt.Rows(0)("公費分1").ToString) = 6, Left(dt.Rows(0)("公費分1").ToString, 1), "")
                ' 公費分1 follows the six-box layout of 費用額1, in columns 112 to 127. Its leftmost box
                ' is set on the line just above.
                .Cells(55 + (61 * (j - 1)), 115) = IIf(Len(dt.Rows(0)("公費分1").ToString) = 6, Mid(dt.Rows(0)("公費分1").ToString, 2, 1), IIf(Len(dt.Rows(0)("公費分1").ToString) = 5, Left(dt.Rows(0)("公費分1").ToString, 1), ""))
                .Cells(55 + (61 * (j - 1)), 118) = IIf(Len(dt.Rows(0)("公費分1").ToString) = 6, Mid(dt.Rows(0)("公費分1").ToString, 3, 1), IIf(Len(dt.Rows(0)("公費分1").ToString) = 5, Mid(dt.Rows(0)("公費分1").ToString, 2, 1), IIf(Len(dt.Rows(0)("公費分1").ToString) = 4, Left(dt.Rows(0)("公費分1").ToString, 1), "")))
                .Cells(55 + (61 * (j - 1)), 121) = IIf(Len(dt.Rows(0)("公費分1").ToString) = 6, Mid(dt.Rows(0)("公費分1").ToString, 4, 1), IIf(Len(dt.Rows(0)("公費分1").ToString) = 5, Mid(dt.Rows(0)("公費分1").ToString, 3, 1), IIf(Len(dt.Rows(0)("公費分1").ToString) = 4, Mid(dt.Rows(0)("公費分1").ToString, 2, 1), IIf(Len(dt.Rows(0)("公費分1").ToString) = 3, Left(dt.Rows(0)("公費分1").ToString, 1), ""))))
                .Cells(55 + (61 * (j - 1)), 124) = IIf(Len(dt.Rows(0)("公費分1").ToString) = 6, Mid(dt.Rows(0)("公費分1").ToString, 5, 1), IIf(Len(dt.Rows(0)("公費分1").ToString) = 5, Mid(dt.Rows(0)("公費分1").ToString, 4, 1), IIf(Len(dt.Rows(0)("公費分1").ToString) = 4, Mid(dt.Rows(0)("公費分1").ToString, 3, 1), IIf(Len(dt.Rows(0)("公費分1").ToString) = 3, Mid(dt.Rows(0)("公費分1").ToString, 2, 1), IIf(Len(dt.Rows(0)("公費分1").ToString) = 2, Left(dt.Rows(0)("公費分1").ToString, 1), "")))))
                .Cells(55 + (61 * (j - 1)), 127) = IIf(dt.Rows(0)("公費分1").ToString = 0, "", Right(dt.Rows(0)("公費分1").ToString, 1))
                ' Same six boxes for 公費分2 on row 116. Unlike 費用額 and 保険分, 公費分 has no leading-zero
                ' clearing pass after it.
                .Cells(116 + (61 * (j - 1)), 112) = IIf(Len(dt.Rows(0)("公費分2").ToString) = 6, Left(dt.Rows(0)("公費分2").ToString, 1), "")
                .Cells(116 + (61 * (j - 1)), 115) = IIf(Len(dt.Rows(0)("公費分2").ToString) = 6, Mid(dt.Rows(0)("公費分2").ToString, 2, 1), IIf(Len(dt.Rows(0)("公費分2").ToString) = 5, Left(dt.Rows(0)("公費分2").ToString, 1), ""))
                .Cells(116 + (61 * (j - 1)), 118) = IIf(Len(dt.Rows(0)("公費分2").ToString) = 6, Mid(dt.Rows(0)("公費分2").ToString, 3, 1), IIf(Len(dt.Rows(0)("公費分2").ToString) = 5, Mid(dt.Rows(0)("公費分2").ToString, 2, 1), IIf(Len(dt.Rows(0)("公費分2").ToString) = 4, Left(dt.Rows(0)("公費分2").ToString, 1), "")))
                .Cells(116 + (61 * (j - 1)), 121) = IIf(Len(dt.Rows(0)("公費分2").ToString) = 6, Mid(dt.Rows(0)("公費分2").ToString, 4, 1), IIf(Len(dt.Rows(0)("公費分2").ToString) = 5, Mid(dt.Rows(0)("公費分2").ToString, 3, 1), IIf(Len(dt.Rows(0)("公費分2").ToString) = 4, Mid(dt.Rows(0)("公費分2").ToString, 2, 1), IIf(Len(dt.Rows(0)("公費分2").ToString) = 3, Left(dt.Rows(0)("公費分2").ToString, 1), ""))))
                .Cells(116 + (61 * (j - 1)), 124) = IIf(Len(dt.Rows(0)("公費分2").ToString) = 6, Mid(dt.Rows(0)("公費分2").ToString, 5, 1), IIf(Len(dt.Rows(0)("公費分2").ToString) = 5, Mid(dt.Rows(0)("公費分2").ToString, 4, 1), IIf(Len(dt.Rows(0)("公費分2").ToString) = 4, Mid(dt.Rows(0)("公費分2").ToString, 3, 1), IIf(Len(dt.Rows(0)("公費分2").ToString) = 3, Mid(dt.Rows(0)("公費分2").ToString, 2, 1), IIf(Len(dt.Rows(0)("公費分2").ToString) = 2, Left(dt.Rows(0)("公費分2").ToString, 1), "")))))
                .Cells(116 + (61 * (j - 1)), 127) = IIf(dt.Rows(0)("公費分2").ToString = 0, "", Right(dt.Rows(0)("公費分2").ToString, 1))
                ' 利用者負担額1 has five boxes, columns 130 to 142. For "7290" (length 4) the boxes are:
                ' 130 "", 133 "7", 136 "2", 139 "9", 142 "0".
                .Cells(55 + (61 * (j - 1)), 130) = IIf(Len(dt.Rows(0)("利用者負担額1").ToString) = 5, Left(dt.Rows(0)("利用者負担額1").ToString, 1), "")
                .Cells(55 + (61 * (j - 1)), 133) = IIf(Len(dt.Rows(0)("利用者負担額1").ToString) = 5, Mid(dt.Rows(0)("利用者負担額1").ToString, 2, 1), IIf(Len(dt.Rows(0)("利用者負担額1").ToString) = 4, Left(dt.Rows(0)("利用者負担額1").ToString, 1), ""))
                .Cells(55 + (61 * (j - 1)), 136) = IIf(Len(dt.Rows(0)("利用者負担額1").ToString) = 5, Mid(dt.Rows(0)("利用者負担額1").ToString, 3, 1), IIf(Len(dt.Rows(0)("利用者負担額1").ToString) = 4, Mid(dt.Rows(0)("利用者負担額1").ToString, 2, 1), IIf(Len(dt.Rows(0)("利用者負担額1").ToString) = 3, Left(dt.Rows(0)("利用者負担額1").ToString, 1), "")))
                .Cells(55 + (61 * (j - 1)), 139) = IIf(Len(dt.Rows(0)("利用者負担額1").ToString) = 5, Mid(dt.Rows(0)("利用者負担額1").ToString, 4, 1), IIf(Len(dt.Rows(0)("利用者負担額1").ToString) = 4, Mid(dt.Rows(0)("利用者負担額1").ToString, 3, 1), IIf(Len(dt.Rows(0)("利用者負担額1").ToString) = 3, Mid(dt.Rows(0)("利用者負担額1").ToString, 2, 1), IIf(Len(dt.Rows(0)("利用者負担額1").ToString) = 2, Left(dt.Rows(0)("利用者負担額1").ToString, 1), ""))))
                .Cells(55 + (61 * (j - 1)), 142) = IIf(dt.Rows(0)("利用者負担額1").ToString = 0, "", Right(dt.Rows(0)("利用者負担額1").ToString, 1))
                ' Same five boxes for 利用者負担額2 on row 116.
                .Cells(116 + (61 * (j - 1)), 130) = IIf(Len(dt.Rows(0)("利用者負担額2").ToString) = 5, Left(dt.Rows(0)("利用者負担額2").ToString, 1), "")
                .Cells(116 + (61 * (j - 1)), 133) = IIf(Len(dt.Rows(0)("利用者負担額2").ToString) = 5, Mid(dt.Rows(0)("利用者負担額2").ToString, 2, 1), IIf(Len(dt.Rows(0)("利用者負担額2").ToString) = 4, Left(dt.Rows(0)("利用者負担額2").ToString, 1), ""))
                .Cells(116 + (61 * (j - 1)), 136) = IIf(Len(dt.Rows(0)("利用者負担額2").ToString) = 5, Mid(dt.Rows(0)("利用者負担額2").ToString, 3, 1), IIf(Len(dt.Rows(0)("利用者負担額2").ToString) = 4, Mid(dt.Rows(0)("利用者負担額2").ToString, 2, 1), IIf(Len(dt.Rows(0)("利用者負担額2").ToString) = 3, Left(dt.Rows(0)("利用者負担額2").ToString, 1), "")))
                .Cells(116 + (61 * (j - 1)), 139) = IIf(Len(dt.Rows(0)("利用者負担額2").ToString) = 5, Mid(dt.Rows(0)("利用者負担額2").ToString, 4, 1), IIf(Len(dt.Rows(0)("利用者負担額2").ToString) = 4, Mid(dt.Rows(0)("利用者負担額2").ToString, 3, 1), IIf(Len(dt.Rows(0)("利用者負担額2").ToString) = 3, Mid(dt.Rows(0)("利用者負担額2").ToString, 2, 1), IIf(Len(dt.Rows(0)("利用者負担額2").ToString) = 2, Left(dt.Rows(0)("利用者負担額2").ToString, 1), ""))))
                .Cells(116 + (61 * (j - 1)), 142) = IIf(dt.Rows(0)("利用者負担額2").ToString = 0, "", Right(dt.Rows(0)("利用者負担額2").ToString, 1))
                ' The totals move to row 57, still within the 61-row frame. 費用額合計 takes the same
                ' six columns, 70 to 85, as the per-line 費用額 above it.
                .Cells(57 + (61 * (j - 1)), 70) = IIf(Len(dt.Rows(0)("費用額合計").ToString) = 6, Left(dt.Rows(0)("費用額合計").ToString, 1), "")
                .Cells(57 + (61 * (j - 1)), 73) = IIf(Len(dt.Rows(0)("費用額合計").ToString) = 6, Mid(dt.Rows(0)("費用額合計").ToString, 2, 1), IIf(Len(dt.Rows(0)("費用額合計").ToString) = 5, Left(dt.Rows(0)("費用額合計").ToString, 1), ""))
                .Cells(57 + (61 * (j - 1)), 76) = IIf(Len(dt.Rows(0)("費用額合計").ToString) = 6, Mid(dt.Rows(0)("費用額合計").ToString, 3, 1), IIf(Len(dt.Rows(0)("費用額合計").ToString) = 5, Mid(dt.Rows(0)("費用額合計").ToString, 2, 1), IIf(Len(dt.Rows(0)("費用額合計").ToString) = 4, Left(dt.Rows(0)("費用額合計").ToString, 1), "")))
                .Cells(57 + (61 * (j - 1)), 79) = IIf(Len(dt.Rows(0)("費用額合計").ToString) = 6, Mid(dt.Rows(0)("費用額合計").ToString, 4, 1), IIf(Len(dt.Rows(0)("費用額合計").ToString) = 5, Mid(dt.Rows(0)("費用額合計").ToString, 3, 1), IIf(Len(dt.Rows(0)("費用額合計").ToString) = 4, Mid(dt.Rows(0)("費用額合計").ToString, 2, 1), IIf(Len(dt.Rows(0)("費用額合計").ToString) = 3, Left(dt.Rows(0)("費用額合計").ToString, 1), ""))))
                .Cells(57 + (61 * (j - 1)), 82) = IIf(Len(dt.Rows(0)("費用額合計").ToString) = 6, Mid(dt.Rows(0)("費用額合計").ToString, 5, 1), IIf(Len(dt.Rows(0)("費用額合計").ToString) = 5, Mid(dt.Rows(0)("費用額合計").ToString, 4, 1), IIf(Len(dt.Rows(0)("費用額合計").ToString) = 4, Mid(dt.Rows(0)("費用額合計").ToString, 3, 1), IIf(Len(dt.Rows(0)("費用額合計").ToString) = 3, Mid(dt.Rows(0)("費用額合計").ToString, 2, 1), IIf(Len(dt.Rows(0)("費用額合計").ToString) = 2, Left(dt.Rows(0)("費用額合計").ToString, 1), "")))))
                ' A zero total blanks this last box, and with it the whole row of boxes, since the
                ' others need a length of 2 or more.
                .Cells(57 + (61 * (j - 1)), 85) = IIf(dt.Rows(0)("費用額合計").ToString = 0, "", Right(dt.Rows(0)("費用額合計").ToString, 1))
                ' 公費分合計 sits under the per-line 公費分 columns, 112 to 127.
                .Cells(57 + (61 * (j - 1)), 112) = IIf(Len(dt.Rows(0)("公費分合計").ToString) = 6, Left(dt.Rows(0)("公費分合計").ToString, 1), "")
                .Cells(57 + (61 * (j - 1)), 115) = IIf(Len(dt.Rows(0)("公費分合計").ToString) = 6, Mid(dt.Rows(0)("公費分合計").ToString, 2, 1), IIf(Len(dt.Rows(0)("公費分合計").ToString) = 5, Left(dt.Rows(0)("公費分合計").ToString, 1), ""))
                .Cells(57 + (61 * (j - 1)), 118) = IIf(Len(dt.Rows(0)("公費分合計").ToString) = 6, Mid(dt.Rows(0)("公費分合計").ToString, 3, 1), IIf(Len(dt.Rows(0)("公費分合計").ToString) = 5, Mid(dt.Rows(0)("公費分合計").ToString, 2, 1), IIf(Len(dt.Rows(0)("公費分合計").ToString) = 4, Left(dt.Rows(0)("公費分合計").ToString, 1), "")))
                .Cells(57 + (61 * (j - 1)), 121) = IIf(Len(dt.Rows(0)("公費分合計").ToString) = 6, Mid(dt.Rows(0)("公費分合計").ToString, 4, 1), IIf(Len(dt.Rows(0)("公費分合計").ToString) = 5, Mid(dt.Rows(0)("公費分合計").ToString, 3, 1), IIf(Len(dt.Rows(0)("公費分合計").ToString) = 4, Mid(dt.Rows(0)("公費分合計").ToString, 2, 1), IIf(Len(dt.Rows(0)("公費分合計").ToString) = 3, Left(dt.Rows(0)("公費分合計").ToString, 1), ""))))
                .Cells(57 + (61 * (j - 1)), 124) = IIf(Len(dt.Rows(0)("公費分合計").ToString) = 6, Mid(dt.Rows(0)("公費分合計").ToString, 5, 1), IIf(Len(dt.Rows(0)("公費分合計").ToString) = 5, Mid(dt.Rows(0)("公費分合計").ToString, 4, 1), IIf(Len(dt.Rows(0)("公費分合計").ToString) = 4, Mid(dt.Rows(0)("公費分合計").ToString, 3, 1), IIf(Len(dt.Rows(0)("公費分合計").ToString) = 3, Mid(dt.Rows(0)("公費分合計").ToString, 2, 1), IIf(Len(dt.Rows(0)("公費分合計").ToString) = 2, Left(dt.Rows(0)("公費分合計").ToString, 1), "")))))
                .Cells(57 + (61 * (j - 1)), 127) = IIf(dt.Rows(0)("公費分合計").ToString = 0, "", Right(dt.Rows(0)("公費分合計").ToString, 1))
                ' 利用者負担額合計 uses five boxes, columns 130 to 142, like the per-line 利用者負担額.
                .Cells(57 + (61 * (j - 1)), 130) = IIf(Len(dt.Rows(0)("利用者負担額合計").ToString) = 5, Left(dt.Rows(0)("利用者負担額合計").ToString, 1), "")
                .Cells(57 + (61 * (j - 1)), 133) = IIf(Len(dt.Rows(0)("利用者負担額合計").ToString) = 5, Mid(dt.Rows(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(dt.Rows(0)("利用者負担額合計").ToString) = 4, Left(dt.Rows(0)("利用者負担額合計").ToString, 1), ""))
                .Cells(57 + (61 * (j - 1)), 136) = IIf(Len(dt.Rows(0)("利用者負担額合計").ToString) = 5, Mid(dt.Rows(0)("利用者負担額合計").ToString, 3, 1), IIf(Len(dt.Rows(0)("利用者負担額合計").ToString) = 4, Mid(dt.Rows(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(dt.Rows(0)("利用者負担額合計").ToString) = 3, Left(dt.Rows(0)("利用者負担額合計").ToString, 1), "")))
                .Cells(57 + (61 * (j - 1)), 139) = IIf(Len(dt.Rows(0)("利用者負担額合計").ToString) = 5, Mid(dt.Rows(0)("利用者負担額合計").ToString, 4, 1), IIf(Len(dt.Rows(0)("利用者負担額合計").ToString) = 4, Mid(dt.Rows(0)("利用者負担額合計").ToString, 3, 1), IIf(Len(dt.Rows(0)("利用者負担額合計").ToString) = 3, Mid(dt.Rows(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(dt.Rows(0)("利用者負担額合計").ToString) = 2, Left(dt.Rows(0)("利用者負担額合計").ToString, 1), ""))))
                .Cells(57 + (61 * (j - 1)), 142) = IIf(dt.Rows(0)("利用者負担額合計").ToString = 0, "", Right(dt.Rows(0)("利用者負担額合計").ToString, 1))
                ' Row 58 holds the claim amounts: 保険分請求額 in the 保険分 columns 88 to 103, and next
                ' 公費分請求額 in 112 to 127.
                .Cells(58 + (61 * (j - 1)), 88) = IIf(Len(dt.Rows(0)("保険分請求額").ToString) = 6, Left(dt.Rows(0)("保険分請求額").ToString, 1), "")
                .Cells(58 + (61 * (j - 1)), 91) = IIf(Len(dt.Rows(0)("保険分請求額").ToString) = 6, Mid(dt.Rows(0)("保険分請求額").ToString, 2, 1), IIf(Len(dt.Rows(0)("保険分請求額").ToString) = 5, Left(dt.Rows(0)("保険分請求額").ToString, 1), ""))
                .Cells(58 + (61 * (j - 1)), 94) = IIf(Len(dt.Rows(0)("保険分請求額").ToString) = 6, Mid(dt.Rows(0)("保険分請求額").ToString, 3, 1), IIf(Len(dt.Rows(0)("保険分請求額").ToString) = 5, Mid(dt.Rows(0)("保険分請求額").ToString, 2, 1), IIf(Len(dt.Rows(0)("保険分請求額").ToString) = 4, Left(dt.Rows(0)("保険分請求額").ToString, 1), "")))
                .Cells(58 + (61 * (j - 1)), 97) = IIf(Len(dt.Rows(0)("保険分請求額").ToString) = 6, Mid(dt.Rows(0)("保険分請求額").ToString, 4, 1), IIf(Len(dt.Rows(0)("保険分請求額").ToString) = 5, Mid(dt.Rows(0)("保険分請求額").ToString, 3, 1), IIf(Len(dt.Rows(0)("保険分請求額").ToString) = 4, Mid(dt.Rows(0)("保険分請求額").ToString, 2, 1), IIf(Len(dt.Rows(0)("保険分請求額").ToString) = 3, Left(dt.Rows(0)("保険分請求額").ToString, 1), ""))))
                .Cells(58 + (61 * (j - 1)), 100) = IIf(Len(dt.Rows(0)("保険分請求額").ToString) = 6, Mid(dt.Rows(0)("保険分請求額").ToString, 5, 1), IIf(Len(dt.Rows(0)("保険分請求額").ToString) = 5, Mid(dt.Rows(0)("保険分請求額").ToString, 4, 1), IIf(Len(dt.Rows(0)("保険分請求額").ToString) = 4, Mid(dt.Rows(0)("保険分請求額").ToString, 3, 1), IIf(Len(dt.Rows(0)("保険分請求額").ToString) = 3, Mid(dt.Rows(0)("保険分請求額").ToString, 2, 1), IIf(Len(dt.Rows(0)("保険分請求額").ToString) = 2, Left(dt.Rows(0)("保険分請求額").ToString, 1), "")))))
                .Cells(58 + (61 * (j - 1)), 103) = IIf(dt.Rows(0)("保険分請求額").ToString = 0, "", Right(dt.Rows(0)("保険分請求額").ToString, 1))
                .Cells(58 + (61 * (j - 1)), 112) = IIf(Len(dt.Rows(0)("公費分請求額").ToString) = 6, Left(dt.Rows(0)("公費分請求額").ToString, 1), "")
                .Cells(58 + (61 * (j - 1)), 115) = IIf(Len(dt.Rows(0)("公費分請求額").ToString) = 6, Mid(dt.Rows(0)("公費分請求額").ToString, 2, 1), IIf(Len(dt.Rows(0)("公費分請求額").ToString) = 5, Left(dt.Rows(0)("公費分請求額").ToString, 1), ""))
                .Cells(58 + (61 * (j - 1)), 118) = IIf(Len(dt.Rows(0)("公費分請求額").ToString) = 6, Mid(dt.Rows(0)("公費分請求額").ToString, 3, 1), IIf(Len(dt.Rows(0)("公費分請求額").ToString) = 5, Mid(dt.Rows(0)("公費分請求額").ToString, 2, 1), IIf(Len(dt.Rows(0)("公費分請求額").ToString) = 4, Left(dt.Rows(0)("公費分請求額").ToString, 1), "")))
                .Cells(58 + (61 * (j - 1)), 121) = IIf(Len(dt.Rows(0)("公費分請求額").ToString) = 6, Mid(dt.Rows(0)("公費分請求額").ToString, 4, 1), IIf(Len(dt.Rows(0)("公費分請求額").ToString) = 5, Mid(dt.Rows(0)("公費分請求額").ToString, 3, 1), IIf(Len(dt.Rows(0)("公費分請求額").ToString) = 4, Mid(dt.Rows(0)("公費分請求額").ToString, 2, 1), IIf(Len(dt.Rows(0)("公費分請求額").ToString) = 3, Left(dt.Rows(0)("公費分請求額").ToString, 1), ""))))
                .Cells(58 + (61 * (j - 1)), 124) = IIf(Len(dt.Rows(0)("公費分請求額").ToString) = 6, Mid(dt.Rows(0)("公費分請求額").ToString, 5, 1), IIf(Len(dt.Rows(0)("公費分請求額").ToString) = 5, Mid(dt.Rows(0)("公費分請求額").ToString, 4, 1), IIf(Len(dt.Rows(0)("公費分請求額").ToString) = 4, Mid(dt.Rows(0)("公費分請求額").ToString, 3, 1), IIf(Len(dt.Rows(0)("公費分請求額").ToString) = 3, Mid(dt.Rows(0)("公費分請求額").ToString, 2, 1), IIf(Len(dt.Rows(0)("公費分請求額").ToString) = 2, Left(dt.Rows(0)("公費分請求額").ToString, 1), "")))))
                .Cells(58 + (61 * (j - 1)), 127) = IIf(dt.Rows(0)("公費分請求額").ToString = 0, "", Right(dt.Rows(0)("公費分請求額").ToString, 1))
                ' 公費分本人負担月額 goes one row lower, on row 59, in the same five columns 130 to 142 as
                ' the user charge fields.
                .Cells(59 + (61 * (j - 1)), 130) = IIf(Len(dt.Rows(0)("公費分本人負担月額").ToString) = 5, Left(dt.Rows(0)("公費分本人負担月額").ToString, 1), "")
                .Cells(59 + (61 * (j - 1)), 133) = IIf(Len(dt.Rows(0)("公費分本人負担月額").ToString) = 5, Mid(dt.Rows(0)("公費分本人負担月額").ToString, 2, 1), IIf(Len(dt.Rows(0)("公費分本人負担月額").ToString) = 4, Left(dt.Rows(0)("公費分本人負担月額").ToString, 1), ""))
                .Cells(59 + (61 * (j - 1)), 136) = IIf(Len(dt.Rows(0)("公費分本人負担月額").ToString) = 5, Mid(dt.Rows(0)("公費分本人負担月額").ToString, 3, 1), IIf(Len(dt.Rows(0)("公費分本人負担月額").ToString) = 4, Mid(dt.Rows(0)("公費分本人負担月額").ToString, 2, 1), IIf(Len(dt.Rows(0)("公費分本人負担月額").ToString) = 3, Left(dt.Rows(0)("公費分本人負担月額").ToString, 1), "")))
                .Cells(59 + (61 * (j - 1)), 139) = IIf(Len(dt.Rows(0)("公費分本人負担月額").ToString) = 5, Mid(dt.Rows(0)("公費分本人負担月額").ToString, 4, 1), IIf(Len(dt.Rows(0)("公費分本人負担月額").ToString) = 4, Mid(dt.Rows(0)("公費分本人負担月額").ToString, 3, 1), IIf(Len(dt.Rows(0)("公費分本人負担月額").ToString) = 3, Mid(dt.Rows(0)("公費分本人負担月額").ToString, 2, 1), IIf(Len(dt.Rows(0)("公費分本人負担月額").ToString) = 2, Left(dt.Rows(0)("公費分本人負担月額").ToString, 1), ""))))
                .Cells(59 + (61 * (j - 1)), 142) = IIf(dt.Rows(0)("公費分本人負担月額").ToString = 0, "", Right(dt.Rows(0)("公費分本人負担月額").ToString, 1))
            Next j
            ' Like the j loop, m runs once, so 61 * (m - 1) is zero and everything lands on row
            ' 27.
            For m = 1 To 1
                ' The 小計 of the service units, サービス単位数合計 (the lines' units summed), goes on
                ' row 27, columns 71 to 86.
                .Cells(27 + (61 * (m - 1)), 71) = IIf(Len(dt.Rows(0)("サービス単位数合計").ToString) = 6, Left(dt.Rows(0)("サービス単位数合計").ToString, 1), "")
                ' The six boxes for this total sit at columns 71 to 86, one column to the right of
                ' the 費用額 boxes. For "12345" they read "", "1", "2", "3", "4", "5".
                .Cells(27 + (61 * (m - 1)), 74) = IIf(Len(dt.Rows(0)("サービス単位数合計").ToString) = 6, Mid(dt.Rows(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(dt.Rows(0)("サービス単位数合計").ToString) = 5, Left(dt.Rows(0)("サービス単位数合計").ToString, 1), ""))
                .Cells(27 + (61 * (m - 1)), 77) = IIf(Len(dt.Rows(0)("サービス単位数合計").ToString) = 6, Mid(dt.Rows(0)("サービス単位数合計").ToString, 3, 1), IIf(Len(dt.Rows(0)("サービス単位数合計").ToString) = 5, Mid(dt.Rows(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(dt.Rows(0)("サービス単位数合計").ToString) = 4, Left(dt.Rows(0)("サービス単位数合計").ToString, 1), "")))
                .Cells(27 + (61 * (m - 1)), 80) = IIf(Len(dt.Rows(0)("サービス単位数合計").ToString) = 6, Mid(dt.Rows(0)("サービス単位数合計").ToString, 4, 1), IIf(Len(dt.Rows(0)("サービス単位数合計").ToString) = 5, Mid(dt.Rows(0)("サービス単位数合計").ToString, 3, 1), IIf(Len(dt.Rows(0)("サービス単位数合計").ToString) = 4, Mid(dt.Rows(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(dt.Rows(0)("サービス単位数合計").ToString) = 3, Left(dt.Rows(0)("サービス単位数合計").ToString, 1), ""))))
                .Cells(27 + (61 * (m - 1)), 83) = IIf(Len(dt.Rows(0)("サービス単位数合計").ToString) = 6, Mid(dt.Rows(0)("サービス単位数合計").ToString, 5, 1), IIf(Len(dt.Rows(0)("サービス単位数合計").ToString) = 5, Mid(dt.Rows(0)("サービス単位数合計").ToString, 4, 1), IIf(Len(dt.Rows(0)("サービス単位数合計").ToString) = 4, Mid(dt.Rows(0)("サービス単位数合計").ToString, 3, 1), IIf(Len(dt.Rows(0)("サービス単位数合計").ToString) = 3, Mid(dt.Rows(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(dt.Rows(0)("サービス単位数合計").ToString) = 2, Left(dt.Rows(0)("サービス単位数合計").ToString, 1), "")))))
                ' Unlike the detail fields, this units box has no zero test, so a zero total
                ' prints as 0.
                .Cells(27 + (61 * (m - 1)), 86) = Right(dt.Rows(0)("サービス単位数合計").ToString, 1)
            Next m
            ' 公費対象単位数合計 gets five boxes on the same row 27, columns 95 to 107. Like the units
            ' total, its last box has no zero test.
            For n = 1 To 1
                .Cells(27 + (61 * (n - 1)), 95) = IIf(Len(dt.Rows(0)("公費対象単位数合計").ToString) = 5, Left(dt.Rows(0)("公費対象単位数合計").ToString, 1), "")
                .Cells(27 + (61 * (n - 1)), 98) = IIf(Len(dt.Rows(0)("公費対象単位数合計").ToString) = 5, Mid(dt.Rows(0)("公費対象単位数合計").ToString, 2, 1), IIf(Len(dt.Rows(0)("公費対象単位数合計").ToString) = 4, Left(dt.Rows(0)("公費対象単位数合計").ToString, 1), ""))
                .Cells(27 + (61 * (n - 1)), 101) = IIf(Len(dt.Rows(0)("公費対象単位数合計").ToString) = 5, Mid(dt.Rows(0)("公費対象単位数合計").ToString, 3, 1), IIf(Len(dt.Rows(0)("公費対象単位数合計").ToString) = 4, Mid(dt.Rows(0)("公費対象単位数合計").ToString, 2, 1), IIf(Len(dt.Rows(0)("公費対象単位数合計").ToString) = 3, Left(dt.Rows(0)("公費対象単位数合計").ToString, 1), "")))
                .Cells(27 + (61 * (n - 1)), 104) = IIf(Len(dt.Rows(0)("公費対象単位数合計").ToString) = 5, Mid(dt.Rows(0)("公費対象単位数合計").ToString, 4, 1), IIf(Len(dt.Rows(0)("公費対象単位数合計").ToString) = 4, Mid(dt.Rows(0)("公費対象単位数合計").ToString, 3, 1), IIf(Len(dt.Rows(0)("公費対象単位数合計").ToString) = 3, Mid(dt.Rows(0)("公費対象単位数合計").ToString, 2, 1), IIf(Len(dt.Rows(0)("公費対象単位数合計").ToString) = 2, Left(dt.Rows(0)("公費対象単位数合計").ToString, 1), ""))))
                ' A value with six or more digits matches none of the length tests above, so only
                ' its last digit shows, here.
                .Cells(27 + (61 * (n - 1)), 107) = Right(dt.Rows(0)("公費対象単位数合計").ToString, 1)
            Next n
            'セル内を２行にする
            .Cells(61, 115) = 2  '三枚目住所
            ' These fixed values go into rows 61 and 122, which are 61 rows apart like the other
            ' blocks. They do not depend on the record.
            .Cells(61, 130) = 1  '三枚目事業所名
            .Cells(122, 115) = 2  '六枚目住所
            .Cells(122, 130) = 2  '六枚目事業所名

            ' Runs twice: once for the block starting at row 1 and once for the block 61 rows
            ' below. The cell at column 54, row 32 (p = 1) or row 93 (p = 2), is not written
            ' earlier in this method. Whatever the opened workbook holds there is read back and
            ' replaced by empty text when it equals 0, and an empty cell also compares equal to 0.
            For p = 1 To 2

                '１枚目と７枚目の日付
                .Cells(32 + (61 * (p - 1)), 54) = IIf(.Cells(32 + (61 * (p - 1)), 54) = 0, "", .Cells(32 + (61 * (p - 1)), 54))
                '３枚目と９枚目の同上
                For r = 1 To 7
                    ' Seven cells in column 36 get the same zero blanking: rows 32 to 38 when p =
                    ' 1, and rows 93 to 99 when p = 2 (31 + 61 + 7 = 99).
                    .Cells(31 + (61 * (p - 1) + r), 36) = IIf(.Cells(31 + (61 * (p - 1) + r), 36) = 0, "", .Cells(31 + (61 * (p - 1) + r), 36))
                Next r
            Next p
        End With
        ' Only the local reference is cleared. The sheet itself stays in the open workbook, which
        ' is saved next.
        Sheet1 = Nothing
        'Excel出力
        xlApp.DisplayAlerts = False  '上書き確認メッセージを表示しない
        ' Alerts were turned off just above so that SaveAs can overwrite the existing file without
        ' a prompt. Version comes back as text and, with Option Strict Off, is compared as a
        ' number. When the test fails, nothing is saved, and the Finally quits Excel with alerts
        ' off.
        If xlApp.Version >= 12 Then     'Excelのバージョンが2007以降の場合拡張子を.xlsxにする
            ' SpecialFolder.Personal and SpecialFolder.MyDocuments are the same enumeration value.
            ' This therefore rebuilds the very path that was opened, and SaveAs writes over that
            ' file itself.
            nm = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\サービス提供証明書18複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' ActiveWorkbook is the book opened above, which became active when Open returned.
            xlApp.ActiveWorkbook.SaveAs(nm)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' After SaveAs the open workbook points at the Documents file. Close(True) therefore
            ' saves into that file again.
            xlApp.ActiveWorkbook.Close(True)
        End If
        ' Alerts come back on only on the success path. The Finally turns them off again before
        ' Quit.
        xlApp.DisplayAlerts = True '上書き確認メッセージを表示する

        Finally
            ' cn is still Nothing when the failure came before the connection was created. Dispose
            ' also closes a connection that is still open.
            If cn IsNot Nothing Then cn.Dispose()
            ' Alerts are forced off so that Quit does not stop to ask about saving, which matters
            ' when an exception left the workbook open and changed.
            If xlApp IsNot Nothing Then
                xlApp.DisplayAlerts = False
                xlApp.Quit()
            End If
            ' Each COM reference is handed to MRComObject from the innermost outward: the
            ' workbook, then Workbooks, then the application.
            MRComObject(xlBook)
            MRComObject(xlBooks)
            MRComObject(xlApp)
        End Try

    End Sub
End Module
