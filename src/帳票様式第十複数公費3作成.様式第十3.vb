' Fills an existing Excel claim-form workbook with one record's figures from an Access database.
' The routine opens the workbook in the user's Documents folder, named from the person and month
' shown on the 提供サービス_実績フォロー form, and reads the matching 様式第十 row over Jet OLEDB. It writes each
' amount into the first sheet one digit per cell, right-aligned across cells spaced three columns
' apart. Per-line figures and their totals are repeated in three blocks 58 rows apart, while the
' claim and monthly figures go to fixed rows. The workbook is then saved back over its own path
' and Excel is told to quit.
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop

Partial Module 帳票様式第十複数公費3作成

    ''' <summary>
    ''' Takes no arguments. Every input comes from controls on 提供サービス_実績フォロー: 氏名 and cbo実施年月 build
    ''' the file name, and cbo実施年月 and txt整理番号 select the database row. Those controls must hold
    ''' values before this runs, and the workbook named from them must already exist in Documents.
    ''' </summary>
    Public Sub 様式第十3()
        '変数定義
        Dim cn As OleDbConnection
        Dim da As OleDbDataAdapter
        Dim dt As System.Data.DataTable

        ' Interop references to the Excel process, its workbook collection, the opened book and
        ' its first sheet. All writing goes through xlSheet.
        Dim xlApp As Excel.Application
        Dim xlBook As Excel.Workbook
        Dim xlBooks As Excel.Workbooks
        Dim xlSheet As Excel.Worksheet
        Dim xlSheets As Excel.Sheets

        ' Reused for both the path the book is opened from and the path it is saved to.
        Dim ファイルパス As String ''--フォルダパス用変数

        ' Starts a separate Excel instance through COM interop. Everything below drives that
        ' instance without showing it, because Visible is set to False right after opening.
        xlApp = New Excel.Application
        ''--Excelブックを開く
        xlBooks = xlApp.Workbooks
        ファイルパス = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\施設サービス介護給付費明細書（様式第十複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

        ' In Workbooks.Open the third positional argument is ReadOnly, so False opens the book
        ' writable. That matters because the same path is saved over at the end. The call fails if
        ' no file with this exact name exists, so the name parts must match the ones used when the
        ' book was created.
        xlBook = xlBooks.Open(ファイルパス, , False)
        xlSheets = xlBook.Worksheets
        ' Worksheets(1) is the first sheet by position, not by name. Every cell write below
        ' targets this sheet, so reordering the template's sheets would send the figures
        ' elsewhere.
        xlSheet = xlSheets(1) '印刷シート
        xlApp.Visible = False

        xlApp.Visible = False

        'データベース接続
        cn = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & "C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The database path is absolute and fixed. The connection stays open only long enough for
        ' the Fill below.
        cn.Open()

        'データアダプタの取得
        da = New OleDbDataAdapter("SELECT * FROM 様式第十 WHERE 実施年月=? AND 整理番号 =?", cn)
        ' OleDb binds parameters by position to the ? marks and ignores these names. The two Add
        ' calls must therefore stay in the SQL's order: month first, then reference number.
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val reads leading digits and returns a Double, so "0012" gives 12, "12a" gives 12 and an
        ' empty box gives 0. The value sent is a number even if the column is text.
        da.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
        dt = New System.Data.DataTable
        ' Fill runs the query and loads every matching row into dt. All later reads use the first
        ' row, dt(0), so any further matches are ignored. A query that matches no row leaves no
        ' first row to read.
        da.Fill(dt)
        ' Closed before any cell is written, because everything below reads from the in-memory
        ' table only.
        cn.Close()
        ''--帳票出力
        With xlSheet
            ' Writes the same record into three form blocks 58 rows apart. With i = 1 the rows are
            ' 50–54, with i = 2 they are 108–112, and with i = 3 they are 166–170. All three
            ' passes read dt(0), so the three blocks show identical per-line figures and totals.
            For i As Integer = 1 To 3
                ' 保険分1 goes to row 50 of the block. 保険分2 to 4 follow on rows 51 to 53, in the same
                ' six columns 88, 91, 94, 97, 100 and 103.
                If IsDBNull(dt(0).Item("保険分1").ToString) = False Then
                    ' The nested IIf chains right-align the value's digits by its string length.
                    ' For example, 保険分1 = "12345" has length 5, so column 88 gets "" (length is
                    ' not 6), 91 gets "1", 94 "2", 97 "3", 100 "4", and 103 takes Right(…,1) =
                    ' "5". A 6-character value fills all six cells. A value of 7 or more
                    ' characters matches none of the length tests, so only its last character
                    ' reaches column 103.
                    .Cells(50 + (58 * (i - 1)), 88) = IIf(Len(dt(0).Item("保険分1").ToString) = 6, Left(dt(0).Item("保険分1").ToString, 1), "")
                    .Cells(50 + (58 * (i - 1)), 91) = IIf(Len(dt(0).Item("保険分1").ToString) = 6, Mid(dt(0).Item("保険分1").ToString, 2, 1), IIf(Len(dt(0).Item("保険分1").ToString) = 5, Left(dt(0).Item("保険分1").ToString, 1), ""))
                    .Cells(50 + (58 * (i - 1)), 94) = IIf(Len(dt(0).Item("保険分1").ToString) = 6, Mid(dt(0).Item("保険分1").ToString, 3, 1), IIf(Len(dt(0).Item("保険分1").ToString) = 5, Mid(dt(0).Item("保険分1").ToString, 2, 1), IIf(Len(dt(0).Item("保険分1").ToString) = 4, Left(dt(0).Item("保険分1").ToString, 1), "")))
                    .Cells(50 + (58 * (i - 1)), 97) = IIf(Len(dt(0).Item("保険分1").ToString) = 6, Mid(dt(0).Item("保険分1").ToString, 4, 1), IIf(Len(dt(0).Item("保険分1").ToString) = 5, Mid(dt(0).Item("保険分1").ToString, 3, 1), IIf(Len(dt(0).Item("保険分1").ToString) = 4, Mid(dt(0).Item("保険分1").ToString, 2, 1), IIf(Len(dt(0).Item("保険分1").ToString) = 3, Left(dt(0).Item("保険分1").ToString, 1), ""))))
                    ' Column 100 always holds the second-to-last character. For length 6 that is
                    ' Mid(…,5,1), for length 5 Mid(…,4,1), and so on down to Left for length 2. A
                    ' one-character value leaves this cell blank.
                    .Cells(50 + (58 * (i - 1)), 100) = IIf(Len(dt(0).Item("保険分1").ToString) = 6, Mid(dt(0).Item("保険分1").ToString, 5, 1), IIf(Len(dt(0).Item("保険分1").ToString) = 5, Mid(dt(0).Item("保険分1").ToString, 4, 1), IIf(Len(dt(0).Item("保険分1").ToString) = 4, Mid(dt(0).Item("保険分1").ToString, 3, 1), IIf(Len(dt(0).Item("保険分1").ToString) = 3, Mid(dt(0).Item("保険分1").ToString, 2, 1), IIf(Len(dt(0).Item("保険分1").ToString) = 2, Left(dt(0).Item("保険分1").ToString, 1), "")))))
                    ' The units cell uses Right, guarded by a numeric comparison of the whole
                    ' string with 0. "0" gives a blank, while "120" still prints "0" here because
                    ' the whole value is not zero. IIf evaluates both branches before choosing, so
                    ' Right is computed even when the result is blank.
                    .Cells(50 + (58 * (i - 1)), 103) = IIf(dt(0).Item("保険分1").ToString = 0, "", Right(dt(0).Item("保険分1").ToString, 1))
                End If
                ' Same six-digit split for 保険分2 on row 51 of the block.
                If IsDBNull(dt(0).Item("保険分2").ToString) = False Then
                    .Cells(51 + (58 * (i - 1)), 88) = IIf(Len(dt(0).Item("保険分2").ToString) = 6, Left(dt(0).Item("保険分2").ToString, 1), "")
                    .Cells(51 + (58 * (i - 1)), 91) = IIf(Len(dt(0).Item("保険分2").ToString) = 6, Mid(dt(0).Item("保険分2").ToString, 2, 1), IIf(Len(dt(0).Item("保険分2").ToString) = 5, Left(dt(0).Item("保険分2").ToString, 1), ""))
                    .Cells(51 + (58 * (i - 1)), 94) = IIf(Len(dt(0).Item("保険分2").ToString) = 6, Mid(dt(0).Item("保険分2").ToString, 3, 1), IIf(Len(dt(0).Item("保険分2").ToString) = 5, Mid(dt(0).Item("保険分2").ToString, 2, 1), IIf(Len(dt(0).Item("保険分2").ToString) = 4, Left(dt(0).Item("保険分2").ToString, 1), "")))
                    .Cells(51 + (58 * (i - 1)), 97) = IIf(Len(dt(0).Item("保険分2").ToString) = 6, Mid(dt(0).Item("保険分2").ToString, 4, 1), IIf(Len(dt(0).Item("保険分2").ToString) = 5, Mid(dt(0).Item("保険分2").ToString, 3, 1), IIf(Len(dt(0).Item("保険分2").ToString) = 4, Mid(dt(0).Item("保険分2").ToString, 2, 1), IIf(Len(dt(0).Item("保険分2").ToString) = 3, Left(dt(0).Item("保険分2").ToString, 1), ""))))
                    .Cells(51 + (58 * (i - 1)), 100) = IIf(Len(dt(0).Item("保険分2").ToString) = 6, Mid(dt(0).Item("保険分2").ToString, 5, 1), IIf(Len(dt(0).Item("保険分2").ToString) = 5, Mid(dt(0).Item("保険分2").ToString, 4, 1), IIf(Len(dt(0).Item("保険分2").ToString) = 4, Mid(dt(0).Item("保険分2").ToString, 3, 1), IIf(Len(dt(0).Item("保険分2").ToString) = 3, Mid(dt(0).Item("保険分2").ToString, 2, 1), IIf(Len(dt(0).Item("保険分2").ToString) = 2, Left(dt(0).Item("保険分2").ToString, 1), "")))))
                    .Cells(51 + (58 * (i - 1)), 103) = IIf(dt(0).Item("保険分2").ToString = 0, "", Right(dt(0).Item("保険分2").ToString, 1))
                End If
                ' Same split for 保険分3 on row 52 of the block.
                If IsDBNull(dt(0).Item("保険分3").ToString) = False Then
                    .Cells(52 + (58 * (i - 1)), 88) = IIf(Len(dt(0).Item("保険分3").ToString) = 6, Left(dt(0).Item("保険分3").ToString, 1), "")
                    .Cells(52 + (58 * (i - 1)), 91) = IIf(Len(dt(0).Item("保険分3").ToString) = 6, Mid(dt(0).Item("保険分3").ToString, 2, 1), IIf(Len(dt(0).Item("保険分3").ToString) = 5, Left(dt(0).Item("保険分3").ToString, 1), ""))
                    .Cells(52 + (58 * (i - 1)), 94) = IIf(Len(dt(0).Item("保険分3").ToString) = 6, Mid(dt(0).Item("保険分3").ToString, 3, 1), IIf(Len(dt(0).Item("保険分3").ToString) = 5, Mid(dt(0).Item("保険分3").ToString, 2, 1), IIf(Len(dt(0).Item("保険分3").ToString) = 4, Left(dt(0).Item("保険分3").ToString, 1), "")))
                    .Cells(52 + (58 * (i - 1)), 97) = IIf(Len(dt(0).Item("保険分3").ToString) = 6, Mid(dt(0).Item("保険分3").ToString, 4, 1), IIf(Len(dt(0).Item("保険分3").ToString) = 5, Mid(dt(0).Item("保険分3").ToString, 3, 1), IIf(Len(dt(0).Item("保険分3").ToString) = 4, Mid(dt(0).Item("保険分3").ToString, 2, 1), IIf(Len(dt(0).Item("保険分3").ToString) = 3, Left(dt(0).Item("保険分3").ToString, 1), ""))))
                    .Cells(52 + (58 * (i - 1)), 100) = IIf(Len(dt(0).Item("保険分3").ToString) = 6, Mid(dt(0).Item("保険分3").ToString, 5, 1), IIf(Len(dt(0).Item("保険分3").ToString) = 5, Mid(dt(0).Item("保険分3").ToString, 4, 1), IIf(Len(dt(0).Item("保険分3").ToString) = 4, Mid(dt(0).Item("保険分3").ToString, 3, 1), IIf(Len(dt(0).Item("保険分3").ToString) = 3, Mid(dt(0).Item("保険分3").ToString, 2, 1), IIf(Len(dt(0).Item("保険分3").ToString) = 2, Left(dt(0).Item("保険分3").ToString, 1), "")))))
                    .Cells(52 + (58 * (i - 1)), 103) = IIf(dt(0).Item("保険分3").ToString = 0, "", Right(dt(0).Item("保険分3").ToString, 1))
                End If
                ' Same split for 保険分4 on row 53 of the block.
                If IsDBNull(dt(0).Item("保険分4").ToString) = False Then
                    .Cells(53 + (58 * (i - 1)), 88) = IIf(Len(dt(0).Item("保険分4").ToString) = 6, Left(dt(0).Item("保険分4").ToString, 1), "")
                    .Cells(53 + (58 * (i - 1)), 91) = IIf(Len(dt(0).Item("保険分4").ToString) = 6, Mid(dt(0).Item("保険分4").ToString, 2, 1), IIf(Len(dt(0).Item("保険分4").ToString) = 5, Left(dt(0).Item("保険分4").ToString, 1), ""))
                    .Cells(53 + (58 * (i - 1)), 94) = IIf(Len(dt(0).Item("保険分4").ToString) = 6, Mid(dt(0).Item("保険分4").ToString, 3, 1), IIf(Len(dt(0).Item("保険分4").ToString) = 5, Mid(dt(0).Item("保険分4").ToString, 2, 1), IIf(Len(dt(0).Item("保険分4").ToString) = 4, Left(dt(0).Item("保険分4").ToString, 1), "")))
                    .Cells(53 + (58 * (i - 1)), 97) = IIf(Len(dt(0).Item("保険分4").ToString) = 6, Mid(dt(0).Item("保険分4").ToString, 4, 1), IIf(Len(dt(0).Item("保険分4").ToString) = 5, Mid(dt(0).Item("保険分4").ToString, 3, 1), IIf(Len(dt(0).Item("保険分4").ToString) = 4, Mid(dt(0).Item("保険分4").ToString, 2, 1), IIf(Len(dt(0).Item("保険分4").ToString) = 3, Left(dt(0).Item("保険分4").ToString, 1), ""))))
                    .Cells(53 + (58 * (i - 1)), 100) = IIf(Len(dt(0).Item("保険分4").ToString) = 6, Mid(dt(0).Item("保険分4").ToString, 5, 1), IIf(Len(dt(0).Item("保険分4").ToString) = 5, Mid(dt(0).Item("保険分4").ToString, 4, 1), IIf(Len(dt(0).Item("保険分4").ToString) = 4, Mid(dt(0).Item("保険分4").ToString, 3, 1), IIf(Len(dt(0).Item("保険分4").ToString) = 3, Mid(dt(0).Item("保険分4").ToString, 2, 1), IIf(Len(dt(0).Item("保険分4").ToString) = 2, Left(dt(0).Item("保険分4").ToString, 1), "")))))
                    .Cells(53 + (58 * (i - 1)), 103) = IIf(dt(0).Item("保険分4").ToString = 0, "", Right(dt(0).Item("保険分4").ToString, 1))
                End If
                ' This runs after the digits are written. A 保険分1 whose first character compares
                ' equal to 0 clears all six of its cells in this block. For "0" the row ends up
                ' fully blank. Only the four 保険分 rows get this extra clearing pass; the other
                ' fields rely on the zero test in their last cell.
                If Left(dt(0).Item("保険分1").ToString, 1) = 0 Then
                    .Cells(50 + (58 * (i - 1)), 88) = ""
                    .Cells(50 + (58 * (i - 1)), 91) = ""
                    .Cells(50 + (58 * (i - 1)), 94) = ""
                    .Cells(50 + (58 * (i - 1)), 97) = ""
                    .Cells(50 + (58 * (i - 1)), 100) = ""
                    .Cells(50 + (58 * (i - 1)), 103) = ""
                End If
                ' Same clearing rule for 保険分2 on row 51 of the block.
                If Left(dt(0).Item("保険分2").ToString, 1) = 0 Then
                    .Cells(51 + (58 * (i - 1)), 88) = ""
                    .Cells(51 + (58 * (i - 1)), 91) = ""
                    .Cells(51 + (58 * (i - 1)), 94) = ""
                    .Cells(51 + (58 * (i - 1)), 97) = ""
                    .Cells(51 + (58 * (i - 1)), 100) = ""
                    .Cells(51 + (58 * (i - 1)), 103) = ""
                End If
                ' Same clearing rule for 保険分3 on row 52 of the block.
                If Left(dt(0).Item("保険分3").ToString, 1) = 0 Then
                    .Cells(52 + (58 * (i - 1)), 88) = ""
                    .Cells(52 + (58 * (i - 1)), 91) = ""
                    .Cells(52 + (58 * (i - 1)), 94) = ""
                    .Cells(52 + (58 * (i - 1)), 97) = ""
                    .Cells(52 + (58 * (i - 1)), 100) = ""
                    .Cells(52 + (58 * (i - 1)), 103) = ""
                End If
                ' Same clearing rule for 保険分4 on row 53 of the block.
                If Left(dt(0).Item("保険分4").ToString, 1) = 0 Then
                    .Cells(53 + (58 * (i - 1)), 88) = ""
                    .Cells(53 + (58 * (i - 1)), 91) = ""
                    .Cells(53 + (58 * (i - 1)), 94) = ""
                    .Cells(53 + (58 * (i - 1)), 97) = ""
                    .Cells(53 + (58 * (i - 1)), 100) = ""
                    .Cells(53 + (58 * (i - 1)), 103) = ""
                End If
                ' 公費日数 fields have two cells, 106 and 109, on the same rows as the 保険分 lines. "15"
                ' gives "1" and "5", "7" gives "" and "7", and "0" leaves both blank. A
                ' three-character value prints only its last digit.
                If IsDBNull(dt(0).Item("公費日数1").ToString) = False Then
                    ' The tens cell is filled only when the value has exactly two characters.
                    .Cells(50 + (58 * (i - 1)), 106) = IIf(Len(dt(0).Item("公費日数1").ToString) = 2, Left(dt(0).Item("公費日数1").ToString, 1), "")
                    ' The units cell follows the same zero rule as the six-digit fields.
                    .Cells(50 + (58 * (i - 1)), 109) = IIf(dt(0).Item("公費日数1").ToString = 0, "", Right(dt(0).Item("公費日数1").ToString, 1))
                End If
                If IsDBNull(dt(0).Item("公費日数2").ToString) = False Then
                    .Cells(51 + (58 * (i - 1)), 106) = IIf(Len(dt(0).Item("公費日数2").ToString) = 2, Left(dt(0).Item("公費日数2").ToString, 1), "")
                    .Cells(51 + (58 * (i - 1)), 109) = IIf(dt(0).Item("公費日数2").ToString = 0, "", Right(dt(0).Item("公費日数2").ToString, 1))
                End If
                If IsDBNull(dt(0).Item("公費日数3").ToString) = False Then
                    .Cells(52 + (58 * (i - 1)), 106) = IIf(Len(dt(0).Item("公費日数3").ToString) = 2, Left(dt(0).Item("公費日数3").ToString, 1), "")
                    .Cells(52 + (58 * (i - 1)), 109) = IIf(dt(0).Item("公費日数3").ToString = 0, "", Right(dt(0).Item("公費日数3").ToString, 1))
                End If
                If IsDBNull(dt(0).Item("公費日数4").ToString) = False Then
                    .Cells(53 + (58 * (i - 1)), 106) = IIf(Len(dt(0).Item("公費日数4").ToString) = 2, Left(dt(0).Item("公費日数4").ToString, 1), "")
                    .Cells(53 + (58 * (i - 1)), 109) = IIf(dt(0).Item("公費日数4").ToString = 0, "", Right(dt(0).Item("公費日数4").ToString, 1))
                End If
                ' 公費分 uses the same six-digit right-aligned split as 保険分, shifted to columns 112
                ' through 127. Unlike 保険分, it has no later pass that clears the row on a leading
                ' 0.
                If IsDBNull(dt(0).Item("公費分1").ToString) = False Then
                    .Cells(50 + (58 * (i - 1)), 112) = IIf(Len(dt(0).Item("公費分1").ToString) = 6, Left(dt(0).Item("公費分1").ToString, 1), "")
                    .Cells(50 + (58 * (i - 1)), 115) = IIf(Len(dt(0).Item("公費分1").ToString) = 6, Mid(dt(0).Item("公費分1").ToString, 2, 1), IIf(Len(dt(0).Item("公費分1").ToString) = 5, Left(dt(0).Item("公費分1").ToString, 1), ""))
                    .Cells(50 + (58 * (i - 1)), 118) = IIf(Len(dt(0).Item("公費分1").ToString) = 6, Mid(dt(0).Item("公費分1").ToString, 3, 1), IIf(Len(dt(0).Item("公費分1").ToString) = 5, Mid(dt(0).Item("公費分1").ToString, 2, 1), IIf(Len(dt(0).Item("公費分1").ToString) = 4, Left(dt(0).Item("公費分1").ToString, 1), "")))
                    .Cells(50 + (58 * (i - 1)), 121) = IIf(Len(dt(0).Item("公費分1").ToString) = 6, Mid(dt(0).Item("公費分1").ToString, 4, 1), IIf(Len(dt(0).Item("公費分1").ToString) = 5, Mid(dt(0).Item("公費分1").ToString, 3, 1), IIf(Len(dt(0).Item("公費分1").ToString) = 4, Mid(dt(0).Item("公費分1").ToString, 2, 1), IIf(Len(dt(0).Item("公費分1").ToString) = 3, Left(dt(0).Item("公費分1").ToString, 1), ""))))
                    .Cells(50 + (58 * (i - 1)), 124) = IIf(Len(dt(0).Item("公費分1").ToString) = 6, Mid(dt(0).Item("公費分1").ToString, 5, 1), IIf(Len(dt(0).Item("公費分1").ToString) = 5, Mid(dt(0).Item("公費分1").ToString, 4, 1), IIf(Len(dt(0).Item("公費分1").ToString) = 4, Mid(dt(0).Item("公費分1").ToString, 3, 1), IIf(Len(dt(0).Item("公費分1").ToString) = 3, Mid(dt(0).Item("公費分1").ToString, 2, 1), IIf(Len(dt(0).Item("公費分1").ToString) = 2, Left(dt(0).Item("公費分1").ToString, 1), "")))))
                    ' Units digit of 公費分1, blank when the whole value is zero.
                    .Cells(50 + (58 * (i - 1)), 127) = IIf(dt(0).Item("公費分1").ToString = 0, "", Right(dt(0).Item("公費分1").ToString, 1))
                End If
                ' 公費分2 on row 51 of the block, columns 112–127.
                If IsDBNull(dt(0).Item("公費分2").ToString) = False Then
                    .Cells(51 + (58 * (i - 1)), 112) = IIf(Len(dt(0).Item("公費分2").ToString) = 6, Left(dt(0).Item("公費分2").ToString, 1), "")
                    .Cells(51 + (58 * (i - 1)), 115) = IIf(Len(dt(0).Item("公費分2").ToString) = 6, Mid(dt(0).Item("公費分2").ToString, 2, 1), IIf(Len(dt(0).Item("公費分2").ToString) = 5, Left(dt(0).Item("公費分2").ToString, 1), ""))
                    .Cells(51 + (58 * (i - 1)), 118) = IIf(Len(dt(0).Item("公費分2").ToString) = 6, Mid(dt(0).Item("公費分2").ToString, 3, 1), IIf(Len(dt(0).Item("公費分2").ToString) = 5, Mid(dt(0).Item("公費分2").ToString, 2, 1), IIf(Len(dt(0).Item("公費分2").ToString) = 4, Left(dt(0).Item("公費分2").ToString, 1), "")))
                    .Cells(51 + (58 * (i - 1)), 121) = IIf(Len(dt(0).Item("公費分2").ToString) = 6, Mid(dt(0).Item("公費分2").ToString, 4, 1), IIf(Len(dt(0).Item("公費分2").ToString) = 5, Mid(dt(0).Item("公費分2").ToString, 3, 1), IIf(Len(dt(0).Item("公費分2").ToString) = 4, Mid(dt(0).Item("公費分2").ToString, 2, 1), IIf(Len(dt(0).Item("公費分2").ToString) = 3, Left(dt(0).Item("公費分2").ToString, 1), ""))))
                    .Cells(51 + (58 * (i - 1)), 124) = IIf(Len(dt(0).Item("公費分2").ToString) = 6, Mid(dt(0).Item("公費分2").ToString, 5, 1), IIf(Len(dt(0).Item("公費分2").ToString) = 5, Mid(dt(0).Item("公費分2").ToString, 4, 1), IIf(Len(dt(0).Item("公費分2").ToString) = 4, Mid(dt(0).Item("公費分2").ToString, 3, 1), IIf(Len(dt(0).Item("公費分2").ToString) = 3, Mid(dt(0).Item("公費分2").ToString, 2, 1), IIf(Len(dt(0).Item("公費分2").ToString) = 2, Left(dt(0).Item("公費分2").ToString, 1), "")))))
                    .Cells(51 + (58 * (i - 1)), 127) = IIf(dt(0).Item("公費分2").ToString = 0, "", Right(dt(0).Item("公費分2").ToString, 1))
                End If
                ' 公費分3 on row 52 of the block, columns 112–127.
                If IsDBNull(dt(0).Item("公費分3").ToString) = False Then
                    .Cells(52 + (58 * (i - 1)), 112) = IIf(Len(dt(0).Item("公費分3").ToString) = 6, Left(dt(0).Item("公費分3").ToString, 1), "")
                    .Cells(52 + (58 * (i - 1)), 115) = IIf(Len(dt(0).Item("公費分3").ToString) = 6, Mid(dt(0).Item("公費分3").ToString, 2, 1), IIf(Len(dt(0).Item("公費分3").ToString) = 5, Left(dt(0).Item("公費分3").ToString, 1), ""))
                    .Cells(52 + (58 * (i - 1)), 118) = IIf(Len(dt(0).Item("公費分3").ToString) = 6, Mid(dt(0).Item("公費分3").ToString, 3, 1), IIf(Len(dt(0).Item("公費分3").ToString) = 5, Mid(dt(0).Item("公費分3").ToString, 2, 1), IIf(Len(dt(0).Item("公費分3").ToString) = 4, Left(dt(0).Item("公費分3").ToString, 1), "")))
                    .Cells(52 + (58 * (i - 1)), 121) = IIf(Len(dt(0).Item("公費分3").ToString) = 6, Mid(dt(0).Item("公費分3").ToString, 4, 1), IIf(Len(dt(0).Item("公費分3").ToString) = 5, Mid(dt(0).Item("公費分3").ToString, 3, 1), IIf(Len(dt(0).Item("公費分3").ToString) = 4, Mid(dt(0).Item("公費分3").ToString, 2, 1), IIf(Len(dt(0).Item("公費分3").ToString) = 3, Left(dt(0).Item("公費分3").ToString, 1), ""))))
                    .Cells(52 + (58 * (i - 1)), 124) = IIf(Len(dt(0).Item("公費分3").ToString) = 6, Mid(dt(0).Item("公費分3").ToString, 5, 1), IIf(Len(dt(0).Item("公費分3").ToString) = 5, Mid(dt(0).Item("公費分3").ToString, 4, 1), IIf(Len(dt(0).Item("公費分3").ToString) = 4, Mid(dt(0).Item("公費分3").ToString, 3, 1), IIf(Len(dt(0).Item("公費分3").ToString) = 3, Mid(dt(0).Item("公費分3").ToString, 2, 1), IIf(Len(dt(0).Item("公費分3").ToString) = 2, Left(dt(0).Item("公費分3").ToString, 1), "")))))
                    .Cells(52 + (58 * (i - 1)), 127) = IIf(dt(0).Item("公費分3").ToString = 0, "", Right(dt(0).Item("公費分3").ToString, 1))
                End If
                ' 公費分4 on row 53 of the block, columns 112–127.
                If IsDBNull(dt(0).Item("公費分4").ToString) = False Then
                    .Cells(53 + (58 * (i - 1)), 112) = IIf(Len(dt(0).Item("公費分4").ToString) = 6, Left(dt(0).Item("公費分4").ToString, 1), "")
                    .Cells(53 + (58 * (i - 1)), 115) = IIf(Len(dt(0).Item("公費分4").ToString) = 6, Mid(dt(0).Item("公費分4").ToString, 2, 1), IIf(Len(dt(0).Item("公費分4").ToString) = 5, Left(dt(0).Item("公費分4").ToString, 1), ""))
                    .Cells(53 + (58 * (i - 1)), 118) = IIf(Len(dt(0).Item("公費分4").ToString) = 6, Mid(dt(0).Item("公費分4").ToString, 3, 1), IIf(Len(dt(0).Item("公費分4").ToString) = 5, Mid(dt(0).Item("公費分4").ToString, 2, 1), IIf(Len(dt(0).Item("公費分4").ToString) = 4, Left(dt(0).Item("公費分4").ToString, 1), "")))
                    .Cells(53 + (58 * (i - 1)), 121) = IIf(Len(dt(0).Item("公費分4").ToString) = 6, Mid(dt(0).Item("公費分4").ToString, 4, 1), IIf(Len(dt(0).Item("公費分4").ToString) = 5, Mid(dt(0).Item("公費分4").ToString, 3, 1), IIf(Len(dt(0).Item("公費分4").ToString) = 4, Mid(dt(0).Item("公費分4").ToString, 2, 1), IIf(Len(dt(0).Item("公費分4").ToString) = 3, Left(dt(0).Item("公費分4").ToString, 1), ""))))
                    .Cells(53 + (58 * (i - 1)), 124) = IIf(Len(dt(0).Item("公費分4").ToString) = 6, Mid(dt(0).Item("公費分4").ToString, 5, 1), IIf(Len(dt(0).Item("公費分4").ToString) = 5, Mid(dt(0).Item("公費分4").ToString, 4, 1), IIf(Len(dt(0).Item("公費分4").ToString) = 4, Mid(dt(0).Item("公費分4").ToString, 3, 1), IIf(Len(dt(0).Item("公費分4").ToString) = 3, Mid(dt(0).Item("公費分4").ToString, 2, 1), IIf(Len(dt(0).Item("公費分4").ToString) = 2, Left(dt(0).Item("公費分4").ToString, 1), "")))))
                    .Cells(53 + (58 * (i - 1)), 127) = IIf(dt(0).Item("公費分4").ToString = 0, "", Right(dt(0).Item("公費分4").ToString, 1))
                End If
                ' 利用者負担額 is split over five cells, 130 to 142, so the length tests start at 5. For
                ' "9800" (length 4), column 130 gets "", 133 gets "9", 136 "8", 139 "0", and 142
                ' takes the last "0" because 9800 is not zero.
                If IsDBNull(dt(0).Item("利用者負担額1").ToString) = False Then
                    ' The leading cell is filled only for a five-character value.
                    .Cells(50 + (58 * (i - 1)), 130) = IIf(Len(dt(0).Item("利用者負担額1").ToString) = 5, Left(dt(0).Item("利用者負担額1").ToString, 1), "")
                    .Cells(50 + (58 * (i - 1)), 133) = IIf(Len(dt(0).Item("利用者負担額1").ToString) = 5, Mid(dt(0).Item("利用者負担額1").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額1").ToString) = 4, Left(dt(0).Item("利用者負担額1").ToString, 1), ""))
                    .Cells(50 + (58 * (i - 1)), 136) = IIf(Len(dt(0).Item("利用者負担額1").ToString) = 5, Mid(dt(0).Item("利用者負担額1").ToString, 3, 1), IIf(Len(dt(0).Item("利用者負担額1").ToString) = 4, Mid(dt(0).Item("利用者負担額1").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額1").ToString) = 3, Left(dt(0).Item("利用者負担額1").ToString, 1), "")))
                    .Cells(50 + (58 * (i - 1)), 139) = IIf(Len(dt(0).Item("利用者負担額1").ToString) = 5, Mid(dt(0).Item("利用者負担額1").ToString, 4, 1), IIf(Len(dt(0).Item("利用者負担額1").ToString) = 4, Mid(dt(0).Item("利用者負担額1").ToString, 3, 1), IIf(Len(dt(0).Item("利用者負担額1").ToString) = 3, Mid(dt(0).Item("利用者負担額1").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額1").ToString) = 2, Left(dt(0).Item("利用者負担額1").ToString, 1), ""))))
                    ' Units cell under the same whole-value-zero rule as the other fields.
                    .Cells(50 + (58 * (i - 1)), 142) = IIf(dt(0).Item("利用者負担額1").ToString = 0, "", Right(dt(0).Item("利用者負担額1").ToString, 1))
                End If
                ' 利用者負担額2 on row 51 of the block, columns 130–142.
                If IsDBNull(dt(0).Item("利用者負担額2").ToString) = False Then
                    .Cells(51 + (58 * (i - 1)), 130) = IIf(Len(dt(0).Item("利用者負担額2").ToString) = 5, Left(dt(0).Item("利用者負担額2").ToString, 1), "")
                    .Cells(51 + (58 * (i - 1)), 133) = IIf(Len(dt(0).Item("利用者負担額2").ToString) = 5, Mid(dt(0).Item("利用者負担額2").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額2").ToString) = 4, Left(dt(0).Item("利用者負担額2").ToString, 1), ""))
                    .Cells(51 + (58 * (i - 1)), 136) = IIf(Len(dt(0).Item("利用者負担額2").ToString) = 5, Mid(dt(0).Item("利用者負担額2").ToString, 3, 1), IIf(Len(dt(0).Item("利用者負担額2").ToString) = 4, Mid(dt(0).Item("利用者負担額2").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額2").ToString) = 3, Left(dt(0).Item("利用者負担額2").ToString, 1), "")))
                    .Cells(51 + (58 * (i - 1)), 139) = IIf(Len(dt(0).Item("利用者負担額2").ToString) = 5, Mid(dt(0).Item("利用者負担額2").ToString, 4, 1), IIf(Len(dt(0).Item("利用者負担額2").ToString) = 4, Mid(dt(0).Item("利用者負担額2").ToString, 3, 1), IIf(Len(dt(0).Item("利用者負担額2").ToString) = 3, Mid(dt(0).Item("利用者負担額2").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額2").ToString) = 2, Left(dt(0).Item("利用者負担額2").ToString, 1), ""))))
                    .Cells(51 + (58 * (i - 1)), 142) = IIf(dt(0).Item("利用者負担額2").ToString = 0, "", Right(dt(0).Item("利用者負担額2").ToString, 1))
                End If
                ' 利用者負担額3 on row 52 of the block, columns 130–142.
                If IsDBNull(dt(0).Item("利用者負担額3").ToString) = False Then
                    .Cells(52 + (58 * (i - 1)), 130) = IIf(Len(dt(0).Item("利用者負担額3").ToString) = 5, Left(dt(0).Item("利用者負担額3").ToString, 1), "")
                    .Cells(52 + (58 * (i - 1)), 133) = IIf(Len(dt(0).Item("利用者負担額3").ToString) = 5, Mid(dt(0).Item("利用者負担額3").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額3").ToString) = 4, Left(dt(0).Item("利用者負担額3").ToString, 1), ""))
                    .Cells(52 + (58 * (i - 1)), 136) = IIf(Len(dt(0).Item("利用者負担額3").ToString) = 5, Mid(dt(0).Item("利用者負担額3").ToString, 3, 1), IIf(Len(dt(0).Item("利用者負担額3").ToString) = 4, Mid(dt(0).Item("利用者負担額3").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額3").ToString) = 3, Left(dt(0).Item("利用者負担額3").ToString, 1), "")))
                    .Cells(52 + (58 * (i - 1)), 139) = IIf(Len(dt(0).Item("利用者負担額3").ToString) = 5, Mid(dt(0).Item("利用者負担額3").ToString, 4, 1), IIf(Len(dt(0).Item("利用者負担額3").ToString) = 4, Mid(dt(0).Item("利用者負担額3").ToString, 3, 1), IIf(Len(dt(0).Item("利用者負担額3").ToString) = 3, Mid(dt(0).Item("利用者負担額3").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額3").ToString) = 2, Left(dt(0).Item("利用者負担額3").ToString, 1), ""))))
                    .Cells(52 + (58 * (i - 1)), 142) = IIf(dt(0).Item("利用者負担額3").ToString = 0, "", Right(dt(0).Item("利用者負担額3").ToString, 1))
                End If
                ' 利用者負担額4 on row 53 of the block, columns 130–142.
                If IsDBNull(dt(0).Item("利用者負担額4").ToString) = False Then
                    .Cells(53 + (58 * (i - 1)), 130) = IIf(Len(dt(0).Item("利用者負担額4").ToString) = 5, Left(dt(0).Item("利用者負担額4").ToString, 1), "")
                    .Cells(53 + (58 * (i - 1)), 133) = IIf(Len(dt(0).Item("利用者負担額4").ToString) = 5, Mid(dt(0).Item("利用者負担額4").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額4").ToString) = 4, Left(dt(0).Item("利用者負担額4").ToString, 1), ""))
                    .Cells(53 + (58 * (i - 1)), 136) = IIf(Len(dt(0).Item("利用者負担額4").ToString) = 5, Mid(dt(0).Item("利用者負担額4").ToString, 3, 1), IIf(Len(dt(0).Item("利用者負担額4").ToString) = 4, Mid(dt(0).Item("利用者負担額4").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額4").ToString) = 3, Left(dt(0).Item("利用者負担額4").ToString, 1), "")))
                    .Cells(53 + (58 * (i - 1)), 139) = IIf(Len(dt(0).Item("利用者負担額4").ToString) = 5, Mid(dt(0).Item("利用者負担額4").ToString, 4, 1), IIf(Len(dt(0).Item("利用者負担額4").ToString) = 4, Mid(dt(0).Item("利用者負担額4").ToString, 3, 1), IIf(Len(dt(0).Item("利用者負担額4").ToString) = 3, Mid(dt(0).Item("利用者負担額4").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額4").ToString) = 2, Left(dt(0).Item("利用者負担額4").ToString, 1), ""))))
                    .Cells(53 + (58 * (i - 1)), 142) = IIf(dt(0).Item("利用者負担額4").ToString = 0, "", Right(dt(0).Item("利用者負担額4").ToString, 1))
                End If
                ' The totals sit on the row after the four lines: row 54, 112 or 170 depending on
                ' the block. 費用額合計 uses its own six-cell range, columns 70 to 85.
                If IsDBNull(dt(0).Item("費用額合計").ToString) = False Then
                    ' For "123456", columns 70, 73, 76, 79, 82 and 85 receive 1 through 6. Shorter
                    ' values leave the leftmost cells blank.
                    .Cells(54 + (58 * (i - 1)), 70) = IIf(Len(dt(0).Item("費用額合計").ToString) = 6, Left(dt(0).Item("費用額合計").ToString, 1), "")
                    .Cells(54 + (58 * (i - 1)), 73) = IIf(Len(dt(0).Item("費用額合計").ToString) = 6, Mid(dt(0).Item("費用額合計").ToString, 2, 1), IIf(Len(dt(0).Item("費用額合計").ToString) = 5, Left(dt(0).Item("費用額合計").ToString, 1), ""))
                    .Cells(54 + (58 * (i - 1)), 76) = IIf(Len(dt(0).Item("費用額合計").ToString) = 6, Mid(dt(0).Item("費用額合計").ToString, 3, 1), IIf(Len(dt(0).Item("費用額合計").ToString) = 5, Mid(dt(0).Item("費用額合計").ToString, 2, 1), IIf(Len(dt(0).Item("費用額合計").ToString) = 4, Left(dt(0).Item("費用額合計").ToString, 1), "")))
                    .Cells(54 + (58 * (i - 1)), 79) = IIf(Len(dt(0).Item("費用額合計").ToString) = 6, Mid(dt(0).Item("費用額合計").ToString, 4, 1), IIf(Len(dt(0).Item("費用額合計").ToString) = 5, Mid(dt(0).Item("費用額合計").ToString, 3, 1), IIf(Len(dt(0).Item("費用額合計").ToString) = 4, Mid(dt(0).Item("費用額合計").ToString, 2, 1), IIf(Len(dt(0).Item("費用額合計").ToString) = 3, Left(dt(0).Item("費用額合計").ToString, 1), ""))))
                    .Cells(54 + (58 * (i - 1)), 82) = IIf(Len(dt(0).Item("費用額合計").ToString) = 6, Mid(dt(0).Item("費用額合計").ToString, 5, 1), IIf(Len(dt(0).Item("費用額合計").ToString) = 5, Mid(dt(0).Item("費用額合計").ToString, 4, 1), IIf(Len(dt(0).Item("費用額合計").ToString) = 4, Mid(dt(0).Item("費用額合計").ToString, 3, 1), IIf(Len(dt(0).Item("費用額合計").ToString) = 3, Mid(dt(0).Item("費用額合計").ToString, 2, 1), IIf(Len(dt(0).Item("費用額合計").ToString) = 2, Left(dt(0).Item("費用額合計").ToString, 1), "")))))
                    .Cells(54 + (58 * (i - 1)), 85) = IIf(dt(0).Item("費用額合計").ToString = 0, "", Right(dt(0).Item("費用額合計").ToString, 1))
                End If
                ' 公費分合計 reuses the 公費分 columns 112–127 on the totals row, so the total lines up
                ' under the per-line figures.
                If IsDBNull(dt(0).Item("公費分合計").ToString) = False Then
                    .Cells(54 + (58 * (i - 1)), 112) = IIf(Len(dt(0).Item("公費分合計").ToString) = 6, Left(dt(0).Item("公費分合計").ToString, 1), "")
                    .Cells(54 + (58 * (i - 1)), 115) = IIf(Len(dt(0).Item("公費分合計").ToString) = 6, Mid(dt(0).Item("公費分合計").ToString, 2, 1), IIf(Len(dt(0).Item("公費分合計").ToString) = 5, Left(dt(0).Item("公費分合計").ToString, 1), ""))
                    .Cells(54 + (58 * (i - 1)), 118) = IIf(Len(dt(0).Item("公費分合計").ToString) = 6, Mid(dt(0).Item("公費分合計").ToString, 3, 1), IIf(Len(dt(0).Item("公費分合計").ToString) = 5, Mid(dt(0).Item("公費分合計").ToString, 2, 1), IIf(Len(dt(0).Item("公費分合計").ToString) = 4, Left(dt(0).Item("公費分合計").ToString, 1), "")))
                    .Cells(54 + (58 * (i - 1)), 121) = IIf(Len(dt(0).Item("公費分合計").ToString) = 6, Mid(dt(0).Item("公費分合計").ToString, 4, 1), IIf(Len(dt(0).Item("公費分合計").ToString) = 5, Mid(dt(0).Item("公費分合計").ToString, 3, 1), IIf(Len(dt(0).Item("公費分合計").ToString) = 4, Mid(dt(0).Item("公費分合計").ToString, 2, 1), IIf(Len(dt(0).Item("公費分合計").ToString) = 3, Left(dt(0).Item("公費分合計").ToString, 1), ""))))
                    .Cells(54 + (58 * (i - 1)), 124) = IIf(Len(dt(0).Item("公費分合計").ToString) = 6, Mid(dt(0).Item("公費分合計").ToString, 5, 1), IIf(Len(dt(0).Item("公費分合計").ToString) = 5, Mid(dt(0).Item("公費分合計").ToString, 4, 1), IIf(Len(dt(0).Item("公費分合計").ToString) = 4, Mid(dt(0).Item("公費分合計").ToString, 3, 1), IIf(Len(dt(0).Item("公費分合計").ToString) = 3, Mid(dt(0).Item("公費分合計").ToString, 2, 1), IIf(Len(dt(0).Item("公費分合計").ToString) = 2, Left(dt(0).Item("公費分合計").ToString, 1), "")))))
                    .Cells(54 + (58 * (i - 1)), 127) = IIf(dt(0).Item("公費分合計").ToString = 0, "", Right(dt(0).Item("公費分合計").ToString, 1))
                End If
                ' 利用者負担額合計 uses the five-cell layout, columns 130–142, on the totals row.
                If IsDBNull(dt(0).Item("利用者負担額合計").ToString) = False Then
                    .Cells(54 + (58 * (i - 1)), 130) = IIf(Len(dt(0).Item("利用者負担額合計").ToString) = 5, Left(dt(0).Item("利用者負担額合計").ToString, 1), "")
                    .Cells(54 + (58 * (i - 1)), 133) = IIf(Len(dt(0).Item("利用者負担額合計").ToString) = 5, Mid(dt(0).Item("利用者負担額合計").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額合計").ToString) = 4, Left(dt(0).Item("利用者負担額合計").ToString, 1), ""))
                    .Cells(54 + (58 * (i - 1)), 136) = IIf(Len(dt(0).Item("利用者負担額合計").ToString) = 5, Mid(dt(0).Item("利用者負担額合計").ToString, 3, 1), IIf(Len(dt(0).Item("利用者負担額合計").ToString) = 4, Mid(dt(0).Item("利用者負担額合計").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額合計").ToString) = 3, Left(dt(0).Item("利用者負担額合計").ToString, 1), "")))
                    .Cells(54 + (58 * (i - 1)), 139) = IIf(Len(dt(0).Item("利用者負担額合計").ToString) = 5, Mid(dt(0).Item("利用者負担額合計").ToString, 4, 1), IIf(Len(dt(0).Item("利用者負担額合計").ToString) = 4, Mid(dt(0).Item("利用者負担額合計").ToString, 3, 1), IIf(Len(dt(0).Item("利用者負担額合計").ToString) = 3, Mid(dt(0).Item("利用者負担額合計").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額合計").ToString) = 2, Left(dt(0).Item("利用者負担額合計").ToString, 1), ""))))
                    .Cells(54 + (58 * (i - 1)), 142) = IIf(dt(0).Item("利用者負担額合計").ToString = 0, "", Right(dt(0).Item("利用者負担額合計").ToString, 1))
                End If
                ' Rows 55 and 56 have no 58-row offset. Every pass of the loop writes the same
                ' value into the same cells, and only the first block receives these figures. Rows
                ' 113, 114, 171 and 172 are not written by this routine.
                If IsDBNull(dt(0).Item("保険分請求額").ToString) = False Then
                    ' 保険分請求額 is split into six cells on row 55, columns 88–103, by the same length
                    ' rules as 保険分.
                    .Cells(55, 88) = IIf(Len(dt(0).Item("保険分請求額").ToString) = 6, Left(dt(0).Item("保険分請求額").ToString, 1), "")
                    .Cells(55, 91) = IIf(Len(dt(0).Item("保険分請求額").ToString) = 6, Mid(dt(0).Item("保険分請求額").ToString, 2, 1), IIf(Len(dt(0).Item("保険分請求額").ToString) = 5, Left(dt(0).Item("保険分請求額").ToString, 1), ""))
                    .Cells(55, 94) = IIf(Len(dt(0).Item("保険分請求額").ToString) = 6, Mid(dt(0).Item("保険分請求額").ToString, 3, 1), IIf(Len(dt(0).Item("保険分請求額").ToString) = 5, Mid(dt(0).Item("保険分請求額").ToString, 2, 1), IIf(Len(dt(0).Item("保険分請求額").ToString) = 4, Left(dt(0).Item("保険分請求額").ToString, 1), "")))
                    .Cells(55, 97) = IIf(Len(dt(0).Item("保険分請求額").ToString) = 6, Mid(dt(0).Item("保険分請求額").ToString, 4, 1), IIf(Len(dt(0).Item("保険分請求額").ToString) = 5, Mid(dt(0).Item("保険分請求額").ToString, 3, 1), IIf(Len(dt(0).Item("保険分請求額").ToString) = 4, Mid(dt(0).Item("保険分請求額").ToString, 2, 1), IIf(Len(dt(0).Item("保険分請求額").ToString) = 3, Left(dt(0).Item("保険分請求額").ToString, 1), ""))))
                    .Cells(55, 100) = IIf(Len(dt(0).Item("保険分請求額").ToString) = 6, Mid(dt(0).Item("保険分請求額").ToString, 5, 1), IIf(Len(dt(0).Item("保険分請求額").ToString) = 5, Mid(dt(0).Item("保険分請求額").ToString, 4, 1), IIf(Len(dt(0).Item("保険分請求額").ToString) = 4, Mid(dt(0).Item("保険分請求額").ToString, 3, 1), IIf(Len(dt(0).Item("保険分請求額").ToString) = 3, Mid(dt(0).Item("保険分請求額").ToString, 2, 1), IIf(Len(dt(0).Item("保険分請求額").ToString) = 2, Left(dt(0).Item("保険分請求額").ToString, 1), "")))))
                    .Cells(55, 103) = IIf(dt(0).Item("保険分請求額").ToString = 0, "", Right(dt(0).Item("保険分請求額").ToString, 1))
                End If
                ' 公費分請求額 goes on row 55, columns 112–127, with the six-digit layout.
                If IsDBNull(dt(0).Item("公費分請求額").ToString) = False Then
                    .Cells(55, 112) = IIf(Len(dt(0).Item("公費分請求額").ToString) = 6, Left(dt(0).Item("公費分請求額").ToString, 1), "")
                    .Cells(55, 115) = IIf(Len(dt(0).Item("公費分請求額").ToString) = 6, Mid(dt(0).Item("公費分請求額").ToString, 2, 1), IIf(Len(dt(0).Item("公費分請求額").ToString) = 5, Left(dt(0).Item("公費分請求額").ToString, 1), ""))
                    .Cells(55, 118) = IIf(Len(dt(0).Item("公費分請求額").ToString) = 6, Mid(dt(0).Item("公費分請求額").ToString, 3, 1), IIf(Len(dt(0).Item("公費分請求額").ToString) = 5, Mid(dt(0).Item("公費分請求額").ToString, 2, 1), IIf(Len(dt(0).Item("公費分請求額").ToString) = 4, Left(dt(0).Item("公費分請求額").ToString, 1), "")))
                    .Cells(55, 121) = IIf(Len(dt(0).Item("公費分請求額").ToString) = 6, Mid(dt(0).Item("公費分請求額").ToString, 4, 1), IIf(Len(dt(0).Item("公費分請求額").ToString) = 5, Mid(dt(0).Item("公費分請求額").ToString, 3, 1), IIf(Len(dt(0).Item("公費分請求額").ToString) = 4, Mid(dt(0).Item("公費分請求額").ToString, 2, 1), IIf(Len(dt(0).Item("公費分請求額").ToString) = 3, Left(dt(0).Item("公費分請求額").ToString, 1), ""))))
                    .Cells(55, 124) = IIf(Len(dt(0).Item("公費分請求額").ToString) = 6, Mid(dt(0).Item("公費分請求額").ToString, 5, 1), IIf(Len(dt(0).Item("公費分請求額").ToString) = 5, Mid(dt(0).Item("公費分請求額").ToString, 4, 1), IIf(Len(dt(0).Item("公費分請求額").ToString) = 4, Mid(dt(0).Item("公費分請求額").ToString, 3, 1), IIf(Len(dt(0).Item("公費分請求額").ToString) = 3, Mid(dt(0).Item("公費分請求額").ToString, 2, 1), IIf(Len(dt(0).Item("公費分請求額").ToString) = 2, Left(dt(0).Item("公費分請求額").ToString, 1), "")))))
                    .Cells(55, 127) = IIf(dt(0).Item("公費分請求額").ToString = 0, "", Right(dt(0).Item("公費分請求額").ToString, 1))
                End If
                ' 公費分本人負担月額 goes on row 56 with the five-cell layout, columns 130–142. For "500",
                ' 130 and 133 get "", 136 gets "5", 139 "0" and 142 "0".
                If IsDBNull(dt(0).Item("公費分本人負担月額").ToString) = False Then
                    ' The leading cell is filled only when the value has five characters.
                    .Cells(56, 130) = IIf(Len(dt(0).Item("公費分本人負担月額").ToString) = 5, Left(dt(0).Item("公費分本人負担月額").ToString, 1), "")
                    .Cells(56, 133) = IIf(Len(dt(0).Item("公費分本人負担月額").ToString) = 5, Mid(dt(0).Item("公費分本人負担月額").ToString, 2, 1), IIf(Len(dt(0).Item("公費分本人負担月額").ToString) = 4, Left(dt(0).Item("公費分本人負担月額").ToString, 1), ""))
                    .Cells(56, 136) = IIf(Len(dt(0).Item("公費分本人負担月額").ToString) = 5, Mid(dt(0).Item("公費分本人負担月額").ToString, 3, 1), IIf(Len(dt(0).Item("公費分本人負担月額").ToString) = 4, Mid(dt(0).Item("公費分本人負担月額").ToString, 2, 1), IIf(Len(dt(0).Item("公費分本人負担月額").ToString) = 3, Left(dt(0).Item("公費分本人負担月額").ToString, 1), "")))
                    .Cells(56, 139) = IIf(Len(dt(0).Item("公費分本人負担月額").ToString) = 5, Mid(dt(0).Item("公費分本人負担月額").ToString, 4, 1), IIf(Len(dt(0).Item("公費分本人負担月額").ToString) = 4, Mid(dt(0).Item("公費分本人負担月額").ToString, 3, 1), IIf(Len(dt(0).Item("公費分本人負担月額").ToString) = 3, Mid(dt(0).Item("公費分本人負担月額").ToString, 2, 1), IIf(Len(dt(0).Item("公費分本人負担月額").ToString) = 2, Left(dt(0).Item("公費分本人負担月額").ToString, 1), ""))))
                    .Cells(56, 142) = IIf(dt(0).Item("公費分本人負担月額").ToString = 0, "", Right(dt(0).Item("公費分本人負担月額").ToString, 1))
                End If

            Next i
        End With
        ''--Excelブックを閉じる
        xlApp.DisplayAlerts = False

        ' Alerts were switched off just above, so the SaveAs over an existing file does not stop
        ' on a confirmation prompt. Version is a string such as "16.0", and the comparison
        ' converts it to a number. For 12 and above the book is saved as .xlsx and closed;
        ' otherwise control goes straight to Quit.
        If xlApp.Version >= 12 Then

            ファイルパス = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\施設サービス介護給付費明細書（様式第十複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' SpecialFolder.Personal and SpecialFolder.MyDocuments resolve to the same folder. The
            ' path built here is therefore the one the book was opened from, and SaveAs replaces
            ' that file in place.
            xlApp.ActiveWorkbook.SaveAs(ファイルパス)
            ' Excelファイルを閉じる
            提供サービス_実績フォロー.Cursor = System.Windows.Forms.Cursors.Default


            ' The workbook was just saved under its Documents path, so SaveChanges here writes to
            ' that file again.
            xlApp.ActiveWorkbook.Close(SaveChanges:=True)

        End If
        ' Alerts are turned back on after the save and close and before Excel is told to quit.
        xlApp.DisplayAlerts = True
        ' Quit ends the hidden Excel instance started at the top of the routine.
        xlApp.Quit()
        ' The Application object is handed to MRComObject as the last step, after Quit has been
        ' called.
        MRComObject(xlApp)

    End Sub

End Module
