' Turns one stored 様式第二 row into a digit-per-cell layout on the first worksheet of an existing
' workbook, using Excel interop and a Jet OLE DB query. Each amount becomes decimal text, and its
' digits are spread right-aligned over six cells four columns apart. The units digit goes in the
' last cell, and unused leading cells are left blank. A first loop over the three fund rows writes
' contribution digits and provisional burden digits. A second loop then rewrites the burden
' columns from the stored claim amounts, so the order of the two loops decides what the sheet
' keeps. The single fetched table row is the only data both loops share, and Try/Finally makes
' sure the Excel instance is told to quit on success and on failure.
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Data.OleDb

Partial Module 帳票様式第二複数公費3作成

    ''' <summary>
    ''' Fills in the multi-fund statement form. It opens the workbook the first step saved in
    ''' Documents and reads the month's 様式第二 record for the current 整理番号. It then writes the amounts
    ''' digit by digit into the blocks at rows 54, 118 and 182 and saves the result to the documents
    ''' folder. All inputs come from the open 提供サービス_実績フォロー and 利用者登録 forms.
    ''' </summary>
    Public Sub 様式第二複数公費6()
        ' Used once to open the Jet connection, which is closed as soon as the table is filled and
        ' before any cell is written.
        Dim 接続文字列 As String
        Dim 接続 As System.Data.OleDb.OleDbConnection
        ' Query text built from one positional month placeholder plus the 整理番号 inserted as a
        ' number.
        Dim SQLファイル文字列 As String
        Dim SQLファイル As System.Data.OleDb.OleDbDataAdapter
        ' Receives the matching 様式第二 rows, but only row 0 is ever read, so any further matching
        ' rows are ignored. If no row matches, the first read of row 0 fails, and the Finally
        ' block quits Excel without saving anything.
        Dim SQLデータセット As System.Data.DataTable


        ' A new Excel instance that belongs to this call alone; the Finally block tells it to quit
        ' whatever happens.
        Dim oExcel As Excel.Application
        Dim oBooks As Excel.Workbooks
        ' The workbook is saved and closed through oExcel.ActiveWorkbook rather than through this
        ' variable.
        Dim oBook As Excel.Workbook
        Dim oSheet As Excel.Worksheet
        Dim oSheets As Excel.Sheets
        ' The same path is built twice, once to open and once to save, so the result replaces the
        ' file it was read from.
        Dim 書き出しファイル As String

        ' h drives the first loop and v the second, and each picks a fund row through 54 plus a
        ' multiple of 64. Val returns a Double, and storing it in the Integers k and l rounds to
        ' the nearest whole number with halves going to even, so "2.5" becomes 2 and "3.5" becomes
        ' 4.
        Dim k, h, l As Integer
        ' m holds a computed burden whose Int result is stored as an Integer, so a result outside
        ' the Integer range raises an overflow instead of being written.
        Dim m, v As Integer

        'Excelを起動
        oExcel = New Excel.Application
        ' There is no Catch, so an exception such as a missing workbook, a failed query or an
        ' absent row still reaches the caller. Finally only makes sure Excel is told to quit
        ' first.
        Try
        ' The name and month text are inserted into the file name unchanged. They must form a
        ' valid file name and match what the earlier step used, or Open cannot find the workbook.
        oBooks = oExcel.Workbooks
        書き出しファイル = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第二複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

        ' The workbook must already exist in Documents, where the first step saved it, named from
        ' the user's name and the service month. The third argument is ReadOnly = False, so the form
        ' can be filled in. If the file is missing, Open throws before the database is touched.
        oBook = oBooks.Open(書き出しファイル, , False)
        oSheets = oBook.Worksheets
        ' Item(1) takes the first sheet by position, so every cell address below depends on the
        ' template's sheet order.
        oSheet = oSheets.Item(1)

        ' Keeps the instance hidden, so the user sees no window while the cells are written.
        oExcel.Visible = False '非表示
        oExcel.Visible = (False)
        '''''''''''''''''''''''''''''''''''''''''''''''''''
        'データベースに接続
        ''''''''''''''''''''''''''''''''''''''''''''''''''
        接続文字列 = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb"


        接続 = New System.Data.OleDb.OleDbConnection(接続文字列)
        接続.Open()

        ''''''''''''''''''''''''''''''''''''''''''''''''
        '様式第二データセットの作成
        ''''''''''''''''''''''''''''''''''''''''''''''''
        SQLファイル文字列 = "SELECT * FROM 様式第二 " & _
                      "WHERE 実施年月=? AND " & _
                        "整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
        ' OleDb binds parameters by position and ignores their names, so the single ? takes the
        ' first parameter added. The 整理番号 part goes through Val: "12" gives 12, "12a" gives 12,
        ' and an empty box gives 0, which then queries 整理番号 = 0.
        SQLファイル = New System.Data.OleDb.OleDbDataAdapter(SQLファイル文字列, 接続)
        ' The month is bound as the combo box's text, a String, so a row matches only if 実施年月
        ' holds the same text form.
        SQLファイル.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        SQLデータセット = New System.Data.DataTable
        ' Fill uses the connection already opened above and leaves it open. The Close that follows
        ' releases it before the Excel work begins.
        SQLファイル.Fill(SQLデータセット)
        接続.Close()

        ' Every .Cells(row, column) call below writes to the first worksheet, with numeric row and
        ' column indexes.
        With oSheet
            ' Pass h selects row 54 + 64 * (h - 1): h = 1 gives 54, h = 2 gives 118 and h = 3
            ' gives 182. Each pass runs only its own If block.
            For h = 1 To 3
                If h = 1 Then
                    ' Fund 1's contribution digits are written only when a 公費1 recipient number is
                    ' entered.
                    If 利用者登録.txt公費1受給者番号.Text <> "" Then
                        ' The first two characters of the payer number are compared with eight
                        ' numbers, and the late-bound comparison converts the text to a number
                        ' first. "21" therefore matches 21, while text that is not numeric, such
                        ' as an empty payer number, cannot be converted and the comparison throws.
                        If Left(利用者登録.txt公費1負担者番号.Text, 2) = 21 Or Left(利用者登録.txt公費1負担者番号.Text, 2) = 15 Or Left(利用者登録.txt公費1負担者番号.Text, 2) = 86 Or Left(利用者登録.txt公費1負担者番号.Text, 2) = 51 Or Left(利用者登録.txt公費1負担者番号.Text, 2) = 58 Or Left(利用者登録.txt公費1負担者番号.Text, 2) = 81 Or Left(利用者登録.txt公費1負担者番号.Text, 2) = 25 Or Left(利用者登録.txt公費1負担者番号.Text, 2) = 12 Then
                            ' This test checks the field value itself, so a null 公費請求額11 leaves
                            ' row 54's contribution cells untouched.
                            If Not IsDBNull(SQLデータセット(0)("公費請求額11")) = True Then
                                ' Worked layout for 12345, which has length 5: column 25 is blank,
                                ' 29 gets "1", 33 "2", 37 "3", 41 "4" and 45 "5". Each cell picks
                                ' the digit that falls at its place given the total length, and a
                                ' length of 6 fills all six cells.
                                .Cells(54 + 64 * (h - 1), 25) = IIf(Len(SQLデータセット(0)("公費請求額11").ToString) = 6, Left(SQLデータセット(0)("公費請求額11").ToString, 1), "") '基金拠出金額第１位

                                ' IIf evaluates every branch, but Mid and Left return an empty
                                ' string instead of failing when the position is past the end of
                                ' the text, so the branches not chosen do no harm.
                                .Cells(54 + 64 * (h - 1), 29) = IIf(Len(SQLデータセット(0)("公費請求額11").ToString) = 6, Mid(SQLデータセット(0)("公費請求額11").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額11").ToString) = 5, Left(SQLデータセット(0)("公費請求額11").ToString, 1), "")) '基金拠出金額第２位

                                .Cells(54 + 64 * (h - 1), 33) = IIf(Len(SQLデータセット(0)("公費請求額11").ToString) = 6, Mid(SQLデータセット(0)("公費請求額11").ToString, 3, 1), IIf(Len(SQLデータセット(0)("公費請求額11").ToString) = 5, Mid(SQLデータセット(0)("公費請求額11").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額11").ToString) = 4, Left(SQLデータセット(0)("公費請求額11").ToString, 1), ""))) '基金拠出金額第３位

                                .Cells(54 + 64 * (h - 1), 37) = IIf(Len(SQLデータセット(0)("公費請求額11").ToString) = 6, Mid(SQLデータセット(0)("公費請求額11").ToString, 4, 1), IIf(Len(SQLデータセット(0)("公費請求額11").ToString) = 5, Mid(SQLデータセット(0)("公費請求額11").ToString, 3, 1), IIf(Len(SQLデータセット(0)("公費請求額11").ToString) = 4, Mid(SQLデータセット(0)("公費請求額11").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額11").ToString) = 3, Left(SQLデータセット(0)("公費請求額11").ToString, 1), "")))) '基金拠出金額第４位

                                ' Text longer than six characters matches none of the lengths
                                ' tested, so columns 25 to 41 stay blank and only its last
                                ' character reaches column 45.
                                .Cells(54 + 64 * (h - 1), 41) = IIf(Len(SQLデータセット(0)("公費請求額11").ToString) = 6, Mid(SQLデータセット(0)("公費請求額11").ToString, 5, 1), IIf(Len(SQLデータセット(0)("公費請求額11").ToString) = 5, Mid(SQLデータセット(0)("公費請求額11").ToString, 4, 1), IIf(Len(SQLデータセット(0)("公費請求額11").ToString) = 4, Mid(SQLデータセット(0)("公費請求額11").ToString, 3, 1), IIf(Len(SQLデータセット(0)("公費請求額11").ToString) = 3, Mid(SQLデータセット(0)("公費請求額11").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額11").ToString) = 2, Left(SQLデータセット(0)("公費請求額11").ToString, 1), ""))))) '基金拠出金額第５位

                                ' The "= 0" test converts the text to a number, so "0" blanks the
                                ' units cell and the text must be numeric. Any nonzero value shows
                                ' its last digit here; for 120 that is "0".
                                .Cells(54 + 64 * (h - 1), 45) = IIf(SQLデータセット(0)("公費請求額11").ToString = 0, "", Right(SQLデータセット(0)("公費請求額11").ToString, 1)) '基金拠出金額第６位
                            End If
                        End If
                    End If
                End If
                ' Row 118 carries fund 2. Its contribution amount is read through Val into k, so
                ' empty text becomes 0 instead of reaching the numeric "= 0" test as text.
                If h = 2 Then
                    ' Fund 2 has no payer-number prefix check; a non-empty 公費2 recipient number is
                    ' enough.
                    If 利用者登録.txt公費2受給者番号.Text <> "" Then
                        If Not IsDBNull(SQLデータセット(0)("公費請求額21").ToString) = True Then
                            ' k is the fund-2 claim for the first service type, as the 保存 step stored
                            ' it in 公費請求額21 (Val reads a null as 0). The length of k sets the digit
                            ' layout of row 118.
                            k = Val(SQLデータセット(0)("公費請求額21").ToString)
                            ' Left, Mid and Right convert the Integer k to its decimal text
                            ' implicitly. For k = 4800, column 33 gets "4", 37 "8", 41 "0" and 45
                            ' "0", while 25 and 29 stay blank.
                            .Cells(54 + 64 * (h - 1), 25) = IIf(Len(CStr(k)) = 6, Left(k, 1), "") '基金拠出金額第１位

                            .Cells(54 + 64 * (h - 1), 29) = IIf(Len(CStr(k)) = 6, Mid(k, 2, 1), IIf(Len(CStr(k)) = 5, Left(k, 1), "")) '基金拠出金額第２位

                            ' For a four-digit k, this is the first cell that gets a digit.
                            .Cells(54 + 64 * (h - 1), 33) = IIf(Len(CStr(k)) = 6, Mid(k, 3, 1), IIf(Len(CStr(k)) = 5, Mid(k, 2, 1), IIf(Len(CStr(k)) = 4, Left(k, 1), ""))) '基金拠出金額第３位

                            .Cells(54 + 64 * (h - 1), 37) = IIf(Len(CStr(k)) = 6, Mid(k, 4, 1), IIf(Len(CStr(k)) = 5, Mid(k, 3, 1), IIf(Len(CStr(k)) = 4, Mid(k, 2, 1), IIf(Len(CStr(k)) = 3, Left(k, 1), "")))) '基金拠出金額第４位

                            .Cells(54 + 64 * (h - 1), 41) = IIf(Len(CStr(k)) = 6, Mid(k, 5, 1), IIf(Len(CStr(k)) = 5, Mid(k, 4, 1), IIf(Len(CStr(k)) = 4, Mid(k, 3, 1), IIf(Len(CStr(k)) = 3, Mid(k, 2, 1), IIf(Len(CStr(k)) = 2, Left(k, 1), ""))))) '基金拠出金額第５位

                            ' Only k = 0 blanks the units cell. Because Val turns empty text into
                            ' 0, a missing amount leaves all six cells blank.
                            .Cells(54 + 64 * (h - 1), 45) = IIf(k = 0, "", Right(k, 1)) '基金拠出金額第６位
                        End If
                    End If
                End If
                If h = 3 Then
                    ' Fund 3's contribution row is written only when a 公費3 recipient number is
                    ' entered.
                    If 利用者登録.txt公費3受給者番号.Text <> "" Then
                        If Not IsDBNull(SQLデータセット(0)("公費請求額21").ToString) = True Then
                            ' l is the fund-3 claim for the first service type, stored in 公費請求額31,
                            ' as k is for fund 2. The length of l sets the digit layout of the row 182
                            ' contribution cells. l is reassigned in the burden part of this pass, so
                            ' this value is gone after these cells are written.
                            l = Val(SQLデータセット(0)("公費請求額31").ToString)

                            ' Same right-aligned layout as k uses for row 118. For example, l = 75
                            ' puts "7" in column 41 and "5" in column 45 and blanks columns 25 to
                            ' 37.
                            .Cells(54 + 64 * (h - 1), 25) = IIf(Len(CStr(l)) = 6, Left(l, 1), "") '基金拠出金額第１位

                            .Cells(54 + 64 * (h - 1), 29) = IIf(Len(CStr(l)) = 6, Mid(l, 2, 1), IIf(Len(CStr(l)) = 5, Left(l, 1), "")) '基金拠出金額第２位

                            .Cells(54 + 64 * (h - 1), 33) = IIf(Len(CStr(l)) = 6, Mid(l, 3, 1), IIf(Len(CStr(l)) = 5, Mid(l, 2, 1), IIf(Len(CStr(l)) = 4, Left(l, 1), ""))) '基金拠出金額第３位

                            .Cells(54 + 64 * (h - 1), 37) = IIf(Len(CStr(l)) = 6, Mid(l, 4, 1), IIf(Len(CStr(l)) = 5, Mid(l, 3, 1), IIf(Len(CStr(l)) = 4, Mid(l, 2, 1), IIf(Len(CStr(l)) = 3, Left(l, 1), "")))) '基金拠出金額第４位

                            .Cells(54 + 64 * (h - 1), 41) = IIf(Len(CStr(l)) = 6, Mid(l, 5, 1), IIf(Len(CStr(l)) = 5, Mid(l, 4, 1), IIf(Len(CStr(l)) = 4, Mid(l, 3, 1), IIf(Len(CStr(l)) = 3, Mid(l, 2, 1), IIf(Len(CStr(l)) = 2, Left(l, 1), ""))))) '基金拠出金額第５位

                            ' A zero l blanks the units cell, so a zero amount shows as an empty
                            ' row.
                            .Cells(54 + 64 * (h - 1), 45) = IIf(l = 0, "", Right(l, 1)) '基金拠出金額第６位
                        End If
                    End If
                End If

                ' Row 54 gets a 0 in the last place of each of the three burden columns (69, 93
                ' and 117), until the second loop below writes the stored fund-1 amounts there.
                If h = 1 Then
                    ' Each of the three burden units cells of row 54 is set by its own サービス種類
                    ' check, independently of the other two.
                    If Not IsDBNull(SQLデータセット(0)("サービス種類2").ToString) = True Then
                        .Cells(54 + 64 * (h - 1), 69) = 0
                    End If
                    If Not IsDBNull(SQLデータセット(0)("サービス種類3").ToString) = True Then
                        .Cells(54 + 64 * (h - 1), 93) = 0
                    End If
                    If Not IsDBNull(SQLデータセット(0)("サービス種類4").ToString) = True Then
                        .Cells(54 + 64 * (h - 1), 117) = 0
                    End If

                End If
                If h = 2 Then
                    ' Worked example with 公費分単位数22 = 500, 単位数単価2 = 10, 公費2給付率 = 100, 保険給付率 = 90 and
                    ' 公費分本人負担22 = 100: 500 * 10 * (100 - 90) / 100 - 100 = 500 - 100 = 400.
                    ' Here 保険給付率 is subtracted from 公費2給付率 directly, which is how k combines
                    ' the two rates. Both formulas read the rate columns as percentages.
                    m = Int(SQLデータセット(0)("公費分単位数22").ToString * SQLデータセット(0)("単位数単価2").ToString * (SQLデータセット(0)("公費2給付率").ToString - SQLデータセット(0)("保険給付率").ToString) / 100 - SQLデータセット(0)("公費分本人負担22").ToString)
                    ' Each field's text is converted to Double for the arithmetic above, so every
                    ' field in the formula needs numeric text. Int then drops the fraction toward
                    ' negative infinity, so 412.7 becomes 412 and -0.5 becomes -1. The ① digits of
                    ' row 118 are laid out from that m in columns 49 to 69.
                    .Cells(54 + 64 * (h - 1), 49) = IIf(Len(CStr(m)) = 6, Left(m, 1), "") '負担額①第１位

                    .Cells(54 + 64 * (h - 1), 53) = IIf(Len(CStr(m)) = 6, Mid(m, 2, 1), IIf(Len(CStr(m)) = 5, Left(m, 1), "")) '負担額①第２位

                    .Cells(54 + 64 * (h - 1), 57) = IIf(Len(CStr(m)) = 6, Mid(m, 3, 1), IIf(Len(CStr(m)) = 5, Mid(m, 2, 1), IIf(Len(CStr(m)) = 4, Left(m, 1), ""))) '負担額①第３位

                    .Cells(54 + 64 * (h - 1), 61) = IIf(Len(CStr(m)) = 6, Mid(m, 4, 1), IIf(Len(CStr(m)) = 5, Mid(m, 3, 1), IIf(Len(CStr(m)) = 4, Mid(m, 2, 1), IIf(Len(CStr(m)) = 3, Left(m, 1), "")))) '負担額①第４位

                    .Cells(54 + 64 * (h - 1), 65) = IIf(Len(CStr(m)) = 6, Mid(m, 5, 1), IIf(Len(CStr(m)) = 5, Mid(m, 4, 1), IIf(Len(CStr(m)) = 4, Mid(m, 3, 1), IIf(Len(CStr(m)) = 3, Mid(m, 2, 1), IIf(Len(CStr(m)) = 2, Left(m, 1), ""))))) '負担額①第５位

                    ' Units cell of ①; m = 0 leaves it blank like the other cells of this group.
                    .Cells(54 + 64 * (h - 1), 69) = IIf(m = 0, "", Right(m, 1)) '負担額①第６位

                    m = Int(SQLデータセット(0)("公費分単位数23").ToString * SQLデータセット(0)("単位数単価3").ToString * (SQLデータセット(0)("公費2給付率").ToString - SQLデータセット(0)("保険給付率").ToString) / 100 - SQLデータセット(0)("公費分本人負担23").ToString)
                    ' The ② digits of row 118 take the stored 公費請求額13 text directly. A six-digit
                    ' value fills columns 73 to 93, and shorter values leave the leftmost cells
                    ' blank.
                    .Cells(54 + 64 * (h - 1), 73) = IIf(Len(SQLデータセット(0)("公費請求額13").ToString) = 6, Left(SQLデータセット(0)("公費請求額13").ToString, 1), "") '負担額②第１位

                    .Cells(54 + 64 * (h - 1), 77) = IIf(Len(SQLデータセット(0)("公費請求額13").ToString) = 6, Mid(SQLデータセット(0)("公費請求額13").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額13").ToString) = 5, Left(SQLデータセット(0)("公費請求額13").ToString, 1), "")) '負担額②第２位

                    .Cells(54 + 64 * (h - 1), 81) = IIf(Len(SQLデータセット(0)("公費請求額13").ToString) = 6, Mid(SQLデータセット(0)("公費請求額13").ToString, 3, 1), IIf(Len(SQLデータセット(0)("公費請求額13").ToString) = 5, Mid(SQLデータセット(0)("公費請求額13").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額13").ToString) = 4, Left(SQLデータセット(0)("公費請求額13").ToString, 1), ""))) '負担額②第３位

                    .Cells(54 + 64 * (h - 1), 85) = IIf(Len(SQLデータセット(0)("公費請求額13").ToString) = 6, Mid(SQLデータセット(0)("公費請求額13").ToString, 4, 1), IIf(Len(SQLデータセット(0)("公費請求額13").ToString) = 5, Mid(SQLデータセット(0)("公費請求額13").ToString, 3, 1), IIf(Len(SQLデータセット(0)("公費請求額13").ToString) = 4, Mid(SQLデータセット(0)("公費請求額13").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額13").ToString) = 3, Left(SQLデータセット(0)("公費請求額13").ToString, 1), "")))) '負担額②第４位

                    .Cells(54 + 64 * (h - 1), 89) = IIf(Len(SQLデータセット(0)("公費請求額13").ToString) = 6, Mid(SQLデータセット(0)("公費請求額13").ToString, 5, 1), IIf(Len(SQLデータセット(0)("公費請求額13").ToString) = 5, Mid(SQLデータセット(0)("公費請求額13").ToString, 4, 1), IIf(Len(SQLデータセット(0)("公費請求額13").ToString) = 4, Mid(SQLデータセット(0)("公費請求額13").ToString, 3, 1), IIf(Len(SQLデータセット(0)("公費請求額13").ToString) = 3, Mid(SQLデータセット(0)("公費請求額13").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額13").ToString) = 2, Left(SQLデータセット(0)("公費請求額13").ToString, 1), ""))))) '負担額②第５位

                    ' As in the other ToString blocks, the "= 0" test needs numeric text in
                    ' 公費請求額13.
                    .Cells(54 + 64 * (h - 1), 93) = IIf(SQLデータセット(0)("公費請求額13").ToString = 0, "", Right(SQLデータセット(0)("公費請求額13").ToString, 1)) '負担額②第６位

                    m = Int(SQLデータセット(0)("公費分単位数24").ToString * SQLデータセット(0)("単位数単価4").ToString * (SQLデータセット(0)("公費2給付率").ToString - SQLデータセット(0)("保険給付率").ToString) / 100 - SQLデータセット(0)("公費分本人負担24").ToString)
                    ' ③ uses the stored 公費請求額14 in columns 97 to 117. Each burden group starts 24
                    ' columns after the previous one: 49, 73 and 97.
                    .Cells(54 + 64 * (h - 1), 97) = IIf(Len(SQLデータセット(0)("公費請求額14").ToString) = 6, Left(SQLデータセット(0)("公費請求額14").ToString, 1), "") '負担額③第１位

                    .Cells(54 + 64 * (h - 1), 101) = IIf(Len(SQLデータセット(0)("公費請求額14").ToString) = 6, Mid(SQLデータセット(0)("公費請求額14").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額14").ToString) = 5, Left(SQLデータセット(0)("公費請求額14").ToString, 1), "")) '負担額③第２位

                    .Cells(54 + 64 * (h - 1), 105) = IIf(Len(SQLデータセット(0)("公費請求額14").ToString) = 6, Mid(SQLデータセット(0)("公費請求額14").ToString, 3, 1), IIf(Len(SQLデータセット(0)("公費請求額14").ToString) = 5, Mid(SQLデータセット(0)("公費請求額14").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額14").ToString) = 4, Left(SQLデータセット(0)("公費請求額14").ToString, 1), ""))) '負担額③第３位

                    .Cells(54 + 64 * (h - 1), 109) = IIf(Len(SQLデータセット(0)("公費請求額14").ToString) = 6, Mid(SQLデータセット(0)("公費請求額14").ToString, 4, 1), IIf(Len(SQLデータセット(0)("公費請求額14").ToString) = 5, Mid(SQLデータセット(0)("公費請求額14").ToString, 3, 1), IIf(Len(SQLデータセット(0)("公費請求額14").ToString) = 4, Mid(SQLデータセット(0)("公費請求額14").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額14").ToString) = 3, Left(SQLデータセット(0)("公費請求額14").ToString, 1), "")))) '負担額③第４位

                    .Cells(54 + 64 * (h - 1), 113) = IIf(Len(SQLデータセット(0)("公費請求額14").ToString) = 6, Mid(SQLデータセット(0)("公費請求額14").ToString, 5, 1), IIf(Len(SQLデータセット(0)("公費請求額14").ToString) = 5, Mid(SQLデータセット(0)("公費請求額14").ToString, 4, 1), IIf(Len(SQLデータセット(0)("公費請求額14").ToString) = 4, Mid(SQLデータセット(0)("公費請求額14").ToString, 3, 1), IIf(Len(SQLデータセット(0)("公費請求額14").ToString) = 3, Mid(SQLデータセット(0)("公費請求額14").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額14").ToString) = 2, Left(SQLデータセット(0)("公費請求額14").ToString, 1), ""))))) '負担額③第５位

                    ' Units cell of ③ for row 118; "0" leaves it blank.
                    .Cells(54 + 64 * (h - 1), 117) = IIf(SQLデータセット(0)("公費請求額14").ToString = 0, "", Right(SQLデータセット(0)("公費請求額14").ToString, 1)) '負担額③第６位
                End If
                ' Row 182 gets fund 3's burden digits in the same three column groups, starting at
                ' 49, 73 and 97, that row 118 uses for fund 2.
                If h = 3 Then
                    ' The ④ burden of row 182 is the fund-3 claim for the second service type,
                    ' stored in 公費請求額32.
                    l = Val(SQLデータセット(0)("公費請求額32").ToString)
                    ' Worked case: l = 9 has length 1, so columns 49 to 65 stay blank and "9" goes
                    ' to column 69.
                    .Cells(54 + 64 * (h - 1), 49) = IIf(Len(CStr(l)) = 6, Left(l, 1), "") '負担額④第１位

                    .Cells(54 + 64 * (h - 1), 53) = IIf(Len(CStr(l)) = 6, Mid(l, 2, 1), IIf(Len(CStr(l)) = 5, Left(l, 1), "")) '負担額④第２位

                    .Cells(54 + 64 * (h - 1), 57) = IIf(Len(CStr(l)) = 6, Mid(l, 3, 1), IIf(Len(CStr(l)) = 5, Mid(l, 2, 1), IIf(Len(CStr(l)) = 4, Left(l, 1), ""))) '負担額④第３位

                    .Cells(54 + 64 * (h - 1), 61) = IIf(Len(CStr(l)) = 6, Mid(l, 4, 1), IIf(Len(CStr(l)) = 5, Mid(l, 3, 1), IIf(Len(CStr(l)) = 4, Mid(l, 2, 1), IIf(Len(CStr(l)) = 3, Left(l, 1), "")))) '負担額④第４位

                    .Cells(54 + 64 * (h - 1), 65) = IIf(Len(CStr(l)) = 6, Mid(l, 5, 1), IIf(Len(CStr(l)) = 5, Mid(l, 4, 1), IIf(Len(CStr(l)) = 4, Mid(l, 3, 1), IIf(Len(CStr(l)) = 3, Mid(l, 2, 1), IIf(Len(CStr(l)) = 2, Left(l, 1), ""))))) '負担額④第５位

                    ' Units cell of ④; a zero amount blanks it.
                    .Cells(54 + 64 * (h - 1), 69) = IIf(l = 0, "", Right(l, 1)) '負担額④第６位

                    l = Int(SQLデータセット(0)("公費分単位数23").ToString * SQLデータセット(0)("単位数単価3").ToString * (SQLデータセット(0)("公費3給付率").ToString - SQLデータセット(0)("保険給付率").ToString) / 100 - SQLデータセット(0)("公費分本人負担23").ToString)
                    ' The ⑤ and ⑥ burdens of row 182 come from the stored 公費請求額33 and 34.
                    .Cells(54 + 64 * (h - 1), 73) = IIf(Len(SQLデータセット(0)("公費請求額33").ToString) = 6, Left(SQLデータセット(0)("公費請求額33").ToString, 1), "") '負担額⑤第１位

                    ' ⑤ takes the stored 公費請求額33 text directly, with the same length-driven
                    ' placement as the other groups.
                    .Cells(54 + 64 * (h - 1), 77) = IIf(Len(SQLデータセット(0)("公費請求額33").ToString) = 6, Mid(SQLデータセット(0)("公費請求額33").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額33").ToString) = 5, Left(SQLデータセット(0)("公費請求額33").ToString, 1), "")) '負担額⑤第２位

                    .Cells(54 + 64 * (h - 1), 81) = IIf(Len(SQLデータセット(0)("公費請求額33").ToString) = 6, Mid(SQLデータセット(0)("公費請求額33").ToString, 3, 1), IIf(Len(SQLデータセット(0)("公費請求額33").ToString) = 5, Mid(SQLデータセット(0)("公費請求額33").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額33").ToString) = 4, Left(SQLデータセット(0)("公費請求額33").ToString, 1), ""))) '負担額⑤第３位

                    .Cells(54 + 64 * (h - 1), 85) = IIf(Len(SQLデータセット(0)("公費請求額33").ToString) = 6, Mid(SQLデータセット(0)("公費請求額33").ToString, 4, 1), IIf(Len(SQLデータセット(0)("公費請求額33").ToString) = 5, Mid(SQLデータセット(0)("公費請求額33").ToString, 3, 1), IIf(Len(SQLデータセット(0)("公費請求額33").ToString) = 4, Mid(SQLデータセット(0)("公費請求額33").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額33").ToString) = 3, Left(SQLデータセット(0)("公費請求額33").ToString, 1), "")))) '負担額⑤第４位

                    .Cells(54 + 64 * (h - 1), 89) = IIf(Len(SQLデータセット(0)("公費請求額33").ToString) = 6, Mid(SQLデータセット(0)("公費請求額33").ToString, 5, 1), IIf(Len(SQLデータセット(0)("公費請求額33").ToString) = 5, Mid(SQLデータセット(0)("公費請求額33").ToString, 4, 1), IIf(Len(SQLデータセット(0)("公費請求額33").ToString) = 4, Mid(SQLデータセット(0)("公費請求額33").ToString, 3, 1), IIf(Len(SQLデータセット(0)("公費請求額33").ToString) = 3, Mid(SQLデータセット(0)("公費請求額33").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額33").ToString) = 2, Left(SQLデータセット(0)("公費請求額33").ToString, 1), ""))))) '負担額⑤第５位

                    ' Units cell of ⑤; the numeric "= 0" test needs numeric text in 公費請求額33.
                    .Cells(54 + 64 * (h - 1), 93) = IIf(SQLデータセット(0)("公費請求額33").ToString = 0, "", Right(SQLデータセット(0)("公費請求額33").ToString, 1)) '負担額⑤第６位


                    l = Int(SQLデータセット(0)("公費分単位数24").ToString * SQLデータセット(0)("単位数単価4").ToString * (SQLデータセット(0)("公費3給付率").ToString - SQLデータセット(0)("保険給付率").ToString) / 100 - SQLデータセット(0)("公費分本人負担24").ToString)
                    ' ⑥ takes the stored 公費請求額34 text and fills columns 97 to 117 of row 182.
                    .Cells(54 + 64 * (h - 1), 97) = IIf(Len(SQLデータセット(0)("公費請求額34").ToString) = 6, Left(SQLデータセット(0)("公費請求額34").ToString, 1), "") '負担額⑥第１位

                    .Cells(54 + 64 * (h - 1), 101) = IIf(Len(SQLデータセット(0)("公費請求額34").ToString) = 6, Mid(SQLデータセット(0)("公費請求額34").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額34").ToString) = 5, Left(SQLデータセット(0)("公費請求額34").ToString, 1), "")) '負担額⑥第２位

                    .Cells(54 + 64 * (h - 1), 105) = IIf(Len(SQLデータセット(0)("公費請求額34").ToString) = 6, Mid(SQLデータセット(0)("公費請求額34").ToString, 3, 1), IIf(Len(SQLデータセット(0)("公費請求額34").ToString) = 5, Mid(SQLデータセット(0)("公費請求額34").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額34").ToString) = 4, Left(SQLデータセット(0)("公費請求額34").ToString, 1), ""))) '負担額⑥第３位

                    .Cells(54 + 64 * (h - 1), 109) = IIf(Len(SQLデータセット(0)("公費請求額34").ToString) = 6, Mid(SQLデータセット(0)("公費請求額34").ToString, 4, 1), IIf(Len(SQLデータセット(0)("公費請求額34").ToString) = 5, Mid(SQLデータセット(0)("公費請求額34").ToString, 3, 1), IIf(Len(SQLデータセット(0)("公費請求額34").ToString) = 4, Mid(SQLデータセット(0)("公費請求額34").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額34").ToString) = 3, Left(SQLデータセット(0)("公費請求額34").ToString, 1), "")))) '負担額⑥第４位

                    .Cells(54 + 64 * (h - 1), 113) = IIf(Len(SQLデータセット(0)("公費請求額34").ToString) = 6, Mid(SQLデータセット(0)("公費請求額34").ToString, 5, 1), IIf(Len(SQLデータセット(0)("公費請求額34").ToString) = 5, Mid(SQLデータセット(0)("公費請求額34").ToString, 4, 1), IIf(Len(SQLデータセット(0)("公費請求額34").ToString) = 4, Mid(SQLデータセット(0)("公費請求額34").ToString, 3, 1), IIf(Len(SQLデータセット(0)("公費請求額34").ToString) = 3, Mid(SQLデータセット(0)("公費請求額34").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額34").ToString) = 2, Left(SQLデータセット(0)("公費請求額34").ToString, 1), ""))))) '負担額⑥第５位

                    ' Units cell of ⑥; "0" leaves it blank.
                    .Cells(54 + 64 * (h - 1), 117) = IIf(SQLデータセット(0)("公費請求額34").ToString = 0, "", Right(SQLデータセット(0)("公費請求額34").ToString, 1)) '負担額⑥第６位
                End If


            Next

            ' This second loop runs only after the first has finished, so each block it runs
            ' replaces what the first loop wrote into the same cells. Columns 49 to 117 end up
            ' holding the stored claim amounts of each fund's row: fund 1 on row 54 (over the zeros),
            ' fund 2 on row 118 (not the values written at h = 2) and fund 3 on row 182, as at h = 3.
            For v = 1 To 3
                ' Writes the same three zeros as the h = 1 pass did. The v = 2 pass below then
                ' writes row 54's burden columns 69, 93 and 117 after these.
                If v = 1 Then
                    If Not IsDBNull(SQLデータセット(0)("サービス種類2").ToString) = True Then
                        .Cells(54 + 64 * (v - 1), 69) = 0
                    End If
                    If Not IsDBNull(SQLデータセット(0)("サービス種類3").ToString) = True Then
                        .Cells(54 + 64 * (v - 1), 93) = 0
                    End If
                    If Not IsDBNull(SQLデータセット(0)("サービス種類4").ToString) = True Then
                        .Cells(54 + 64 * (v - 1), 117) = 0
                    End If
                End If

                ' Only v = 2 has blocks that write burden amounts, and v = 3 matches no branch, so
                ' that pass writes nothing. Inside this block, v is fixed at 2, which is how the
                ' three offsets below reach three different rows.
                If v = 2 Then
                    ' The blocks for 公費請求額12, 22 and 32 write columns 49 to 69 of their fund's
                    ' row, 64 rows apart: 12, the fund-1 amount, row 54, 22, the fund-2 amount, row
                    ' 118, and 32, the fund-3 amount, row 182.
                    If Not IsDBNull(SQLデータセット(0)("公費請求額12").ToString) = True Then
                        ' (v - 2) is 0 here, so the row is 54 + 64 * 0 = 54.
                        .Cells(54 + 64 * (v - 2), 49) = IIf(Len(SQLデータセット(0)("公費請求額12").ToString) = 6, Left(SQLデータセット(0)("公費請求額12").ToString, 1), "") '負担額①第１位

                        .Cells(54 + 64 * (v - 2), 53) = IIf(Len(SQLデータセット(0)("公費請求額12").ToString) = 6, Mid(SQLデータセット(0)("公費請求額12").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額12").ToString) = 5, Left(SQLデータセット(0)("公費請求額12").ToString, 1), "")) '負担額①第２位

                        .Cells(54 + 64 * (v - 2), 57) = IIf(Len(SQLデータセット(0)("公費請求額12").ToString) = 6, Mid(SQLデータセット(0)("公費請求額12").ToString, 3, 1), IIf(Len(SQLデータセット(0)("公費請求額12").ToString) = 5, Mid(SQLデータセット(0)("公費請求額12").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額12").ToString) = 4, Left(SQLデータセット(0)("公費請求額12").ToString, 1), ""))) '負担額①第３位

                        .Cells(54 + 64 * (v - 2), 61) = IIf(Len(SQLデータセット(0)("公費請求額12").ToString) = 6, Mid(SQLデータセット(0)("公費請求額12").ToString, 4, 1), IIf(Len(SQLデータセット(0)("公費請求額12").ToString) = 5, Mid(SQLデータセット(0)("公費請求額12").ToString, 3, 1), IIf(Len(SQLデータセット(0)("公費請求額12").ToString) = 4, Mid(SQLデータセット(0)("公費請求額12").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額12").ToString) = 3, Left(SQLデータセット(0)("公費請求額12").ToString, 1), "")))) '負担額①第４位

                        .Cells(54 + 64 * (v - 2), 65) = IIf(Len(SQLデータセット(0)("公費請求額12").ToString) = 6, Mid(SQLデータセット(0)("公費請求額12").ToString, 5, 1), IIf(Len(SQLデータセット(0)("公費請求額12").ToString) = 5, Mid(SQLデータセット(0)("公費請求額12").ToString, 4, 1), IIf(Len(SQLデータセット(0)("公費請求額12").ToString) = 4, Mid(SQLデータセット(0)("公費請求額12").ToString, 3, 1), IIf(Len(SQLデータセット(0)("公費請求額12").ToString) = 3, Mid(SQLデータセット(0)("公費請求額12").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額12").ToString) = 2, Left(SQLデータセット(0)("公費請求額12").ToString, 1), ""))))) '負担額①第５位

                        ' This units cell replaces the zero written at v = 1 whenever the block
                        ' runs, and a stored "0" blanks it.
                        .Cells(54 + 64 * (v - 2), 69) = IIf(SQLデータセット(0)("公費請求額12").ToString = 0, "", Right(SQLデータセット(0)("公費請求額12").ToString, 1)) '負担額①第６位
                    End If
                    If Not IsDBNull(SQLデータセット(0)("公費請求額22").ToString) = True Then
                        ' (v - 1) is 1 here, so the row is 54 + 64 = 118, over the m-based digits
                        ' from the first loop.
                        .Cells(54 + 64 * (v - 1), 49) = IIf(Len(SQLデータセット(0)("公費請求額22").ToString) = 6, Left(SQLデータセット(0)("公費請求額22").ToString, 1), "") '負担額④第１位

                        .Cells(54 + 64 * (v - 1), 53) = IIf(Len(SQLデータセット(0)("公費請求額22").ToString) = 6, Mid(SQLデータセット(0)("公費請求額22").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額22").ToString) = 5, Left(SQLデータセット(0)("公費請求額22").ToString, 1), "")) '負担額④第２位

                        .Cells(54 + 64 * (v - 1), 57) = IIf(Len(SQLデータセット(0)("公費請求額22").ToString) = 6, Mid(SQLデータセット(0)("公費請求額22").ToString, 3, 1), IIf(Len(SQLデータセット(0)("公費請求額22").ToString) = 5, Mid(SQLデータセット(0)("公費請求額22").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額22").ToString) = 4, Left(SQLデータセット(0)("公費請求額22").ToString, 1), ""))) '負担額④第３位

                        .Cells(54 + 64 * (v - 1), 61) = IIf(Len(SQLデータセット(0)("公費請求額22").ToString) = 6, Mid(SQLデータセット(0)("公費請求額22").ToString, 4, 1), IIf(Len(SQLデータセット(0)("公費請求額22").ToString) = 5, Mid(SQLデータセット(0)("公費請求額22").ToString, 3, 1), IIf(Len(SQLデータセット(0)("公費請求額22").ToString) = 4, Mid(SQLデータセット(0)("公費請求額22").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額22").ToString) = 3, Left(SQLデータセット(0)("公費請求額22").ToString, 1), "")))) '負担額④第４位

                        .Cells(54 + 64 * (v - 1), 65) = IIf(Len(SQLデータセット(0)("公費請求額22").ToString) = 6, Mid(SQLデータセット(0)("公費請求額22").ToString, 5, 1), IIf(Len(SQLデータセット(0)("公費請求額22").ToString) = 5, Mid(SQLデータセット(0)("公費請求額22").ToString, 4, 1), IIf(Len(SQLデータセット(0)("公費請求額22").ToString) = 4, Mid(SQLデータセット(0)("公費請求額22").ToString, 3, 1), IIf(Len(SQLデータセット(0)("公費請求額22").ToString) = 3, Mid(SQLデータセット(0)("公費請求額22").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額22").ToString) = 2, Left(SQLデータセット(0)("公費請求額22").ToString, 1), ""))))) '負担額④第５位

                        ' Units cell for row 118 from 公費請求額22, replacing the value computed from m
                        ' in the first loop.
                        .Cells(54 + 64 * (v - 1), 69) = IIf(SQLデータセット(0)("公費請求額22").ToString = 0, "", Right(SQLデータセット(0)("公費請求額22").ToString, 1)) '負担額④第６位
                    End If
                    If Not IsDBNull(SQLデータセット(0)("公費請求額32").ToString) = True Then
                        ' 54 + 64 * v with v = 2 gives 182, the fund-3 row. It receives the same
                        ' stored amount it got at h = 3.
                        .Cells(54 + 64 * v, 49) = IIf(Len(SQLデータセット(0)("公費請求額32").ToString) = 6, Left(SQLデータセット(0)("公費請求額32").ToString, 1), "") '負担額⑦第１位

                        .Cells(54 + 64 * v, 53) = IIf(Len(SQLデータセット(0)("公費請求額32").ToString) = 6, Mid(SQLデータセット(0)("公費請求額32").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額32").ToString) = 5, Left(SQLデータセット(0)("公費請求額32").ToString, 1), "")) '負担額⑦第２位

                        .Cells(54 + 64 * v, 57) = IIf(Len(SQLデータセット(0)("公費請求額32").ToString) = 6, Mid(SQLデータセット(0)("公費請求額32").ToString, 3, 1), IIf(Len(SQLデータセット(0)("公費請求額32").ToString) = 5, Mid(SQLデータセット(0)("公費請求額32").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額32").ToString) = 4, Left(SQLデータセット(0)("公費請求額32").ToString, 1), ""))) '負担額⑦第３位

                        .Cells(54 + 64 * v, 61) = IIf(Len(SQLデータセット(0)("公費請求額32").ToString) = 6, Mid(SQLデータセット(0)("公費請求額32").ToString, 4, 1), IIf(Len(SQLデータセット(0)("公費請求額32").ToString) = 5, Mid(SQLデータセット(0)("公費請求額32").ToString, 3, 1), IIf(Len(SQLデータセット(0)("公費請求額32").ToString) = 4, Mid(SQLデータセット(0)("公費請求額32").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額32").ToString) = 3, Left(SQLデータセット(0)("公費請求額32").ToString, 1), "")))) '負担額⑦第４位

                        .Cells(54 + 64 * v, 65) = IIf(Len(SQLデータセット(0)("公費請求額32").ToString) = 6, Mid(SQLデータセット(0)("公費請求額32").ToString, 5, 1), IIf(Len(SQLデータセット(0)("公費請求額32").ToString) = 5, Mid(SQLデータセット(0)("公費請求額32").ToString, 4, 1), IIf(Len(SQLデータセット(0)("公費請求額32").ToString) = 4, Mid(SQLデータセット(0)("公費請求額32").ToString, 3, 1), IIf(Len(SQLデータセット(0)("公費請求額32").ToString) = 3, Mid(SQLデータセット(0)("公費請求額32").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額32").ToString) = 2, Left(SQLデータセット(0)("公費請求額32").ToString, 1), ""))))) '負担額⑦第５位

                        ' Units cell for row 182; the numeric "= 0" test needs numeric text in
                        ' 公費請求額32.
                        .Cells(54 + 64 * v, 69) = IIf(SQLデータセット(0)("公費請求額32").ToString = 0, "", Right(SQLデータセット(0)("公費請求額32").ToString, 1)) '負担額⑦第６位
                    End If
                    ' The same rows apply to columns 73 to 93: 公費請求額13 goes to row 54, 23 to row
                    ' 118 and 33 to row 182.
                    If Not IsDBNull(SQLデータセット(0)("公費請求額13").ToString) = True Then
                        ' Row 54 again, now columns 73 to 93, from 公費請求額13.
                        .Cells(54 + 64 * (v - 2), 73) = IIf(Len(SQLデータセット(0)("公費請求額13").ToString) = 6, Left(SQLデータセット(0)("公費請求額13").ToString, 1), "") '負担額②第１位

                        .Cells(54 + 64 * (v - 2), 77) = IIf(Len(SQLデータセット(0)("公費請求額13").ToString) = 6, Mid(SQLデータセット(0)("公費請求額13").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額13").ToString) = 5, Left(SQLデータセット(0)("公費請求額13").ToString, 1), "")) '負担額②第２位

                        .Cells(54 + 64 * (v - 2), 81) = IIf(Len(SQLデータセット(0)("公費請求額13").ToString) = 6, Mid(SQLデータセット(0)("公費請求額13").ToString, 3, 1), IIf(Len(SQLデータセット(0)("公費請求額13").ToString) = 5, Mid(SQLデータセット(0)("公費請求額13").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額13").ToString) = 4, Left(SQLデータセット(0)("公費請求額13").ToString, 1), ""))) '負担額②第３位

                        .Cells(54 + 64 * (v - 2), 85) = IIf(Len(SQLデータセット(0)("公費請求額13").ToString) = 6, Mid(SQLデータセット(0)("公費請求額13").ToString, 4, 1), IIf(Len(SQLデータセット(0)("公費請求額13").ToString) = 5, Mid(SQLデータセット(0)("公費請求額13").ToString, 3, 1), IIf(Len(SQLデータセット(0)("公費請求額13").ToString) = 4, Mid(SQLデータセット(0)("公費請求額13").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額13").ToString) = 3, Left(SQLデータセット(0)("公費請求額13").ToString, 1), "")))) '負担額②第４位

                        .Cells(54 + 64 * (v - 2), 89) = IIf(Len(SQLデータセット(0)("公費請求額13").ToString) = 6, Mid(SQLデータセット(0)("公費請求額13").ToString, 5, 1), IIf(Len(SQLデータセット(0)("公費請求額13").ToString) = 5, Mid(SQLデータセット(0)("公費請求額13").ToString, 4, 1), IIf(Len(SQLデータセット(0)("公費請求額13").ToString) = 4, Mid(SQLデータセット(0)("公費請求額13").ToString, 3, 1), IIf(Len(SQLデータセット(0)("公費請求額13").ToString) = 3, Mid(SQLデータセット(0)("公費請求額13").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額13").ToString) = 2, Left(SQLデータセット(0)("公費請求額13").ToString, 1), ""))))) '負担額②第５位

                        ' This replaces row 54's column-93 zero from the v = 1 pass.
                        .Cells(54 + 64 * (v - 2), 93) = IIf(SQLデータセット(0)("公費請求額13").ToString = 0, "", Right(SQLデータセット(0)("公費請求額13").ToString, 1)) '負担額②第６位
                    End If
                    If Not IsDBNull(SQLデータセット(0)("公費請求額23").ToString) = True Then
                        ' Row 118, columns 73 to 93, replacing the first loop's 公費請求額13 digits
                        ' with 公費請求額23.
                        .Cells(54 + 64 * (v - 1), 73) = IIf(Len(SQLデータセット(0)("公費請求額23").ToString) = 6, Left(SQLデータセット(0)("公費請求額23").ToString, 1), "") '負担額⑤第１位

                        .Cells(54 + 64 * (v - 1), 77) = IIf(Len(SQLデータセット(0)("公費請求額23").ToString) = 6, Mid(SQLデータセット(0)("公費請求額23").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額23").ToString) = 5, Left(SQLデータセット(0)("公費請求額23").ToString, 1), "")) '負担額⑤第２位

                        .Cells(54 + 64 * (v - 1), 81) = IIf(Len(SQLデータセット(0)("公費請求額23").ToString) = 6, Mid(SQLデータセット(0)("公費請求額23").ToString, 3, 1), IIf(Len(SQLデータセット(0)("公費請求額23").ToString) = 5, Mid(SQLデータセット(0)("公費請求額23").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額23").ToString) = 4, Left(SQLデータセット(0)("公費請求額23").ToString, 1), ""))) '負担額⑤第３位

                        .Cells(54 + 64 * (v - 1), 85) = IIf(Len(SQLデータセット(0)("公費請求額23").ToString) = 6, Mid(SQLデータセット(0)("公費請求額23").ToString, 4, 1), IIf(Len(SQLデータセット(0)("公費請求額23").ToString) = 5, Mid(SQLデータセット(0)("公費請求額23").ToString, 3, 1), IIf(Len(SQLデータセット(0)("公費請求額23").ToString) = 4, Mid(SQLデータセット(0)("公費請求額23").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額23").ToString) = 3, Left(SQLデータセット(0)("公費請求額23").ToString, 1), "")))) '負担額⑤第４位

                        .Cells(54 + 64 * (v - 1), 89) = IIf(Len(SQLデータセット(0)("公費請求額23").ToString) = 6, Mid(SQLデータセット(0)("公費請求額23").ToString, 5, 1), IIf(Len(SQLデータセット(0)("公費請求額23").ToString) = 5, Mid(SQLデータセット(0)("公費請求額23").ToString, 4, 1), IIf(Len(SQLデータセット(0)("公費請求額23").ToString) = 4, Mid(SQLデータセット(0)("公費請求額23").ToString, 3, 1), IIf(Len(SQLデータセット(0)("公費請求額23").ToString) = 3, Mid(SQLデータセット(0)("公費請求額23").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額23").ToString) = 2, Left(SQLデータセット(0)("公費請求額23").ToString, 1), ""))))) '負担額⑤第５位

                        ' Units cell for row 118's second group.
                        .Cells(54 + 64 * (v - 1), 93) = IIf(SQLデータセット(0)("公費請求額23").ToString = 0, "", Right(SQLデータセット(0)("公費請求額23").ToString, 1)) '負担額⑤第６位
                    End If
                    If Not IsDBNull(SQLデータセット(0)("公費請求額33").ToString) = True Then
                        ' Row 182, columns 73 to 93, from 公費請求額33, matching what h = 3 wrote.
                        .Cells(54 + 64 * v, 73) = IIf(Len(SQLデータセット(0)("公費請求額33").ToString) = 6, Left(SQLデータセット(0)("公費請求額33").ToString, 1), "") '負担額⑧第１位

                        .Cells(54 + 64 * v, 77) = IIf(Len(SQLデータセット(0)("公費請求額33").ToString) = 6, Mid(SQLデータセット(0)("公費請求額33").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額33").ToString) = 5, Left(SQLデータセット(0)("公費請求額33").ToString, 1), "")) '負担額⑧第２位

                        .Cells(54 + 64 * v, 81) = IIf(Len(SQLデータセット(0)("公費請求額33").ToString) = 6, Mid(SQLデータセット(0)("公費請求額33").ToString, 3, 1), IIf(Len(SQLデータセット(0)("公費請求額33").ToString) = 5, Mid(SQLデータセット(0)("公費請求額33").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額33").ToString) = 4, Left(SQLデータセット(0)("公費請求額33").ToString, 1), ""))) '負担額⑧第３位

                        .Cells(54 + 64 * v, 85) = IIf(Len(SQLデータセット(0)("公費請求額33").ToString) = 6, Mid(SQLデータセット(0)("公費請求額33").ToString, 4, 1), IIf(Len(SQLデータセット(0)("公費請求額33").ToString) = 5, Mid(SQLデータセット(0)("公費請求額33").ToString, 3, 1), IIf(Len(SQLデータセット(0)("公費請求額33").ToString) = 4, Mid(SQLデータセット(0)("公費請求額33").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額33").ToString) = 3, Left(SQLデータセット(0)("公費請求額33").ToString, 1), "")))) '負担額⑧第４位

                        .Cells(54 + 64 * v, 89) = IIf(Len(SQLデータセット(0)("公費請求額33").ToString) = 6, Mid(SQLデータセット(0)("公費請求額33").ToString, 5, 1), IIf(Len(SQLデータセット(0)("公費請求額33").ToString) = 5, Mid(SQLデータセット(0)("公費請求額33").ToString, 4, 1), IIf(Len(SQLデータセット(0)("公費請求額33").ToString) = 4, Mid(SQLデータセット(0)("公費請求額33").ToString, 3, 1), IIf(Len(SQLデータセット(0)("公費請求額33").ToString) = 3, Mid(SQLデータセット(0)("公費請求額33").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額33").ToString) = 2, Left(SQLデータセット(0)("公費請求額33").ToString, 1), ""))))) '負担額⑧第５位

                        ' Units cell for row 182's second group.
                        .Cells(54 + 64 * v, 93) = IIf(SQLデータセット(0)("公費請求額33").ToString = 0, "", Right(SQLデータセット(0)("公費請求額33").ToString, 1)) '負担額⑧第６位
                    End If
                    ' The same rows apply to columns 97 to 117: 公費請求額14 goes to row 54, 24 to row
                    ' 118 and 34 to row 182.
                    If Not IsDBNull(SQLデータセット(0)("公費請求額14").ToString) = True Then
                        ' Row 54, columns 97 to 117, from 公費請求額14.
                        .Cells(54 + 64 * (v - 2), 97) = IIf(Len(SQLデータセット(0)("公費請求額14").ToString) = 6, Left(SQLデータセット(0)("公費請求額14").ToString, 1), "") '負担額③第１位

                        .Cells(54 + 64 * (v - 2), 101) = IIf(Len(SQLデータセット(0)("公費請求額14").ToString) = 6, Mid(SQLデータセット(0)("公費請求額14").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額14").ToString) = 5, Left(SQLデータセット(0)("公費請求額14").ToString, 1), "")) '負担額③第２位

                        .Cells(54 + 64 * (v - 2), 105) = IIf(Len(SQLデータセット(0)("公費請求額14").ToString) = 6, Mid(SQLデータセット(0)("公費請求額14").ToString, 3, 1), IIf(Len(SQLデータセット(0)("公費請求額14").ToString) = 5, Mid(SQLデータセット(0)("公費請求額14").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額14").ToString) = 4, Left(SQLデータセット(0)("公費請求額14").ToString, 1), ""))) '負担額③第３位

                        .Cells(54 + 64 * (v - 2), 109) = IIf(Len(SQLデータセット(0)("公費請求額14").ToString) = 6, Mid(SQLデータセット(0)("公費請求額14").ToString, 4, 1), IIf(Len(SQLデータセット(0)("公費請求額14").ToString) = 5, Mid(SQLデータセット(0)("公費請求額14").ToString, 3, 1), IIf(Len(SQLデータセット(0)("公費請求額14").ToString) = 4, Mid(SQLデータセット(0)("公費請求額14").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額14").ToString) = 3, Left(SQLデータセット(0)("公費請求額14").ToString, 1), "")))) '負担額③第４位

                        .Cells(54 + 64 * (v - 2), 113) = IIf(Len(SQLデータセット(0)("公費請求額14").ToString) = 6, Mid(SQLデータセット(0)("公費請求額14").ToString, 5, 1), IIf(Len(SQLデータセット(0)("公費請求額14").ToString) = 5, Mid(SQLデータセット(0)("公費請求額14").ToString, 4, 1), IIf(Len(SQLデータセット(0)("公費請求額14").ToString) = 4, Mid(SQLデータセット(0)("公費請求額14").ToString, 3, 1), IIf(Len(SQLデータセット(0)("公費請求額14").ToString) = 3, Mid(SQLデータセット(0)("公費請求額14").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額14").ToString) = 2, Left(SQLデータセット(0)("公費請求額14").ToString, 1), ""))))) '負担額③第５位

                        ' This replaces row 54's column-117 zero from the v = 1 pass.
                        .Cells(54 + 64 * (v - 2), 117) = IIf(SQLデータセット(0)("公費請求額14").ToString = 0, "", Right(SQLデータセット(0)("公費請求額14").ToString, 1)) '負担額③第６位
                    End If
                    If Not IsDBNull(SQLデータセット(0)("公費請求額24").ToString) = True Then
                        ' Row 118, columns 97 to 117, replacing the first loop's 公費請求額14 digits
                        ' with 公費請求額24.
                        .Cells(54 + 64 * (v - 1), 97) = IIf(Len(SQLデータセット(0)("公費請求額24").ToString) = 6, Left(SQLデータセット(0)("公費請求額24").ToString, 1), "") '負担額⑥第１位

                        .Cells(54 + 64 * (v - 1), 101) = IIf(Len(SQLデータセット(0)("公費請求額24").ToString) = 6, Mid(SQLデータセット(0)("公費請求額24").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額24").ToString) = 5, Left(SQLデータセット(0)("公費請求額24").ToString, 1), "")) '負担額⑥第２位

                        .Cells(54 + 64 * (v - 1), 105) = IIf(Len(SQLデータセット(0)("公費請求額24").ToString) = 6, Mid(SQLデータセット(0)("公費請求額24").ToString, 3, 1), IIf(Len(SQLデータセット(0)("公費請求額24").ToString) = 5, Mid(SQLデータセット(0)("公費請求額24").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額24").ToString) = 4, Left(SQLデータセット(0)("公費請求額24").ToString, 1), ""))) '負担額⑥第３位

                        .Cells(54 + 64 * (v - 1), 109) = IIf(Len(SQLデータセット(0)("公費請求額24").ToString) = 6, Mid(SQLデータセット(0)("公費請求額24").ToString, 4, 1), IIf(Len(SQLデータセット(0)("公費請求額24").ToString) = 5, Mid(SQLデータセット(0)("公費請求額24").ToString, 3, 1), IIf(Len(SQLデータセット(0)("公費請求額24").ToString) = 4, Mid(SQLデータセット(0)("公費請求額24").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額24").ToString) = 3, Left(SQLデータセット(0)("公費請求額24").ToString, 1), "")))) '負担額⑥第４位

                        .Cells(54 + 64 * (v - 1), 113) = IIf(Len(SQLデータセット(0)("公費請求額24").ToString) = 6, Mid(SQLデータセット(0)("公費請求額24").ToString, 5, 1), IIf(Len(SQLデータセット(0)("公費請求額24").ToString) = 5, Mid(SQLデータセット(0)("公費請求額24").ToString, 4, 1), IIf(Len(SQLデータセット(0)("公費請求額24").ToString) = 4, Mid(SQLデータセット(0)("公費請求額24").ToString, 3, 1), IIf(Len(SQLデータセット(0)("公費請求額24").ToString) = 3, Mid(SQLデータセット(0)("公費請求額24").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額24").ToString) = 2, Left(SQLデータセット(0)("公費請求額24").ToString, 1), ""))))) '負担額⑥第５位

                        ' Units cell for row 118's third group.
                        .Cells(54 + 64 * (v - 1), 117) = IIf(SQLデータセット(0)("公費請求額24").ToString = 0, "", Right(SQLデータセット(0)("公費請求額24").ToString, 1)) '負担額⑥第６位
                    End If

                    If Not IsDBNull(SQLデータセット(0)("公費請求額34").ToString) = True Then
                        ' Row 182, columns 97 to 117, from 公費請求額34, matching what h = 3 wrote.
                        .Cells(54 + 64 * v, 97) = IIf(Len(SQLデータセット(0)("公費請求額34").ToString) = 6, Left(SQLデータセット(0)("公費請求額34").ToString, 1), "") '負担額⑨第１位

                        .Cells(54 + 64 * v, 101) = IIf(Len(SQLデータセット(0)("公費請求額34").ToString) = 6, Mid(SQLデータセット(0)("公費請求額34").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額34").ToString) = 5, Left(SQLデータセット(0)("公費請求額34").ToString, 1), "")) '負担額⑨第２位

                        .Cells(54 + 64 * v, 105) = IIf(Len(SQLデータセット(0)("公費請求額34").ToString) = 6, Mid(SQLデータセット(0)("公費請求額34").ToString, 3, 1), IIf(Len(SQLデータセット(0)("公費請求額34").ToString) = 5, Mid(SQLデータセット(0)("公費請求額34").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額34").ToString) = 4, Left(SQLデータセット(0)("公費請求額34").ToString, 1), ""))) '負担額⑨第３位

                        .Cells(54 + 64 * v, 109) = IIf(Len(SQLデータセット(0)("公費請求額34").ToString) = 6, Mid(SQLデータセット(0)("公費請求額34").ToString, 4, 1), IIf(Len(SQLデータセット(0)("公費請求額34").ToString) = 5, Mid(SQLデータセット(0)("公費請求額34").ToString, 3, 1), IIf(Len(SQLデータセット(0)("公費請求額34").ToString) = 4, Mid(SQLデータセット(0)("公費請求額34").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額34").ToString) = 3, Left(SQLデータセット(0)("公費請求額34").ToString, 1), "")))) '負担額⑨第４位

                        .Cells(54 + 64 * v, 113) = IIf(Len(SQLデータセット(0)("公費請求額34").ToString) = 6, Mid(SQLデータセット(0)("公費請求額34").ToString, 5, 1), IIf(Len(SQLデータセット(0)("公費請求額34").ToString) = 5, Mid(SQLデータセット(0)("公費請求額34").ToString, 4, 1), IIf(Len(SQLデータセット(0)("公費請求額34").ToString) = 4, Mid(SQLデータセット(0)("公費請求額34").ToString, 3, 1), IIf(Len(SQLデータセット(0)("公費請求額34").ToString) = 3, Mid(SQLデータセット(0)("公費請求額34").ToString, 2, 1), IIf(Len(SQLデータセット(0)("公費請求額34").ToString) = 2, Left(SQLデータセット(0)("公費請求額34").ToString, 1), ""))))) '負担額⑨第５位

                        ' Units cell for row 182's third group, the last cell written.
                        .Cells(54 + 64 * v, 117) = IIf(SQLデータセット(0)("公費請求額34").ToString = 0, "", Right(SQLデータセット(0)("公費請求額34").ToString, 1)) '負担額⑨第６位
                    End If

                End If


            Next
        End With

        'マクロの警告を無効に設定
        oExcel.DisplayAlerts = False
        ' Excel reports its version as text, and it is compared here as a number. The .xlsx format
        ' needs version 12 or later. On an older version nothing is saved and the cursor
        ' is not reset.
        If oExcel.Version >= 12 Then
            書き出しファイル = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第二複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' With DisplayAlerts off, SaveAs writes over the existing file at this path without
            ' asking for confirmation.
            oExcel.ActiveWorkbook.SaveAs(書き出しファイル)
            提供サービス_実績フォロー.Cursor = System.Windows.Forms.Cursors.Default
            ' After SaveAs the workbook points to the documents-folder file, so Close(True) saves
            ' there again.
            oExcel.ActiveWorkbook.Close(True)
        End If

        'マクロの警告を有効に設定
        oExcel.DisplayAlerts = True
        Finally
            ' Alerts are switched off again because Finally also runs after an exception, when the
            ' earlier reset may not have happened. With alerts off, Quit does not stop on a save
            ' prompt for the unsaved workbook.
            oExcel.DisplayAlerts = False
            ' Quit closes this instance. On the error path, any cell changes not yet saved are
            ' discarded.
            oExcel.Quit()
            MRComObject(oExcel)
        End Try

    End Sub
End Module
