' Fills a claim form workbook that must already sit in Documents with one client's figures for one
' month. When Excel reports version 12 or above, it then saves the workbook back there under the
' same name. The client name, month and 整理番号 come from the 提供サービス_実績フォロー form, and the fund-1 and
' fund-2 rates come from 利用者登録. Everything else comes from the first row that a Jet query on 様式第二
' returns, copied into a DataTable and detached from the closed connection before any cell is
' touched. Each figure is split into single characters, one per cell, mostly four columns apart
' and right-aligned within its group.
Imports System
Imports System.Data
Imports Microsoft.Office.Interop

Partial Module 帳票様式第二複数公費2作成

    ''' <summary>
    ''' Fills the opened workbook from the one 様式第二 row for the month and 整理番号 on 提供サービス_実績フォロー,
    ''' then saves a copy under Documents. The form has two blocks 64 rows apart: rows 51 to 54 and
    ''' rows 115 to 118.
    ''' </summary>
    Public Sub 様式第二複数公費5()

        'ADOオブジェクトの作成
        Dim oleDb As OleDb.OleDbConnection
        Dim oleDa As OleDb.OleDbDataAdapter
        ' Holds the query result. Every read below uses the first row, so an empty result raises
        ' an error at the first cell write. The Finally block then quits Excel and the error
        ' reaches the caller.
        Dim tab様式一 As DataTable

        'EXCELオブジェクトの作成
        Dim app As Excel.Application
        Dim book As Excel.Workbook
        Dim books As Excel.Workbooks
        ' Full path of the workbook to open. It is built only from the two form fields, so both
        ' must be filled in before this runs, or the open fails.
        Dim pass As String

        ' The first worksheet. Every cell write inside the With block lands on it, with rows and
        ' columns given as 1-based numbers.
        Dim ws As Excel.Worksheet
        Dim wss As Excel.Sheets

        ' Counts the two blocks for the service codes on rows 51 and 115. It is reused later as
        ' the position 1 to 6 inside a service column on row 53.
        Dim i As Integer
        ' Walks the two blocks for rows 52 and 116. Pass 1 writes the amounts and pass 2 only
        ' clears.
        Dim ii As Integer
        ' Reused twice: as the 24-cell counter when clearing row 116, and as the service column
        ' number 1 to 4 when filling row 53.
        Dim iii As Integer
        ' Walks the two blocks for rows 53 and 117, in the same way ii does one row above.
        Dim iiii As Integer
        ' Walks rows 54 and 118. Pass 1 writes fund-1 figures and the fund-1 total, and pass 2
        ' writes the fund-2 total and four fund-2 amounts.
        Dim iiiii As Integer
        ' Fund-1 amount for service column 1. It is recomputed on both passes but read only on
        ' pass 1. Assigning the Double result to an Integer fails if the product is outside the
        ' Integer range.
        Dim i請求額 As Integer
        ' 公費請求額21 as a number. Val yields a Double, and assigning it here rounds any fraction to a
        ' whole number before the digits are split.
        Dim i公費2請求額 As Integer
        ' This and the next three variables hold the fund-2 result for service columns 1, 2, 3 and
        ' 4 in that order, all from the same formula.
        Dim i保険請求単位数 As Integer
        Dim i自治体サービス対象単位数 As Integer
        Dim i自治体機能訓練対象単位数 As Integer
        Dim i告示加算対象単位数 As Integer

        ' Save path, rebuilt from the same form fields. Personal and MyDocuments name the same
        ' special folder, so it matches pass and the save replaces the opened file.
        Dim savePass As String

        ' Excel is created before the Try, so the Finally block always has a live application
        ' object to quit, even if opening the workbook fails.
        app = New Excel.Application
        ' There is no Catch. Any error below, such as a missing workbook or an empty query, still
        ' reaches the caller after Finally quits Excel, and the workbook is then never saved.
        Try
        books = app.Workbooks

        ' The workbook must already exist in Documents under this name, which is built from the
        ' client name and month on the form. The same name is used for the save.
        pass = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第二複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The third argument, False, opens the file writable. SaveAs later gives the book a new
        ' path and leaves this file as it was.
        book = books.Open(pass, , False)

        ' Excel numbers sheets from 1, so Item(1) is the leftmost worksheet in the book's tab
        ' order, not a sheet picked by name.
        wss = book.Worksheets
        ws = wss.Item(1)

        ' Keeps the automation instance hidden while the cells are written.
        app.Visible = False
        app.Visible = False

        'ADO接続文字列の設定
        oleDb = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        'ADO接続を開く
        oleDb.Open()

        'ADOとSQLの作成

        oleDa = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第二 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), oleDb)
        ' Jet OLE DB binds parameters by position, so this value fills the single "?". 整理番号 goes
        ' into the SQL text through Val, which yields a number. Non-numeric text becomes 0 and
        ' selects 整理番号 0.
        oleDa.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' A fresh, empty table. Fill creates its columns from the query's result set, so column
        ' names used below must match the 様式第二 table.
        tab様式一 = New DataTable
        ' Only the first returned row is read below, so the query must find at least one row.
        oleDa.Fill(tab様式一)
        ' The connection is closed straight after Fill. The table keeps its own copy of the rows,
        ' so nothing below needs the database.
        oleDb.Close()

        '様式データ設定
        With ws

            ' Both passes write the same figures. i = 1 fills row 51 and i = 2 fills row 115. The
            ' four service columns start at columns 25, 49, 73 and 97.
            For i = 1 To 2

                'サービスコード
                .Cells(51 + 64 * (i - 1), 25) = Left(tab様式一(0)("単位数単価1").ToString, 1)
                ' The unit price text is spread over four cells with its third character skipped.
                ' For "10.84": column 25 gets 1, 29 gets 0, 33 gets 8 (Mid at 4) and 37 gets 4
                ' (Right). A two-character text such as "10" gives 1, 0, 0, 0.
                .Cells(51 + 64 * (i - 1), 29) = Mid(tab様式一(0)("単位数単価1").ToString, 2, 1)
                ' IIf evaluates every branch whatever the condition. That costs nothing here
                ' because Left, Mid and Right return an empty string instead of failing when the
                ' text is too short.
                .Cells(51 + 64 * (i - 1), 33) = IIf(Len(tab様式一(0)("単位数単価1").ToString) = 5, Mid(tab様式一(0)("単位数単価1").ToString, 4, 1), IIf(Len(tab様式一(0)("単位数単価1").ToString) = 4, Right(tab様式一(0)("単位数単価1").ToString, 1), IIf(Len(tab様式一(0)("単位数単価1").ToString) = 2, 0, Mid(tab様式一(0)("単位数単価1").ToString, 4, 1))))
                ' Only a text of five or more characters puts its last character here. "10.8" or
                ' "10" writes 0 instead, because Right would repeat the character already shown in
                ' column 33.
                .Cells(51 + 64 * (i - 1), 37) = IIf(Len(tab様式一(0)("単位数単価1").ToString) <= 4, 0, Right(tab様式一(0)("単位数単価1").ToString, 1))

                If Not IsDBNull(tab様式一(0)("単位数単価2").ToString) Then
                    ' Column 2 uses the same split in columns 49 to 61. A text equal to 0 blanks
                    ' the first and last cells. The middle two are blank anyway for "0" because
                    ' Mid reaches past its end, so all four stay empty.
                    .Cells(51 + 64 * (i - 1), 49) = IIf(tab様式一(0)("単位数単価2").ToString = 0, "", Left(tab様式一(0)("単位数単価2").ToString, 1))
                    .Cells(51 + 64 * (i - 1), 53) = Mid(tab様式一(0)("単位数単価2").ToString, 2, 1)
                    .Cells(51 + 64 * (i - 1), 57) = IIf(Len(tab様式一(0)("単位数単価2").ToString) = 5, Mid(tab様式一(0)("単位数単価2").ToString, 4, 1), IIf(Len(tab様式一(0)("単位数単価2").ToString) = 4, Right(tab様式一(0)("単位数単価2").ToString, 1), IIf(Len(tab様式一(0)("単位数単価2").ToString) = 2, 0, Mid(tab様式一(0)("単位数単価2").ToString, 4, 1))))
                    .Cells(51 + 64 * (i - 1), 61) = IIf(tab様式一(0)("単位数単価2").ToString = 0, "", IIf(Len(tab様式一(0)("単位数単価2").ToString) <= 4, 0, Right(tab様式一(0)("単位数単価2").ToString, 1)))
                End If

                If Not IsDBNull(tab様式一(0)("単位数単価3").ToString) Then
                    ' Column 3 follows the same rules. Its cells here are three columns apart (73,
                    ' 76, 79, 83), unlike the four-column steps of the other groups on this row.
                    .Cells(51 + 64 * (i - 1), 73) = IIf(tab様式一(0)("単位数単価3").ToString = 0, "", Left(tab様式一(0)("単位数単価3").ToString, 1))
                    .Cells(51 + 64 * (i - 1), 76) = Mid(tab様式一(0)("単位数単価3").ToString, 2, 1)
                    .Cells(51 + 64 * (i - 1), 79) = IIf(Len(tab様式一(0)("単位数単価3").ToString) = 5, Mid(tab様式一(0)("単位数単価3").ToString, 4, 1), IIf(Len(tab様式一(0)("単位数単価3").ToString) = 4, Right(tab様式一(0)("単位数単価3").ToString, 1), IIf(Len(tab様式一(0)("単位数単価3").ToString) = 2, 0, Mid(tab様式一(0)("単位数単価3").ToString, 4, 1))))
                    .Cells(51 + 64 * (i - 1), 83) = IIf(tab様式一(0)("単位数単価3").ToString = 0, "", IIf(Len(tab様式一(0)("単位数単価3").ToString) <= 4, 0, Right(tab様式一(0)("単位数単価3").ToString, 1)))
                End If

                If Not IsDBNull(tab様式一(0)("単位数単価4").ToString) Then
                    ' Column 4 repeats the column 2 rule in columns 97 to 109, including the blank
                    ' cells for a zero text.
                    .Cells(51 + 64 * (i - 1), 97) = IIf(tab様式一(0)("単位数単価4").ToString = 0, "", Left(tab様式一(0)("単位数単価4").ToString, 1))
                    .Cells(51 + 64 * (i - 1), 101) = Mid(tab様式一(0)("単位数単価4").ToString, 2, 1)
                    .Cells(51 + 64 * (i - 1), 105) = IIf(Len(tab様式一(0)("単位数単価4").ToString) = 5, Mid(tab様式一(0)("単位数単価4").ToString, 4, 1), IIf(Len(tab様式一(0)("単位数単価4").ToString) = 4, Right(tab様式一(0)("単位数単価4").ToString, 1), IIf(Len(tab様式一(0)("単位数単価4").ToString) = 2, 0, Mid(tab様式一(0)("単位数単価4").ToString, 4, 1))))
                    .Cells(51 + 64 * (i - 1), 109) = IIf(tab様式一(0)("単位数単価4").ToString = 0, "", IIf(Len(tab様式一(0)("単位数単価4").ToString) <= 4, 0, Right(tab様式一(0)("単位数単価4").ToString, 1)))
                End If

            Next

            '保険請求額
            For ii = 1 To 2

                ' Amounts are right-aligned over six cells, four columns apart. A string of n
                ' characters fills the last n cells and blanks the rest, so 12345 gives blank, 1,
                ' 2, 3, 4, 5 in columns 25 to 45. A string longer than six characters leaves every
                ' cell blank except the last one, which gets its final digit.
                If ii = 1 Then
                    ' A null field turns into an empty string through ToString, so a missing
                    ' amount skips the whole group and its six cells keep whatever the workbook
                    ' held.
                    If tab様式一(0)("保険請求額1").ToString <> "" Then
                        .Cells(52 + 64 * (ii - 1), 25) = IIf(Len(tab様式一(0)("保険請求額1").ToString) = 6, Left(tab様式一(0)("保険請求額1").ToString, 1), "")
                        .Cells(52 + 64 * (ii - 1), 29) = IIf(Len(tab様式一(0)("保険請求額1").ToString) = 6, Mid(tab様式一(0)("保険請求額1").ToString, 2, 1), IIf(Len(tab様式一(0)("保険請求額1").ToString) = 5, Left(tab様式一(0)("保険請求額1").ToString, 1), ""))
                        .Cells(52 + 64 * (ii - 1), 33) = IIf(Len(tab様式一(0)("保険請求額1").ToString) = 6, Mid(tab様式一(0)("保険請求額1").ToString, 3, 1), IIf(Len(tab様式一(0)("保険請求額1").ToString) = 5, Mid(tab様式一(0)("保険請求額1").ToString, 2, 1), IIf(Len(tab様式一(0)("保険請求額1").ToString) = 4, Left(tab様式一(0)("保険請求額1").ToString, 1), "")))
                        .Cells(52 + 64 * (ii - 1), 37) = IIf(Len(tab様式一(0)("保険請求額1").ToString) = 6, Mid(tab様式一(0)("保険請求額1").ToString, 4, 1), IIf(Len(tab様式一(0)("保険請求額1").ToString) = 5, Mid(tab様式一(0)("保険請求額1").ToString, 3, 1), IIf(Len(tab様式一(0)("保険請求額1").ToString) = 4, Mid(tab様式一(0)("保険請求額1").ToString, 2, 1), IIf(Len(tab様式一(0)("保険請求額1").ToString) = 3, Left(tab様式一(0)("保険請求額1").ToString, 1), ""))))
                        .Cells(52 + 64 * (ii - 1), 41) = IIf(Len(tab様式一(0)("保険請求額1").ToString) = 6, Mid(tab様式一(0)("保険請求額1").ToString, 5, 1), IIf(Len(tab様式一(0)("保険請求額1").ToString) = 5, Mid(tab様式一(0)("保険請求額1").ToString, 4, 1), IIf(Len(tab様式一(0)("保険請求額1").ToString) = 4, Mid(tab様式一(0)("保険請求額1").ToString, 3, 1), IIf(Len(tab様式一(0)("保険請求額1").ToString) = 3, Mid(tab様式一(0)("保険請求額1").ToString, 2, 1), IIf(Len(tab様式一(0)("保険請求額1").ToString) = 2, Left(tab様式一(0)("保険請求額1").ToString, 1), "")))))
                        ' The last cell is always written for a non-empty text, so a stored "0"
                        ' shows 0 here and leaves the five leading cells blank.
                        .Cells(52 + 64 * (ii - 1), 45) = Right(tab様式一(0)("保険請求額1").ToString, 1)
                    End If

                    ' Column 2's amount uses the same right-aligned split in columns 49 to 69.
                    If tab様式一(0)("保険請求額2").ToString <> "" Then
                        .Cells(52 + 64 * (ii - 1), 49) = IIf(Len(tab様式一(0)("保険請求額2").ToString) = 6, Left(tab様式一(0)("保険請求額2").ToString, 1), "")
                        .Cells(52 + 64 * (ii - 1), 53) = IIf(Len(tab様式一(0)("保険請求額2").ToString) = 6, Mid(tab様式一(0)("保険請求額2").ToString, 2, 1), IIf(Len(tab様式一(0)("保険請求額2").ToString) = 5, Left(tab様式一(0)("保険請求額2").ToString, 1), ""))
                        .Cells(52 + 64 * (ii - 1), 57) = IIf(Len(tab様式一(0)("保険請求額2").ToString) = 6, Mid(tab様式一(0)("保険請求額2").ToString, 3, 1), IIf(Len(tab様式一(0)("保険請求額2").ToString) = 5, Mid(tab様式一(0)("保険請求額2").ToString, 2, 1), IIf(Len(tab様式一(0)("保険請求額2").ToString) = 4, Left(tab様式一(0)("保険請求額2").ToString, 1), "")))
                        .Cells(52 + 64 * (ii - 1), 61) = IIf(Len(tab様式一(0)("保険請求額2").ToString) = 6, Mid(tab様式一(0)("保険請求額2").ToString, 4, 1), IIf(Len(tab様式一(0)("保険請求額2").ToString) = 5, Mid(tab様式一(0)("保険請求額2").ToString, 3, 1), IIf(Len(tab様式一(0)("保険請求額2").ToString) = 4, Mid(tab様式一(0)("保険請求額2").ToString, 2, 1), IIf(Len(tab様式一(0)("保険請求額2").ToString) = 3, Left(tab様式一(0)("保険請求額2").ToString, 1), ""))))
                        .Cells(52 + 64 * (ii - 1), 65) = IIf(Len(tab様式一(0)("保険請求額2").ToString) = 6, Mid(tab様式一(0)("保険請求額2").ToString, 5, 1), IIf(Len(tab様式一(0)("保険請求額2").ToString) = 5, Mid(tab様式一(0)("保険請求額2").ToString, 4, 1), IIf(Len(tab様式一(0)("保険請求額2").ToString) = 4, Mid(tab様式一(0)("保険請求額2").ToString, 3, 1), IIf(Len(tab様式一(0)("保険請求額2").ToString) = 3, Mid(tab様式一(0)("保険請求額2").ToString, 2, 1), IIf(Len(tab様式一(0)("保険請求額2").ToString) = 2, Left(tab様式一(0)("保険請求額2").ToString, 1), "")))))
                        .Cells(52 + 64 * (ii - 1), 69) = Right(tab様式一(0)("保険請求額2").ToString, 1)
                    End If

                    ' Column 3's amount goes to columns 73 to 93. On this row the cells are four
                    ' apart, unlike the service code row above.
                    If tab様式一(0)("保険請求額3").ToString <> "" Then
                        .Cells(52 + 64 * (ii - 1), 73) = IIf(Len(tab様式一(0)("保険請求額3").ToString) = 6, Left(tab様式一(0)("保険請求額3").ToString, 1), "")
                        .Cells(52 + 64 * (ii - 1), 77) = IIf(Len(tab様式一(0)("保険請求額3").ToString) = 6, Mid(tab様式一(0)("保険請求額3").ToString, 2, 1), IIf(Len(tab様式一(0)("保険請求額3").ToString) = 5, Left(tab様式一(0)("保険請求額3").ToString, 1), ""))
                        .Cells(52 + 64 * (ii - 1), 81) = IIf(Len(tab様式一(0)("保険請求額3").ToString) = 6, Mid(tab様式一(0)("保険請求額3").ToString, 3, 1), IIf(Len(tab様式一(0)("保険請求額3").ToString) = 5, Mid(tab様式一(0)("保険請求額3").ToString, 2, 1), IIf(Len(tab様式一(0)("保険請求額3").ToString) = 4, Left(tab様式一(0)("保険請求額3").ToString, 1), "")))
                        .Cells(52 + 64 * (ii - 1), 85) = IIf(Len(tab様式一(0)("保険請求額3").ToString) = 6, Mid(tab様式一(0)("保険請求額3").ToString, 4, 1), IIf(Len(tab様式一(0)("保険請求額3").ToString) = 5, Mid(tab様式一(0)("保険請求額3").ToString, 3, 1), IIf(Len(tab様式一(0)("保険請求額3").ToString) = 4, Mid(tab様式一(0)("保険請求額3").ToString, 2, 1), IIf(Len(tab様式一(0)("保険請求額3").ToString) = 3, Left(tab様式一(0)("保険請求額3").ToString, 1), ""))))
                        .Cells(52 + 64 * (ii - 1), 89) = IIf(Len(tab様式一(0)("保険請求額3").ToString) = 6, Mid(tab様式一(0)("保険請求額3").ToString, 5, 1), IIf(Len(tab様式一(0)("保険請求額3").ToString) = 5, Mid(tab様式一(0)("保険請求額3").ToString, 4, 1), IIf(Len(tab様式一(0)("保険請求額3").ToString) = 4, Mid(tab様式一(0)("保険請求額3").ToString, 3, 1), IIf(Len(tab様式一(0)("保険請求額3").ToString) = 3, Mid(tab様式一(0)("保険請求額3").ToString, 2, 1), IIf(Len(tab様式一(0)("保険請求額3").ToString) = 2, Left(tab様式一(0)("保険請求額3").ToString, 1), "")))))
                        .Cells(52 + 64 * (ii - 1), 93) = Right(tab様式一(0)("保険請求額3").ToString, 1)
                    End If

                    ' Column 4's amount goes to columns 97 to 117, with the extra zero rule on its
                    ' last cell.
                    If tab様式一(0)("保険請求額4").ToString <> "" Then
                        .Cells(52 + 64 * (ii - 1), 97) = IIf(Len(tab様式一(0)("保険請求額4").ToString) = 6, Left(tab様式一(0)("保険請求額4").ToString, 1), "")
                        .Cells(52 + 64 * (ii - 1), 101) = IIf(Len(tab様式一(0)("保険請求額4").ToString) = 6, Mid(tab様式一(0)("保険請求額4").ToString, 2, 1), IIf(Len(tab様式一(0)("保険請求額4").ToString) = 5, Left(tab様式一(0)("保険請求額4").ToString, 1), ""))
                        .Cells(52 + 64 * (ii - 1), 105) = IIf(Len(tab様式一(0)("保険請求額4").ToString) = 6, Mid(tab様式一(0)("保険請求額4").ToString, 3, 1), IIf(Len(tab様式一(0)("保険請求額4").ToString) = 5, Mid(tab様式一(0)("保険請求額4").ToString, 2, 1), IIf(Len(tab様式一(0)("保険請求額4").ToString) = 4, Left(tab様式一(0)("保険請求額4").ToString, 1), "")))
                        .Cells(52 + 64 * (ii - 1), 109) = IIf(Len(tab様式一(0)("保険請求額4").ToString) = 6, Mid(tab様式一(0)("保険請求額4").ToString, 4, 1), IIf(Len(tab様式一(0)("保険請求額4").ToString) = 5, Mid(tab様式一(0)("保険請求額4").ToString, 3, 1), IIf(Len(tab様式一(0)("保険請求額4").ToString) = 4, Mid(tab様式一(0)("保険請求額4").ToString, 2, 1), IIf(Len(tab様式一(0)("保険請求額4").ToString) = 3, Left(tab様式一(0)("保険請求額4").ToString, 1), ""))))
                        .Cells(52 + 64 * (ii - 1), 113) = IIf(Len(tab様式一(0)("保険請求額4").ToString) = 6, Mid(tab様式一(0)("保険請求額4").ToString, 5, 1), IIf(Len(tab様式一(0)("保険請求額4").ToString) = 5, Mid(tab様式一(0)("保険請求額4").ToString, 4, 1), IIf(Len(tab様式一(0)("保険請求額4").ToString) = 4, Mid(tab様式一(0)("保険請求額4").ToString, 3, 1), IIf(Len(tab様式一(0)("保険請求額4").ToString) = 3, Mid(tab様式一(0)("保険請求額4").ToString, 2, 1), IIf(Len(tab様式一(0)("保険請求額4").ToString) = 2, Left(tab様式一(0)("保険請求額4").ToString, 1), "")))))
                        ' Unlike the other three columns, a stored amount of 0 leaves the last
                        ' cell of column 4 blank instead of writing 0.
                        .Cells(52 + 64 * (ii - 1), 117) = IIf(tab様式一(0)("保険請求額4").ToString <> 0, Right(tab様式一(0)("保険請求額4").ToString, 1), "")
                    End If

                End If

                ' In the second block, row 116 is cleared across all 24 cells, columns 25 to 117
                ' (25 + 4 × 23).
                If ii = 2 Then

                    ' Writing an empty string empties each cell, so row 116 carries none of the
                    ' template's earlier content. Column 25 + 4 × (iii − 1) runs 25, 29, …, 117.
                    For iii = 1 To 24
                        .Cells(52 + 64 * (ii - 1), 25 + 4 * (iii - 1)) = ""
                    Next
                End If

            Next

            ' On row 53 the first block gets each service column's 利用者負担額, right-aligned over
            ' its six cells as on row 52. In the second block, row 117 is cleared, six cells per
            ' column.
            For iiii = 1 To 2

                ' Only the first block, row 53, receives 利用者負担額 figures.
                If iiii = 1 Then
                    For iii = 1 To 4
                        ' A null field reads as an empty string and skips the column, leaving its
                        ' cells as the workbook has them.
                        If tab様式一(0)("利用者負担額" & iii).ToString <> "" Then
                            For i = 1 To 6
                                ' Column 1 + 24 × iii + 4 × (i − 1) gives 25 to 45 for column 1,
                                ' 49 to 69 for column 2, and so on. Cell i gets character Len − 6
                                ' + i when the text has at least 7 − i characters. For "1234"
                                ' cells 1 and 2 are blank and cells 3 to 6 get 1, 2, 3, 4. A text
                                ' longer than six keeps its last six characters.
                                .Cells(53 + 64 * (iiii - 1), 1 + 24 * iii + 4 * (i - 1)) = If(Len(tab様式一(0)("利用者負担額" & iii).ToString) >= 7 - i, Mid(tab様式一(0)("利用者負担額" & iii).ToString, Len(tab様式一(0)("利用者負担額" & iii).ToString) - 6 + i, 1), "")
                            Next
                        End If
                    Next

                End If

                If iiii = 2 Then
                    If Not IsDBNull(tab様式一(0)("利用者負担額1").ToString) Then
                        .Cells(53 + 64 * (iiii - 1), 25) = ""
                        .Cells(53 + 64 * (iiii - 1), 29) = ""
                        .Cells(53 + 64 * (iiii - 1), 33) = ""
                        .Cells(53 + 64 * (iiii - 1), 37) = ""
                        .Cells(53 + 64 * (iiii - 1), 41) = ""
                        .Cells(53 + 64 * (iiii - 1), 45) = ""
                    End If
                    If Not IsDBNull(tab様式一(0)("利用者負担額2").ToString) Then
                        .Cells(53 + 64 * (iiii - 1), 49) = ""
                        .Cells(53 + 64 * (iiii - 1), 53) = ""
                        .Cells(53 + 64 * (iiii - 1), 57) = ""
                        .Cells(53 + 64 * (iiii - 1), 61) = ""
                        .Cells(53 + 64 * (iiii - 1), 65) = ""
                        .Cells(53 + 64 * (iiii - 1), 69) = ""
                    End If
                    If Not IsDBNull(tab様式一(0)("利用者負担額3").ToString) Then
                        .Cells(53 + 64 * (iiii - 1), 73) = ""
                        .Cells(53 + 64 * (iiii - 1), 77) = ""
                        .Cells(53 + 64 * (iiii - 1), 81) = ""
                        .Cells(53 + 64 * (iiii - 1), 85) = ""
                        .Cells(53 + 64 * (iiii - 1), 89) = ""
                        .Cells(53 + 64 * (iiii - 1), 93) = ""
                    End If
                    If Not IsDBNull(tab様式一(0)("利用者負担額4").ToString) Then
                        .Cells(53 + 64 * (iiii - 1), 97) = ""
                        .Cells(53 + 64 * (iiii - 1), 101) = ""
                        .Cells(53 + 64 * (iiii - 1), 105) = ""
                        .Cells(53 + 64 * (iiii - 1), 109) = ""
                        .Cells(53 + 64 * (iiii - 1), 113) = ""
                        .Cells(53 + 64 * (iiii - 1), 117) = ""
                    End If

                End If
            Next


            ' In each pass the fund-specific steps run in a fixed order. Pass 1 writes the fund-1
            ' amount, then the zero marks, then the fund-1 total. Pass 2 writes the fund-2 total,
            ' then the four fund-2 amounts.
            For iiiii = 1 To 2

                ' The amount is Int(units × unit price × Int(form rate × 100 − 保険給付率) / 100). The
                ' form rate is scaled by 100 and 保険給付率 is used as it is. Example: units 1000,
                ' price 10.84, form rate 1 and 保険給付率 90 give Int(1000 × 10.84 × 10 / 100) = 1084.
                ' Val turns empty text into 0, so the amount becomes 0.
                i請求額 = Int(IIf(IsDBNull(tab様式一(0)("公費分単位数11").ToString.ToString), 0, Val(tab様式一(0)("公費分単位数11").ToString.ToString)) * IIf(IsDBNull(tab様式一(0)("単位数単価1").ToString.ToString), 0, Val(tab様式一(0)("単位数単価1").ToString.ToString)) * Int(Val(利用者登録.txt公費1給付率.Text) * 100 - Val(tab様式一(0)("保険給付率").ToString.ToString)) / 100)

                '1行目の設定
                If iiiii = 1 Then
                    If Not IsDBNull(tab様式一(0)("公費1受給者番号").ToString.ToString) Then
                        ' Fund 1 reaches row 54 only when the first two characters of 公費1負担者番号 are
                        ' one of these eight codes. Any other prefix leaves those cells as the
                        ' workbook has them.
                        If Left(tab様式一(0)("公費1負担者番号").ToString.ToString, 2) = "21" Or Left(tab様式一(0)("公費1負担者番号").ToString.ToString, 2) = "15" Or Left(tab様式一(0)("公費1負担者番号").ToString.ToString, 2) = "86" Or Left(tab様式一(0)("公費1負担者番号").ToString.ToString, 2) = "51" Or Left(tab様式一(0)("公費1負担者番号").ToString.ToString, 2) = "58" Or Left(tab様式一(0)("公費1負担者番号").ToString.ToString, 2) = "81" Or Left(tab様式一(0)("公費1負担者番号").ToString.ToString, 2) = "25" Or Left(tab様式一(0)("公費1負担者番号").ToString.ToString, 2) = "12" Then

                            ' Only a positive amount is written. Zero or a negative amount leaves
                            ' row 54 untouched.
                            If i請求額 > 0 Then
                                ' Row 54 is addressed directly, without the 64-row offset. The
                                ' amount is converted to text by Left and Mid. The earlier
                                ' example, 1084, lands as blank, blank, 1, 0, 8, 4 in columns 25
                                ' to 45.
                                .Cells(54, 25) = IIf(Len(CStr(i請求額)) = 6, Left(i請求額, 1), "")
                                .Cells(54, 29) = IIf(Len(CStr(i請求額)) = 6, Mid(i請求額, 2, 1), IIf(Len(CStr(i請求額)) = 5, Left(i請求額, 1), ""))
                                .Cells(54, 33) = IIf(Len(CStr(i請求額)) = 6, Mid(i請求額, 3, 1), IIf(Len(CStr(i請求額)) = 5, Mid(i請求額, 2, 1), IIf(Len(CStr(i請求額)) = 4, Left(i請求額, 1), "")))
                                .Cells(54, 37) = IIf(Len(CStr(i請求額)) = 6, Mid(i請求額, 4, 1), IIf(Len(CStr(i請求額)) = 5, Mid(i請求額, 3, 1), IIf(Len(CStr(i請求額)) = 4, Mid(i請求額, 2, 1), IIf(Len(CStr(i請求額)) = 3, Left(i請求額, 1), ""))))
                                .Cells(54, 41) = IIf(Len(CStr(i請求額)) = 6, Mid(i請求額, 5, 1), IIf(Len(CStr(i請求額)) = 5, Mid(i請求額, 4, 1), IIf(Len(CStr(i請求額)) = 4, Mid(i請求額, 3, 1), IIf(Len(CStr(i請求額)) = 3, Mid(i請求額, 2, 1), IIf(Len(CStr(i請求額)) = 2, Left(i請求額, 1), "")))))
                                .Cells(54, 45) = IIf(i請求額 = 0, "", Right(i請求額, 1))
                            End If

                        End If
                    End If
                End If

                ' Pass 2 fills row 118 of the second block: first the fund-2 total in columns 121
                ' to 141, then the four service columns.
                If iiiii = 2 Then
                    ' This test guards only the next six cells. The units block below writes row
                    ' 118 whatever this box holds.
                    If 利用者登録.txt公費2受給者番号.Text <> "" Then

                        If Not IsDBNull(tab様式一(0)("公費請求額21").ToString) Then

                            ' 公費2's claim as the 保存 stored it, in the total columns 121 to 141 of row 118,
                            ' as 公費請求額11 is in row 54.
                            i公費2請求額 = Val(tab様式一(0)("公費請求額21").ToString)

                            ' A null or empty 公費請求額21 gives Val 0, and Len("0") is 1. The five
                            ' leading cells are written blank, and the last is blank because the
                            ' amount is 0. So once the guards pass, all six cells are overwritten
                            ' even when there is no claim.
                            .Cells(118, 121) = IIf(Len(CStr(i公費2請求額)) = 6, Left(i公費2請求額, 1), "")
                            .Cells(118, 125) = IIf(Len(CStr(i公費2請求額)) = 6, Mid(i公費2請求額, 2, 1), IIf(Len(CStr(i公費2請求額)) = 5, Left(i公費2請求額, 1), ""))
                            .Cells(118, 129) = IIf(Len(CStr(i公費2請求額)) = 6, Mid(i公費2請求額, 3, 1), IIf(Len(CStr(i公費2請求額)) = 5, Mid(i公費2請求額, 2, 1), IIf(Len(CStr(i公費2請求額)) = 4, Left(i公費2請求額, 1), "")))
                            .Cells(118, 133) = IIf(Len(CStr(i公費2請求額)) = 6, Mid(i公費2請求額, 4, 1), IIf(Len(CStr(i公費2請求額)) = 5, Mid(i公費2請求額, 3, 1), IIf(Len(CStr(i公費2請求額)) = 4, Mid(i公費2請求額, 2, 1), IIf(Len(CStr(i公費2請求額)) = 3, Left(i公費2請求額, 1), ""))))
                            .Cells(118, 137) = IIf(Len(CStr(i公費2請求額)) = 6, Mid(i公費2請求額, 5, 1), IIf(Len(CStr(i公費2請求額)) = 5, Mid(i公費2請求額, 4, 1), IIf(Len(CStr(i公費2請求額)) = 4, Mid(i公費2請求額, 3, 1), IIf(Len(CStr(i公費2請求額)) = 3, Mid(i公費2請求額, 2, 1), IIf(Len(CStr(i公費2請求額)) = 2, Left(i公費2請求額, 1), "")))))
                            .Cells(118, 141) = IIf(i公費2請求額 = 0, "", Right(i公費2請求額, 1))

                        End If
                    End If
                End If

                If iiiii = 1 Then

                    ' For each of service columns 2 to 4 that has a 種類 value, a 0 goes into that
                    ' column's last cell on row 54. Row 54's columns 49 to 117 get nothing else in
                    ' pass 1, so these zeros stay.
                    If Not IsDBNull(tab様式一(0)("サービス種類2")) Then .Cells(54 + 64 * (iiiii - 1), 69) = 0
                    If Not IsDBNull(tab様式一(0)("サービス種類3")) Then .Cells(54 + 64 * (iiiii - 1), 93) = 0
                    If Not IsDBNull(tab様式一(0)("サービス種類4")) Then .Cells(54 + 64 * (iiiii - 1), 117) = 0

                    ' The fund-1 claim goes right-aligned into columns 121 to 141 of row 54. A
                    ' stored 0 leaves the last cell blank.
                    If Not IsDBNull(tab様式一(0)("公費請求額11").ToString) Then
                        ' The stored text is split without converting it to a number. "2500" fills
                        ' columns 121 to 141 with blank, blank, 2, 5, 0, 0, and a text longer than
                        ' six characters puts only its last character in column 141.
                        .Cells(54 + 64 * (iiiii - 1), 121) = IIf(Len(tab様式一(0)("公費請求額11").ToString) = 6, Left(tab様式一(0)("公費請求額11").ToString, 1), "")
                        .Cells(54 + 64 * (iiiii - 1), 125) = IIf(Len(tab様式一(0)("公費請求額11").ToString) = 6, Mid(tab様式一(0)("公費請求額11").ToString, 2, 1), IIf(Len(tab様式一(0)("公費請求額11").ToString) = 5, Left(tab様式一(0)("公費請求額11").ToString, 1), ""))
                        .Cells(54 + 64 * (iiiii - 1), 129) = IIf(Len(tab様式一(0)("公費請求額11").ToString) = 6, Mid(tab様式一(0)("公費請求額11").ToString, 3, 1), IIf(Len(tab様式一(0)("公費請求額11").ToString) = 5, Mid(tab様式一(0)("公費請求額11").ToString, 2, 1), IIf(Len(tab様式一(0)("公費請求額11").ToString) = 4, Left(tab様式一(0)("公費請求額11").ToString, 1), "")))
                        .Cells(54 + 64 * (iiiii - 1), 133) = IIf(Len(tab様式一(0)("公費請求額11").ToString) = 6, Mid(tab様式一(0)("公費請求額11").ToString, 4, 1), IIf(Len(tab様式一(0)("公費請求額11").ToString) = 5, Mid(tab様式一(0)("公費請求額11").ToString, 3, 1), IIf(Len(tab様式一(0)("公費請求額11").ToString) = 4, Mid(tab様式一(0)("公費請求額11").ToString, 2, 1), IIf(Len(tab様式一(0)("公費請求額11").ToString) = 3, Left(tab様式一(0)("公費請求額11").ToString, 1), ""))))
                        .Cells(54 + 64 * (iiiii - 1), 137) = IIf(Len(tab様式一(0)("公費請求額11").ToString) = 6, Mid(tab様式一(0)("公費請求額11").ToString, 5, 1), IIf(Len(tab様式一(0)("公費請求額11").ToString) = 5, Mid(tab様式一(0)("公費請求額11").ToString, 4, 1), IIf(Len(tab様式一(0)("公費請求額11").ToString) = 4, Mid(tab様式一(0)("公費請求額11").ToString, 3, 1), IIf(Len(tab様式一(0)("公費請求額11").ToString) = 3, Mid(tab様式一(0)("公費請求額11").ToString, 2, 1), IIf(Len(tab様式一(0)("公費請求額11").ToString) = 2, Left(tab様式一(0)("公費請求額11").ToString, 1), "")))))
                        .Cells(54 + 64 * (iiiii - 1), 141) = IIf(tab様式一(0)("公費請求額11").ToString = 0, "", Right(tab様式一(0)("公費請求額11").ToString, 1))
                    End If
                End If

                ' Pass 2 computes each service column's fund-2 amount in turn. It writes the
                ' digits of each result to row 118 (54 + 64) before computing the next.
                If iiiii = 2 Then
                    ' This uses the same formula as the fund-1 amount, but with the fund-2 rate
                    ' from 利用者登録, for service column 1 on row 118.
                    i保険請求単位数 = Int(IIf(IsDBNull(tab様式一(0)("公費分単位数11").ToString.ToString), 0, Val(tab様式一(0)("公費分単位数11").ToString.ToString)) * IIf(IsDBNull(tab様式一(0)("単位数単価1").ToString.ToString), 0, Val(tab様式一(0)("単位数単価1").ToString.ToString)) * Int(Val(利用者登録.txt公費2給付率.Text) * 100 - Val(tab様式一(0)("保険給付率").ToString.ToString)) / 100)

                    If Not IsDBNull(i保険請求単位数) Then

                        ' Example: units 500, price 10, fund-2 rate 1 and 保険給付率 80 give Int(100 −
                        ' 80) = 20, then Int(500 × 10 × 20 / 100) = 1000. Columns 25 to 45 get
                        ' blank, blank, 1, 0, 0, 0.
                        .Cells(54 + 64 * (iiiii - 1), 25) = IIf(Len(CStr(i保険請求単位数)) = 6, Left(i保険請求単位数, 1), "")
                        .Cells(54 + 64 * (iiiii - 1), 29) = IIf(Len(CStr(i保険請求単位数)) = 6, Mid(i保険請求単位数, 2, 1), IIf(Len(CStr(i保険請求単位数)) = 5, Left(i保険請求単位数, 1), ""))
                        .Cells(54 + 64 * (iiiii - 1), 33) = IIf(Len(CStr(i保険請求単位数)) = 6, Mid(i保険請求単位数, 3, 1), IIf(Len(CStr(i保険請求単位数)) = 5, Mid(i保険請求単位数, 2, 1), IIf(Len(CStr(i保険請求単位数)) = 4, Left(i保険請求単位数, 1), "")))
                        .Cells(54 + 64 * (iiiii - 1), 37) = IIf(Len(CStr(i保険請求単位数)) = 6, Mid(i保険請求単位数, 4, 1), IIf(Len(CStr(i保険請求単位数)) = 5, Mid(i保険請求単位数, 3, 1), IIf(Len(CStr(i保険請求単位数)) = 4, Mid(i保険請求単位数, 2, 1), IIf(Len(CStr(i保険請求単位数)) = 3, Left(i保険請求単位数, 1), ""))))
                        .Cells(54 + 64 * (iiiii - 1), 41) = IIf(Len(CStr(i保険請求単位数)) = 6, Mid(i保険請求単位数, 5, 1), IIf(Len(CStr(i保険請求単位数)) = 5, Mid(i保険請求単位数, 4, 1), IIf(Len(CStr(i保険請求単位数)) = 4, Mid(i保険請求単位数, 3, 1), IIf(Len(CStr(i保険請求単位数)) = 3, Mid(i保険請求単位数, 2, 1), IIf(Len(CStr(i保険請求単位数)) = 2, Left(i保険請求単位数, 1), "")))))
                        ' A result of 0 leaves all six cells blank. Len("0") is 1, so the leading
                        ' cells are blank, and this last cell is skipped for 0.
                        .Cells(54 + 64 * (iiiii - 1), 45) = IIf(i保険請求単位数 = 0, "", Right(i保険請求単位数, 1))
                    End If

                    ' Service column 2 follows the same rule with 公費分単位数12 and 単位数単価2, written to
                    ' columns 49 to 69.
                    i自治体サービス対象単位数 = Int(IIf(IsDBNull(tab様式一(0)("公費分単位数12").ToString.ToString), 0, Val(tab様式一(0)("公費分単位数12").ToString.ToString)) * IIf(IsDBNull(tab様式一(0)("単位数単価2").ToString.ToString), 0, Val(tab様式一(0)("単位数単価2").ToString.ToString)) * Int(Val(利用者登録.txt公費2給付率.Text) * 100 - Val(tab様式一(0)("保険給付率").ToString.ToString)) / 100)

                    If Not IsDBNull(i自治体サービス対象単位数) Then

                        ' An empty 公費分単位数12 or 単位数単価2 makes Val return 0, so the product is 0 and
                        ' columns 49 to 69 are all written blank.
                        .Cells(54 + 64 * (iiiii - 1), 49) = IIf(Len(CStr(i自治体サービス対象単位数)) = 6, Left(i自治体サービス対象単位数, 1), "")
                        .Cells(54 + 64 * (iiiii - 1), 53) = IIf(Len(CStr(i自治体サービス対象単位数)) = 6, Mid(i自治体サービス対象単位数, 2, 1), IIf(Len(CStr(i自治体サービス対象単位数)) = 5, Left(i自治体サービス対象単位数, 1), ""))
                        .Cells(54 + 64 * (iiiii - 1), 57) = IIf(Len(CStr(i自治体サービス対象単位数)) = 6, Mid(i自治体サービス対象単位数, 3, 1), IIf(Len(CStr(i自治体サービス対象単位数)) = 5, Mid(i自治体サービス対象単位数, 2, 1), IIf(Len(CStr(i自治体サービス対象単位数)) = 4, Left(i自治体サービス対象単位数, 1), "")))
                        .Cells(54 + 64 * (iiiii - 1), 61) = IIf(Len(CStr(i自治体サービス対象単位数)) = 6, Mid(i自治体サービス対象単位数, 4, 1), IIf(Len(CStr(i自治体サービス対象単位数)) = 5, Mid(i自治体サービス対象単位数, 3, 1), IIf(Len(CStr(i自治体サービス対象単位数)) = 4, Mid(i自治体サービス対象単位数, 2, 1), IIf(Len(CStr(i自治体サービス対象単位数)) = 3, Left(i自治体サービス対象単位数, 1), ""))))
                        .Cells(54 + 64 * (iiiii - 1), 65) = IIf(Len(CStr(i自治体サービス対象単位数)) = 6, Mid(i自治体サービス対象単位数, 5, 1), IIf(Len(CStr(i自治体サービス対象単位数)) = 5, Mid(i自治体サービス対象単位数, 4, 1), IIf(Len(CStr(i自治体サービス対象単位数)) = 4, Mid(i自治体サービス対象単位数, 3, 1), IIf(Len(CStr(i自治体サービス対象単位数)) = 3, Mid(i自治体サービス対象単位数, 2, 1), IIf(Len(CStr(i自治体サービス対象単位数)) = 2, Left(i自治体サービス対象単位数, 1), "")))))
                        .Cells(54 + 64 * (iiiii - 1), 69) = IIf(i自治体サービス対象単位数 = 0, "", Right(i自治体サービス対象単位数, 1))

                    End If

                    ' Service column 3 uses 公費分単位数13 and 単位数単価3, written to columns 73 to 93.
                    i自治体機能訓練対象単位数 = Int(IIf(IsDBNull(tab様式一(0)("公費分単位数13").ToString.ToString), 0, Val(tab様式一(0)("公費分単位数13").ToString.ToString)) * IIf(IsDBNull(tab様式一(0)("単位数単価3").ToString.ToString), 0, Val(tab様式一(0)("単位数単価3").ToString.ToString)) * Int(Val(利用者登録.txt公費2給付率.Text) * 100 - Val(tab様式一(0)("保険給付率").ToString.ToString)) / 100)

                    If Not IsDBNull(i自治体機能訓練対象単位数) Then
                        ' Column 3 on this row is four columns apart, 73 to 93, matching rows 52
                        ' and 53 rather than the three-column service code layout of row 51.
                        .Cells(54 + 64 * (iiiii - 1), 73) = IIf(Len(CStr(i自治体機能訓練対象単位数)) = 6, Left(i自治体機能訓練対象単位数, 1), "")
                        .Cells(54 + 64 * (iiiii - 1), 77) = IIf(Len(CStr(i自治体機能訓練対象単位数)) = 6, Mid(i自治体機能訓練対象単位数, 2, 1), IIf(Len(CStr(i自治体機能訓練対象単位数)) = 5, Left(i自治体機能訓練対象単位数, 1), ""))
                        .Cells(54 + 64 * (iiiii - 1), 81) = IIf(Len(CStr(i自治体機能訓練対象単位数)) = 6, Mid(i自治体機能訓練対象単位数, 3, 1), IIf(Len(CStr(i自治体機能訓練対象単位数)) = 5, Mid(i自治体機能訓練対象単位数, 2, 1), IIf(Len(CStr(i自治体機能訓練対象単位数)) = 4, Left(i自治体機能訓練対象単位数, 1), "")))
                        .Cells(54 + 64 * (iiiii - 1), 85) = IIf(Len(CStr(i自治体機能訓練対象単位数)) = 6, Mid(i自治体機能訓練対象単位数, 4, 1), IIf(Len(CStr(i自治体機能訓練対象単位数)) = 5, Mid(i自治体機能訓練対象単位数, 3, 1), IIf(Len(CStr(i自治体機能訓練対象単位数)) = 4, Mid(i自治体機能訓練対象単位数, 2, 1), IIf(Len(CStr(i自治体機能訓練対象単位数)) = 3, Left(i自治体機能訓練対象単位数, 1), ""))))
                        .Cells(54 + 64 * (iiiii - 1), 89) = IIf(Len(CStr(i自治体機能訓練対象単位数)) = 6, Mid(i自治体機能訓練対象単位数, 5, 1), IIf(Len(CStr(i自治体機能訓練対象単位数)) = 5, Mid(i自治体機能訓練対象単位数, 4, 1), IIf(Len(CStr(i自治体機能訓練対象単位数)) = 4, Mid(i自治体機能訓練対象単位数, 3, 1), IIf(Len(CStr(i自治体機能訓練対象単位数)) = 3, Mid(i自治体機能訓練対象単位数, 2, 1), IIf(Len(CStr(i自治体機能訓練対象単位数)) = 2, Left(i自治体機能訓練対象単位数, 1), "")))))
                        .Cells(54 + 64 * (iiiii - 1), 93) = IIf(i自治体機能訓練対象単位数 = 0, "", Right(i自治体機能訓練対象単位数, 1))
                    End If

                    ' Service column 4 uses 公費分単位数14 and 単位数単価4, written to columns 97 to 117.
                    i告示加算対象単位数 = Int(IIf(IsDBNull(tab様式一(0)("公費分単位数14").ToString.ToString), 0, Val(tab様式一(0)("公費分単位数14").ToString.ToString)) * IIf(IsDBNull(tab様式一(0)("単位数単価4").ToString.ToString), 0, Val(tab様式一(0)("単位数単価4").ToString.ToString)) * Int(Val(利用者登録.txt公費2給付率.Text) * 100 - Val(tab様式一(0)("保険給付率").ToString.ToString)) / 100)

                    If Not IsDBNull(i告示加算対象単位数) Then
                        ' Column 4's fund-2 amount fills columns 97 to 117 of row 118. A result of
                        ' 0 blanks all six cells, as in the other columns.
                        .Cells(54 + 64 * (iiiii - 1), 97) = IIf(Len(CStr(i告示加算対象単位数)) = 6, Left(i告示加算対象単位数, 1), "")
                        .Cells(54 + 64 * (iiiii - 1), 101) = IIf(Len(CStr(i告示加算対象単位数)) = 6, Mid(i告示加算対象単位数, 2, 1), IIf(Len(CStr(i告示加算対象単位数)) = 5, Left(i告示加算対象単位数, 1), ""))
                        .Cells(54 + 64 * (iiiii - 1), 105) = IIf(Len(CStr(i告示加算対象単位数)) = 6, Mid(i告示加算対象単位数, 3, 1), IIf(Len(CStr(i告示加算対象単位数)) = 5, Mid(i告示加算対象単位数, 2, 1), IIf(Len(CStr(i告示加算対象単位数)) = 4, Left(i告示加算対象単位数, 1), "")))
                        .Cells(54 + 64 * (iiiii - 1), 109) = IIf(Len(CStr(i告示加算対象単位数)) = 6, Mid(i告示加算対象単位数, 4, 1), IIf(Len(CStr(i告示加算対象単位数)) = 5, Mid(i告示加算対象単位数, 3, 1), IIf(Len(CStr(i告示加算対象単位数)) = 4, Mid(i告示加算対象単位数, 2, 1), IIf(Len(CStr(i告示加算対象単位数)) = 3, Left(i告示加算対象単位数, 1), ""))))
                        .Cells(54 + 64 * (iiiii - 1), 113) = IIf(Len(CStr(i告示加算対象単位数)) = 6, Mid(i告示加算対象単位数, 5, 1), IIf(Len(CStr(i告示加算対象単位数)) = 5, Mid(i告示加算対象単位数, 4, 1), IIf(Len(CStr(i告示加算対象単位数)) = 4, Mid(i告示加算対象単位数, 3, 1), IIf(Len(CStr(i告示加算対象単位数)) = 3, Mid(i告示加算対象単位数, 2, 1), IIf(Len(CStr(i告示加算対象単位数)) = 2, Left(i告示加算対象単位数, 1), "")))))
                        .Cells(54 + 64 * (iiiii - 1), 117) = IIf(i告示加算対象単位数 = 0, "", Right(i告示加算対象単位数, 1))
                    End If
                End If
            Next

        End With


        'アプリケーションの表示
        app.DisplayAlerts = False

        ' Version is a string such as "12.0" and is compared numerically. Saving and closing
        ' happen only at version 12 or above.
        If app.Version >= 12 Then
            '2007以降の場合
            '別名保存
            savePass = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\居宅サービス介護給付費明細書（様式第二複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' With DisplayAlerts off, SaveAs replaces an existing file of the same name in
            ' Documents without asking.
            app.ActiveWorkbook.SaveAs(savePass) '(単票)
            提供サービス_実績フォロー.Cursor = Cursors.Default

            ' Close(True) saves any remaining changes to the Documents path that SaveAs set.
            app.ActiveWorkbook.Close(True)
        End If
        Finally
            ' Alerts are switched off again here because an error may have skipped the earlier
            ' setting. With alerts off, Quit does not prompt about unsaved changes.
            app.DisplayAlerts = False
            ' Quit ends the hidden instance. On a version below 12 the filled workbook was never
            ' saved, so its changes are discarded here.
            app.Quit()
            MRComObject(app)
        End Try

    End Sub

End Module
