' Fetches one 様式第二 row from an Access database and spreads its figures, one character per cell,
' over the first worksheet of a workbook already saved in Documents, then saves and closes that
' workbook. The steps run in a fixed order: Excel starts and the workbook opens, the row is read
' into a DataTable and the connection is closed, and only then are cells written. Inputs are read
' at call time from controls on two forms: 提供サービス_実績フォロー gives the client name, month and 整理番号,
' and 利用者登録 gives the public payer and recipient numbers. Most figures go into an upper and a
' lower block 62 rows apart with the same values, but the public rates and the row-54 claims give
' each block its own value. A Finally block quits Excel whether or not the fill succeeds.
Partial Module 帳票様式第二の二複数公費2作成

    ''' <summary>
    ''' Fills the two-public-subsidy statement for the client and month chosen on 提供サービス_実績フォロー from
    ''' one 様式第二 row, writing one digit per cell. Payer and recipient numbers come from 利用者登録. The
    ''' filled book is then saved under the same name in Documents.
    ''' </summary>
    Public Sub 様式第二3(Optional ByVal 帳票名 As String = "居宅サービス介護給付費明細書（様式第二の二複数公費）")

        ' The connection, adapter and table are used only for the single query near the top. Every
        ' cell write below reads from the table, not the database.
        Dim cn As System.Data.OleDb.OleDbConnection
        Dim da As System.Data.OleDb.OleDbDataAdapter
        Dim dt As DataTable

        Dim xlApp As Microsoft.Office.Interop.Excel.Application
        Dim xlBook As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorks As Microsoft.Office.Interop.Excel.Workbooks
        Dim xlSheets As Microsoft.Office.Interop.Excel.Sheets
        Dim xlSheet As Microsoft.Office.Interop.Excel.Worksheet
        Dim xlSheetTmp As Microsoft.Office.Interop.Excel.Worksheet
        ' Target path for SaveAs. It is built from the same form values as the path the workbook
        ' is opened from.
        Dim strおとりよせ As String
        Dim strブック名 As String
        Dim i, i_next As Integer
        Dim x, x_next As Integer
        Dim n, n_next As Integer
        Dim p, p_next As Integer
        Dim c, c_next As Integer
        Dim o, o_next As Integer
        Dim ok, ok_next As Integer
        Dim h As Integer
        Dim f As Integer
        Dim p1 As Integer
        Dim p2 As Integer
        Dim X1 As Integer
        Dim y1 As Integer
        Dim O1 As Integer
        Dim o2 As Integer
        Dim o3 As Integer
        Dim H1 As Integer
        Dim H2 As Integer
        Dim TK1 As Integer
        Dim TK2 As Integer

        ' Excel is started before the Try. If it cannot start, no instance exists and there is
        ' nothing to quit. Once it has started, the Finally shuts it down on every path.
        xlApp = New Microsoft.Office.Interop.Excel.Application
        ' The Try covers everything from opening the workbook to saving it. An exception from
        ' Open, the query or any cell write still reaches the Finally, which quits Excel.
        Try
        xlWorks = xlApp.Workbooks
        ' The workbook must already exist at this path, named with the client name and month
        ' exactly as they appear on the form. Open throws if it is missing.
        strブック名 = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\" & 帳票名 & "(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        xlBook = xlWorks.Open(strブック名)
        xlSheets = xlBook.Worksheets
        ' Only the first worksheet is filled.
        xlSheet = xlSheets(1)
        ' Excel stays hidden for the whole run, so the user never sees the book being filled.
        xlApp.Visible = False

        xlApp.Visible = False '完成したら非表示（False）にする

        ' The database path is fixed. The Jet 4.0 provider loads only in a 32-bit process.
        cn = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The connection is open only around the Fill. Everything after the Close works on the
        ' in-memory table.
        cn.Open()

        ' 整理番号 goes through Val, so non-numeric text selects number 0. The month is bound to the
        ' "?" placeholder. OLE DB binds parameters by position, not by name, so their order must
        ' follow the placeholders.
        da = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第二 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
        da.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        dt = New DataTable
        ' If no row matches the month and number, every dt(0) below throws. Only the first
        ' matching row is ever used.
        da.Fill(dt)
        cn.Close()


        ' Each field row holds four slots of six digit cells, four columns apart: 25–45, 49–69,
        ' 73–93 and 97–117. Most blocks below write the same figures twice, at the shown row and
        ' again 62 rows lower, so both blocks on the sheet are filled.
        With xlSheet
            ' The rate is held in percent. Three characters, as in 100, write 1, 0, 0. Two, as in
            ' 90, write blank, 9, 0.
            For i = 1 To 2
                ' A rate is written only when its text is two or three characters long. An empty
                ' value (DBNull gives empty text through ToString) or a value such as "90.5"
                ' matches neither test, so the three cells keep whatever the workbook already
                ' held.
                If Len(dt(0).Item("保険給付率").ToString) = 3 Then
                    .Cells(48 + 62 * (i - 1), 133) = 1
                    .Cells(48 + 62 * (i - 1), 137) = "0"
                    .Cells(48 + 62 * (i - 1), 141) = "0"
                End If
                If Len(dt(0).Item("保険給付率").ToString) = 2 Then
                    ' The hundreds cell gets an explicit empty string, so for a two-digit rate it
                    ' shows nothing.
                    .Cells(48 + 62 * (i - 1), 133) = ""
                    .Cells(48 + 62 * (i - 1), 137) = Left(dt(0).Item("保険給付率").ToString, 1)
                    .Cells(48 + 62 * (i - 1), 141) = Mid(dt(0).Item("保険給付率").ToString, 2, 1)
                End If
            Next

            ' These rates are measured by their raw length, so they are expected without a "%"
            ' sign. "100" writes 1, 0, 0; "80" writes blank, 8, 0; "5" writes blank, 0, 5. Public
            ' rate 1 goes to row 50 and public rate 2 to row 112, so each block carries one rate.
            For n = 1 To 2
                ' The loop counter selects both the column read and the target row: the first pass
                ' reads 公費1給付率 into the upper block and the second reads 公費2給付率 into the lower
                ' block.
                If n = 1 Then
                    If IsDBNull(dt(0).Item("公費1給付率")) = False Then
                        .Cells(50 + 62 * (n - 1), 133) = IIf(Len(dt(0).Item("公費1給付率").ToString) = 3, 1, "")
                        .Cells(50 + 62 * (n - 1), 137) = IIf(Len(dt(0).Item("公費1給付率").ToString) = 2, Left(dt(0).Item("公費1給付率").ToString, 1), 0)
                        .Cells(50 + 62 * (n - 1), 141) = Right(dt(0).Item("公費1給付率").ToString, 1)
                    End If
                End If
                If n = 2 Then
                    If IsDBNull(dt(0).Item("公費2給付率")) = False Then
                        .Cells(50 + 62 * (n - 1), 133) = IIf(Len(dt(0).Item("公費2給付率").ToString) = 3, 1, "")
                        .Cells(50 + 62 * (n - 1), 137) = IIf(Len(dt(0).Item("公費2給付率").ToString) = 2, Left(dt(0).Item("公費2給付率").ToString, 1), 0)
                        .Cells(50 + 62 * (n - 1), 141) = Right(dt(0).Item("公費2給付率").ToString, 1)
                    End If
                End If
            Next

            ' Digits are right-aligned. A value of n characters fills the last n of the six cells
            ' and leaves the leading cells blank. Example: 12345 writes 1, 2, 3, 4, 5 into columns
            ' 29 to 45 and blanks column 25. A value of seven or more characters leaves the first
            ' five cells blank and writes only its last character.
            For ok = 1 To 2
                If IsDBNull(dt(0).Item("公費分単位数11").ToString) = False Then
                    .Cells(50 + 62 * (ok - 1), 25) = IIf(Len(dt(0).Item("公費分単位数11").ToString) = 6, Left(dt(0).Item("公費分単位数11").ToString, 1), "")
                    .Cells(50 + 62 * (ok - 1), 29) = IIf(Len(dt(0).Item("公費分単位数11").ToString) = 6, Mid(dt(0).Item("公費分単位数11").ToString, 2, 1), IIf(Len(dt(0).Item("公費分単位数11").ToString) = 5, Left(dt(0).Item("公費分単位数11").ToString, 1), ""))
                    .Cells(50 + 62 * (ok - 1), 33) = IIf(Len(dt(0).Item("公費分単位数11").ToString) = 6, Mid(dt(0).Item("公費分単位数11").ToString, 3, 1), IIf(Len(dt(0).Item("公費分単位数11").ToString) = 5, Mid(dt(0).Item("公費分単位数11").ToString, 2, 1), IIf(Len(dt(0).Item("公費分単位数11").ToString) = 4, Left(dt(0).Item("公費分単位数11").ToString, 1), "")))
                    .Cells(50 + 62 * (ok - 1), 37) = IIf(Len(dt(0).Item("公費分単位数11").ToString) = 6, Mid(dt(0).Item("公費分単位数11").ToString, 4, 1), IIf(Len(dt(0).Item("公費分単位数11").ToString) = 5, Mid(dt(0).Item("公費分単位数11").ToString, 3, 1), IIf(Len(dt(0).Item("公費分単位数11").ToString) = 4, Mid(dt(0).Item("公費分単位数11").ToString, 2, 1), IIf(Len(dt(0).Item("公費分単位数11").ToString) = 3, Left(dt(0).Item("公費分単位数11").ToString, 1), ""))))
                    .Cells(50 + 62 * (ok - 1), 41) = IIf(Len(dt(0).Item("公費分単位数11").ToString) = 6, Mid(dt(0).Item("公費分単位数11").ToString, 5, 1), IIf(Len(dt(0).Item("公費分単位数11").ToString) = 5, Mid(dt(0).Item("公費分単位数11").ToString, 4, 1), IIf(Len(dt(0).Item("公費分単位数11").ToString) = 4, Mid(dt(0).Item("公費分単位数11").ToString, 3, 1), IIf(Len(dt(0).Item("公費分単位数11").ToString) = 3, Mid(dt(0).Item("公費分単位数11").ToString, 2, 1), IIf(Len(dt(0).Item("公費分単位数11").ToString) = 2, Left(dt(0).Item("公費分単位数11").ToString, 1), "")))))
                    ' A zero amount leaves even the last cell blank, so the slot prints nothing.
                    ' The comparison converts the text to a number, so the value must be numeric
                    ' text.
                    .Cells(50 + 62 * (ok - 1), 45) = IIf(dt(0).Item("公費分単位数11").ToString = 0, "", Right(dt(0).Item("公費分単位数11").ToString, 1))
                End If
            Next

            ' Slot 2 of the units row takes 公費分単位数12 into columns 49 to 69, with the same right
            ' alignment and zero rule as slot 1.
            For o = 1 To 2
                If IsDBNull(dt(0).Item("公費分単位数12").ToString) = False Then
                    .Cells(50 + 62 * (o - 1), 49) = IIf(Len(dt(0).Item("公費分単位数12").ToString) = 6, Left(dt(0).Item("公費分単位数12").ToString, 1), "")
                    .Cells(50 + 62 * (o - 1), 53) = IIf(Len(dt(0).Item("公費分単位数12").ToString) = 6, Mid(dt(0).Item("公費分単位数12").ToString, 2, 1), IIf(Len(dt(0).Item("公費分単位数12").ToString) = 5, Left(dt(0).Item("公費分単位数12").ToString, 1), ""))
                    .Cells(50 + 62 * (o - 1), 57) = IIf(Len(dt(0).Item("公費分単位数12").ToString) = 6, Mid(dt(0).Item("公費分単位数12").ToString, 3, 1), IIf(Len(dt(0).Item("公費分単位数12").ToString) = 5, Mid(dt(0).Item("公費分単位数12").ToString, 2, 1), IIf(Len(dt(0).Item("公費分単位数12").ToString) = 4, Left(dt(0).Item("公費分単位数12").ToString, 1), "")))
                    .Cells(50 + 62 * (o - 1), 61) = IIf(Len(dt(0).Item("公費分単位数12").ToString) = 6, Mid(dt(0).Item("公費分単位数12").ToString, 4, 1), IIf(Len(dt(0).Item("公費分単位数12").ToString) = 5, Mid(dt(0).Item("公費分単位数12").ToString, 3, 1), IIf(Len(dt(0).Item("公費分単位数12").ToString) = 4, Mid(dt(0).Item("公費分単位数12").ToString, 2, 1), IIf(Len(dt(0).Item("公費分単位数12").ToString) = 3, Left(dt(0).Item("公費分単位数12").ToString, 1), ""))))
                    .Cells(50 + 62 * (o - 1), 65) = IIf(Len(dt(0).Item("公費分単位数12").ToString) = 6, Mid(dt(0).Item("公費分単位数12").ToString, 5, 1), IIf(Len(dt(0).Item("公費分単位数12").ToString) = 5, Mid(dt(0).Item("公費分単位数12").ToString, 4, 1), IIf(Len(dt(0).Item("公費分単位数12").ToString) = 4, Mid(dt(0).Item("公費分単位数12").ToString, 3, 1), IIf(Len(dt(0).Item("公費分単位数12").ToString) = 3, Mid(dt(0).Item("公費分単位数12").ToString, 2, 1), IIf(Len(dt(0).Item("公費分単位数12").ToString) = 2, Left(dt(0).Item("公費分単位数12").ToString, 1), "")))))
                    .Cells(50 + 62 * (o - 1), 69) = IIf(dt(0).Item("公費分単位数12").ToString = 0, "", Right(dt(0).Item("公費分単位数12").ToString, 1))
                End If
            Next

            ' Slot 3 takes 公費分単位数13 into columns 73 to 93, with the same alignment and zero rule.
            For p = 1 To 2
                If IsDBNull(dt(0).Item("公費分単位数13").ToString) = False Then
                    .Cells(50 + 62 * (p - 1), 73) = IIf(Len(dt(0).Item("公費分単位数13").ToString) = 6, Left(dt(0).Item("公費分単位数13").ToString, 1), "")
                    .Cells(50 + 62 * (p - 1), 77) = IIf(Len(dt(0).Item("公費分単位数13").ToString) = 6, Mid(dt(0).Item("公費分単位数13").ToString, 2, 1), IIf(Len(dt(0).Item("公費分単位数13").ToString) = 5, Left(dt(0).Item("公費分単位数13").ToString, 1), ""))
                    .Cells(50 + 62 * (p - 1), 81) = IIf(Len(dt(0).Item("公費分単位数13").ToString) = 6, Mid(dt(0).Item("公費分単位数13").ToString, 3, 1), IIf(Len(dt(0).Item("公費分単位数13").ToString) = 5, Mid(dt(0).Item("公費分単位数13").ToString, 2, 1), IIf(Len(dt(0).Item("公費分単位数13").ToString) = 4, Left(dt(0).Item("公費分単位数13").ToString, 1), "")))
                    .Cells(50 + 62 * (p - 1), 85) = IIf(Len(dt(0).Item("公費分単位数13").ToString) = 6, Mid(dt(0).Item("公費分単位数13").ToString, 4, 1), IIf(Len(dt(0).Item("公費分単位数13").ToString) = 5, Mid(dt(0).Item("公費分単位数13").ToString, 3, 1), IIf(Len(dt(0).Item("公費分単位数13").ToString) = 4, Mid(dt(0).Item("公費分単位数13").ToString, 2, 1), IIf(Len(dt(0).Item("公費分単位数13").ToString) = 3, Left(dt(0).Item("公費分単位数13").ToString, 1), ""))))
                    .Cells(50 + 62 * (p - 1), 89) = IIf(Len(dt(0).Item("公費分単位数13").ToString) = 6, Mid(dt(0).Item("公費分単位数13").ToString, 5, 1), IIf(Len(dt(0).Item("公費分単位数13").ToString) = 5, Mid(dt(0).Item("公費分単位数13").ToString, 4, 1), IIf(Len(dt(0).Item("公費分単位数13").ToString) = 4, Mid(dt(0).Item("公費分単位数13").ToString, 3, 1), IIf(Len(dt(0).Item("公費分単位数13").ToString) = 3, Mid(dt(0).Item("公費分単位数13").ToString, 2, 1), IIf(Len(dt(0).Item("公費分単位数13").ToString) = 2, Left(dt(0).Item("公費分単位数13").ToString, 1), "")))))
                    .Cells(50 + 62 * (p - 1), 93) = IIf(dt(0).Item("公費分単位数13").ToString = 0, "", Right(dt(0).Item("公費分単位数13").ToString, 1))
                End If
            Next

            ' Slot 4 takes 公費分単位数14 into columns 97 to 117, with the same alignment and zero rule.
            For c = 1 To 2
                If IsDBNull(dt(0).Item("公費分単位数14").ToString) = False Then
                    .Cells(50 + 62 * (c - 1), 97) = IIf(Len(dt(0).Item("公費分単位数14").ToString) = 6, Left(dt(0).Item("公費分単位数14").ToString, 1), "")
                    .Cells(50 + 62 * (c - 1), 101) = IIf(Len(dt(0).Item("公費分単位数14").ToString) = 6, Mid(dt(0).Item("公費分単位数14").ToString, 2, 1), IIf(Len(dt(0).Item("公費分単位数14").ToString) = 5, Left(dt(0).Item("公費分単位数14").ToString, 1), ""))
                    .Cells(50 + 62 * (c - 1), 105) = IIf(Len(dt(0).Item("公費分単位数14").ToString) = 6, Mid(dt(0).Item("公費分単位数14").ToString, 3, 1), IIf(Len(dt(0).Item("公費分単位数14").ToString) = 5, Mid(dt(0).Item("公費分単位数14").ToString, 2, 1), IIf(Len(dt(0).Item("公費分単位数14").ToString) = 4, Left(dt(0).Item("公費分単位数14").ToString, 1), "")))
                    .Cells(50 + 62 * (c - 1), 109) = IIf(Len(dt(0).Item("公費分単位数14").ToString) = 6, Mid(dt(0).Item("公費分単位数14").ToString, 4, 1), IIf(Len(dt(0).Item("公費分単位数14").ToString) = 5, Mid(dt(0).Item("公費分単位数14").ToString, 3, 1), IIf(Len(dt(0).Item("公費分単位数14").ToString) = 4, Mid(dt(0).Item("公費分単位数14").ToString, 2, 1), IIf(Len(dt(0).Item("公費分単位数14").ToString) = 3, Left(dt(0).Item("公費分単位数14").ToString, 1), ""))))
                    .Cells(50 + 62 * (c - 1), 113) = IIf(Len(dt(0).Item("公費分単位数14").ToString) = 6, Mid(dt(0).Item("公費分単位数14").ToString, 5, 1), IIf(Len(dt(0).Item("公費分単位数14").ToString) = 5, Mid(dt(0).Item("公費分単位数14").ToString, 4, 1), IIf(Len(dt(0).Item("公費分単位数14").ToString) = 4, Mid(dt(0).Item("公費分単位数14").ToString, 3, 1), IIf(Len(dt(0).Item("公費分単位数14").ToString) = 3, Mid(dt(0).Item("公費分単位数14").ToString, 2, 1), IIf(Len(dt(0).Item("公費分単位数14").ToString) = 2, Left(dt(0).Item("公費分単位数14").ToString, 1), "")))))
                    .Cells(50 + 62 * (c - 1), 117) = IIf(dt(0).Item("公費分単位数14").ToString = 0, "", Right(dt(0).Item("公費分単位数14").ToString, 1))
                End If
            Next

            ' The unit price is read as two integer digits, a point at position 3 that is skipped,
            ' and up to two decimals. "10.84" gives 1, 0, 8, 4; "10.8" gives 1, 0, 8, 0; "10"
            ' gives 1, 0, 0, 0.
            For x = 1 To 2
                ' Slot 1 writes with no zero test. An empty price yields empty text for the first
                ' two cells, the third cell takes Mid of empty text (also empty), and the last
                ' cell gets 0 because length 0 is at most 4.
                .Cells(51 + 62 * (x - 1), 25) = Left(dt(0).Item("単位数単価1").ToString, 1)
                .Cells(51 + 62 * (x - 1), 29) = Mid(dt(0).Item("単位数単価1").ToString, 2, 1)
                .Cells(51 + 62 * (x - 1), 33) = IIf(Len(dt(0).Item("単位数単価1").ToString) = 5, Mid(dt(0).Item("単位数単価1").ToString, 4, 1), IIf(Len(dt(0).Item("単位数単価1").ToString) = 4, Right(dt(0).Item("単位数単価1").ToString, 1), IIf(Len(dt(0).Item("単位数単価1").ToString) = 2, 0, Mid(dt(0).Item("単位数単価1").ToString, 4, 1))))
                .Cells(51 + 62 * (x - 1), 37) = IIf(Len(dt(0).Item("単位数単価1").ToString) <= 4, 0, Right(dt(0).Item("単位数単価1").ToString, 1))
            Next

            For x_next = 1 To 2
                If IsDBNull(dt(0).Item("単位数単価2").ToString) = False Then
                    ' For slots 2 to 4, a price of zero blanks the first and last cells.
                    .Cells(51 + 62 * (x_next - 1), 49) = IIf(dt(0).Item("単位数単価2").ToString = 0, "", Left(dt(0).Item("単位数単価2").ToString, 1))
                    ' The middle two cells have no zero test of their own. A price of "0" still
                    ' leaves them blank: Mid("0", 2, 1) is empty, and length 1 takes the Mid at
                    ' position 4, which is empty too. So a zero price leaves the whole slot blank.
                    .Cells(51 + 62 * (x_next - 1), 53) = Mid(dt(0).Item("単位数単価2").ToString, 2, 1)
                    .Cells(51 + 62 * (x_next - 1), 57) = IIf(Len(dt(0).Item("単位数単価2").ToString) = 5, Mid(dt(0).Item("単位数単価2").ToString, 4, 1), IIf(Len(dt(0).Item("単位数単価2").ToString) = 4, Right(dt(0).Item("単位数単価2").ToString, 1), IIf(Len(dt(0).Item("単位数単価2").ToString) = 2, 0, Mid(dt(0).Item("単位数単価2").ToString, 4, 1))))
                    .Cells(51 + 62 * (x_next - 1), 61) = IIf(dt(0).Item("単位数単価2").ToString = 0, "", IIf(Len(dt(0).Item("単位数単価2").ToString) <= 4, 0, Right(dt(0).Item("単位数単価2").ToString, 1)))
                End If
            Next

            ' Slot 3 prices go to columns 73, 76, 79 and 83. The gaps are three, three and four,
            ' not the even four-column gaps the other price slots use.
            For y1 = 1 To 2
                If IsDBNull(dt(0).Item("単位数単価3").ToString) = False Then
                    .Cells(51 + 62 * (y1 - 1), 73) = IIf(dt(0).Item("単位数単価3").ToString = 0, "", Left(dt(0).Item("単位数単価3").ToString, 1))
                    .Cells(51 + 62 * (y1 - 1), 76) = Mid(dt(0).Item("単位数単価3").ToString, 2, 1)
                    .Cells(51 + 62 * (y1 - 1), 79) = IIf(Len(dt(0).Item("単位数単価3").ToString) = 5, Mid(dt(0).Item("単位数単価3").ToString, 4, 1), IIf(Len(dt(0).Item("単位数単価3").ToString) = 4, Right(dt(0).Item("単位数単価3").ToString, 1), IIf(Len(dt(0).Item("単位数単価3").ToString) = 2, 0, Mid(dt(0).Item("単位数単価3").ToString, 4, 1))))
                    .Cells(51 + 62 * (y1 - 1), 83) = IIf(dt(0).Item("単位数単価3").ToString = 0, "", IIf(Len(dt(0).Item("単位数単価3").ToString) <= 4, 0, Right(dt(0).Item("単位数単価3").ToString, 1)))
                End If
            Next

            ' Slot 4 prices go to columns 97 to 109, with the same digit rules as slot 2.
            For O1 = 1 To 2
                If IsDBNull(dt(0).Item("単位数単価4").ToString) = False Then
                    .Cells(51 + 62 * (O1 - 1), 97) = IIf(dt(0).Item("単位数単価4").ToString = 0, "", Left(dt(0).Item("単位数単価4").ToString, 1))
                    .Cells(51 + 62 * (O1 - 1), 101) = Mid(dt(0).Item("単位数単価4").ToString, 2, 1)
                    .Cells(51 + 62 * (O1 - 1), 105) = IIf(Len(dt(0).Item("単位数単価4").ToString) = 5, Mid(dt(0).Item("単位数単価4").ToString, 4, 1), IIf(Len(dt(0).Item("単位数単価4").ToString) = 4, Right(dt(0).Item("単位数単価4").ToString, 1), IIf(Len(dt(0).Item("単位数単価4").ToString) = 2, 0, Mid(dt(0).Item("単位数単価4").ToString, 4, 1))))
                    .Cells(51 + 62 * (O1 - 1), 109) = IIf(dt(0).Item("単位数単価4").ToString = 0, "", IIf(Len(dt(0).Item("単位数単価4").ToString) <= 4, 0, Right(dt(0).Item("単位数単価4").ToString, 1)))
                End If
            Next

            ' Each amount uses that slot's units and price with the single insurance rate. The
            ' amounts go to rows 52 and 114.
            For o2 = 1 To 2
                ' Both passes compute the same amount again. They differ only in the target row,
                ' 52 or 114.
                If IsDBNull(dt(0).Item("給付単位数1").ToString) = False And IsDBNull(dt(0).Item("単位数単価1").ToString) = False And IsDBNull(dt(0).Item("保険給付率").ToString) = False Then
                    ' The amount is Int(Int(units × unit price) × insurance rate / 100). Example:
                    ' 1000 units at 10.84 with 90 gives 9756.
                    TK1 = Int(Int(Val(dt(0).Item("給付単位数1").ToString) * Val(dt(0).Item("単位数単価1").ToString)) * Val(dt(0).Item("保険給付率").ToString) / 100)
                    ' CStr gives the amount's decimal digits, and their count chooses the
                    ' alignment. For 9756 (four characters), columns 25 and 29 stay blank and
                    ' columns 33 to 45 get 9, 7, 5 and 6.
                    .Cells(52 + 62 * (o2 - 1), 25) = IIf(Len(CStr(TK1)) = 6, Left(TK1, 1), "")
                    .Cells(52 + 62 * (o2 - 1), 29) = IIf(Len(CStr(TK1)) = 6, Mid(TK1, 2, 1), IIf(Len(CStr(TK1)) = 5, Left(TK1, 1), ""))
                    .Cells(52 + 62 * (o2 - 1), 33) = IIf(Len(CStr(TK1)) = 6, Mid(TK1, 3, 1), IIf(Len(CStr(TK1)) = 5, Mid(TK1, 2, 1), IIf(Len(CStr(TK1)) = 4, Left(TK1, 1), "")))
                    .Cells(52 + 62 * (o2 - 1), 37) = IIf(Len(CStr(TK1)) = 6, Mid(TK1, 4, 1), IIf(Len(CStr(TK1)) = 5, Mid(TK1, 3, 1), IIf(Len(CStr(TK1)) = 4, Mid(TK1, 2, 1), IIf(Len(CStr(TK1)) = 3, Left(TK1, 1), ""))))
                    .Cells(52 + 62 * (o2 - 1), 41) = IIf(Len(CStr(TK1)) = 6, Mid(TK1, 5, 1), IIf(Len(CStr(TK1)) = 5, Mid(TK1, 4, 1), IIf(Len(CStr(TK1)) = 4, Mid(TK1, 3, 1), IIf(Len(CStr(TK1)) = 3, Mid(TK1, 2, 1), IIf(Len(CStr(TK1)) = 2, Left(TK1, 1), "")))))
                    ' Slot 1 has no zero test here. A zero amount prints "0" in the last cell,
                    ' while slots 2 to 4 leave it blank.
                    .Cells(52 + 62 * (o2 - 1), 45) = Right(TK1, 1)
                End If
            Next

            For o3 = 1 To 2
                If IsDBNull(dt(0).Item("給付単位数2").ToString) = False And IsDBNull(dt(0).Item("単位数単価2").ToString) = False And IsDBNull(dt(0).Item("保険給付率").ToString) = False Then
                    ' Slot 2 uses the same formula with 給付単位数2 and 単位数単価2. Example: 500 units at
                    ' 10.72 with 90 gives Int(5360 × 90 / 100) = 4824, written as blank, blank, 4,
                    ' 8, 2, 4 in columns 49 to 69.
                    TK2 = Int(Int(Val(dt(0).Item("給付単位数2").ToString) * Val(dt(0).Item("単位数単価2").ToString)) * Val(dt(0).Item("保険給付率").ToString) / 100)
                    .Cells(52 + 62 * (o3 - 1), 49) = IIf(Len(CStr(TK2)) = 6, Left(TK2, 1), "")
                    .Cells(52 + 62 * (o3 - 1), 53) = IIf(Len(CStr(TK2)) = 6, Mid(TK2, 2, 1), IIf(Len(CStr(TK2)) = 5, Left(TK2, 1), ""))
                    .Cells(52 + 62 * (o3 - 1), 57) = IIf(Len(CStr(TK2)) = 6, Mid(TK2, 3, 1), IIf(Len(CStr(TK2)) = 5, Mid(TK2, 2, 1), IIf(Len(CStr(TK2)) = 4, Left(TK2, 1), "")))
                    .Cells(52 + 62 * (o3 - 1), 61) = IIf(Len(CStr(TK2)) = 6, Mid(TK2, 4, 1), IIf(Len(CStr(TK2)) = 5, Mid(TK2, 3, 1), IIf(Len(CStr(TK2)) = 4, Mid(TK2, 2, 1), IIf(Len(CStr(TK2)) = 3, Left(TK2, 1), ""))))
                    .Cells(52 + 62 * (o3 - 1), 65) = IIf(Len(CStr(TK2)) = 6, Mid(TK2, 5, 1), IIf(Len(CStr(TK2)) = 5, Mid(TK2, 4, 1), IIf(Len(CStr(TK2)) = 4, Mid(TK2, 3, 1), IIf(Len(CStr(TK2)) = 3, Mid(TK2, 2, 1), IIf(Len(CStr(TK2)) = 2, Left(TK2, 1), "")))))
                    .Cells(52 + 62 * (o3 - 1), 69) = IIf(TK2 = 0, "", Right(TK2, 1))
                End If
            Next

            Dim K1 As Integer
            For K1 = 1 To 2
                If IsDBNull(dt(0).Item("給付単位数3").ToString) = False And IsDBNull(dt(0).Item("単位数単価3").ToString) = False And IsDBNull(dt(0).Item("保険給付率").ToString) = False Then
                    Dim TK3 As Integer
                    ' The slot 3 amount goes to columns 73 to 93, four columns apart. That differs
                    ' from the 73, 76, 79 spacing the slot 3 price uses.
                    TK3 = Int(Int(Val(dt(0).Item("給付単位数3").ToString) * Val(dt(0).Item("単位数単価3").ToString)) * Val(dt(0).Item("保険給付率").ToString) / 100)
                    .Cells(52 + 62 * (K1 - 1), 73) = IIf(Len(CStr(TK3)) = 6, Left(TK3, 1), "")
                    .Cells(52 + 62 * (K1 - 1), 77) = IIf(Len(CStr(TK3)) = 6, Mid(TK3, 2, 1), IIf(Len(CStr(TK3)) = 5, Left(TK3, 1), ""))
                    .Cells(52 + 62 * (K1 - 1), 81) = IIf(Len(CStr(TK3)) = 6, Mid(TK3, 3, 1), IIf(Len(CStr(TK3)) = 5, Mid(TK3, 2, 1), IIf(Len(CStr(TK3)) = 4, Left(TK3, 1), "")))
                    .Cells(52 + 62 * (K1 - 1), 85) = IIf(Len(CStr(TK3)) = 6, Mid(TK3, 4, 1), IIf(Len(CStr(TK3)) = 5, Mid(TK3, 3, 1), IIf(Len(CStr(TK3)) = 4, Mid(TK3, 2, 1), IIf(Len(CStr(TK3)) = 3, Left(TK3, 1), ""))))
                    .Cells(52 + 62 * (K1 - 1), 89) = IIf(Len(CStr(TK3)) = 6, Mid(TK3, 5, 1), IIf(Len(CStr(TK3)) = 5, Mid(TK3, 4, 1), IIf(Len(CStr(TK3)) = 4, Mid(TK3, 3, 1), IIf(Len(CStr(TK3)) = 3, Mid(TK3, 2, 1), IIf(Len(CStr(TK3)) = 2, Left(TK3, 1), "")))))
                    .Cells(52 + 62 * (K1 - 1), 93) = IIf(TK3 = 0, "", Right(TK3, 1))
                End If
            Next

            ' From here on TK1 is only the loop counter. The slot-1 amount it held has already
            ' been written.
            For TK1 = 1 To 2
                If IsDBNull(dt(0).Item("給付単位数4").ToString) = False And IsDBNull(dt(0).Item("単位数単価4").ToString) = False And IsDBNull(dt(0).Item("保険給付率").ToString) = False Then
                    Dim TK4 As Integer
                    ' The slot 4 amount goes to columns 97 to 117, with the same alignment and
                    ' zero rule as slots 2 and 3.
                    TK4 = Int(Int(Val(dt(0).Item("給付単位数4").ToString) * Val(dt(0).Item("単位数単価4").ToString)) * Val(dt(0).Item("保険給付率").ToString) / 100)
                    .Cells(52 + 62 * (TK1 - 1), 97) = IIf(Len(CStr(TK4)) = 6, Left(TK4, 1), "")
                    .Cells(52 + 62 * (TK1 - 1), 101) = IIf(Len(CStr(TK4)) = 6, Mid(TK4, 2, 1), IIf(Len(CStr(TK4)) = 5, Left(TK4, 1), ""))
                    .Cells(52 + 62 * (TK1 - 1), 105) = IIf(Len(CStr(TK4)) = 6, Mid(TK4, 3, 1), IIf(Len(CStr(TK4)) = 5, Mid(TK4, 2, 1), IIf(Len(CStr(TK4)) = 4, Left(TK4, 1), "")))
                    .Cells(52 + 62 * (TK1 - 1), 109) = IIf(Len(CStr(TK4)) = 6, Mid(TK4, 4, 1), IIf(Len(CStr(TK4)) = 5, Mid(TK4, 3, 1), IIf(Len(CStr(TK4)) = 4, Mid(TK4, 2, 1), IIf(Len(CStr(TK4)) = 3, Left(TK4, 1), ""))))
                    .Cells(52 + 62 * (TK1 - 1), 113) = IIf(Len(CStr(TK4)) = 6, Mid(TK4, 5, 1), IIf(Len(CStr(TK4)) = 5, Mid(TK4, 4, 1), IIf(Len(CStr(TK4)) = 4, Mid(TK4, 3, 1), IIf(Len(CStr(TK4)) = 3, Mid(TK4, 2, 1), IIf(Len(CStr(TK4)) = 2, Left(TK4, 1), "")))))
                    .Cells(52 + 62 * (TK1 - 1), 117) = IIf(TK4 = 0, "", Right(TK4, 1))
                End If
            Next

            ' User shares are copied from the stored text as they are, not recalculated from units
            ' and rates.
            For H2 = 1 To 2
                If IsDBNull(dt(0).Item("利用者負担額1").ToString) = False Then
                    ' The user share is taken as stored text, so its character count sets the
                    ' alignment. "1200" writes blank, blank, 1, 2, 0, 0 into columns 25 to 45.
                    .Cells(53 + 62 * (H2 - 1), 25) = IIf(Len(dt(0).Item("利用者負担額1").ToString) = 6, Left(dt(0).Item("利用者負担額1").ToString, 1), "")
                    .Cells(53 + 62 * (H2 - 1), 29) = IIf(Len(dt(0).Item("利用者負担額1").ToString) = 6, Mid(dt(0).Item("利用者負担額1").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額1").ToString) = 5, Left(dt(0).Item("利用者負担額1").ToString, 1), ""))
                    .Cells(53 + 62 * (H2 - 1), 33) = IIf(Len(dt(0).Item("利用者負担額1").ToString) = 6, Mid(dt(0).Item("利用者負担額1").ToString, 3, 1), IIf(Len(dt(0).Item("利用者負担額1").ToString) = 5, Mid(dt(0).Item("利用者負担額1").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額1").ToString) = 4, Left(dt(0).Item("利用者負担額1").ToString, 1), "")))
                    .Cells(53 + 62 * (H2 - 1), 37) = IIf(Len(dt(0).Item("利用者負担額1").ToString) = 6, Mid(dt(0).Item("利用者負担額1").ToString, 4, 1), IIf(Len(dt(0).Item("利用者負担額1").ToString) = 5, Mid(dt(0).Item("利用者負担額1").ToString, 3, 1), IIf(Len(dt(0).Item("利用者負担額1").ToString) = 4, Mid(dt(0).Item("利用者負担額1").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額1").ToString) = 3, Left(dt(0).Item("利用者負担額1").ToString, 1), ""))))
                    .Cells(53 + 62 * (H2 - 1), 41) = IIf(Len(dt(0).Item("利用者負担額1").ToString) = 6, Mid(dt(0).Item("利用者負担額1").ToString, 5, 1), IIf(Len(dt(0).Item("利用者負担額1").ToString) = 5, Mid(dt(0).Item("利用者負担額1").ToString, 4, 1), IIf(Len(dt(0).Item("利用者負担額1").ToString) = 4, Mid(dt(0).Item("利用者負担額1").ToString, 3, 1), IIf(Len(dt(0).Item("利用者負担額1").ToString) = 3, Mid(dt(0).Item("利用者負担額1").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額1").ToString) = 2, Left(dt(0).Item("利用者負担額1").ToString, 1), "")))))
                    ' No zero test for user shares: a zero share prints "0" in the last cell of
                    ' every slot.
                    .Cells(53 + 62 * (H2 - 1), 45) = Right(dt(0).Item("利用者負担額1").ToString, 1)
                End If
            Next

            ' From here on TK2 is only the loop counter. The slot-2 amount it held has already
            ' been written.
            For TK2 = 1 To 2
                ' The slot 2 user share goes to columns 49 to 69 on row 53 or 115.
                If IsDBNull(dt(0).Item("利用者負担額2").ToString) = False Then
                    .Cells(53 + 62 * (TK2 - 1), 49) = IIf(Len(dt(0).Item("利用者負担額2").ToString) = 6, Left(dt(0).Item("利用者負担額2").ToString, 1), "")
                    .Cells(53 + 62 * (TK2 - 1), 53) = IIf(Len(dt(0).Item("利用者負担額2").ToString) = 6, Mid(dt(0).Item("利用者負担額2").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額2").ToString) = 5, Left(dt(0).Item("利用者負担額2").ToString, 1), ""))
                    .Cells(53 + 62 * (TK2 - 1), 57) = IIf(Len(dt(0).Item("利用者負担額2").ToString) = 6, Mid(dt(0).Item("利用者負担額2").ToString, 3, 1), IIf(Len(dt(0).Item("利用者負担額2").ToString) = 5, Mid(dt(0).Item("利用者負担額2").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額2").ToString) = 4, Left(dt(0).Item("利用者負担額2").ToString, 1), "")))
                    .Cells(53 + 62 * (TK2 - 1), 61) = IIf(Len(dt(0).Item("利用者負担額2").ToString) = 6, Mid(dt(0).Item("利用者負担額2").ToString, 4, 1), IIf(Len(dt(0).Item("利用者負担額2").ToString) = 5, Mid(dt(0).Item("利用者負担額2").ToString, 3, 1), IIf(Len(dt(0).Item("利用者負担額2").ToString) = 4, Mid(dt(0).Item("利用者負担額2").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額2").ToString) = 3, Left(dt(0).Item("利用者負担額2").ToString, 1), ""))))
                    .Cells(53 + 62 * (TK2 - 1), 65) = IIf(Len(dt(0).Item("利用者負担額2").ToString) = 6, Mid(dt(0).Item("利用者負担額2").ToString, 5, 1), IIf(Len(dt(0).Item("利用者負担額2").ToString) = 5, Mid(dt(0).Item("利用者負担額2").ToString, 4, 1), IIf(Len(dt(0).Item("利用者負担額2").ToString) = 4, Mid(dt(0).Item("利用者負担額2").ToString, 3, 1), IIf(Len(dt(0).Item("利用者負担額2").ToString) = 3, Mid(dt(0).Item("利用者負担額2").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額2").ToString) = 2, Left(dt(0).Item("利用者負担額2").ToString, 1), "")))))
                    .Cells(53 + 62 * (TK2 - 1), 69) = Right(dt(0).Item("利用者負担額2").ToString, 1)
                End If
            Next

            ' The slot 3 user share goes to columns 73 to 93, following the same rules.
            For H1 = 1 To 2
                If IsDBNull(dt(0).Item("利用者負担額3").ToString) = False Then
                    .Cells(53 + 62 * (H1 - 1), 73) = IIf(Len(dt(0).Item("利用者負担額3").ToString) = 6, Left(dt(0).Item("利用者負担額3").ToString, 1), "")
                    .Cells(53 + 62 * (H1 - 1), 77) = IIf(Len(dt(0).Item("利用者負担額3").ToString) = 6, Mid(dt(0).Item("利用者負担額3").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額3").ToString) = 5, Left(dt(0).Item("利用者負担額3").ToString, 1), ""))
                    .Cells(53 + 62 * (H1 - 1), 81) = IIf(Len(dt(0).Item("利用者負担額3").ToString) = 6, Mid(dt(0).Item("利用者負担額3").ToString, 3, 1), IIf(Len(dt(0).Item("利用者負担額3").ToString) = 5, Mid(dt(0).Item("利用者負担額3").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額3").ToString) = 4, Left(dt(0).Item("利用者負担額3").ToString, 1), "")))
                    .Cells(53 + 62 * (H1 - 1), 85) = IIf(Len(dt(0).Item("利用者負担額3").ToString) = 6, Mid(dt(0).Item("利用者負担額3").ToString, 4, 1), IIf(Len(dt(0).Item("利用者負担額3").ToString) = 5, Mid(dt(0).Item("利用者負担額3").ToString, 3, 1), IIf(Len(dt(0).Item("利用者負担額3").ToString) = 4, Mid(dt(0).Item("利用者負担額3").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額3").ToString) = 3, Left(dt(0).Item("利用者負担額3").ToString, 1), ""))))
                    .Cells(53 + 62 * (H1 - 1), 89) = IIf(Len(dt(0).Item("利用者負担額3").ToString) = 6, Mid(dt(0).Item("利用者負担額3").ToString, 5, 1), IIf(Len(dt(0).Item("利用者負担額3").ToString) = 5, Mid(dt(0).Item("利用者負担額3").ToString, 4, 1), IIf(Len(dt(0).Item("利用者負担額3").ToString) = 4, Mid(dt(0).Item("利用者負担額3").ToString, 3, 1), IIf(Len(dt(0).Item("利用者負担額3").ToString) = 3, Mid(dt(0).Item("利用者負担額3").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額3").ToString) = 2, Left(dt(0).Item("利用者負担額3").ToString, 1), "")))))
                    .Cells(53 + 62 * (H1 - 1), 93) = Right(dt(0).Item("利用者負担額3").ToString, 1)
                End If
            Next

            ' The slot 4 user share goes to columns 97 to 117, following the same rules.
            For h = 1 To 2
                If IsDBNull(dt(0).Item("利用者負担額4").ToString) = False Then
                    .Cells(53 + 62 * (h - 1), 97) = IIf(Len(dt(0).Item("利用者負担額4").ToString) = 6, Left(dt(0).Item("利用者負担額4").ToString, 1), "")
                    .Cells(53 + 62 * (h - 1), 101) = IIf(Len(dt(0).Item("利用者負担額4").ToString) = 6, Mid(dt(0).Item("利用者負担額4").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額4").ToString) = 5, Left(dt(0).Item("利用者負担額4").ToString, 1), ""))
                    .Cells(53 + 62 * (h - 1), 105) = IIf(Len(dt(0).Item("利用者負担額4").ToString) = 6, Mid(dt(0).Item("利用者負担額4").ToString, 3, 1), IIf(Len(dt(0).Item("利用者負担額4").ToString) = 5, Mid(dt(0).Item("利用者負担額4").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額4").ToString) = 4, Left(dt(0).Item("利用者負担額4").ToString, 1), "")))
                    .Cells(53 + 62 * (h - 1), 109) = IIf(Len(dt(0).Item("利用者負担額4").ToString) = 6, Mid(dt(0).Item("利用者負担額4").ToString, 4, 1), IIf(Len(dt(0).Item("利用者負担額4").ToString) = 5, Mid(dt(0).Item("利用者負担額4").ToString, 3, 1), IIf(Len(dt(0).Item("利用者負担額4").ToString) = 4, Mid(dt(0).Item("利用者負担額4").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額4").ToString) = 3, Left(dt(0).Item("利用者負担額4").ToString, 1), ""))))
                    .Cells(53 + 62 * (h - 1), 113) = IIf(Len(dt(0).Item("利用者負担額4").ToString) = 6, Mid(dt(0).Item("利用者負担額4").ToString, 5, 1), IIf(Len(dt(0).Item("利用者負担額4").ToString) = 5, Mid(dt(0).Item("利用者負担額4").ToString, 4, 1), IIf(Len(dt(0).Item("利用者負担額4").ToString) = 4, Mid(dt(0).Item("利用者負担額4").ToString, 3, 1), IIf(Len(dt(0).Item("利用者負担額4").ToString) = 3, Mid(dt(0).Item("利用者負担額4").ToString, 2, 1), IIf(Len(dt(0).Item("利用者負担額4").ToString) = 2, Left(dt(0).Item("利用者負担額4").ToString, 1), "")))))
                    .Cells(53 + 62 * (h - 1), 117) = Right(dt(0).Item("利用者負担額4").ToString, 1)
                End If
            Next

            Dim X112, X1234 As Integer

            ' The first pass writes the public 1 claim to row 54. The second pass writes a public
            ' 2 figure to row 116, in the same columns 25 to 45.
            For X112 = 1 To 2
                If X112 = 1 Then
                    ' The public 1 claim is written only when the public 1 recipient number on the
                    ' registration form is filled in.
                    If 利用者登録.txt公費1受給者番号.Text <> "" Then
                        ' Only a public 1 payer number whose first two characters match one of
                        ' these codes gets a claim amount. The prefix is compared as a number, so
                        ' it must be numeric text.
                        If Left(利用者登録.txt公費1負担者番号.Text, 2) = 21 Or Left(利用者登録.txt公費1負担者番号.Text, 2) = 15 Or Left(利用者登録.txt公費1負担者番号.Text, 2) = 86 Or Left(利用者登録.txt公費1負担者番号.Text, 2) = 51 Or Left(利用者登録.txt公費1負担者番号.Text, 2) = 58 Or Left(利用者登録.txt公費1負担者番号.Text, 2) = 81 Or Left(利用者登録.txt公費1負担者番号.Text, 2) = 25 Or Left(利用者登録.txt公費1負担者番号.Text, 2) = 12 Then
                            ' When the prefix matches, the stored 公費請求額11 is copied unchanged. It
                            ' is right-aligned across columns 25 to 45, and zero leaves the last
                            ' cell blank.
                            If IsDBNull(dt(0).Item("公費請求額11").ToString) = False Then
                                .Cells(54 + 62 * (X112 - 1), 25) = IIf(Len(dt(0).Item("公費請求額11").ToString) = 6, Left(dt(0).Item("公費請求額11").ToString, 1), "")
                                .Cells(54 + 62 * (X112 - 1), 29) = IIf(Len(dt(0).Item("公費請求額11").ToString) = 6, Mid(dt(0).Item("公費請求額11").ToString, 2, 1), IIf(Len(dt(0).Item("公費請求額11").ToString) = 5, Left(dt(0).Item("公費請求額11").ToString, 1), ""))
                                .Cells(54 + 62 * (X112 - 1), 33) = IIf(Len(dt(0).Item("公費請求額11").ToString) = 6, Mid(dt(0).Item("公費請求額11").ToString, 3, 1), IIf(Len(dt(0).Item("公費請求額11").ToString) = 5, Mid(dt(0).Item("公費請求額11").ToString, 2, 1), IIf(Len(dt(0).Item("公費請求額11").ToString) = 4, Left(dt(0).Item("公費請求額11").ToString, 1), "")))
                                .Cells(54 + 62 * (X112 - 1), 37) = IIf(Len(dt(0).Item("公費請求額11").ToString) = 6, Mid(dt(0).Item("公費請求額11").ToString, 4, 1), IIf(Len(dt(0).Item("公費請求額11").ToString) = 5, Mid(dt(0).Item("公費請求額11").ToString, 3, 1), IIf(Len(dt(0).Item("公費請求額11").ToString) = 4, Mid(dt(0).Item("公費請求額11").ToString, 2, 1), IIf(Len(dt(0).Item("公費請求額11").ToString) = 3, Left(dt(0).Item("公費請求額11").ToString, 1), ""))))
                                .Cells(54 + 62 * (X112 - 1), 41) = IIf(Len(dt(0).Item("公費請求額11").ToString) = 6, Mid(dt(0).Item("公費請求額11").ToString, 5, 1), IIf(Len(dt(0).Item("公費請求額11").ToString) = 5, Mid(dt(0).Item("公費請求額11").ToString, 4, 1), IIf(Len(dt(0).Item("公費請求額11").ToString) = 4, Mid(dt(0).Item("公費請求額11").ToString, 3, 1), IIf(Len(dt(0).Item("公費請求額11").ToString) = 3, Mid(dt(0).Item("公費請求額11").ToString, 2, 1), IIf(Len(dt(0).Item("公費請求額11").ToString) = 2, Left(dt(0).Item("公費請求額11").ToString, 1), "")))))
                                .Cells(54 + 62 * (X112 - 1), 45) = IIf(dt(0).Item("公費請求額11").ToString = 0, "", Right(dt(0).Item("公費請求額11").ToString, 1))
                            End If
                        End If
                    End If
                End If
                If X112 = 2 Then
                    ' The public 2 figure is written only when the public 2 recipient number on
                    ' the registration form is filled in.
                    If 利用者登録.txt公費2受給者番号.Text <> "" Then
                        ' This branch depends only on the recipient number. Unlike the public 1
                        ' branch, it applies no payer-number prefix test.
                        If IsDBNull(dt(0).Item("公費請求額21").ToString) = False Then
                            ' The figure is total cost minus the insured amount minus the public 2
                            ' share of the cost. Example: 1000 units at 10, insurance 90 and
                            ' public 2 rate 95 give Int(10000 − 9000 − 500) = 500. Rate 100 gives
                            ' Int(10000 − 9000 − 1000) = 0. The outer terms multiply the raw text,
                            ' so 給付単位数1 and 単位数単価1 must hold numeric text.
                            X1234 = Int(dt(0).Item("給付単位数1").ToString * dt(0).Item("単位数単価1").ToString - Int(Int(Val(dt(0).Item("給付単位数1").ToString) * Val(dt(0).Item("単位数単価1").ToString)) * Val(dt(0).Item("保険給付率").ToString) / 100) - dt(0).Item("給付単位数1").ToString * dt(0).Item("単位数単価1").ToString * (Val(dt(0).Item("公費2給付率").ToString) - Val(dt(0).Item("保険給付率").ToString)) / 100)
                            .Cells(54 + 62 * (X112 - 1), 25) = IIf(Len(X1234) = 6, Left(dt(0).Item("公費請求額21").ToString, 1), "")
                            .Cells(54 + 62 * (X112 - 1), 29) = IIf(Len(X1234) = 6, Mid(X1234, 2, 1), IIf(Len(X1234) = 5, Left(X1234, 1), ""))
                            .Cells(54 + 62 * (X112 - 1), 33) = IIf(Len(X1234) = 6, Mid(X1234, 3, 1), IIf(Len(X1234) = 5, Mid(X1234, 2, 1), IIf(Len(X1234) = 4, Left(X1234, 1), "")))
                            .Cells(54 + 62 * (X112 - 1), 37) = IIf(Len(X1234) = 6, Mid(X1234, 4, 1), IIf(Len(X1234) = 5, Mid(X1234, 3, 1), IIf(Len(X1234) = 4, Mid(X1234, 2, 1), IIf(Len(X1234) = 3, Left(X1234, 1), ""))))
                            .Cells(54 + 62 * (X112 - 1), 41) = IIf(Len(X1234) = 6, Mid(X1234, 5, 1), IIf(Len(X1234) = 5, Mid(X1234, 4, 1), IIf(Len(X1234) = 4, Mid(X1234, 3, 1), IIf(Len(X1234) = 3, Mid(X1234, 2, 1), IIf(Len(X1234) = 2, Left(X1234, 1), "")))))
                            .Cells(54 + 62 * (X112 - 1), 45) = IIf(X1234 = 0, "", Right(X1234, 1))
                        End If
                    End If
                End If
            Next

            Dim X121, X111, H123 As Integer
            For X121 = 1 To 2
                If X121 = 1 Then
                    ' This uses the same code list for the public 2 payer number. With any other
                    ' prefix, the slot-2 cells of row 54 are cleared and the last one is set to 0.
                    If Val(Left(利用者登録.txt公費2負担者番号.Text, 2)) = 21 Or Val(Left(利用者登録.txt公費2負担者番号.Text, 2)) = 15 Or Val(Left(利用者登録.txt公費2負担者番号.Text, 2)) = 86 Or Val(Left(利用者登録.txt公費2負担者番号.Text, 2)) = 51 Or Val(Left(利用者登録.txt公費2負担者番号.Text, 2)) = 58 Or Val(Left(利用者登録.txt公費2負担者番号.Text, 2)) = 81 Or Val(Left(利用者登録.txt公費2負担者番号.Text, 2)) = 25 Or Val(Left(利用者登録.txt公費2負担者番号.Text, 2)) = 12 Then
                        ' The stored 公費請求額12 is copied right-aligned into columns 49 to 69 of row
                        ' 54, and zero leaves the last cell blank.
                        If IsDBNull(dt(0).Item("公費請求額12").ToString) = False Then
                            .Cells(54 + 62 * (X121 - 1), 49) = IIf(Len(dt(0).Item("公費請求額12").ToString) = 6, Left(dt(0).Item("公費請求額12").ToString, 1), "")
                            .Cells(54 + 62 * (X121 - 1), 53) = IIf(Len(dt(0).Item("公費請求額12").ToString) = 6, Mid(dt(0).Item("公費請求額12").ToString, 2, 1), IIf(Len(dt(0).Item("公費請求額12").ToString) = 5, Left(dt(0).Item("公費請求額12").ToString, 1), ""))
                            .Cells(54 + 62 * (X121 - 1), 57) = IIf(Len(dt(0).Item("公費請求額12").ToString) = 6, Mid(dt(0).Item("公費請求額12").ToString, 3, 1), IIf(Len(dt(0).Item("公費請求額12").ToString) = 5, Mid(dt(0).Item("公費請求額12").ToString, 2, 1), IIf(Len(dt(0).Item("公費請求額12").ToString) = 4, Left(dt(0).Item("公費請求額12").ToString, 1), "")))
                            .Cells(54 + 62 * (X121 - 1), 61) = IIf(Len(dt(0).Item("公費請求額12").ToString) = 6, Mid(dt(0).Item("公費請求額12").ToString, 4, 1), IIf(Len(dt(0).Item("公費請求額12").ToString) = 5, Mid(dt(0).Item("公費請求額12").ToString, 3, 1), IIf(Len(dt(0).Item("公費請求額12").ToString) = 4, Mid(dt(0).Item("公費請求額12").ToString, 2, 1), IIf(Len(dt(0).Item("公費請求額12").ToString) = 3, Left(dt(0).Item("公費請求額12").ToString, 1), ""))))
                            .Cells(54 + 62 * (X121 - 1), 65) = IIf(Len(dt(0).Item("公費請求額12").ToString) = 6, Mid(dt(0).Item("公費請求額12").ToString, 5, 1), IIf(Len(dt(0).Item("公費請求額12").ToString) = 5, Mid(dt(0).Item("公費請求額12").ToString, 4, 1), IIf(Len(dt(0).Item("公費請求額12").ToString) = 4, Mid(dt(0).Item("公費請求額12").ToString, 3, 1), IIf(Len(dt(0).Item("公費請求額12").ToString) = 3, Mid(dt(0).Item("公費請求額12").ToString, 2, 1), IIf(Len(dt(0).Item("公費請求額12").ToString) = 2, Left(dt(0).Item("公費請求額12").ToString, 1), "")))))
                            .Cells(54 + 62 * (X121 - 1), 69) = IIf(dt(0).Item("公費請求額12").ToString = 0, "", Right(dt(0).Item("公費請求額12").ToString, 1))
                        End If
                    Else
                        .Cells(54 + 62 * (X121 - 1), 49) = ""
                        .Cells(54 + 62 * (X121 - 1), 53) = ""
                        .Cells(54 + 62 * (X121 - 1), 57) = ""
                        .Cells(54 + 62 * (X121 - 1), 61) = ""
                        .Cells(54 + 62 * (X121 - 1), 65) = ""
                        .Cells(54 + 62 * (X121 - 1), 69) = 0
                    End If
                End If

                ' The second pass writes to row 116, columns 25 to 45, using the public 2 units,
                ' slot 2 price and slot 2 user share.
                If X121 = 2 Then
                    ' Val reads only the leading digits, so "90%" counts as 90. Example: 1000
                    ' units at 10 with public rate 100 and insurance rate "90%" gives Int(1000 ×
                    ' 10 × 10 / 100) = 1000. Minus a user share of 200, that leaves 800. A blank
                    ' column counts as 0.
                    H123 = Int(Val(dt(0).Item("公費分単位数12").ToString) * Val(dt(0).Item("単位数単価2").ToString) * (Val(dt(0).Item("公費2給付率").ToString) - Val(dt(0).Item("保険給付率").ToString)) / 100) - Val(dt(0).Item("利用者負担額2").ToString)
                    ' A negative result keeps its minus sign as a character. So -35 puts "-", "3"
                    ' and "5" in columns 37, 41 and 45.
                    .Cells(54 + 62 * (X121 - 1), 25) = IIf(Len(H123) = 6, Left(H123, 1), "")
                    .Cells(54 + 62 * (X121 - 1), 29) = IIf(Len(H123) = 6, Mid(H123, 2, 1), IIf(Len(H123) = 5, Left(H123, 1), ""))
                    .Cells(54 + 62 * (X121 - 1), 33) = IIf(Len(H123) = 6, Mid(H123, 3, 1), IIf(Len(H123) = 5, Mid(H123, 2, 1), IIf(Len(H123) = 4, Left(H123, 1), "")))
                    .Cells(54 + 62 * (X121 - 1), 37) = IIf(Len(H123) = 6, Mid(H123, 4, 1), IIf(Len(H123) = 5, Mid(H123, 3, 1), IIf(Len(H123) = 4, Mid(H123, 2, 1), IIf(Len(H123) = 3, Left(H123, 1), ""))))
                    .Cells(54 + 62 * (X121 - 1), 41) = IIf(Len(H123) = 6, Mid(H123, 5, 1), IIf(Len(H123) = 5, Mid(H123, 4, 1), IIf(Len(H123) = 4, Mid(H123, 3, 1), IIf(Len(H123) = 3, Mid(H123, 2, 1), IIf(Len(H123) = 2, Left(H123, 1), "")))))
                    .Cells(54 + 62 * (X121 - 1), 45) = IIf(H123 = 0, "", Right(H123, 1))
                End If
            Next

        End With

        ' With alerts off, SaveAs replaces an existing file of the same name in Documents without
        ' asking.
        xlApp.DisplayAlerts = False

        ' Version comes back as text and is compared here as a number. Below 12, nothing is saved.
        If xlApp.Version >= 12 Then
            ' SpecialFolder.Personal and MyDocuments name the same folder, and the file name is
            ' built from the same parts. So SaveAs writes over the workbook that was opened.
            strおとりよせ = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" & 帳票名 & "(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' ActiveWorkbook is expected to be the workbook opened above, since it is the only one
            ' this code opens in the new Excel instance.
            xlApp.ActiveWorkbook.SaveAs(strおとりよせ)
            提供サービス_実績フォロー.Cursor = System.Windows.Forms.Cursors.Default
            ' SaveAs has already pointed the workbook at the Documents file, so this save goes to
            ' that file again.
            xlApp.ActiveWorkbook.Close(SaveChanges:=True)
        End If
        ' Alerts are switched back on only when the run gets this far without an exception. The
        ' Finally turns them off again before quitting in every case.
        xlApp.DisplayAlerts = True
        Finally
            ' With alerts off, Quit closes any workbook still open without asking to save it. So
            ' if an exception stops the run before the save, the partly filled workbook is
            ' discarded and the file on disk stays as it was.
            xlApp.DisplayAlerts = False
            xlApp.Quit()
            MRComObject(xlApp)
        End Try
    End Sub

End Module
