' Fills an existing Excel claim workbook with digits read from one Access record, then saves the
' workbook back in place. 様式第五の二3 builds the workbook path from the name and month on the
' 提供サービス_実績フォロー form and opens the workbook hidden. It then reads the 様式第五 row that matches that
' month and the form's 整理番号. Each amount is written one character per cell, right-aligned, into
' three copies of one layout stacked 62 rows apart on the first sheet. The database connection is
' closed before any cell is written, and Excel prompts are off around the save so the file is
' overwritten without asking.
Partial Module 帳票様式第五の二複数公費3作成

    ''' <summary>
    ''' Takes no arguments: all input comes from the form's controls (氏名, cbo実施年月, txt整理番号), so
    ''' these must be filled before the call. Every amount uses the same scheme. The value's text is
    ''' split into single characters, and nested IIf chains pick the character for each box from the
    ''' text's length. The last character therefore always lands in the rightmost box, and unused
    ''' leading boxes get "".
    ''' </summary>
    Public Sub 様式第五の二3()
        ' A new Excel instance is started on each call and quit at the end, so workbooks the user
        ' already has open are not involved.
        Dim xlApp As New Microsoft.Office.Interop.Excel.Application
        Dim xlBook As Microsoft.Office.Interop.Excel.Workbook
        Dim xlBooks As Microsoft.Office.Interop.Excel.Workbooks
        Dim xlBookPath As String
        Dim xlSheet As Microsoft.Office.Interop.Excel.Worksheet
        Dim xlSheets As Microsoft.Office.Interop.Excel.Sheets
        'エクセルファイルを開く；起動
        xlBooks = xlApp.Workbooks
        ' The workbook must already exist in Documents under this name, built from the name
        ' and month shown on the form. The saved copy uses the same two values, so both must be
        ' valid in a file name.
        xlBookPath = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第五の二複数公費1）(" + 提供サービス_実績フォロー.氏名.Text + "_" + 提供サービス_実績フォロー.cbo実施年月.Text + ").xlsx"
        ' The workbook is opened writable because SaveAs later targets the same path. Its
        ' formatting and any earlier contents stay, and only the cells listed below are
        ' overwritten.
        xlBook = xlBooks.Open(xlBookPath, [ReadOnly]:=False)
        xlSheets = xlBook.Worksheets
        ' Only the first worksheet is written, and every row and column number below refers to it.
        xlSheet = xlSheets.Item(1)

        ' Excel stays hidden for the whole fill, so the user sees nothing until the saved file is
        ' opened.
        xlApp.Visible = False
        xlApp.Visible = False

        ' The Access file location is fixed in the connection string below, so moving the database
        ' means editing that string.
        Dim Connect As OleDb.OleDbConnection
        'Accessのデータベースへ接続

        Connect = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        'データベースへ接続開始
        Connect.Open()

        ' OleDb binds the ? placeholders by position, not by the names passed to AddWithValue. The
        ' two parameters must therefore be added in the same order as the placeholders: the month
        ' first, then the record number.
        Dim da As New OleDb.OleDbDataAdapter("SELECT * FROM 様式第五 WHERE 実施年月=? AND 整理番号 =?", Connect)
        ' The month is passed as the combo box text unchanged, so it must match the stored 実施年月
        ' exactly, including its format.
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val reads leading numeric characters and stops at the first one that cannot belong to a
        ' number. For example, "0012" becomes 12 and an empty box becomes 0.
        da.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))

        ' Despite its name, ds is a single DataTable. Only its first row, ds(0), is read below, so
        ' further matching rows are ignored and at least one match is needed.
        Dim ds As New DataTable
        ' i and c count the three copies of the form in the two loops below.
        Dim i, c As Integer

        ' Fill copies the result into memory, which is why the connection can be closed on the
        ' next line before any cell is written.
        da.Fill(ds)
        Connect.Close()
        With xlSheet
            ' This loop repeats the same writes three times and changes only the row offset. 62 *
            ' (i - 1) gives 0, 62 and 124, so rows 53 to 56 become 115 to 118 and then 177 to 180.
            ' Each copy of the form on the sheet gets the same figures.
            For i = 1 To 3
                ' Rows 53 to 56 take 保険分1 to 保険分4, one per row, in six boxes at columns 91, 94,
                ' 97, 100, 103 and 106. Example: "12345" has length 5, so column 91 gets "", 94
                ' gets "1", 97 "2", 100 "3", 103 "4" and 106 "5". Text of seven or more characters
                ' matches no length branch, so only the last box is filled.
                If IsDBNull(ds(0)("保険分1").ToString) = False Then
                    ' Column 91 is filled only by six-character values, and any shorter text
                    ' leaves it blank.
                    .Cells(53 + 62 * (i - 1), 91) = IIf(Len(ds(0)("保険分1").ToString) = 6, Left(ds(0)("保険分1").ToString, 1), "")
                    .Cells(53 + 62 * (i - 1), 94) = IIf(Len(ds(0)("保険分1").ToString) = 6, Mid(ds(0)("保険分1").ToString, 2, 1), IIf(Len(ds(0)("保険分1").ToString) = 5, Left(ds(0)("保険分1").ToString, 1), ""))
                    .Cells(53 + 62 * (i - 1), 97) = IIf(Len(ds(0)("保険分1").ToString) = 6, Mid(ds(0)("保険分1").ToString, 3, 1), IIf(Len(ds(0)("保険分1").ToString) = 5, Mid(ds(0)("保険分1").ToString, 2, 1), IIf(Len(ds(0)("保険分1").ToString) = 4, Left(ds(0)("保険分1").ToString, 1), "")))
                    .Cells(53 + 62 * (i - 1), 100) = IIf(Len(ds(0)("保険分1").ToString) = 6, Mid(ds(0)("保険分1").ToString, 4, 1), IIf(Len(ds(0)("保険分1").ToString) = 5, Mid(ds(0)("保険分1").ToString, 3, 1), IIf(Len(ds(0)("保険分1").ToString) = 4, Mid(ds(0)("保険分1").ToString, 2, 1), IIf(Len(ds(0)("保険分1").ToString) = 3, Left(ds(0)("保険分1").ToString, 1), ""))))
                    .Cells(53 + 62 * (i - 1), 103) = IIf(Len(ds(0)("保険分1").ToString) = 6, Mid(ds(0)("保険分1").ToString, 5, 1), IIf(Len(ds(0)("保険分1").ToString) = 5, Mid(ds(0)("保険分1").ToString, 4, 1), IIf(Len(ds(0)("保険分1").ToString) = 4, Mid(ds(0)("保険分1").ToString, 3, 1), IIf(Len(ds(0)("保険分1").ToString) = 3, Mid(ds(0)("保険分1").ToString, 2, 1), IIf(Len(ds(0)("保険分1").ToString) = 2, Left(ds(0)("保険分1").ToString, 1), "")))))
                    ' The rightmost box gets the final character, except that a value equal to
                    ' zero leaves it blank. CDbl needs numeric text here.
                    .Cells(53 + 62 * (i - 1), 106) = IIf(CDbl(ds(0)("保険分1").ToString) = 0, "", Right(ds(0)("保険分1").ToString, 1))
                End If
                ' Uses the same six-box scheme as 保険分1, one row lower.
                If IsDBNull(ds(0)("保険分2").ToString) = False Then
                    .Cells(54 + 62 * (i - 1), 91) = IIf(Len(ds(0)("保険分2").ToString) = 6, Left(ds(0)("保険分2").ToString, 1), "")
                    .Cells(54 + 62 * (i - 1), 94) = IIf(Len(ds(0)("保険分2").ToString) = 6, Mid(ds(0)("保険分2").ToString, 2, 1), IIf(Len(ds(0)("保険分2").ToString) = 5, Left(ds(0)("保険分2").ToString, 1), ""))
                    .Cells(54 + 62 * (i - 1), 97) = IIf(Len(ds(0)("保険分2").ToString) = 6, Mid(ds(0)("保険分2").ToString, 3, 1), IIf(Len(ds(0)("保険分2").ToString) = 5, Mid(ds(0)("保険分2").ToString, 2, 1), IIf(Len(ds(0)("保険分2").ToString) = 4, Left(ds(0)("保険分2").ToString, 1), "")))
                    .Cells(54 + 62 * (i - 1), 100) = IIf(Len(ds(0)("保険分2").ToString) = 6, Mid(ds(0)("保険分2").ToString, 4, 1), IIf(Len(ds(0)("保険分2").ToString) = 5, Mid(ds(0)("保険分2").ToString, 3, 1), IIf(Len(ds(0)("保険分2").ToString) = 4, Mid(ds(0)("保険分2").ToString, 2, 1), IIf(Len(ds(0)("保険分2").ToString) = 3, Left(ds(0)("保険分2").ToString, 1), ""))))
                    .Cells(54 + 62 * (i - 1), 103) = IIf(Len(ds(0)("保険分2").ToString) = 6, Mid(ds(0)("保険分2").ToString, 5, 1), IIf(Len(ds(0)("保険分2").ToString) = 5, Mid(ds(0)("保険分2").ToString, 4, 1), IIf(Len(ds(0)("保険分2").ToString) = 4, Mid(ds(0)("保険分2").ToString, 3, 1), IIf(Len(ds(0)("保険分2").ToString) = 3, Mid(ds(0)("保険分2").ToString, 2, 1), IIf(Len(ds(0)("保険分2").ToString) = 2, Left(ds(0)("保険分2").ToString, 1), "")))))
                    .Cells(54 + 62 * (i - 1), 106) = IIf(CDbl(ds(0)("保険分2").ToString) = 0, "", Right(ds(0)("保険分2").ToString, 1))
                End If
                ' Uses the same scheme again, on the third insurance row of the block.
                If IsDBNull(ds(0)("保険分3").ToString) = False Then
                    .Cells(55 + 62 * (i - 1), 91) = IIf(Len(ds(0)("保険分3").ToString) = 6, Left(ds(0)("保険分3").ToString, 1), "")
                    .Cells(55 + 62 * (i - 1), 94) = IIf(Len(ds(0)("保険分3").ToString) = 6, Mid(ds(0)("保険分3").ToString, 2, 1), IIf(Len(ds(0)("保険分3").ToString) = 5, Left(ds(0)("保険分3").ToString, 1), ""))
                    .Cells(55 + 62 * (i - 1), 97) = IIf(Len(ds(0)("保険分3").ToString) = 6, Mid(ds(0)("保険分3").ToString, 3, 1), IIf(Len(ds(0)("保険分3").ToString) = 5, Mid(ds(0)("保険分3").ToString, 2, 1), IIf(Len(ds(0)("保険分3").ToString) = 4, Left(ds(0)("保険分3").ToString, 1), "")))
                    .Cells(55 + 62 * (i - 1), 100) = IIf(Len(ds(0)("保険分3").ToString) = 6, Mid(ds(0)("保険分3").ToString, 4, 1), IIf(Len(ds(0)("保険分3").ToString) = 5, Mid(ds(0)("保険分3").ToString, 3, 1), IIf(Len(ds(0)("保険分3").ToString) = 4, Mid(ds(0)("保険分3").ToString, 2, 1), IIf(Len(ds(0)("保険分3").ToString) = 3, Left(ds(0)("保険分3").ToString, 1), ""))))
                    .Cells(55 + 62 * (i - 1), 103) = IIf(Len(ds(0)("保険分3").ToString) = 6, Mid(ds(0)("保険分3").ToString, 5, 1), IIf(Len(ds(0)("保険分3").ToString) = 5, Mid(ds(0)("保険分3").ToString, 4, 1), IIf(Len(ds(0)("保険分3").ToString) = 4, Mid(ds(0)("保険分3").ToString, 3, 1), IIf(Len(ds(0)("保険分3").ToString) = 3, Mid(ds(0)("保険分3").ToString, 2, 1), IIf(Len(ds(0)("保険分3").ToString) = 2, Left(ds(0)("保険分3").ToString, 1), "")))))
                    .Cells(55 + 62 * (i - 1), 106) = IIf(CDbl(ds(0)("保険分3").ToString) = 0, "", Right(ds(0)("保険分3").ToString, 1))
                End If
                ' Fourth and last insurance row of the block, same columns as the three above.
                If IsDBNull(ds(0)("保険分4").ToString) = False Then
                    .Cells(56 + 62 * (i - 1), 91) = IIf(Len(ds(0)("保険分4").ToString) = 6, Left(ds(0)("保険分4").ToString, 1), "")
                    .Cells(56 + 62 * (i - 1), 94) = IIf(Len(ds(0)("保険分4").ToString) = 6, Mid(ds(0)("保険分4").ToString, 2, 1), IIf(Len(ds(0)("保険分4").ToString) = 5, Left(ds(0)("保険分4").ToString, 1), ""))
                    .Cells(56 + 62 * (i - 1), 97) = IIf(Len(ds(0)("保険分4").ToString) = 6, Mid(ds(0)("保険分4").ToString, 3, 1), IIf(Len(ds(0)("保険分4").ToString) = 5, Mid(ds(0)("保険分4").ToString, 2, 1), IIf(Len(ds(0)("保険分4").ToString) = 4, Left(ds(0)("保険分4").ToString, 1), "")))
                    .Cells(56 + 62 * (i - 1), 100) = IIf(Len(ds(0)("保険分4").ToString) = 6, Mid(ds(0)("保険分4").ToString, 4, 1), IIf(Len(ds(0)("保険分4").ToString) = 5, Mid(ds(0)("保険分4").ToString, 3, 1), IIf(Len(ds(0)("保険分4").ToString) = 4, Mid(ds(0)("保険分4").ToString, 2, 1), IIf(Len(ds(0)("保険分4").ToString) = 3, Left(ds(0)("保険分4").ToString, 1), ""))))
                    .Cells(56 + 62 * (i - 1), 103) = IIf(Len(ds(0)("保険分4").ToString) = 6, Mid(ds(0)("保険分4").ToString, 5, 1), IIf(Len(ds(0)("保険分4").ToString) = 5, Mid(ds(0)("保険分4").ToString, 4, 1), IIf(Len(ds(0)("保険分4").ToString) = 4, Mid(ds(0)("保険分4").ToString, 3, 1), IIf(Len(ds(0)("保険分4").ToString) = 3, Mid(ds(0)("保険分4").ToString, 2, 1), IIf(Len(ds(0)("保険分4").ToString) = 2, Left(ds(0)("保険分4").ToString, 1), "")))))
                    .Cells(56 + 62 * (i - 1), 106) = IIf(CDbl(ds(0)("保険分4").ToString) = 0, "", Right(ds(0)("保険分4").ToString, 1))
                End If
                ' Runs after the digit writes and overrides them. When the text starts with "0",
                ' the whole row is blanked, so a stored zero prints as six empty boxes. The check
                ' must stay after the writes, or they would refill the row. The one-character
                ' string is compared with 0 as a number.
                If Left(ds(0)("保険分1").ToString, 1) = 0 Then
                    .Cells(53 + 62 * (i - 1), 91) = ""
                    .Cells(53 + 62 * (i - 1), 94) = ""
                    .Cells(53 + 62 * (i - 1), 97) = ""
                    .Cells(53 + 62 * (i - 1), 100) = ""
                    .Cells(53 + 62 * (i - 1), 103) = ""
                    .Cells(53 + 62 * (i - 1), 106) = ""
                End If
                ' Same zero clearing for 保険分2, after its writes.
                If Left(ds(0)("保険分2").ToString, 1) = 0 Then
                    .Cells(54 + 62 * (i - 1), 91) = ""
                    .Cells(54 + 62 * (i - 1), 94) = ""
                    .Cells(54 + 62 * (i - 1), 97) = ""
                    .Cells(54 + 62 * (i - 1), 100) = ""
                    .Cells(54 + 62 * (i - 1), 103) = ""
                    .Cells(54 + 62 * (i - 1), 106) = ""
                End If
                ' Same zero clearing for 保険分3.
                If Left(ds(0)("保険分3").ToString, 1) = 0 Then
                    .Cells(55 + 62 * (i - 1), 91) = ""
                    .Cells(55 + 62 * (i - 1), 94) = ""
                    .Cells(55 + 62 * (i - 1), 97) = ""
                    .Cells(55 + 62 * (i - 1), 100) = ""
                    .Cells(55 + 62 * (i - 1), 103) = ""
                    .Cells(55 + 62 * (i - 1), 106) = ""
                End If
                ' Same zero clearing for 保険分4, the last row of the block.
                If Left(ds(0)("保険分4").ToString, 1) = 0 Then
                    .Cells(56 + 62 * (i - 1), 91) = ""
                    .Cells(56 + 62 * (i - 1), 94) = ""
                    .Cells(56 + 62 * (i - 1), 97) = ""
                    .Cells(56 + 62 * (i - 1), 100) = ""
                    .Cells(56 + 62 * (i - 1), 103) = ""
                    .Cells(56 + 62 * (i - 1), 106) = ""
                End If

            Next i
            ' This second loop fills the special-treatment area and the totals. It uses the same
            ' three-copy offset: c = 1, 2 and 3 add 0, 62 and 124 rows.
            For c = 1 To 3
                ' Row 46 holds the insurance units in six boxes five columns apart, at 85 through
                ' 110. The rightmost box always receives the last character, with no zero check,
                ' so 0 prints as "0". For example, "250" gives "", "", "", "2", "5", "0".
                If IsDBNull(ds(0)("保険分特定治療給付単位数").ToString) = False Then
                    .Cells(46 + 62 * (c - 1), 85) = IIf(Len(ds(0)("保険分特定治療給付単位数").ToString) = 6, Left(ds(0)("保険分特定治療給付単位数").ToString, 1), "")
                    .Cells(46 + 62 * (c - 1), 90) = IIf(Len(ds(0)("保険分特定治療給付単位数").ToString) = 6, Mid(ds(0)("保険分特定治療給付単位数").ToString, 2, 1), IIf(Len(ds(0)("保険分特定治療給付単位数").ToString) = 5, Left(ds(0)("保険分特定治療給付単位数").ToString, 1), ""))
                    .Cells(46 + 62 * (c - 1), 95) = IIf(Len(ds(0)("保険分特定治療給付単位数").ToString) = 6, Mid(ds(0)("保険分特定治療給付単位数").ToString, 3, 1), IIf(Len(ds(0)("保険分特定治療給付単位数").ToString) = 5, Mid(ds(0)("保険分特定治療給付単位数").ToString, 2, 1), IIf(Len(ds(0)("保険分特定治療給付単位数").ToString) = 4, Left(ds(0)("保険分特定治療給付単位数").ToString, 1), "")))
                    .Cells(46 + 62 * (c - 1), 100) = IIf(Len(ds(0)("保険分特定治療給付単位数").ToString) = 6, Mid(ds(0)("保険分特定治療給付単位数").ToString, 4, 1), IIf(Len(ds(0)("保険分特定治療給付単位数").ToString) = 5, Mid(ds(0)("保険分特定治療給付単位数").ToString, 3, 1), IIf(Len(ds(0)("保険分特定治療給付単位数").ToString) = 4, Mid(ds(0)("保険分特定治療給付単位数").ToString, 2, 1), IIf(Len(ds(0)("保険分特定治療給付単位数").ToString) = 3, Left(ds(0)("保険分特定治療給付単位数").ToString, 1), ""))))
                    .Cells(46 + 62 * (c - 1), 105) = IIf(Len(ds(0)("保険分特定治療給付単位数").ToString) = 6, Mid(ds(0)("保険分特定治療給付単位数").ToString, 5, 1), IIf(Len(ds(0)("保険分特定治療給付単位数").ToString) = 5, Mid(ds(0)("保険分特定治療給付単位数").ToString, 4, 1), IIf(Len(ds(0)("保険分特定治療給付単位数").ToString) = 4, Mid(ds(0)("保険分特定治療給付単位数").ToString, 3, 1), IIf(Len(ds(0)("保険分特定治療給付単位数").ToString) = 3, Mid(ds(0)("保険分特定治療給付単位数").ToString, 2, 1), IIf(Len(ds(0)("保険分特定治療給付単位数").ToString) = 2, Left(ds(0)("保険分特定治療給付単位数").ToString, 1), "")))))
                    .Cells(46 + 62 * (c - 1), 110) = Right(ds(0)("保険分特定治療給付単位数").ToString, 1)
                End If
                ' Row 48 holds the insurance rate in three boxes, at columns 85, 90 and 95.
                ' Traced: 100 gives 1, 0, "0"; 90 gives "", "9", "0". A rate of 0 leaves all three
                ' boxes blank, because both the middle and last boxes test for zero.
                If IsDBNull(ds(0)("保険分特定治療給付率").ToString) = False Then
                    ' CDbl converts the rate text, so the field must hold numeric text whenever
                    ' this branch runs.
                    .Cells(48 + 62 * (c - 1), 85) = IIf(CDbl(ds(0)("保険分特定治療給付率").ToString) = 100, 1, "")
                    .Cells(48 + 62 * (c - 1), 90) = IIf(CDbl(ds(0)("保険分特定治療給付率").ToString) = 0, "", IIf(CDbl(ds(0)("保険分特定治療給付率").ToString) < 100, Left(ds(0)("保険分特定治療給付率").ToString, 1), 0))
                    .Cells(48 + 62 * (c - 1), 95) = IIf(CDbl(ds(0)("保険分特定治療給付率").ToString) = 0, "", Right(ds(0)("保険分特定治療給付率").ToString, 1))
                End If
                ' Row 49 holds the insurance claim amount, in the same six-box layout as the units
                ' on row 46, with the last box always written.
                If IsDBNull(ds(0)("保険分特定治療請求額").ToString) = False Then
                    .Cells(49 + 62 * (c - 1), 85) = IIf(Len(ds(0)("保険分特定治療請求額").ToString) = 6, Left(ds(0)("保険分特定治療請求額").ToString, 1), "")
                    .Cells(49 + 62 * (c - 1), 90) = IIf(Len(ds(0)("保険分特定治療請求額").ToString) = 6, Mid(ds(0)("保険分特定治療請求額").ToString, 2, 1), IIf(Len(ds(0)("保険分特定治療請求額").ToString) = 5, Left(ds(0)("保険分特定治療請求額").ToString, 1), ""))
                    .Cells(49 + 62 * (c - 1), 95) = IIf(Len(ds(0)("保険分特定治療請求額").ToString) = 6, Mid(ds(0)("保険分特定治療請求額").ToString, 3, 1), IIf(Len(ds(0)("保険分特定治療請求額").ToString) = 5, Mid(ds(0)("保険分特定治療請求額").ToString, 2, 1), IIf(Len(ds(0)("保険分特定治療請求額").ToString) = 4, Left(ds(0)("保険分特定治療請求額").ToString, 1), "")))
                    .Cells(49 + 62 * (c - 1), 100) = IIf(Len(ds(0)("保険分特定治療請求額").ToString) = 6, Mid(ds(0)("保険分特定治療請求額").ToString, 4, 1), IIf(Len(ds(0)("保険分特定治療請求額").ToString) = 5, Mid(ds(0)("保険分特定治療請求額").ToString, 3, 1), IIf(Len(ds(0)("保険分特定治療請求額").ToString) = 4, Mid(ds(0)("保険分特定治療請求額").ToString, 2, 1), IIf(Len(ds(0)("保険分特定治療請求額").ToString) = 3, Left(ds(0)("保険分特定治療請求額").ToString, 1), ""))))
                    .Cells(49 + 62 * (c - 1), 105) = IIf(Len(ds(0)("保険分特定治療請求額").ToString) = 6, Mid(ds(0)("保険分特定治療請求額").ToString, 5, 1), IIf(Len(ds(0)("保険分特定治療請求額").ToString) = 5, Mid(ds(0)("保険分特定治療請求額").ToString, 4, 1), IIf(Len(ds(0)("保険分特定治療請求額").ToString) = 4, Mid(ds(0)("保険分特定治療請求額").ToString, 3, 1), IIf(Len(ds(0)("保険分特定治療請求額").ToString) = 3, Mid(ds(0)("保険分特定治療請求額").ToString, 2, 1), IIf(Len(ds(0)("保険分特定治療請求額").ToString) = 2, Left(ds(0)("保険分特定治療請求額").ToString, 1), "")))))
                    .Cells(49 + 62 * (c - 1), 110) = Right(ds(0)("保険分特定治療請求額").ToString, 1)
                End If
                ' Row 50 holds the insurance user burden, in the same six-box layout with the last
                ' box always written.
                If IsDBNull(ds(0)("保険分特定治療利用者負担額").ToString) = False Then
                    .Cells(50 + 62 * (c - 1), 85) = IIf(Len(ds(0)("保険分特定治療利用者負担額").ToString) = 6, Left(ds(0)("保険分特定治療利用者負担額").ToString, 1), "")
                    .Cells(50 + 62 * (c - 1), 90) = IIf(Len(ds(0)("保険分特定治療利用者負担額").ToString) = 6, Mid(ds(0)("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(ds(0)("保険分特定治療利用者負担額").ToString) = 5, Left(ds(0)("保険分特定治療利用者負担額").ToString, 1), ""))
                    .Cells(50 + 62 * (c - 1), 95) = IIf(Len(ds(0)("保険分特定治療利用者負担額").ToString) = 6, Mid(ds(0)("保険分特定治療利用者負担額").ToString, 3, 1), IIf(Len(ds(0)("保険分特定治療利用者負担額").ToString) = 5, Mid(ds(0)("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(ds(0)("保険分特定治療利用者負担額").ToString) = 4, Left(ds(0)("保険分特定治療利用者負担額").ToString, 1), "")))
                    .Cells(50 + 62 * (c - 1), 100) = IIf(Len(ds(0)("保険分特定治療利用者負担額").ToString) = 6, Mid(ds(0)("保険分特定治療利用者負担額").ToString, 4, 1), IIf(Len(ds(0)("保険分特定治療利用者負担額").ToString) = 5, Mid(ds(0)("保険分特定治療利用者負担額").ToString, 3, 1), IIf(Len(ds(0)("保険分特定治療利用者負担額").ToString) = 4, Mid(ds(0)("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(ds(0)("保険分特定治療利用者負担額").ToString) = 3, Left(ds(0)("保険分特定治療利用者負担額").ToString, 1), ""))))
                    .Cells(50 + 62 * (c - 1), 105) = IIf(Len(ds(0)("保険分特定治療利用者負担額").ToString) = 6, Mid(ds(0)("保険分特定治療利用者負担額").ToString, 5, 1), IIf(Len(ds(0)("保険分特定治療利用者負担額").ToString) = 5, Mid(ds(0)("保険分特定治療利用者負担額").ToString, 4, 1), IIf(Len(ds(0)("保険分特定治療利用者負担額").ToString) = 4, Mid(ds(0)("保険分特定治療利用者負担額").ToString, 3, 1), IIf(Len(ds(0)("保険分特定治療利用者負担額").ToString) = 3, Mid(ds(0)("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(ds(0)("保険分特定治療利用者負担額").ToString) = 2, Left(ds(0)("保険分特定治療利用者負担額").ToString, 1), "")))))
                    .Cells(50 + 62 * (c - 1), 110) = Right(ds(0)("保険分特定治療利用者負担額").ToString, 1)
                End If
                ' The public-expense fields sit on the same rows, 46 to 50, in columns 115 to 140,
                ' also five apart. Row 46 takes the public units.
                If IsDBNull(ds(0)("公費分特定治療給付単位数").ToString) = False Then
                    .Cells(46 + 62 * (c - 1), 115) = IIf(Len(ds(0)("公費分特定治療給付単位数").ToString) = 6, Left(ds(0)("公費分特定治療給付単位数").ToString, 1), "")
                    .Cells(46 + 62 * (c - 1), 120) = IIf(Len(ds(0)("公費分特定治療給付単位数").ToString) = 6, Mid(ds(0)("公費分特定治療給付単位数").ToString, 2, 1), IIf(Len(ds(0)("公費分特定治療給付単位数").ToString) = 5, Left(ds(0)("公費分特定治療給付単位数").ToString, 1), ""))
                    .Cells(46 + 62 * (c - 1), 125) = IIf(Len(ds(0)("公費分特定治療給付単位数").ToString) = 6, Mid(ds(0)("公費分特定治療給付単位数").ToString, 3, 1), IIf(Len(ds(0)("公費分特定治療給付単位数").ToString) = 5, Mid(ds(0)("公費分特定治療給付単位数").ToString, 2, 1), IIf(Len(ds(0)("公費分特定治療給付単位数").ToString) = 4, Left(ds(0)("公費分特定治療給付単位数").ToString, 1), "")))
                    .Cells(46 + 62 * (c - 1), 130) = IIf(Len(ds(0)("公費分特定治療給付単位数").ToString) = 6, Mid(ds(0)("公費分特定治療給付単位数").ToString, 4, 1), IIf(Len(ds(0)("公費分特定治療給付単位数").ToString) = 5, Mid(ds(0)("公費分特定治療給付単位数").ToString, 3, 1), IIf(Len(ds(0)("公費分特定治療給付単位数").ToString) = 4, Mid(ds(0)("公費分特定治療給付単位数").ToString, 2, 1), IIf(Len(ds(0)("公費分特定治療給付単位数").ToString) = 3, Left(ds(0)("公費分特定治療給付単位数").ToString, 1), ""))))
                    .Cells(46 + 62 * (c - 1), 135) = IIf(Len(ds(0)("公費分特定治療給付単位数").ToString) = 6, Mid(ds(0)("公費分特定治療給付単位数").ToString, 5, 1), IIf(Len(ds(0)("公費分特定治療給付単位数").ToString) = 5, Mid(ds(0)("公費分特定治療給付単位数").ToString, 4, 1), IIf(Len(ds(0)("公費分特定治療給付単位数").ToString) = 4, Mid(ds(0)("公費分特定治療給付単位数").ToString, 3, 1), IIf(Len(ds(0)("公費分特定治療給付単位数").ToString) = 3, Mid(ds(0)("公費分特定治療給付単位数").ToString, 2, 1), IIf(Len(ds(0)("公費分特定治療給付単位数").ToString) = 2, Left(ds(0)("公費分特定治療給付単位数").ToString, 1), "")))))
                    .Cells(46 + 62 * (c - 1), 140) = Right(ds(0)("公費分特定治療給付単位数").ToString, 1)
                End If
                ' The public rate goes in columns 115, 120 and 125. Traced: 100 gives 1, 0, "0";
                ' 90 gives "", "9", "0". Unlike the insurance rate, the boxes here have no zero
                ' test, so 0 gives "", "0", "0".
                If IsDBNull(ds(0)("公費分特定治療給付率").ToString) = False Then
                    .Cells(48 + 62 * (c - 1), 115) = IIf(CDbl(ds(0)("公費分特定治療給付率").ToString) = 100, 1, "")
                    .Cells(48 + 62 * (c - 1), 120) = IIf(CDbl(ds(0)("公費分特定治療給付率").ToString) = 100, 0, IIf(CDbl(ds(0)("公費分特定治療給付率").ToString) < 100, Left(ds(0)("公費分特定治療給付率").ToString, 1), ""))
                    .Cells(48 + 62 * (c - 1), 125) = Right(ds(0)("公費分特定治療給付率").ToString, 1)
                End If
                ' Row 49 holds the public claim amount, in columns 115 to 140, using the six-box
                ' scheme.
                If IsDBNull(ds(0)("公費分特定治療請求額").ToString) = False Then
                    .Cells(49 + 62 * (c - 1), 115) = IIf(Len(ds(0)("公費分特定治療請求額").ToString) = 6, Left(ds(0)("公費分特定治療請求額").ToString, 1), "")
                    .Cells(49 + 62 * (c - 1), 120) = IIf(Len(ds(0)("公費分特定治療請求額").ToString) = 6, Mid(ds(0)("公費分特定治療請求額").ToString, 2, 1), IIf(Len(ds(0)("公費分特定治療請求額").ToString) = 5, Left(ds(0)("公費分特定治療請求額").ToString, 1), ""))
                    .Cells(49 + 62 * (c - 1), 125) = IIf(Len(ds(0)("公費分特定治療請求額").ToString) = 6, Mid(ds(0)("公費分特定治療請求額").ToString, 3, 1), IIf(Len(ds(0)("公費分特定治療請求額").ToString) = 5, Mid(ds(0)("公費分特定治療請求額").ToString, 2, 1), IIf(Len(ds(0)("公費分特定治療請求額").ToString) = 4, Left(ds(0)("公費分特定治療請求額").ToString, 1), "")))
                    .Cells(49 + 62 * (c - 1), 130) = IIf(Len(ds(0)("公費分特定治療請求額").ToString) = 6, Mid(ds(0)("公費分特定治療請求額").ToString, 4, 1), IIf(Len(ds(0)("公費分特定治療請求額").ToString) = 5, Mid(ds(0)("公費分特定治療請求額").ToString, 3, 1), IIf(Len(ds(0)("公費分特定治療請求額").ToString) = 4, Mid(ds(0)("公費分特定治療請求額").ToString, 2, 1), IIf(Len(ds(0)("公費分特定治療請求額").ToString) = 3, Left(ds(0)("公費分特定治療請求額").ToString, 1), ""))))
                    .Cells(49 + 62 * (c - 1), 135) = IIf(Len(ds(0)("公費分特定治療請求額").ToString) = 6, Mid(ds(0)("公費分特定治療請求額").ToString, 5, 1), IIf(Len(ds(0)("公費分特定治療請求額").ToString) = 5, Mid(ds(0)("公費分特定治療請求額").ToString, 4, 1), IIf(Len(ds(0)("公費分特定治療請求額").ToString) = 4, Mid(ds(0)("公費分特定治療請求額").ToString, 3, 1), IIf(Len(ds(0)("公費分特定治療請求額").ToString) = 3, Mid(ds(0)("公費分特定治療請求額").ToString, 2, 1), IIf(Len(ds(0)("公費分特定治療請求額").ToString) = 2, Left(ds(0)("公費分特定治療請求額").ToString, 1), "")))))
                    .Cells(49 + 62 * (c - 1), 140) = Right(ds(0)("公費分特定治療請求額").ToString, 1)
                End If
                ' Row 50 holds the public user burden, in columns 115 to 140, using the same
                ' six-box scheme.
                If IsDBNull(ds(0)("公費分特定治療利用者負担額").ToString) = False Then
                    .Cells(50 + 62 * (c - 1), 115) = IIf(Len(ds(0)("公費分特定治療利用者負担額").ToString) = 6, Left(ds(0)("公費分特定治療利用者負担額").ToString, 1), "")
                    .Cells(50 + 62 * (c - 1), 120) = IIf(Len(ds(0)("公費分特定治療利用者負担額").ToString) = 6, Mid(ds(0)("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(ds(0)("公費分特定治療利用者負担額").ToString) = 5, Left(ds(0)("公費分特定治療利用者負担額").ToString, 1), ""))
                    .Cells(50 + 62 * (c - 1), 125) = IIf(Len(ds(0)("公費分特定治療利用者負担額").ToString) = 6, Mid(ds(0)("公費分特定治療利用者負担額").ToString, 3, 1), IIf(Len(ds(0)("公費分特定治療利用者負担額").ToString) = 5, Mid(ds(0)("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(ds(0)("公費分特定治療利用者負担額").ToString) = 4, Left(ds(0)("公費分特定治療利用者負担額").ToString, 1), "")))
                    .Cells(50 + 62 * (c - 1), 130) = IIf(Len(ds(0)("公費分特定治療利用者負担額").ToString) = 6, Mid(ds(0)("公費分特定治療利用者負担額").ToString, 4, 1), IIf(Len(ds(0)("公費分特定治療利用者負担額").ToString) = 5, Mid(ds(0)("公費分特定治療利用者負担額").ToString, 3, 1), IIf(Len(ds(0)("公費分特定治療利用者負担額").ToString) = 4, Mid(ds(0)("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(ds(0)("公費分特定治療利用者負担額").ToString) = 3, Left(ds(0)("公費分特定治療利用者負担額").ToString, 1), ""))))
                    .Cells(50 + 62 * (c - 1), 135) = IIf(Len(ds(0)("公費分特定治療利用者負担額").ToString) = 6, Mid(ds(0)("公費分特定治療利用者負担額").ToString, 5, 1), IIf(Len(ds(0)("公費分特定治療利用者負担額").ToString) = 5, Mid(ds(0)("公費分特定治療利用者負担額").ToString, 4, 1), IIf(Len(ds(0)("公費分特定治療利用者負担額").ToString) = 4, Mid(ds(0)("公費分特定治療利用者負担額").ToString, 3, 1), IIf(Len(ds(0)("公費分特定治療利用者負担額").ToString) = 3, Mid(ds(0)("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(ds(0)("公費分特定治療利用者負担額").ToString) = 2, Left(ds(0)("公費分特定治療利用者負担額").ToString, 1), "")))))
                    .Cells(50 + 62 * (c - 1), 140) = Right(ds(0)("公費分特定治療利用者負担額").ToString, 1)
                End If
                ' Rows 53 to 56 also carry 利用者負担額1 to 4 on the right side, in five boxes at
                ' columns 130, 133, 136, 139 and 142. These fields are right-aligned to five
                ' characters instead of six. Example: "4321" gives "", "4", "3", "2", "1". A zero
                ' gives five blanks without any separate clearing step, because the leading boxes
                ' need length 2 or more and the last box tests for zero.
                If IsDBNull(ds(0)("利用者負担額1").ToString) = False Then
                    .Cells(53 + 62 * (c - 1), 130) = IIf(Len(ds(0)("利用者負担額1").ToString) = 5, Left(ds(0)("利用者負担額1").ToString, 1), "")
                    .Cells(53 + 62 * (c - 1), 133) = IIf(Len(ds(0)("利用者負担額1").ToString) = 5, Mid(ds(0)("利用者負担額1").ToString, 2, 1), IIf(Len(ds(0)("利用者負担額1").ToString) = 4, Left(ds(0)("利用者負担額1").ToString, 1), ""))
                    .Cells(53 + 62 * (c - 1), 136) = IIf(Len(ds(0)("利用者負担額1").ToString) = 5, Mid(ds(0)("利用者負担額1").ToString, 3, 1), IIf(Len(ds(0)("利用者負担額1").ToString) = 4, Mid(ds(0)("利用者負担額1").ToString, 2, 1), IIf(Len(ds(0)("利用者負担額1").ToString) = 3, Left(ds(0)("利用者負担額1").ToString, 1), "")))
                    .Cells(53 + 62 * (c - 1), 139) = IIf(Len(ds(0)("利用者負担額1").ToString) = 5, Mid(ds(0)("利用者負担額1").ToString, 4, 1), IIf(Len(ds(0)("利用者負担額1").ToString) = 4, Mid(ds(0)("利用者負担額1").ToString, 3, 1), IIf(Len(ds(0)("利用者負担額1").ToString) = 3, Mid(ds(0)("利用者負担額1").ToString, 2, 1), IIf(Len(ds(0)("利用者負担額1").ToString) = 2, Left(ds(0)("利用者負担額1").ToString, 1), ""))))
                    .Cells(53 + 62 * (c - 1), 142) = IIf(CDbl(ds(0)("利用者負担額1").ToString) = 0, "", Right(ds(0)("利用者負担額1").ToString, 1))
                End If
                ' 利用者負担額2 goes in the same five boxes, on the row of 保険分2.
                If IsDBNull(ds(0)("利用者負担額2").ToString) = False Then
                    .Cells(54 + 62 * (c - 1), 130) = IIf(Len(ds(0)("利用者負担額2").ToString) = 5, Left(ds(0)("利用者負担額2").ToString, 1), "")
                    .Cells(54 + 62 * (c - 1), 133) = IIf(Len(ds(0)("利用者負担額2").ToString) = 5, Mid(ds(0)("利用者負担額2").ToString, 2, 1), IIf(Len(ds(0)("利用者負担額2").ToString) = 4, Left(ds(0)("利用者負担額2").ToString, 1), ""))
                    .Cells(54 + 62 * (c - 1), 136) = IIf(Len(ds(0)("利用者負担額2").ToString) = 5, Mid(ds(0)("利用者負担額2").ToString, 3, 1), IIf(Len(ds(0)("利用者負担額2").ToString) = 4, Mid(ds(0)("利用者負担額2").ToString, 2, 1), IIf(Len(ds(0)("利用者負担額2").ToString) = 3, Left(ds(0)("利用者負担額2").ToString, 1), "")))
                    .Cells(54 + 62 * (c - 1), 139) = IIf(Len(ds(0)("利用者負担額2").ToString) = 5, Mid(ds(0)("利用者負担額2").ToString, 4, 1), IIf(Len(ds(0)("利用者負担額2").ToString) = 4, Mid(ds(0)("利用者負担額2").ToString, 3, 1), IIf(Len(ds(0)("利用者負担額2").ToString) = 3, Mid(ds(0)("利用者負担額2").ToString, 2, 1), IIf(Len(ds(0)("利用者負担額2").ToString) = 2, Left(ds(0)("利用者負担額2").ToString, 1), ""))))
                    .Cells(54 + 62 * (c - 1), 142) = IIf(CDbl(ds(0)("利用者負担額2").ToString) = 0, "", Right(ds(0)("利用者負担額2").ToString, 1))
                End If
                ' 利用者負担額3 goes in the same five boxes, on the row of 保険分3.
                If IsDBNull(ds(0)("利用者負担額3").ToString) = False Then
                    .Cells(55 + 62 * (c - 1), 130) = IIf(Len(ds(0)("利用者負担額3").ToString) = 5, Left(ds(0)("利用者負担額3").ToString, 1), "")
                    .Cells(55 + 62 * (c - 1), 133) = IIf(Len(ds(0)("利用者負担額3").ToString) = 5, Mid(ds(0)("利用者負担額3").ToString, 2, 1), IIf(Len(ds(0)("利用者負担額3").ToString) = 4, Left(ds(0)("利用者負担額3").ToString, 1), ""))
                    .Cells(55 + 62 * (c - 1), 136) = IIf(Len(ds(0)("利用者負担額3").ToString) = 5, Mid(ds(0)("利用者負担額3").ToString, 3, 1), IIf(Len(ds(0)("利用者負担額3").ToString) = 4, Mid(ds(0)("利用者負担額3").ToString, 2, 1), IIf(Len(ds(0)("利用者負担額3").ToString) = 3, Left(ds(0)("利用者負担額3").ToString, 1), "")))
                    .Cells(55 + 62 * (c - 1), 139) = IIf(Len(ds(0)("利用者負担額3").ToString) = 5, Mid(ds(0)("利用者負担額3").ToString, 4, 1), IIf(Len(ds(0)("利用者負担額3").ToString) = 4, Mid(ds(0)("利用者負担額3").ToString, 3, 1), IIf(Len(ds(0)("利用者負担額3").ToString) = 3, Mid(ds(0)("利用者負担額3").ToString, 2, 1), IIf(Len(ds(0)("利用者負担額3").ToString) = 2, Left(ds(0)("利用者負担額3").ToString, 1), ""))))
                    .Cells(55 + 62 * (c - 1), 142) = IIf(CDbl(ds(0)("利用者負担額3").ToString) = 0, "", Right(ds(0)("利用者負担額3").ToString, 1))
                End If
                ' 利用者負担額4 goes in the same five boxes, on the row of 保険分4.
                If IsDBNull(ds(0)("利用者負担額4").ToString) = False Then
                    .Cells(56 + 62 * (c - 1), 130) = IIf(Len(ds(0)("利用者負担額4").ToString) = 5, Left(ds(0)("利用者負担額4").ToString, 1), "")
                    .Cells(56 + 62 * (c - 1), 133) = IIf(Len(ds(0)("利用者負担額4").ToString) = 5, Mid(ds(0)("利用者負担額4").ToString, 2, 1), IIf(Len(ds(0)("利用者負担額4").ToString) = 4, Left(ds(0)("利用者負担額4").ToString, 1), ""))
                    .Cells(56 + 62 * (c - 1), 136) = IIf(Len(ds(0)("利用者負担額4").ToString) = 5, Mid(ds(0)("利用者負担額4").ToString, 3, 1), IIf(Len(ds(0)("利用者負担額4").ToString) = 4, Mid(ds(0)("利用者負担額4").ToString, 2, 1), IIf(Len(ds(0)("利用者負担額4").ToString) = 3, Left(ds(0)("利用者負担額4").ToString, 1), "")))
                    .Cells(56 + 62 * (c - 1), 139) = IIf(Len(ds(0)("利用者負担額4").ToString) = 5, Mid(ds(0)("利用者負担額4").ToString, 4, 1), IIf(Len(ds(0)("利用者負担額4").ToString) = 4, Mid(ds(0)("利用者負担額4").ToString, 3, 1), IIf(Len(ds(0)("利用者負担額4").ToString) = 3, Mid(ds(0)("利用者負担額4").ToString, 2, 1), IIf(Len(ds(0)("利用者負担額4").ToString) = 2, Left(ds(0)("利用者負担額4").ToString, 1), ""))))
                    .Cells(56 + 62 * (c - 1), 142) = IIf(CDbl(ds(0)("利用者負担額4").ToString) = 0, "", Right(ds(0)("利用者負担額4").ToString, 1))
                End If
                ' Row 57, left side, holds 費用額合計 in six boxes three columns apart, at 73 to 88. It
                ' uses the same right-aligned scheme as the insurance rows.
                If IsDBNull(ds(0)("費用額合計").ToString) = False Then
                    .Cells(57 + 62 * (c - 1), 73) = IIf(Len(ds(0)("費用額合計").ToString) = 6, Left(ds(0)("費用額合計").ToString, 1), "")
                    .Cells(57 + 62 * (c - 1), 76) = IIf(Len(ds(0)("費用額合計").ToString) = 6, Mid(ds(0)("費用額合計").ToString, 2, 1), IIf(Len(ds(0)("費用額合計").ToString) = 5, Left(ds(0)("費用額合計").ToString, 1), ""))
                    .Cells(57 + 62 * (c - 1), 79) = IIf(Len(ds(0)("費用額合計").ToString) = 6, Mid(ds(0)("費用額合計").ToString, 3, 1), IIf(Len(ds(0)("費用額合計").ToString) = 5, Mid(ds(0)("費用額合計").ToString, 2, 1), IIf(Len(ds(0)("費用額合計").ToString) = 4, Left(ds(0)("費用額合計").ToString, 1), "")))
                    .Cells(57 + 62 * (c - 1), 82) = IIf(Len(ds(0)("費用額合計").ToString) = 6, Mid(ds(0)("費用額合計").ToString, 4, 1), IIf(Len(ds(0)("費用額合計").ToString) = 5, Mid(ds(0)("費用額合計").ToString, 3, 1), IIf(Len(ds(0)("費用額合計").ToString) = 4, Mid(ds(0)("費用額合計").ToString, 2, 1), IIf(Len(ds(0)("費用額合計").ToString) = 3, Left(ds(0)("費用額合計").ToString, 1), ""))))
                    .Cells(57 + 62 * (c - 1), 85) = IIf(Len(ds(0)("費用額合計").ToString) = 6, Mid(ds(0)("費用額合計").ToString, 5, 1), IIf(Len(ds(0)("費用額合計").ToString) = 5, Mid(ds(0)("費用額合計").ToString, 4, 1), IIf(Len(ds(0)("費用額合計").ToString) = 4, Mid(ds(0)("費用額合計").ToString, 3, 1), IIf(Len(ds(0)("費用額合計").ToString) = 3, Mid(ds(0)("費用額合計").ToString, 2, 1), IIf(Len(ds(0)("費用額合計").ToString) = 2, Left(ds(0)("費用額合計").ToString, 1), "")))))
                    .Cells(57 + 62 * (c - 1), 88) = IIf(CDbl(ds(0)("費用額合計").ToString) = 0, "", Right(ds(0)("費用額合計").ToString, 1))
                End If
                ' Blanks the total's six boxes when the text starts with "0". This overrides the
                ' writes just above, so the order matters as it does for the insurance rows.
                If Left(ds(0)("費用額合計").ToString, 1) = 0 Then
                    .Cells(57 + 62 * (c - 1), 73) = ""
                    .Cells(57 + 62 * (c - 1), 76) = ""
                    .Cells(57 + 62 * (c - 1), 79) = ""
                    .Cells(57 + 62 * (c - 1), 82) = ""
                    .Cells(57 + 62 * (c - 1), 85) = ""
                    .Cells(57 + 62 * (c - 1), 88) = ""
                End If
                ' Row 57, right side, holds 利用者負担額合計 in the same five boxes, 130 to 142, as the
                ' per-row user burdens above it.
                If IsDBNull(ds(0)("利用者負担額合計").ToString) = False Then
                    .Cells(57 + 62 * (c - 1), 130) = IIf(Len(ds(0)("利用者負担額合計").ToString) = 5, Left(ds(0)("利用者負担額合計").ToString, 1), "")
                    .Cells(57 + 62 * (c - 1), 133) = IIf(Len(ds(0)("利用者負担額合計").ToString) = 5, Mid(ds(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(ds(0)("利用者負担額合計").ToString) = 4, Left(ds(0)("利用者負担額合計").ToString, 1), ""))
                    .Cells(57 + 62 * (c - 1), 136) = IIf(Len(ds(0)("利用者負担額合計").ToString) = 5, Mid(ds(0)("利用者負担額合計").ToString, 3, 1), IIf(Len(ds(0)("利用者負担額合計").ToString) = 4, Mid(ds(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(ds(0)("利用者負担額合計").ToString) = 3, Left(ds(0)("利用者負担額合計").ToString, 1), "")))
                    .Cells(57 + 62 * (c - 1), 139) = IIf(Len(ds(0)("利用者負担額合計").ToString) = 5, Mid(ds(0)("利用者負担額合計").ToString, 4, 1), IIf(Len(ds(0)("利用者負担額合計").ToString) = 4, Mid(ds(0)("利用者負担額合計").ToString, 3, 1), IIf(Len(ds(0)("利用者負担額合計").ToString) = 3, Mid(ds(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(ds(0)("利用者負担額合計").ToString) = 2, Left(ds(0)("利用者負担額合計").ToString, 1), ""))))
                    .Cells(57 + 62 * (c - 1), 142) = IIf(CDbl(ds(0)("利用者負担額合計").ToString) = 0, "", Right(ds(0)("利用者負担額合計").ToString, 1))
                End If
                ' Row 58 takes 保険分請求額 in columns 91 to 106, the same columns as insurance rows 53
                ' to 56, so the claim lines up under them.
                If IsDBNull(ds(0)("保険分請求額").ToString) = False Then
                    .Cells(58 + 62 * (c - 1), 91) = IIf(Len(ds(0)("保険分請求額").ToString) = 6, Left(ds(0)("保険分請求額").ToString, 1), "")
                    .Cells(58 + 62 * (c - 1), 94) = IIf(Len(ds(0)("保険分請求額").ToString) = 6, Mid(ds(0)("保険分請求額").ToString, 2, 1), IIf(Len(ds(0)("保険分請求額").ToString) = 5, Left(ds(0)("保険分請求額").ToString, 1), ""))
                    .Cells(58 + 62 * (c - 1), 97) = IIf(Len(ds(0)("保険分請求額").ToString) = 6, Mid(ds(0)("保険分請求額").ToString, 3, 1), IIf(Len(ds(0)("保険分請求額").ToString) = 5, Mid(ds(0)("保険分請求額").ToString, 2, 1), IIf(Len(ds(0)("保険分請求額").ToString) = 4, Left(ds(0)("保険分請求額").ToString, 1), "")))
                    .Cells(58 + 62 * (c - 1), 100) = IIf(Len(ds(0)("保険分請求額").ToString) = 6, Mid(ds(0)("保険分請求額").ToString, 4, 1), IIf(Len(ds(0)("保険分請求額").ToString) = 5, Mid(ds(0)("保険分請求額").ToString, 3, 1), IIf(Len(ds(0)("保険分請求額").ToString) = 4, Mid(ds(0)("保険分請求額").ToString, 2, 1), IIf(Len(ds(0)("保険分請求額").ToString) = 3, Left(ds(0)("保険分請求額").ToString, 1), ""))))
                    .Cells(58 + 62 * (c - 1), 103) = IIf(Len(ds(0)("保険分請求額").ToString) = 6, Mid(ds(0)("保険分請求額").ToString, 5, 1), IIf(Len(ds(0)("保険分請求額").ToString) = 5, Mid(ds(0)("保険分請求額").ToString, 4, 1), IIf(Len(ds(0)("保険分請求額").ToString) = 4, Mid(ds(0)("保険分請求額").ToString, 3, 1), IIf(Len(ds(0)("保険分請求額").ToString) = 3, Mid(ds(0)("保険分請求額").ToString, 2, 1), IIf(Len(ds(0)("保険分請求額").ToString) = 2, Left(ds(0)("保険分請求額").ToString, 1), "")))))
                    .Cells(58 + 62 * (c - 1), 106) = IIf(CDbl(ds(0)("保険分請求額").ToString) = 0, "", Right(ds(0)("保険分請求額").ToString, 1))
                End If
                ' Blanks row 58 when the claim starts with "0", after the writes, as for the other
                ' totals.
                If Left(ds(0)("保険分請求額").ToString, 1) = 0 Then
                    .Cells(58 + 62 * (c - 1), 91) = ""
                    .Cells(58 + 62 * (c - 1), 94) = ""
                    .Cells(58 + 62 * (c - 1), 97) = ""
                    .Cells(58 + 62 * (c - 1), 100) = ""
                    .Cells(58 + 62 * (c - 1), 103) = ""
                    .Cells(58 + 62 * (c - 1), 106) = ""
                End If
            Next c
        End With
        ' Prompts are turned off so that SaveAs overwrites the opened file without asking and the
        ' close raises no dialog. They are turned back on before Quit.
        xlApp.DisplayAlerts = False
        ' Excel's Version string is converted with CDbl, and 12 and above are the versions that
        ' handle the .xlsx format. The workbook is saved and closed only in this branch.
        If CDbl(xlApp.Version) >= 12 Then
            'Application オブジェクトのバージョン番号をチェック
            xlBookPath = Environment.GetFolderPath(System.Environment.SpecialFolder.Personal) + "\居宅サービス介護給付費明細書（様式第五の二複数公費1）(" + 提供サービス_実績フォロー.氏名.Text + "_" + 提供サービス_実績フォロー.cbo実施年月.Text + ").xlsx"
            ' ActiveWorkbook is the workbook opened above, because this hidden instance opened
            ' only that one.
            CType(xlApp.ActiveWorkbook, Microsoft.Office.Interop.Excel._Workbook).SaveAs(xlBookPath)
            '「上書きしますか」が無い
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' Close(True) saves changes again on closing, and with alerts off no prompt appears.
            CType(xlApp.ActiveWorkbook, Microsoft.Office.Interop.Excel._Workbook).Close(True)
        End If
        ' Restores the alert setting before the instance ends.
        xlApp.DisplayAlerts = True
        ' Quit ends the hidden Excel instance, and MRComObject is then given the application
        ' object.
        xlApp.Quit()
        MRComObject(xlApp)

    End Sub
End Module
