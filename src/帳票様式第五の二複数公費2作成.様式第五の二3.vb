' Fills in a benefit statement workbook for one client and month from a single database row, one
' character per boxed cell. The workbook is opened from the Documents folder under a name built
' from the client name and month shown on the 提供サービス_実績フォロー form, and only its first worksheet is
' written. The row comes from table 様式第五, filtered by that month and by the form's 整理番号. Each
' amount is split into characters placed flush right across a run of cells, and every field is
' written twice, into two copies of the form 62 rows apart. The steps run in a fixed order: query,
' then digits, then the zero-clearing overrides, then save and close, with the Excel instance quit
' in Finally on every path.
Imports Microsoft.Office.Interop
Partial Module 帳票様式第五の二複数公費2作成

    ''' <summary>
    ''' Takes no arguments and reads everything from the 提供サービス_実績フォロー form. 氏名 and cbo実施年月 build
    ''' the file name, cbo実施年月 also filters the query, and txt整理番号 picks the record. It returns
    ''' nothing; the result is the saved workbook. Any exception from opening the file, the query or
    ''' a number conversion reaches the caller after the Finally block has shut Excel down, because
    ''' there is no Catch.
    ''' </summary>
    Public Sub 様式第五の二3()

        ' The Excel instance is created before Try so that the Finally block can reach it. A
        ' failure anywhere inside Try still ends with this instance quit.
        Dim xlExcel As New Excel.Application
        Dim xlBooks As Excel.Workbooks = xlExcel.Workbooks
        Dim xlBook As Excel.Workbook
        Try

        ' The template must already exist in Documents under exactly this name, built from
        ' the client name and the month chosen on the form. Open raises an exception if the file
        ' is absent. The saved copy uses the same name under Documents, so both names must change
        ' together.
        Dim Book As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第五の二複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The empty second argument leaves UpdateLinks at its default, and False for ReadOnly
        ' opens the workbook for editing rather than read-only.
        xlBook = xlBooks.Open(Book, , False)
        Dim ShtObj As Excel.Sheets = xlBook.Worksheets
        ' Excel collections start at 1, so Item(1) is the leftmost worksheet. Every cell written
        ' below goes to this sheet, and any other sheets in the template are left as they are.
        Dim StockSheet As Excel.Worksheet = ShtObj.Item(1)


        '表示
        xlExcel.Visible = False
        '表示
        xlExcel.Visible = False

        'まずは接続オブジェクト(OleDbConnection)の設定を行います。
        Dim Con As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        'データベース接続
        Con.Open()
        'OleDbDataAdapterオブジェクト作成
        Dim da As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第五 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), Con)
        ' OLE DB binds parameters by position, not by name, so this value fills the single ? in
        ' the SQL; a parameter added ahead of it would shift the binding. The value is passed as
        ' the combo box's text, so it must match the stored 実施年月 in that exact form.
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        'データテーブル作成
        Dim 様式データテーブル As New DataTable
        'データセット作成
        da.Fill(様式データテーブル)
        ' The table keeps its data after the connection closes, so every read below works from
        ' memory.
        Con.Close()

        ' mei and fNum each run from 1 to 2 and add (n - 1) * 62 to the sheet row, so the same
        ' values go into two blocks of the sheet. n = 1 gives the base row and n = 2 gives the
        ' base row plus 62; sheet row 53, for example, is repeated on row 115.
        Dim mei As Integer
        Dim fNum As Integer
        ' Inside this block, .Cells(row, column) addresses a cell of StockSheet by number, and
        ' assigning to it sets the cell's value. Column 91, for example, is column CM.
        With StockSheet
            ' The first loop writes the four 保険分 amounts on sheet rows 53 to 56 of each copy, six
            ' cells each, at columns 91, 94, 97, 100, 103 and 106.
            For fNum = 1 To 2
                ' A null column skips its whole row of cells, so the template's own contents in
                ' those cells stay as they were. Item by column name raises an exception if SELECT
                ' * returns no column with that name, so every name used here must exist in 様式第五.
                If Not IsDBNull(様式データテーブル.Rows(0).Item("保険分1")) Then

                    ' Each cell gets one character chosen by the text's length, so the number sits
                    ' flush right, and the first cell is filled only for six characters. For 12345
                    ' (length 5), column 91 stays empty and columns 94 to 106 receive 1, 2, 3, 4
                    ' and 5. For 7, only column 106 gets a digit.
                    .Cells(53 + (fNum - 1) * 62, 91) = IIf(Len(様式データテーブル.Rows(0).Item("保険分1").ToString) = 6, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("保険分1").ToString, 1), "")
                    ' IIf evaluates every branch before choosing, so Mid and Left run on the text
                    ' for all lengths. Mid with a start past the end of the text returns no
                    ' characters instead of raising an error, so short values pass through these
                    ' lines without failing.
                    .Cells(53 + (fNum - 1) * 62, 94) = IIf(Len(様式データテーブル.Rows(0).Item("保険分1").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("保険分1").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分1").ToString) = 5, Left(様式データテーブル.Rows(0).Item("保険分1").ToString, 1), ""))
                    ' Column 97 is the fourth cell from the right, so it is filled for lengths 4,
                    ' 5 and 6, with the first, second or third character respectively.
                    .Cells(53 + (fNum - 1) * 62, 97) = IIf(Len(様式データテーブル.Rows(0).Item("保険分1").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("保険分1").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分1").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("保険分1").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分1").ToString) = 4, Left(様式データテーブル.Rows(0).Item("保険分1").ToString, 1), "")))
                    ' A value longer than six characters matches none of the tested lengths, so
                    ' cells 91 to 103 get nothing and only its last character reaches column 106.
                    ' The same holds for every field below, measured against its own cell count.
                    .Cells(53 + (fNum - 1) * 62, 100) = IIf(Len(様式データテーブル.Rows(0).Item("保険分1").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("保険分1").ToString, 4, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分1").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("保険分1").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分1").ToString) = 4, Mid(様式データテーブル.Rows(0).Item("保険分1").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分1").ToString) = 3, Left(様式データテーブル.Rows(0).Item("保険分1").ToString, 1), ""))))
                    ' Column 103 is the second cell from the right. It is filled for any length
                    ' from 2 to 6, always with the second-to-last character.
                    .Cells(53 + (fNum - 1) * 62, 103) = IIf(Len(様式データテーブル.Rows(0).Item("保険分1").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("保険分1").ToString, 5, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分1").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("保険分1").ToString, 4, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分1").ToString) = 4, Mid(様式データテーブル.Rows(0).Item("保険分1").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分1").ToString) = 3, Mid(様式データテーブル.Rows(0).Item("保険分1").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分1").ToString) = 2, Left(様式データテーブル.Rows(0).Item("保険分1").ToString, 1), "")))))
                    ' The last cell takes the final character in every case except a value equal
                    ' to 0, which leaves it empty; with the length rules, a zero amount therefore
                    ' prints no digits at all. CDbl raises an exception if the text is not a
                    ' number.
                    .Cells(53 + (fNum - 1) * 62, 106) = IIf(CDbl(様式データテーブル.Rows(0).Item("保険分1").ToString) = 0, "", Microsoft.VisualBasic.Right(様式データテーブル.Rows(0).Item("保険分1").ToString, 1))

                End If

                ' 保険分2 uses the same layout as 保険分1, one row lower: sheet row 54, or 116 in the
                ' second copy.
                If Not IsDBNull(様式データテーブル.Rows(0).Item("保険分2")) Then

                    ' To move these cells, change every line in this block and also the matching
                    ' clearing block further down, which repeats the same six columns.
                    .Cells(54 + (fNum - 1) * 62, 91) = IIf(Len(様式データテーブル.Rows(0).Item("保険分2").ToString) = 6, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("保険分2").ToString, 1), "")
                    .Cells(54 + (fNum - 1) * 62, 94) = IIf(Len(様式データテーブル.Rows(0).Item("保険分2").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("保険分2").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分2").ToString) = 5, Left(様式データテーブル.Rows(0).Item("保険分2").ToString, 1), ""))
                    .Cells(54 + (fNum - 1) * 62, 97) = IIf(Len(様式データテーブル.Rows(0).Item("保険分2").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("保険分2").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分2").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("保険分2").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分2").ToString) = 4, Left(様式データテーブル.Rows(0).Item("保険分2").ToString, 1), "")))
                    .Cells(54 + (fNum - 1) * 62, 100) = IIf(Len(様式データテーブル.Rows(0).Item("保険分2").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("保険分2").ToString, 4, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分2").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("保険分2").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分2").ToString) = 4, Mid(様式データテーブル.Rows(0).Item("保険分2").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分2").ToString) = 3, Left(様式データテーブル.Rows(0).Item("保険分2").ToString, 1), ""))))
                    .Cells(54 + (fNum - 1) * 62, 103) = IIf(Len(様式データテーブル.Rows(0).Item("保険分2").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("保険分2").ToString, 5, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分2").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("保険分2").ToString, 4, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分2").ToString) = 4, Mid(様式データテーブル.Rows(0).Item("保険分2").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分2").ToString) = 3, Mid(様式データテーブル.Rows(0).Item("保険分2").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分2").ToString) = 2, Left(様式データテーブル.Rows(0).Item("保険分2").ToString, 1), "")))))
                    .Cells(54 + (fNum - 1) * 62, 106) = IIf(CDbl(様式データテーブル.Rows(0).Item("保険分2").ToString) = 0, "", Microsoft.VisualBasic.Right(様式データテーブル.Rows(0).Item("保険分2").ToString, 1))

                End If
                ' 保険分3 goes on sheet row 55, or 117 in the second copy.
                If Not IsDBNull(様式データテーブル.Rows(0).Item("保険分3")) Then

                    .Cells(55 + (fNum - 1) * 62, 91) = IIf(Len(様式データテーブル.Rows(0).Item("保険分3").ToString) = 6, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("保険分3").ToString, 1), "")
                    .Cells(55 + (fNum - 1) * 62, 94) = IIf(Len(様式データテーブル.Rows(0).Item("保険分3").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("保険分3").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分3").ToString) = 5, Left(様式データテーブル.Rows(0).Item("保険分3").ToString, 1), ""))
                    .Cells(55 + (fNum - 1) * 62, 97) = IIf(Len(様式データテーブル.Rows(0).Item("保険分3").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("保険分3").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分3").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("保険分3").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分3").ToString) = 4, Left(様式データテーブル.Rows(0).Item("保険分3").ToString, 1), "")))
                    .Cells(55 + (fNum - 1) * 62, 100) = IIf(Len(様式データテーブル.Rows(0).Item("保険分3").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("保険分3").ToString, 4, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分3").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("保険分3").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分3").ToString) = 4, Mid(様式データテーブル.Rows(0).Item("保険分3").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分3").ToString) = 3, Left(様式データテーブル.Rows(0).Item("保険分3").ToString, 1), ""))))
                    .Cells(55 + (fNum - 1) * 62, 103) = IIf(Len(様式データテーブル.Rows(0).Item("保険分3").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("保険分3").ToString, 5, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分3").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("保険分3").ToString, 4, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分3").ToString) = 4, Mid(様式データテーブル.Rows(0).Item("保険分3").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分3").ToString) = 3, Mid(様式データテーブル.Rows(0).Item("保険分3").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分3").ToString) = 2, Left(様式データテーブル.Rows(0).Item("保険分3").ToString, 1), "")))))
                    .Cells(55 + (fNum - 1) * 62, 106) = IIf(CDbl(様式データテーブル.Rows(0).Item("保険分3").ToString) = 0, "", Microsoft.VisualBasic.Right(様式データテーブル.Rows(0).Item("保険分3").ToString, 1))

                End If
                ' 保険分4 goes on sheet row 56, or 118 in the second copy.
                If Not IsDBNull(様式データテーブル.Rows(0).Item("保険分4")) Then

                    .Cells(56 + (fNum - 1) * 62, 91) = IIf(Len(様式データテーブル.Rows(0).Item("保険分4").ToString) = 6, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("保険分4").ToString, 1), "")
                    .Cells(56 + (fNum - 1) * 62, 94) = IIf(Len(様式データテーブル.Rows(0).Item("保険分4").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("保険分4").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分4").ToString) = 5, Left(様式データテーブル.Rows(0).Item("保険分4").ToString, 1), ""))
                    .Cells(56 + (fNum - 1) * 62, 97) = IIf(Len(様式データテーブル.Rows(0).Item("保険分4").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("保険分4").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分4").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("保険分4").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分4").ToString) = 4, Left(様式データテーブル.Rows(0).Item("保険分4").ToString, 1), "")))
                    .Cells(56 + (fNum - 1) * 62, 100) = IIf(Len(様式データテーブル.Rows(0).Item("保険分4").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("保険分4").ToString, 4, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分4").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("保険分4").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分4").ToString) = 4, Mid(様式データテーブル.Rows(0).Item("保険分4").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分4").ToString) = 3, Left(様式データテーブル.Rows(0).Item("保険分4").ToString, 1), ""))))
                    .Cells(56 + (fNum - 1) * 62, 103) = IIf(Len(様式データテーブル.Rows(0).Item("保険分4").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("保険分4").ToString, 5, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分4").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("保険分4").ToString, 4, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分4").ToString) = 4, Mid(様式データテーブル.Rows(0).Item("保険分4").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分4").ToString) = 3, Mid(様式データテーブル.Rows(0).Item("保険分4").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分4").ToString) = 2, Left(様式データテーブル.Rows(0).Item("保険分4").ToString, 1), "")))))
                    .Cells(56 + (fNum - 1) * 62, 106) = IIf(CDbl(様式データテーブル.Rows(0).Item("保険分4").ToString) = 0, "", Microsoft.VisualBasic.Right(様式データテーブル.Rows(0).Item("保険分4").ToString, 1))

                End If
                ' This block runs after the digit writing above and overrides it. The first
                ' character is compared with the text "0", so a value starting with 0 clears all
                ' six boxes of row 53 in that copy. If this block moved before the digit writing,
                ' the digits would overwrite the blanks.
                If Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("保険分1").ToString, 1) = "0" Then
                    .Cells(53 + (fNum - 1) * 62, 91) = ""
                    .Cells(53 + (fNum - 1) * 62, 94) = ""
                    .Cells(53 + (fNum - 1) * 62, 97) = ""
                    .Cells(53 + (fNum - 1) * 62, 100) = ""
                    .Cells(53 + (fNum - 1) * 62, 103) = ""
                    .Cells(53 + (fNum - 1) * 62, 106) = ""
                End If
                ' This override does the same for 保険分2 on row 54. Like the block above it, it
                ' reads the column outside the null check.
                If Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("保険分2").ToString, 1) = "0" Then
                    .Cells(54 + (fNum - 1) * 62, 91) = ""
                    .Cells(54 + (fNum - 1) * 62, 94) = ""
                    .Cells(54 + (fNum - 1) * 62, 97) = ""
                    .Cells(54 + (fNum - 1) * 62, 100) = ""
                    .Cells(54 + (fNum - 1) * 62, 103) = ""
                    .Cells(54 + (fNum - 1) * 62, 106) = ""
                End If
                If Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("保険分3").ToString, 1) = "0" Then
                    .Cells(55 + (fNum - 1) * 62, 91) = ""
                    .Cells(55 + (fNum - 1) * 62, 94) = ""
                    .Cells(55 + (fNum - 1) * 62, 97) = ""
                    .Cells(55 + (fNum - 1) * 62, 100) = ""
                    .Cells(55 + (fNum - 1) * 62, 103) = ""
                    .Cells(55 + (fNum - 1) * 62, 106) = ""
                End If
                ' This is the last of the four overrides. The clearing blocks finish before the
                ' loop moves on to the second copy, so each copy is filled and then cleared in
                ' turn.
                If Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("保険分4").ToString, 1) = "0" Then
                    .Cells(56 + (fNum - 1) * 62, 91) = ""
                    .Cells(56 + (fNum - 1) * 62, 94) = ""
                    .Cells(56 + (fNum - 1) * 62, 97) = ""
                    .Cells(56 + (fNum - 1) * 62, 100) = ""
                    .Cells(56 + (fNum - 1) * 62, 103) = ""
                    .Cells(56 + (fNum - 1) * 62, 106) = ""
                End If
            Next
            ' The second loop writes the rest of the statement with the same 62-row step: special
            ' treatment units, rate, claim and user share on rows 46 to 50, user shares on rows 53
            ' to 56, and totals on rows 57 and 58. None of these cells is also written by the
            ' first loop, so the two loops do not overwrite each other.
            For mei = 1 To 2
                ' The special treatment units take six cells five columns apart, 85 to 110, on row
                ' 46. For 2500 (length 4), columns 95, 100, 105 and 110 receive 2, 5, 0 and 0, and
                ' columns 85 and 90 stay empty.
                If Not IsDBNull(様式データテーブル.Rows(0).Item("保険分特定治療給付単位数")) Then

                    .Cells(46 + (mei - 1) * 62, 85) = IIf(Len(様式データテーブル.Rows(0).Item("保険分特定治療給付単位数").ToString) = 6, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("保険分特定治療給付単位数").ToString, 1), "")
                    ' Column 90 is filled for lengths 5 and 6, with the first or the second
                    ' character.
                    .Cells(46 + (mei - 1) * 62, 90) = IIf(Len(様式データテーブル.Rows(0).Item("保険分特定治療給付単位数").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("保険分特定治療給付単位数").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分特定治療給付単位数").ToString) = 5, Left(様式データテーブル.Rows(0).Item("保険分特定治療給付単位数").ToString, 1), ""))
                    .Cells(46 + (mei - 1) * 62, 95) = IIf(Len(様式データテーブル.Rows(0).Item("保険分特定治療給付単位数").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("保険分特定治療給付単位数").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分特定治療給付単位数").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("保険分特定治療給付単位数").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分特定治療給付単位数").ToString) = 4, Left(様式データテーブル.Rows(0).Item("保険分特定治療給付単位数").ToString, 1), "")))
                    .Cells(46 + (mei - 1) * 62, 100) = IIf(Len(様式データテーブル.Rows(0).Item("保険分特定治療給付単位数").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("保険分特定治療給付単位数").ToString, 4, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分特定治療給付単位数").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("保険分特定治療給付単位数").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分特定治療給付単位数").ToString) = 4, Mid(様式データテーブル.Rows(0).Item("保険分特定治療給付単位数").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分特定治療給付単位数").ToString) = 3, Left(様式データテーブル.Rows(0).Item("保険分特定治療給付単位数").ToString, 1), ""))))
                    .Cells(46 + (mei - 1) * 62, 105) = IIf(Len(様式データテーブル.Rows(0).Item("保険分特定治療給付単位数").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("保険分特定治療給付単位数").ToString, 5, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分特定治療給付単位数").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("保険分特定治療給付単位数").ToString, 4, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分特定治療給付単位数").ToString) = 4, Mid(様式データテーブル.Rows(0).Item("保険分特定治療給付単位数").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分特定治療給付単位数").ToString) = 3, Mid(様式データテーブル.Rows(0).Item("保険分特定治療給付単位数").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分特定治療給付単位数").ToString) = 2, Left(様式データテーブル.Rows(0).Item("保険分特定治療給付単位数").ToString, 1), "")))))
                    ' Unlike the 保険分 rows, the last cell has no zero test, so a value of 0 prints
                    ' a single 0 in column 110.
                    .Cells(46 + (mei - 1) * 62, 110) = Microsoft.VisualBasic.Right(様式データテーブル.Rows(0).Item("保険分特定治療給付単位数").ToString, 1)

                End If
                If Not IsDBNull(様式データテーブル.Rows(0).Item("保険分特定治療給付率")) Then

                    ' The rate takes three cells. Column 85 holds 1 only for 100, column 90 takes
                    ' the tens digit and column 95 the units digit. For 90 the cells read empty,
                    ' 9, 0. For 100 they read 1, 0, 0, and the middle 0 comes from the last branch
                    ' because 100 is not below 100. A rate of 0 leaves all three cells empty.
                    .Cells(48 + (mei - 1) * 62, 85) = IIf(CDbl(様式データテーブル.Rows(0).Item("保険分特定治療給付率").ToString) = 100, 1, "")
                    .Cells(48 + (mei - 1) * 62, 90) = IIf(CDbl(様式データテーブル.Rows(0).Item("保険分特定治療給付率").ToString) = 0, "", IIf(CDbl(様式データテーブル.Rows(0).Item("保険分特定治療給付率").ToString) < 100, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("保険分特定治療給付率").ToString, 1), 0))
                    .Cells(48 + (mei - 1) * 62, 95) = IIf(CDbl(様式データテーブル.Rows(0).Item("保険分特定治療給付率").ToString) = 0, "", Microsoft.VisualBasic.Right(様式データテーブル.Rows(0).Item("保険分特定治療給付率").ToString, 1))

                End If
                ' The claim amount goes on row 49, with the same six-cell layout and the same last
                ' cell without a zero test as the units on row 46.
                If Not IsDBNull(様式データテーブル.Rows(0).Item("保険分特定治療請求額")) Then

                    .Cells(49 + (mei - 1) * 62, 85) = IIf(Len(様式データテーブル.Rows(0).Item("保険分特定治療請求額").ToString) = 6, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("保険分特定治療請求額").ToString, 1), "")
                    .Cells(49 + (mei - 1) * 62, 90) = IIf(Len(様式データテーブル.Rows(0).Item("保険分特定治療請求額").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("保険分特定治療請求額").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分特定治療請求額").ToString) = 5, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("保険分特定治療請求額").ToString, 1), ""))
                    .Cells(49 + (mei - 1) * 62, 95) = IIf(Len(様式データテーブル.Rows(0).Item("保険分特定治療請求額").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("保険分特定治療請求額").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分特定治療請求額").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("保険分特定治療請求額").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分特定治療請求額").ToString) = 4, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("保険分特定治療請求額").ToString, 1), "")))
                    .Cells(49 + (mei - 1) * 62, 100) = IIf(Len(様式データテーブル.Rows(0).Item("保険分特定治療請求額").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("保険分特定治療請求額").ToString, 4, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分特定治療請求額").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("保険分特定治療請求額").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分特定治療請求額").ToString) = 4, Mid(様式データテーブル.Rows(0).Item("保険分特定治療請求額").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分特定治療請求額").ToString) = 3, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("保険分特定治療請求額").ToString, 1), ""))))
                    .Cells(49 + (mei - 1) * 62, 105) = IIf(Len(様式データテーブル.Rows(0).Item("保険分特定治療請求額").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("保険分特定治療請求額").ToString, 5, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分特定治療請求額").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("保険分特定治療請求額").ToString, 4, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分特定治療請求額").ToString) = 4, Mid(様式データテーブル.Rows(0).Item("保険分特定治療請求額").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分特定治療請求額").ToString) = 3, Mid(様式データテーブル.Rows(0).Item("保険分特定治療請求額").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分特定治療請求額").ToString) = 2, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("保険分特定治療請求額").ToString, 1), "")))))
                    .Cells(49 + (mei - 1) * 62, 110) = Microsoft.VisualBasic.Right(様式データテーブル.Rows(0).Item("保険分特定治療請求額").ToString, 1)

                End If
                ' The special treatment user share goes on row 50, with the same layout again.
                If Not IsDBNull(様式データテーブル.Rows(0).Item("保険分特定治療利用者負担額")) Then

                    .Cells(50 + (mei - 1) * 62, 85) = IIf(Len(様式データテーブル.Rows(0).Item("保険分特定治療利用者負担額").ToString) = 6, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("保険分特定治療利用者負担額").ToString, 1), "")
                    .Cells(50 + (mei - 1) * 62, 90) = IIf(Len(様式データテーブル.Rows(0).Item("保険分特定治療利用者負担額").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分特定治療利用者負担額").ToString) = 5, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("保険分特定治療利用者負担額").ToString, 1), ""))
                    .Cells(50 + (mei - 1) * 62, 95) = IIf(Len(様式データテーブル.Rows(0).Item("保険分特定治療利用者負担額").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("保険分特定治療利用者負担額").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分特定治療利用者負担額").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分特定治療利用者負担額").ToString) = 4, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("保険分特定治療利用者負担額").ToString, 1), "")))
                    .Cells(50 + (mei - 1) * 62, 100) = IIf(Len(様式データテーブル.Rows(0).Item("保険分特定治療利用者負担額").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("保険分特定治療利用者負担額").ToString, 4, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分特定治療利用者負担額").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("保険分特定治療利用者負担額").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分特定治療利用者負担額").ToString) = 4, Mid(様式データテーブル.Rows(0).Item("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分特定治療利用者負担額").ToString) = 3, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("保険分特定治療利用者負担額").ToString, 1), ""))))
                    .Cells(50 + (mei - 1) * 62, 105) = IIf(Len(様式データテーブル.Rows(0).Item("保険分特定治療利用者負担額").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("保険分特定治療利用者負担額").ToString, 5, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分特定治療利用者負担額").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("保険分特定治療利用者負担額").ToString, 4, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分特定治療利用者負担額").ToString) = 4, Mid(様式データテーブル.Rows(0).Item("保険分特定治療利用者負担額").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分特定治療利用者負担額").ToString) = 3, Mid(様式データテーブル.Rows(0).Item("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分特定治療利用者負担額").ToString) = 2, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("保険分特定治療利用者負担額").ToString, 1), "")))))
                    .Cells(50 + (mei - 1) * 62, 110) = Microsoft.VisualBasic.Right(様式データテーブル.Rows(0).Item("保険分特定治療利用者負担額").ToString, 1)

                End If
                ' The 公費 side repeats the 保険分 layout 30 columns to the right, at columns 115 to
                ' 140, on the same rows 46 to 50.
                If Not IsDBNull(様式データテーブル.Rows(0).Item("公費分特定治療給付単位数")) Then

                    .Cells(46 + (mei - 1) * 62, 115) = IIf(Len(様式データテーブル.Rows(0).Item("公費分特定治療給付単位数").ToString) = 6, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("公費分特定治療給付単位数").ToString, 1), "")
                    .Cells(46 + (mei - 1) * 62, 120) = IIf(Len(様式データテーブル.Rows(0).Item("公費分特定治療給付単位数").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("公費分特定治療給付単位数").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("公費分特定治療給付単位数").ToString) = 5, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("公費分特定治療給付単位数").ToString, 1), ""))
                    .Cells(46 + (mei - 1) * 62, 125) = IIf(Len(様式データテーブル.Rows(0).Item("公費分特定治療給付単位数").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("公費分特定治療給付単位数").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("公費分特定治療給付単位数").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("公費分特定治療給付単位数").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("公費分特定治療給付単位数").ToString) = 4, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("公費分特定治療給付単位数").ToString, 1), "")))
                    .Cells(46 + (mei - 1) * 62, 130) = IIf(Len(様式データテーブル.Rows(0).Item("公費分特定治療給付単位数").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("公費分特定治療給付単位数").ToString, 4, 1), IIf(Len(様式データテーブル.Rows(0).Item("公費分特定治療給付単位数").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("公費分特定治療給付単位数").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("公費分特定治療給付単位数").ToString) = 4, Mid(様式データテーブル.Rows(0).Item("公費分特定治療給付単位数").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("公費分特定治療給付単位数").ToString) = 3, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("公費分特定治療給付単位数").ToString, 1), ""))))
                    .Cells(46 + (mei - 1) * 62, 135) = IIf(Len(様式データテーブル.Rows(0).Item("公費分特定治療給付単位数").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("公費分特定治療給付単位数").ToString, 5, 1), IIf(Len(様式データテーブル.Rows(0).Item("公費分特定治療給付単位数").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("公費分特定治療給付単位数").ToString, 4, 1), IIf(Len(様式データテーブル.Rows(0).Item("公費分特定治療給付単位数").ToString) = 4, Mid(様式データテーブル.Rows(0).Item("公費分特定治療給付単位数").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("公費分特定治療給付単位数").ToString) = 3, Mid(様式データテーブル.Rows(0).Item("公費分特定治療給付単位数").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("公費分特定治療給付単位数").ToString) = 2, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("公費分特定治療給付単位数").ToString, 1), "")))))
                    .Cells(46 + (mei - 1) * 62, 140) = Microsoft.VisualBasic.Right(様式データテーブル.Rows(0).Item("公費分特定治療給付単位数").ToString, 1)

                End If
                If Not IsDBNull(様式データテーブル.Rows(0).Item("公費分特定治療給付率")) Then

                    ' These are the same three rate cells as the 保険分 rate, at columns 115, 120 and
                    ' 125, but zero is handled differently. A rate of 0 is below 100, so column
                    ' 120 gets 0, and column 125 takes the last character with no test, so 0
                    ' prints as 0 and 0. A rate of 100 gives 1, 0, 0, and 80 gives empty, 8, 0.
                    .Cells(48 + (mei - 1) * 62, 115) = IIf(CDbl(様式データテーブル.Rows(0).Item("公費分特定治療給付率").ToString) = 100, 1, "")
                    .Cells(48 + (mei - 1) * 62, 120) = IIf(CDbl(様式データテーブル.Rows(0).Item("公費分特定治療給付率").ToString) = 100, 0, IIf(CDbl(様式データテーブル.Rows(0).Item("公費分特定治療給付率").ToString) < 100, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("公費分特定治療給付率").ToString, 1), ""))
                    .Cells(48 + (mei - 1) * 62, 125) = Microsoft.VisualBasic.Right(様式データテーブル.Rows(0).Item("公費分特定治療給付率").ToString, 1)

                End If
                ' The 公費 claim amount goes on row 49, in six cells from 115 to 140.
                If Not IsDBNull(様式データテーブル.Rows(0).Item("公費分特定治療請求額")) Then

                    .Cells(49 + (mei - 1) * 62, 115) = IIf(Len(様式データテーブル.Rows(0).Item("公費分特定治療請求額").ToString) = 6, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("公費分特定治療請求額").ToString, 1), "")
                    .Cells(49 + (mei - 1) * 62, 120) = IIf(Len(様式データテーブル.Rows(0).Item("公費分特定治療請求額").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("公費分特定治療請求額").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("公費分特定治療請求額").ToString) = 5, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("公費分特定治療請求額").ToString, 1), ""))
                    .Cells(49 + (mei - 1) * 62, 125) = IIf(Len(様式データテーブル.Rows(0).Item("公費分特定治療請求額").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("公費分特定治療請求額").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("公費分特定治療請求額").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("公費分特定治療請求額").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("公費分特定治療請求額").ToString) = 4, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("公費分特定治療請求額").ToString, 1), "")))
                    .Cells(49 + (mei - 1) * 62, 130) = IIf(Len(様式データテーブル.Rows(0).Item("公費分特定治療請求額").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("公費分特定治療請求額").ToString, 4, 1), IIf(Len(様式データテーブル.Rows(0).Item("公費分特定治療請求額").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("公費分特定治療請求額").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("公費分特定治療請求額").ToString) = 4, Mid(様式データテーブル.Rows(0).Item("公費分特定治療請求額").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("公費分特定治療請求額").ToString) = 3, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("公費分特定治療請求額").ToString, 1), ""))))
                    .Cells(49 + (mei - 1) * 62, 135) = IIf(Len(様式データテーブル.Rows(0).Item("公費分特定治療請求額").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("公費分特定治療請求額").ToString, 5, 1), IIf(Len(様式データテーブル.Rows(0).Item("公費分特定治療請求額").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("公費分特定治療請求額").ToString, 4, 1), IIf(Len(様式データテーブル.Rows(0).Item("公費分特定治療請求額").ToString) = 4, Mid(様式データテーブル.Rows(0).Item("公費分特定治療請求額").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("公費分特定治療請求額").ToString) = 3, Mid(様式データテーブル.Rows(0).Item("公費分特定治療請求額").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("公費分特定治療請求額").ToString) = 2, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("公費分特定治療請求額").ToString, 1), "")))))
                    .Cells(49 + (mei - 1) * 62, 140) = Microsoft.VisualBasic.Right(様式データテーブル.Rows(0).Item("公費分特定治療請求額").ToString, 1)

                End If
                ' The 公費 user share goes on row 50; its last cell, like the other 公費 amounts, has
                ' no zero test.
                If Not IsDBNull(様式データテーブル.Rows(0).Item("公費分特定治療利用者負担額")) Then

                    .Cells(50 + (mei - 1) * 62, 115) = IIf(Len(様式データテーブル.Rows(0).Item("公費分特定治療利用者負担額").ToString) = 6, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("公費分特定治療利用者負担額").ToString, 1), "")
                    .Cells(50 + (mei - 1) * 62, 120) = IIf(Len(様式データテーブル.Rows(0).Item("公費分特定治療利用者負担額").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("公費分特定治療利用者負担額").ToString) = 5, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("公費分特定治療利用者負担額").ToString, 1), ""))
                    .Cells(50 + (mei - 1) * 62, 125) = IIf(Len(様式データテーブル.Rows(0).Item("公費分特定治療利用者負担額").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("公費分特定治療利用者負担額").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("公費分特定治療利用者負担額").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("公費分特定治療利用者負担額").ToString) = 4, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("公費分特定治療利用者負担額").ToString, 1), "")))
                    .Cells(50 + (mei - 1) * 62, 130) = IIf(Len(様式データテーブル.Rows(0).Item("公費分特定治療利用者負担額").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("公費分特定治療利用者負担額").ToString, 4, 1), IIf(Len(様式データテーブル.Rows(0).Item("公費分特定治療利用者負担額").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("公費分特定治療利用者負担額").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("公費分特定治療利用者負担額").ToString) = 4, Mid(様式データテーブル.Rows(0).Item("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("公費分特定治療利用者負担額").ToString) = 3, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("公費分特定治療利用者負担額").ToString, 1), ""))))
                    .Cells(50 + (mei - 1) * 62, 135) = IIf(Len(様式データテーブル.Rows(0).Item("公費分特定治療利用者負担額").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("公費分特定治療利用者負担額").ToString, 5, 1), IIf(Len(様式データテーブル.Rows(0).Item("公費分特定治療利用者負担額").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("公費分特定治療利用者負担額").ToString, 4, 1), IIf(Len(様式データテーブル.Rows(0).Item("公費分特定治療利用者負担額").ToString) = 4, Mid(様式データテーブル.Rows(0).Item("公費分特定治療利用者負担額").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("公費分特定治療利用者負担額").ToString) = 3, Mid(様式データテーブル.Rows(0).Item("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("公費分特定治療利用者負担額").ToString) = 2, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("公費分特定治療利用者負担額").ToString, 1), "")))))
                    .Cells(50 + (mei - 1) * 62, 140) = Microsoft.VisualBasic.Right(様式データテーブル.Rows(0).Item("公費分特定治療利用者負担額").ToString, 1)

                End If
                ' The user shares on rows 53 to 56 use five cells three columns apart, 130 to 142,
                ' so the first cell needs length 5. For 1500, column 130 stays empty and the rest
                ' read 1, 5, 0, 0. A six-character value fills only column 142.
                If Not IsDBNull(様式データテーブル.Rows(0).Item("利用者負担額1")) Then

                    .Cells(53 + (mei - 1) * 62, 130) = IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額1").ToString) = 5, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("利用者負担額1").ToString, 1), "")
                    .Cells(53 + (mei - 1) * 62, 133) = IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額1").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("利用者負担額1").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額1").ToString) = 4, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("利用者負担額1").ToString, 1), ""))
                    .Cells(53 + (mei - 1) * 62, 136) = IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額1").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("利用者負担額1").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額1").ToString) = 4, Mid(様式データテーブル.Rows(0).Item("利用者負担額1").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額1").ToString) = 3, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("利用者負担額1").ToString, 1), "")))
                    .Cells(53 + (mei - 1) * 62, 139) = IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額1").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("利用者負担額1").ToString, 4, 1), IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額1").ToString) = 4, Mid(様式データテーブル.Rows(0).Item("利用者負担額1").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額1").ToString) = 3, Mid(様式データテーブル.Rows(0).Item("利用者負担額1").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額1").ToString) = 2, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("利用者負担額1").ToString, 1), ""))))
                    ' As with the 保険分 rows, a zero value leaves the last cell empty, so 0 prints
                    ' nothing.
                    .Cells(53 + (mei - 1) * 62, 142) = IIf(CDbl(様式データテーブル.Rows(0).Item("利用者負担額1").ToString) = 0, "", Microsoft.VisualBasic.Right(様式データテーブル.Rows(0).Item("利用者負担額1").ToString, 1))

                End If
                ' 利用者負担額2 goes on row 54, with the same five cells. No leading-zero override
                ' follows any of the four user share rows.
                If Not IsDBNull(様式データテーブル.Rows(0).Item("利用者負担額2")) Then

                    .Cells(54 + (mei - 1) * 62, 130) = IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額2").ToString) = 5, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("利用者負担額2").ToString, 1), "")
                    .Cells(54 + (mei - 1) * 62, 133) = IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額2").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("利用者負担額2").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額2").ToString) = 4, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("利用者負担額2").ToString, 1), ""))
                    .Cells(54 + (mei - 1) * 62, 136) = IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額2").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("利用者負担額2").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額2").ToString) = 4, Mid(様式データテーブル.Rows(0).Item("利用者負担額2").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額2").ToString) = 3, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("利用者負担額2").ToString, 1), "")))
                    .Cells(54 + (mei - 1) * 62, 139) = IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額2").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("利用者負担額2").ToString, 4, 1), IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額2").ToString) = 4, Mid(様式データテーブル.Rows(0).Item("利用者負担額2").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額2").ToString) = 3, Mid(様式データテーブル.Rows(0).Item("利用者負担額2").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額2").ToString) = 2, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("利用者負担額2").ToString, 1), ""))))
                    .Cells(54 + (mei - 1) * 62, 142) = IIf(CDbl(様式データテーブル.Rows(0).Item("利用者負担額2").ToString) = 0, "", Microsoft.VisualBasic.Right(様式データテーブル.Rows(0).Item("利用者負担額2").ToString, 1))

                End If
                ' 利用者負担額3 goes on row 55.
                If Not IsDBNull(様式データテーブル.Rows(0).Item("利用者負担額3")) Then

                    .Cells(55 + (mei - 1) * 62, 130) = IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額3").ToString) = 5, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("利用者負担額3").ToString, 1), "")
                    .Cells(55 + (mei - 1) * 62, 133) = IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額3").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("利用者負担額3").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額3").ToString) = 4, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("利用者負担額3").ToString, 1), ""))
                    .Cells(55 + (mei - 1) * 62, 136) = IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額3").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("利用者負担額3").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額3").ToString) = 4, Mid(様式データテーブル.Rows(0).Item("利用者負担額3").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額3").ToString) = 3, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("利用者負担額3").ToString, 1), "")))
                    .Cells(55 + (mei - 1) * 62, 139) = IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額3").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("利用者負担額3").ToString, 4, 1), IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額3").ToString) = 4, Mid(様式データテーブル.Rows(0).Item("利用者負担額3").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額3").ToString) = 3, Mid(様式データテーブル.Rows(0).Item("利用者負担額3").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額3").ToString) = 2, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("利用者負担額3").ToString, 1), ""))))
                    .Cells(55 + (mei - 1) * 62, 142) = IIf(CDbl(様式データテーブル.Rows(0).Item("利用者負担額3").ToString) = 0, "", Microsoft.VisualBasic.Right(様式データテーブル.Rows(0).Item("利用者負担額3").ToString, 1))

                End If
                ' 利用者負担額4 goes on row 56.
                If Not IsDBNull(様式データテーブル.Rows(0).Item("利用者負担額4")) Then

                    .Cells(56 + (mei - 1) * 62, 130) = IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額4").ToString) = 5, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("利用者負担額4").ToString, 1), "")
                    .Cells(56 + (mei - 1) * 62, 133) = IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額4").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("利用者負担額4").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額4").ToString) = 4, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("利用者負担額4").ToString, 1), ""))
                    .Cells(56 + (mei - 1) * 62, 136) = IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額4").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("利用者負担額4").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額4").ToString) = 4, Mid(様式データテーブル.Rows(0).Item("利用者負担額4").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額4").ToString) = 3, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("利用者負担額4").ToString, 1), "")))
                    .Cells(56 + (mei - 1) * 62, 139) = IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額4").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("利用者負担額4").ToString, 4, 1), IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額4").ToString) = 4, Mid(様式データテーブル.Rows(0).Item("利用者負担額4").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額4").ToString) = 3, Mid(様式データテーブル.Rows(0).Item("利用者負担額4").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額4").ToString) = 2, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("利用者負担額4").ToString, 1), ""))))
                    .Cells(56 + (mei - 1) * 62, 142) = IIf(CDbl(様式データテーブル.Rows(0).Item("利用者負担額4").ToString) = 0, "", Microsoft.VisualBasic.Right(様式データテーブル.Rows(0).Item("利用者負担額4").ToString, 1))

                End If
                ' The total cost uses six cells at columns 73 to 88 on row 57. For 123456 the
                ' cells read 1 to 6. For 98765, column 73 stays empty and columns 76 to 88 get 9,
                ' 8, 7, 6 and 5.
                If Not IsDBNull(様式データテーブル.Rows(0).Item("費用額合計")) Then

                    .Cells(57 + (mei - 1) * 62, 73) = IIf(Len(様式データテーブル.Rows(0).Item("費用額合計").ToString) = 6, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("費用額合計").ToString, 1), "")
                    .Cells(57 + (mei - 1) * 62, 76) = IIf(Len(様式データテーブル.Rows(0).Item("費用額合計").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("費用額合計").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("費用額合計").ToString) = 5, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("費用額合計").ToString, 1), ""))
                    .Cells(57 + (mei - 1) * 62, 79) = IIf(Len(様式データテーブル.Rows(0).Item("費用額合計").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("費用額合計").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("費用額合計").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("費用額合計").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("費用額合計").ToString) = 4, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("費用額合計").ToString, 1), "")))
                    .Cells(57 + (mei - 1) * 62, 82) = IIf(Len(様式データテーブル.Rows(0).Item("費用額合計").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("費用額合計").ToString, 4, 1), IIf(Len(様式データテーブル.Rows(0).Item("費用額合計").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("費用額合計").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("費用額合計").ToString) = 4, Mid(様式データテーブル.Rows(0).Item("費用額合計").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("費用額合計").ToString) = 3, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("費用額合計").ToString, 1), ""))))
                    .Cells(57 + (mei - 1) * 62, 85) = IIf(Len(様式データテーブル.Rows(0).Item("費用額合計").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("費用額合計").ToString, 5, 1), IIf(Len(様式データテーブル.Rows(0).Item("費用額合計").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("費用額合計").ToString, 4, 1), IIf(Len(様式データテーブル.Rows(0).Item("費用額合計").ToString) = 4, Mid(様式データテーブル.Rows(0).Item("費用額合計").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("費用額合計").ToString) = 3, Mid(様式データテーブル.Rows(0).Item("費用額合計").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("費用額合計").ToString) = 2, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("費用額合計").ToString, 1), "")))))
                    ' A zero total leaves column 88 empty, and the length tests leave the other
                    ' cells empty too, so a total of 0 prints nothing even before the override
                    ' below.
                    .Cells(57 + (mei - 1) * 62, 88) = IIf(CDbl(様式データテーブル.Rows(0).Item("費用額合計").ToString) = 0, "", Microsoft.VisualBasic.Right(様式データテーブル.Rows(0).Item("費用額合計").ToString, 1))

                End If
                ' This follows the same clearing pattern as the 保険分 rows, for row 57, columns 73
                ' to 88. It sits outside the null test, so it reads the column in every case, and
                ' it must stay after the digit block it clears.
                If Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("費用額合計").ToString, 1) = "0" Then
                    .Cells(57 + (mei - 1) * 62, 73) = ""
                    .Cells(57 + (mei - 1) * 62, 76) = ""
                    .Cells(57 + (mei - 1) * 62, 79) = ""
                    .Cells(57 + (mei - 1) * 62, 82) = ""
                    .Cells(57 + (mei - 1) * 62, 85) = ""
                    .Cells(57 + (mei - 1) * 62, 88) = ""
                End If
                ' The total user share goes on row 57 at columns 130 to 142, with the same
                ' five-cell layout as rows 53 to 56 and no leading-zero override.
                If Not IsDBNull(様式データテーブル.Rows(0).Item("利用者負担額合計")) Then

                    .Cells(57 + (mei - 1) * 62, 130) = IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額合計").ToString) = 5, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("利用者負担額合計").ToString, 1), "")
                    .Cells(57 + (mei - 1) * 62, 133) = IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額合計").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("利用者負担額合計").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額合計").ToString) = 4, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("利用者負担額合計").ToString, 1), ""))
                    .Cells(57 + (mei - 1) * 62, 136) = IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額合計").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("利用者負担額合計").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額合計").ToString) = 4, Mid(様式データテーブル.Rows(0).Item("利用者負担額合計").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額合計").ToString) = 3, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("利用者負担額合計").ToString, 1), "")))
                    .Cells(57 + (mei - 1) * 62, 139) = IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額合計").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("利用者負担額合計").ToString, 4, 1), IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額合計").ToString) = 4, Mid(様式データテーブル.Rows(0).Item("利用者負担額合計").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額合計").ToString) = 3, Mid(様式データテーブル.Rows(0).Item("利用者負担額合計").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("利用者負担額合計").ToString) = 2, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("利用者負担額合計").ToString, 1), ""))))
                    .Cells(57 + (mei - 1) * 62, 142) = IIf(CDbl(様式データテーブル.Rows(0).Item("利用者負担額合計").ToString) = 0, "", Microsoft.VisualBasic.Right(様式データテーブル.Rows(0).Item("利用者負担額合計").ToString, 1))

                End If
                ' The 保険分 claim amount goes on row 58, in the same six columns used for the 保険分
                ' rows 53 to 56.
                If Not IsDBNull(様式データテーブル.Rows(0).Item("保険分請求額")) Then

                    .Cells(58 + (mei - 1) * 62, 91) = IIf(Len(様式データテーブル.Rows(0).Item("保険分請求額").ToString) = 6, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("保険分請求額").ToString, 1), "")
                    .Cells(58 + (mei - 1) * 62, 94) = IIf(Len(様式データテーブル.Rows(0).Item("保険分請求額").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("保険分請求額").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分請求額").ToString) = 5, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("保険分請求額").ToString, 1), ""))
                    .Cells(58 + (mei - 1) * 62, 97) = IIf(Len(様式データテーブル.Rows(0).Item("保険分請求額").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("保険分請求額").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分請求額").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("保険分請求額").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分請求額").ToString) = 4, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("保険分請求額").ToString, 1), "")))
                    .Cells(58 + (mei - 1) * 62, 100) = IIf(Len(様式データテーブル.Rows(0).Item("保険分請求額").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("保険分請求額").ToString, 4, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分請求額").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("保険分請求額").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分請求額").ToString) = 4, Mid(様式データテーブル.Rows(0).Item("保険分請求額").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分請求額").ToString) = 3, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("保険分請求額").ToString, 1), ""))))
                    .Cells(58 + (mei - 1) * 62, 103) = IIf(Len(様式データテーブル.Rows(0).Item("保険分請求額").ToString) = 6, Mid(様式データテーブル.Rows(0).Item("保険分請求額").ToString, 5, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分請求額").ToString) = 5, Mid(様式データテーブル.Rows(0).Item("保険分請求額").ToString, 4, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分請求額").ToString) = 4, Mid(様式データテーブル.Rows(0).Item("保険分請求額").ToString, 3, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分請求額").ToString) = 3, Mid(様式データテーブル.Rows(0).Item("保険分請求額").ToString, 2, 1), IIf(Len(様式データテーブル.Rows(0).Item("保険分請求額").ToString) = 2, Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("保険分請求額").ToString, 1), "")))))
                    ' The same zero rule applies to the last cell, column 106.
                    .Cells(58 + (mei - 1) * 62, 106) = IIf(CDbl(様式データテーブル.Rows(0).Item("保険分請求額").ToString) = 0, "", Microsoft.VisualBasic.Right(様式データテーブル.Rows(0).Item("保険分請求額").ToString, 1))

                End If
                ' This block clears row 58 when the amount text starts with 0. Like the other
                ' overrides, it depends on coming after the digit writing in the same pass of the
                ' loop.
                If Microsoft.VisualBasic.Left(様式データテーブル.Rows(0).Item("保険分請求額").ToString, 1) = "0" Then

                    .Cells(58 + (mei - 1) * 62, 91) = ""
                    .Cells(58 + (mei - 1) * 62, 94) = ""
                    .Cells(58 + (mei - 1) * 62, 97) = ""
                    .Cells(58 + (mei - 1) * 62, 100) = ""
                    .Cells(58 + (mei - 1) * 62, 103) = ""
                    .Cells(58 + (mei - 1) * 62, 106) = ""

                End If
            Next

        End With


        ' With alerts off, the SaveAs below replaces an existing file of the same name without
        ' asking about overwriting it.
        xlExcel.DisplayAlerts = False

        ' Version is text such as "12.0" and is compared as a number. 12 is Excel 2007, the first
        ' release that writes .xlsx. Below that version, nothing is saved and the changes are
        ' discarded when the hidden instance quits.
        If xlExcel.Version >= 12 Then
            ' SpecialFolder.MyDocuments and SpecialFolder.Personal are the same enum value, so
            ' filename resolves to the same path as Book, and the save writes over the opened
            ' template in place.
            Dim folder = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
            Dim filename = folder & "\居宅サービス介護給付費明細書（様式第五の二複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' SaveAs acts on ActiveWorkbook rather than on xlBook, so it relies on the opened
            ' template being the active workbook of this instance.
            xlExcel.ActiveWorkbook.SaveAs(filename)

            提供サービス_実績フォロー.Cursor = Cursors.Default

            ' After SaveAs, the workbook's path is the one in Documents, so Close(True) saves there
            ' again.
            xlExcel.ActiveWorkbook.Close(True)

        End If
        ' Alert display is restored once saving is done, and the Finally block turns it off again
        ' before Quit.
        xlExcel.DisplayAlerts = True
        Finally
            ' Turning alerts off again before Quit stops Excel from asking whether to save a
            ' workbook that is still open. That happens when the version test fails or an
            ' exception interrupts the filling, and in those cases the changes are dropped.
            xlExcel.DisplayAlerts = False
            ' Quit runs on both success and failure because it sits in Finally, and any exception
            ' from the Try block carries on to the caller afterwards.
            xlExcel.Quit()
            ' After Quit, the application object is handed to MRComObject, the last step before
            ' the method returns or the exception leaves it.
            MRComObject(xlExcel)
        End Try

    End Sub
End Module
