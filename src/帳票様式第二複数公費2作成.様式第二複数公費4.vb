' Starts a hidden Excel instance and opens the client's existing workbook from Documents. It then
' queries the 様式第二 table in the Access file through the Jet OLE DB provider and copies the first
' matching row into the first worksheet. The writing runs as a series of field-group loops. Each
' loop fills its rows in the block at rows 41 to 50 and then in the copy 64 rows lower. The
' insurance and 公費1 rate cells take their values from the 利用者登録 form, not from the table. The book
' is saved only when Excel reports version 12 or later, and the Finally block disposes any
' connection that was made and quits Excel, even after a failure partway through.
Partial Module 帳票様式第二複数公費2作成
    'Excel操作(サービス実績記録表情報取得)
    '     様式第二複数公費４
    Public Sub 様式第二複数公費4()
        ' Fills the first sheet of the client's 様式第二複数公費 book with one month's figures for up to
        ' four service slots, then saves a copy to Documents. It reads the client name, month and
        ' 整理番号 from 提供サービス_実績フォロー, and the rates and payer number from 利用者登録, so both forms must
        ' show the same client. Cells are overwritten only where a branch below writes them; every
        ' other cell keeps the template contents.
        Dim con As System.Data.OleDb.OleDbConnection
        Dim da As System.Data.OleDb.OleDbDataAdapter
        ' Holds every column of the matching 様式第二 rows. Columns are read below by name, so a table
        ' that lacks one of those columns makes that read throw ArgumentException, and the cells
        ' written before it stay written.
        Dim dt As System.Data.DataTable

        '********************************Excel入力処理開始********************************
        'Excel起動
        Dim xlsApp1 As New Microsoft.Office.Interop.Excel.Application
        ' Everything after Excel starts is inside this Try, so the Finally block runs even when
        ' Open, the query or a cell write throws. There is no Catch, so the exception still
        ' reaches the caller after Excel has been quit.
        Try
        Dim xlsBooks1 As Microsoft.Office.Interop.Excel.Workbooks = xlsApp1.Workbooks
        ' Assigned from Open below. The sheet references are taken from this book rather than from
        ' ActiveWorkbook, so the cell writes go to it even if another book is active.
        Dim xlsBook1 As Microsoft.Office.Interop.Excel.Workbook
        ' Environment.SpecialFolder.Personal has the same value as SpecialFolder.MyDocuments, so
        ' this path and the one built for SaveAs at the end name the same file. With name text A
        ' and month text B, the file name ends in (A_B).xlsx.
        Dim strFldr As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第二複数公費）(" & _
                            提供サービス_実績フォロー.氏名.Text & _
                            "_" & 提供サービス_実績フォロー.cbo実施年月.Text & _
                             ").xlsx"
        ' The book must already exist at this path; it is opened editable and serves as the
        ' template to fill. The file name is built from the client name and month text, so both
        ' must be valid in a Windows file name.
        xlsBook1 = xlsBooks1.Open(strFldr, , False)
        ' Worksheets holds only worksheets, so Item(1) is the first worksheet in tab order even if
        ' the book also has chart sheets, and the index starts at 1.
        Dim xlsSheets1 As Microsoft.Office.Interop.Excel.Sheets = _
                    xlsBook1.Worksheets
        ' Only the first worksheet is filled; every Cells call below addresses it.
        Dim xlsSheet1 As Microsoft.Office.Interop.Excel.Worksheet = _
                    CType(xlsSheets1.Item(1), Microsoft.Office.Interop.Excel.Worksheet)

        ' The instance stays hidden while cells are written.
        xlsApp1.Visible = False
        ' Both Visible assignments set the same property to False, and the instance stays in that
        ' state for the rest of the run.
        xlsApp1.Visible = False

        'Accessデータベース接続文字列
        con = New System.Data.OleDb.OleDbConnection _
                ("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' Fill leaves an already open connection open, so this connection stays open through all
        ' the cell writes and closes only when the Finally block disposes it. The Jet 4.0 provider
        ' loads only in a 32-bit process, and Open throws if the .mdb is not at this fixed path.
        con.Open()

        'データベースアクセス
        da = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第二 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), con)
        ' OLE DB binds ? placeholders by position, not by name, so this value fills the only ? in
        ' the query, the one for 実施年月. Adding a placeholder earlier in the SQL would shift the
        ' binding. 整理番号 is put into the SQL text through Val, so only its leading number reaches
        ' the query, and non-numeric text becomes 0.
        da.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' A new table is made on each call, so rows from an earlier run cannot mix into dt(0).
        dt = New System.Data.DataTable
        ' Every read below uses dt(0), the first matching row only, and further rows are ignored.
        ' An empty result makes the first dt(0) throw before any cell is written.
        da.Fill(dt)

        ' Row offsets within one block are as follows. Row 41 holds service code and name, 42
        ' days, 43 planned units, 44 limit-managed units, 48 benefit units and insurance rate, and
        ' 50 公費1 units and rate.
        With xlsSheet1
            ' One counter serves every For loop below. Each loop restarts it at 1, and the value
            ' it holds after a loop ends, 3, is never read.
            Dim i As Integer
            ' The sheet holds two copies of the same grid 64 rows apart. Each loop writes the
            ' first copy at i = 1 and the second at i = 2; for example, row 41 and row 41 + 64 =
            ' 105. The four slots start at columns 25, 49, 73 and 97, and the digit cells within a
            ' slot lie 4 columns apart.
            For i = 1 To 2

                'サービス種類1
                If Val(dt(0)("サービス種類1").ToString) <> 0 Then
                    ' Val reads a null, empty or "0" code as 0, and that case clears both cells. A
                    ' nonzero code is split into its first and last character, so "13" gives 1 in
                    ' column 25 and 3 in column 29.
                    .Cells(41 + 64 * (i - 1), 25) = Left(dt(0)("サービス種類1").ToString, 1)
                    ' For a one-character code such as "5", Left and Right return the same
                    ' character, so both cells show 5. A code that starts with a letter reads as 0
                    ' through Val and is cleared like an empty one.
                    .Cells(41 + 64 * (i - 1), 29) = Right(dt(0)("サービス種類1").ToString, 1)
                Else
                    ' Clearing here, instead of skipping, removes any code the template held for
                    ' this slot. The 公費分単位数11, 13 and 14 slots further down do the opposite and
                    ' keep the template when their figure is zero.
                    .Cells(41 + 64 * (i - 1), 25) = ""
                    .Cells(41 + 64 * (i - 1), 29) = ""
                End If

                'サービス種類2
                If Val(dt(0)("サービス種類2").ToString) <> 0 Then
                    ' Slot 2 follows the same rule as slot 1, with its two cells 24 columns
                    ' further right, at 49 and 53.
                    .Cells(41 + 64 * (i - 1), 49) = Left(dt(0)("サービス種類2").ToString, 1)
                    .Cells(41 + 64 * (i - 1), 53) = Right(dt(0)("サービス種類2").ToString, 1)
                Else
                    ' On the first pass these clears hit row 41 and on the second pass row 105, so
                    ' both copies of slot 2 end up blank.
                    .Cells(41 + 64 * (i - 1), 49) = ""
                    .Cells(41 + 64 * (i - 1), 53) = ""
                End If

                'サービス種類3
                If Val(dt(0)("サービス種類3").ToString) <> 0 Then
                    ' Slot 3 uses columns 73 and 77, and slot 4 below uses 97 and 101. Each pair
                    ' is tested on its own column, so an empty slot between two filled ones stays
                    ' blank.
                    .Cells(41 + 64 * (i - 1), 73) = Left(dt(0)("サービス種類3").ToString, 1)
                    .Cells(41 + 64 * (i - 1), 77) = Right(dt(0)("サービス種類3").ToString, 1)
                Else
                    .Cells(41 + 64 * (i - 1), 73) = ""
                    .Cells(41 + 64 * (i - 1), 77) = ""
                End If

                'サービス種類4
                If Val(dt(0)("サービス種類4").ToString) <> 0 Then
                    .Cells(41 + 64 * (i - 1), 97) = Left(dt(0)("サービス種類4").ToString, 1)
                    ' A two-character code such as "21" puts 2 in column 97 and 1 in column 101.
                    .Cells(41 + 64 * (i - 1), 101) = Right(dt(0)("サービス種類4").ToString, 1)
                Else
                    .Cells(41 + 64 * (i - 1), 97) = ""
                    ' These are the last code cells of row 41. The name cells that follow share
                    ' the row but sit in other columns, so nothing written here is overwritten
                    ' later.
                    .Cells(41 + 64 * (i - 1), 101) = ""
                End If

                'サービス名称1
                If Not (IsDBNull((dt(0)("名称1").ToString))) Then
                    ' ToString turns a DBNull field into an empty string, so a missing name is
                    ' written as an empty cell. Name cells sit 8 columns after each slot start:
                    ' 33, 57, 81 and 105.
                    .Cells(41 + 64 * (i - 1), 33) = dt(0)("名称1").ToString
                Else
                    .Cells(41 + 64 * (i - 1), 33) = ""
                End If
                'サービス名称2
                If Not (IsDBNull((dt(0)("名称2").ToString))) Then
                    .Cells(41 + 64 * (i - 1), 57) = dt(0)("名称2").ToString
                Else
                    .Cells(41 + 64 * (i - 1), 57) = ""
                End If
                'サービス名称3
                If Not (IsDBNull((dt(0)("名称3").ToString))) Then
                    ' Slot 3's name goes to column 81 of row 41 or row 105. It is written whole,
                    ' with no length check or trimming.
                    .Cells(41 + 64 * (i - 1), 81) = dt(0)("名称3").ToString
                Else
                    .Cells(41 + 64 * (i - 1), 81) = ""
                End If
                'サービス名称4
                If Not (IsDBNull((dt(0)("名称4").ToString))) Then
                    .Cells(41 + 64 * (i - 1), 105) = dt(0)("名称4").ToString
                Else
                    ' After both passes, rows 41 and 105 hold identical codes and names, because
                    ' nothing in the loop depends on i except the row.
                    .Cells(41 + 64 * (i - 1), 105) = ""
                End If

            Next

            'サービス実日数1
            For i = 1 To 2
                ' This loop is separate from the code-and-name loop, so the first block's row 42
                ' is written after both copies of row 41. The two rows share no cell, so the order
                ' does not change the result.
                If Not (IsDBNull((dt(0)("サービス実日数1").ToString))) Then
                    ' The day count is split into a tens cell and a units cell, so "12" writes 1
                    ' and 2, and "5" leaves the tens cell blank.
                    .Cells(42 + 64 * (i - 1), 25) = IIf(Len(dt(0)("サービス実日数1").ToString) = 2, Left(dt(0)("サービス実日数1").ToString, 1), "")
                    ' A null count reaches here as an empty string, and Right of an empty string
                    ' is empty, so both cells end up blank. A three-character value such as "100"
                    ' fails the length-2 test and shows only its last character, 0.
                    .Cells(42 + 64 * (i - 1), 29) = Right(dt(0)("サービス実日数1").ToString, 1)
                Else
                    .Cells(42 + 64 * (i - 1), 25) = ""
                    .Cells(42 + 64 * (i - 1), 29) = ""
                End If
                'サービス実日数2
                If Not (IsDBNull((dt(0)("サービス実日数2").ToString))) Then
                    ' Slot 2's days use the same tens-and-units split, at columns 49 and 53.
                    .Cells(42 + 64 * (i - 1), 49) = IIf(Len(dt(0)("サービス実日数2").ToString) = 2, Left(dt(0)("サービス実日数2").ToString, 1), "")
                    .Cells(42 + 64 * (i - 1), 53) = Right(dt(0)("サービス実日数2").ToString, 1)
                Else
                    .Cells(42 + 64 * (i - 1), 49) = ""
                    .Cells(42 + 64 * (i - 1), 53) = ""
                End If
                'サービス実日数3
                If Not (IsDBNull((dt(0)("サービス実日数3").ToString))) Then
                    ' Slot 3 repeats the split at columns 73 and 77, and slot 4 at 97 and 101.
                    .Cells(42 + 64 * (i - 1), 73) = IIf(Len(dt(0)("サービス実日数3").ToString) = 2, Left(dt(0)("サービス実日数3").ToString, 1), "")
                    .Cells(42 + 64 * (i - 1), 77) = Right(dt(0)("サービス実日数3").ToString, 1)
                Else
                    .Cells(42 + 64 * (i - 1), 73) = ""
                    .Cells(42 + 64 * (i - 1), 77) = ""
                End If
                'サービス実日数4
                If Not (IsDBNull((dt(0)("サービス実日数4").ToString))) Then
                    ' For slot 4 the tens digit goes to column 97 and the units digit to column
                    ' 101, so "30" gives 3 and 0.
                    .Cells(42 + 64 * (i - 1), 97) = IIf(Len(dt(0)("サービス実日数4").ToString) = 2, Left(dt(0)("サービス実日数4").ToString, 1), "")
                    .Cells(42 + 64 * (i - 1), 101) = Right(dt(0)("サービス実日数4").ToString, 1)
                Else
                    ' Row 42's day cells reuse the code columns of row 41, one row lower.
                    .Cells(42 + 64 * (i - 1), 97) = ""
                    .Cells(42 + 64 * (i - 1), 101) = ""
                End If
            Next

            '計画単位数1
            For i = 1 To 2
                ' Each length test below matches a different length, so exactly one branch runs
                ' for lengths 0 to 6. A figure longer than six characters matches none, and all
                ' six cells keep what the template had.
                If Not (IsDBNull((dt(0)("計画単位数1").ToString))) Then
                    ' This right-aligns a 1- to 6-digit figure into the six cells at columns 25,
                    ' 29, 33, 37, 41 and 45, and blanks the leading cells that are not used. For
                    ' example, "1234" gives blank, blank, 1, 2, 3, 4.
                    If Len(dt(0)("計画単位数1").ToString) = 6 Then
                        ' Six characters fill every cell, so "123456" writes 1 to 6 across columns
                        ' 25 to 45.
                        .Cells(43 + 64 * (i - 1), 25) = Left(dt(0)("計画単位数1").ToString, 1)
                        .Cells(43 + 64 * (i - 1), 29) = Mid(dt(0)("計画単位数1").ToString, 2, 1)
                        .Cells(43 + 64 * (i - 1), 33) = Mid(dt(0)("計画単位数1").ToString, 3, 1)
                        .Cells(43 + 64 * (i - 1), 37) = Mid(dt(0)("計画単位数1").ToString, 4, 1)
                        .Cells(43 + 64 * (i - 1), 41) = Mid(dt(0)("計画単位数1").ToString, 5, 1)
                        ' The units digit lands in column 45 for each length from 1 to 6, which
                        ' keeps figures of different lengths aligned on the right.
                        .Cells(43 + 64 * (i - 1), 45) = Right(dt(0)("計画単位数1").ToString, 1)
                    End If
                    ' "12345" leaves column 25 blank and writes 1, 2, 3, 4, 5 from column 29
                    ' onward.
                    If Len(dt(0)("計画単位数1").ToString) = 5 Then
                        .Cells(43 + 64 * (i - 1), 25) = ""
                        .Cells(43 + 64 * (i - 1), 29) = Left(dt(0)("計画単位数1").ToString, 1)
                        .Cells(43 + 64 * (i - 1), 33) = Mid(dt(0)("計画単位数1").ToString, 2, 1)
                        .Cells(43 + 64 * (i - 1), 37) = Mid(dt(0)("計画単位数1").ToString, 3, 1)
                        .Cells(43 + 64 * (i - 1), 41) = Mid(dt(0)("計画単位数1").ToString, 4, 1)
                        .Cells(43 + 64 * (i - 1), 45) = Right(dt(0)("計画単位数1").ToString, 1)

                    End If
                    If Len(dt(0)("計画単位数1").ToString) = 4 Then
                        .Cells(43 + 64 * (i - 1), 25) = ""
                        .Cells(43 + 64 * (i - 1), 29) = ""
                        .Cells(43 + 64 * (i - 1), 33) = Left(dt(0)("計画単位数1").ToString, 1)
                        .Cells(43 + 64 * (i - 1), 37) = Mid(dt(0)("計画単位数1").ToString, 2, 1)
                        .Cells(43 + 64 * (i - 1), 41) = Mid(dt(0)("計画単位数1").ToString, 3, 1)
                        .Cells(43 + 64 * (i - 1), 45) = Right(dt(0)("計画単位数1").ToString, 1)
                    End If
                    ' "850" gives three blanks, then 8, 5 and 0.
                    If Len(dt(0)("計画単位数1").ToString) = 3 Then
                        .Cells(43 + 64 * (i - 1), 25) = ""
                        .Cells(43 + 64 * (i - 1), 29) = ""
                        .Cells(43 + 64 * (i - 1), 33) = ""
                        .Cells(43 + 64 * (i - 1), 37) = Left(dt(0)("計画単位数1").ToString, 1)
                        .Cells(43 + 64 * (i - 1), 41) = Mid(dt(0)("計画単位数1").ToString, 2, 1)
                        .Cells(43 + 64 * (i - 1), 45) = Right(dt(0)("計画単位数1").ToString, 1)
                    End If
                    ' Lengths 0, 1 and 2 share this branch. "42" writes 4 and 2 in the last two
                    ' cells, "7" writes only the last cell, and an empty figure, which is what a
                    ' null field becomes through ToString, blanks all six.
                    If Len(dt(0)("計画単位数1").ToString) < 3 Then
                        .Cells(43 + 64 * (i - 1), 25) = ""
                        .Cells(43 + 64 * (i - 1), 29) = ""
                        .Cells(43 + 64 * (i - 1), 33) = ""
                        .Cells(43 + 64 * (i - 1), 37) = ""
                        ' Column 41 holds the tens digit only when the figure has two characters.
                        ' Otherwise it is blanked.
                        .Cells(43 + 64 * (i - 1), 41) = IIf(Len(dt(0)("計画単位数1").ToString) = 2, Left(dt(0)("計画単位数1").ToString, 1), "")
                        .Cells(43 + 64 * (i - 1), 45) = Right(dt(0)("計画単位数1").ToString, 1)
                    End If
                End If

                '計画単位数2（公費1負担者番号が58XX、81XXの場合に限り記載）
                If Not (IsDBNull((dt(0)("計画単位数2").ToString))) Then
                    ' This is the same right alignment as slot 1, built as one nested expression
                    ' per cell, and it covers lengths 1 to 6. For example, "850" gives blank,
                    ' blank, blank, 8, 5, 0 across columns 49 to 69. IIf evaluates every branch
                    ' before choosing one. Left and Mid return an empty string rather than failing
                    ' when asked past the end, so the branches that are not chosen do not throw.
                    .Cells(43 + 64 * (i - 1), 49) = IIf(Len(dt(0)("計画単位数2").ToString) = 6, Left(dt(0)("計画単位数2").ToString, 1), "")
                    ' For a five-character figure the first test fails and the second picks the
                    ' first character, so "12345" puts 1 in column 53.
                    .Cells(43 + 64 * (i - 1), 53) = IIf(Len(dt(0)("計画単位数2").ToString) = 6, Mid(dt(0)("計画単位数2").ToString, 2, 1), IIf(Len(dt(0)("計画単位数2").ToString) = 5, Left(dt(0)("計画単位数2").ToString, 1), ""))
                    .Cells(43 + 64 * (i - 1), 57) = IIf(Len(dt(0)("計画単位数2").ToString) = 6, Mid(dt(0)("計画単位数2").ToString, 3, 1), IIf(Len(dt(0)("計画単位数2").ToString) = 5, Mid(dt(0)("計画単位数2").ToString, 2, 1), IIf(Len(dt(0)("計画単位数2").ToString) = 4, Left(dt(0)("計画単位数2").ToString, 1), "")))
                    ' Column 61 is the hundreds place. "850" puts 8 here, and a figure of fewer
                    ' than three characters leaves it blank.
                    .Cells(43 + 64 * (i - 1), 61) = IIf(Len(dt(0)("計画単位数2").ToString) = 6, Mid(dt(0)("計画単位数2").ToString, 4, 1), IIf(Len(dt(0)("計画単位数2").ToString) = 5, Mid(dt(0)("計画単位数2").ToString, 3, 1), IIf(Len(dt(0)("計画単位数2").ToString) = 4, Mid(dt(0)("計画単位数2").ToString, 2, 1), IIf(Len(dt(0)("計画単位数2").ToString) = 3, Left(dt(0)("計画単位数2").ToString, 1), ""))))
                    ' Column 65 is the tens place. It takes the second-to-last character for any
                    ' length from 2 to 6, for example 4 from "12345".
                    .Cells(43 + 64 * (i - 1), 65) = IIf(Len(dt(0)("計画単位数2").ToString) = 6, Mid(dt(0)("計画単位数2").ToString, 5, 1), IIf(Len(dt(0)("計画単位数2").ToString) = 5, Mid(dt(0)("計画単位数2").ToString, 4, 1), IIf(Len(dt(0)("計画単位数2").ToString) = 4, Mid(dt(0)("計画単位数2").ToString, 3, 1), IIf(Len(dt(0)("計画単位数2").ToString) = 3, Mid(dt(0)("計画単位数2").ToString, 2, 1), IIf(Len(dt(0)("計画単位数2").ToString) = 2, Left(dt(0)("計画単位数2").ToString, 1), "")))))
                    ' Right supplies the units digit for any nonempty figure. Even a
                    ' seven-character value writes its last character here, while the five cells
                    ' before it are blanked.
                    .Cells(43 + 64 * (i - 1), 69) = Right(dt(0)("計画単位数2").ToString, 1)
                End If

                '計画単位数3（公費1負担者番号が81、58XXの場合に限り記載）
                If Not (IsDBNull((dt(0)("計画単位数3").ToString))) Then
                    ' Nothing here tests 公費1負担者番号, so slot 3 is written for any payer, at columns
                    ' 73 to 93 of row 43.
                    .Cells(43 + 64 * (i - 1), 73) = IIf(Len(dt(0)("計画単位数3").ToString) = 6, Left(dt(0)("計画単位数3").ToString, 1), "")
                    .Cells(43 + 64 * (i - 1), 77) = IIf(Len(dt(0)("計画単位数3").ToString) = 6, Mid(dt(0)("計画単位数3").ToString, 2, 1), IIf(Len(dt(0)("計画単位数3").ToString) = 5, Left(dt(0)("計画単位数3").ToString, 1), ""))
                    .Cells(43 + 64 * (i - 1), 81) = IIf(Len(dt(0)("計画単位数3").ToString) = 6, Mid(dt(0)("計画単位数3").ToString, 3, 1), IIf(Len(dt(0)("計画単位数3").ToString) = 5, Mid(dt(0)("計画単位数3").ToString, 2, 1), IIf(Len(dt(0)("計画単位数3").ToString) = 4, Left(dt(0)("計画単位数3").ToString, 1), "")))
                    .Cells(43 + 64 * (i - 1), 85) = IIf(Len(dt(0)("計画単位数3").ToString) = 6, Mid(dt(0)("計画単位数3").ToString, 4, 1), IIf(Len(dt(0)("計画単位数3").ToString) = 5, Mid(dt(0)("計画単位数3").ToString, 3, 1), IIf(Len(dt(0)("計画単位数3").ToString) = 4, Mid(dt(0)("計画単位数3").ToString, 2, 1), IIf(Len(dt(0)("計画単位数3").ToString) = 3, Left(dt(0)("計画単位数3").ToString, 1), ""))))
                    ' Column 89 takes the tens digit. "7" leaves it blank and puts 7 in column 93.
                    .Cells(43 + 64 * (i - 1), 89) = IIf(Len(dt(0)("計画単位数3").ToString) = 6, Mid(dt(0)("計画単位数3").ToString, 5, 1), IIf(Len(dt(0)("計画単位数3").ToString) = 5, Mid(dt(0)("計画単位数3").ToString, 4, 1), IIf(Len(dt(0)("計画単位数3").ToString) = 4, Mid(dt(0)("計画単位数3").ToString, 3, 1), IIf(Len(dt(0)("計画単位数3").ToString) = 3, Mid(dt(0)("計画単位数3").ToString, 2, 1), IIf(Len(dt(0)("計画単位数3").ToString) = 2, Left(dt(0)("計画単位数3").ToString, 1), "")))))
                    .Cells(43 + 64 * (i - 1), 93) = Right(dt(0)("計画単位数3").ToString, 1)
                End If
                '計画単位数4（公費1負担者番号が58、81の場合に限り記載）
                If Not (IsDBNull((dt(0)("計画単位数4").ToString))) Then
                    ' Slot 4 runs from column 97 to 117, again with no payer-number test.
                    .Cells(43 + 64 * (i - 1), 97) = IIf(Len(dt(0)("計画単位数4").ToString) = 6, Left(dt(0)("計画単位数4").ToString, 1), "")
                    .Cells(43 + 64 * (i - 1), 101) = IIf(Len(dt(0)("計画単位数4").ToString) = 6, Mid(dt(0)("計画単位数4").ToString, 2, 1), IIf(Len(dt(0)("計画単位数4").ToString) = 5, Left(dt(0)("計画単位数4").ToString, 1), ""))
                    .Cells(43 + 64 * (i - 1), 105) = IIf(Len(dt(0)("計画単位数4").ToString) = 6, Mid(dt(0)("計画単位数4").ToString, 3, 1), IIf(Len(dt(0)("計画単位数4").ToString) = 5, Mid(dt(0)("計画単位数4").ToString, 2, 1), IIf(Len(dt(0)("計画単位数4").ToString) = 4, Left(dt(0)("計画単位数4").ToString, 1), "")))
                    .Cells(43 + 64 * (i - 1), 109) = IIf(Len(dt(0)("計画単位数4").ToString) = 6, Mid(dt(0)("計画単位数4").ToString, 4, 1), IIf(Len(dt(0)("計画単位数4").ToString) = 5, Mid(dt(0)("計画単位数4").ToString, 3, 1), IIf(Len(dt(0)("計画単位数4").ToString) = 4, Mid(dt(0)("計画単位数4").ToString, 2, 1), IIf(Len(dt(0)("計画単位数4").ToString) = 3, Left(dt(0)("計画単位数4").ToString, 1), ""))))
                    .Cells(43 + 64 * (i - 1), 113) = IIf(Len(dt(0)("計画単位数4").ToString) = 6, Mid(dt(0)("計画単位数4").ToString, 5, 1), IIf(Len(dt(0)("計画単位数4").ToString) = 5, Mid(dt(0)("計画単位数4").ToString, 4, 1), IIf(Len(dt(0)("計画単位数4").ToString) = 4, Mid(dt(0)("計画単位数4").ToString, 3, 1), IIf(Len(dt(0)("計画単位数4").ToString) = 3, Mid(dt(0)("計画単位数4").ToString, 2, 1), IIf(Len(dt(0)("計画単位数4").ToString) = 2, Left(dt(0)("計画単位数4").ToString, 1), "")))))
                    .Cells(43 + 64 * (i - 1), 117) = Right(dt(0)("計画単位数4").ToString, 1)
                End If
            Next

            '限度額管理対象単位数1
            For i = 1 To 2
                ' Row 44 uses the same one-branch-per-length layout as row 43 at columns 25 to 45,
                ' so a figure over six characters leaves these cells untouched.
                If Not (IsDBNull((dt(0)("限度額管理対象単位数1").ToString))) Then
                    If Len(dt(0)("限度額管理対象単位数1").ToString) = 6 Then
                        .Cells(44 + 64 * (i - 1), 25) = Left(dt(0)("限度額管理対象単位数1").ToString, 1)
                        .Cells(44 + 64 * (i - 1), 29) = Mid(dt(0)("限度額管理対象単位数1").ToString, 2, 1)
                        .Cells(44 + 64 * (i - 1), 33) = Mid(dt(0)("限度額管理対象単位数1").ToString, 3, 1)
                        .Cells(44 + 64 * (i - 1), 37) = Mid(dt(0)("限度額管理対象単位数1").ToString, 4, 1)
                        .Cells(44 + 64 * (i - 1), 41) = Mid(dt(0)("限度額管理対象単位数1").ToString, 5, 1)
                        .Cells(44 + 64 * (i - 1), 45) = Right(dt(0)("限度額管理対象単位数1").ToString, 1)
                    End If

                    If Len(dt(0)("限度額管理対象単位数1").ToString) = 5 Then
                        .Cells(44 + 64 * (i - 1), 25) = ""
                        .Cells(44 + 64 * (i - 1), 29) = Left(dt(0)("限度額管理対象単位数1").ToString, 1)
                        .Cells(44 + 64 * (i - 1), 33) = Mid(dt(0)("限度額管理対象単位数1").ToString, 2, 1)
                        .Cells(44 + 64 * (i - 1), 37) = Mid(dt(0)("限度額管理対象単位数1").ToString, 3, 1)
                        .Cells(44 + 64 * (i - 1), 41) = Mid(dt(0)("限度額管理対象単位数1").ToString, 4, 1)
                        .Cells(44 + 64 * (i - 1), 45) = Right(dt(0)("限度額管理対象単位数1").ToString, 1)
                    End If
                    If Len(dt(0)("限度額管理対象単位数1").ToString) = 4 Then
                        .Cells(44 + 64 * (i - 1), 25) = ""
                        .Cells(44 + 64 * (i - 1), 29) = ""
                        .Cells(44 + 64 * (i - 1), 33) = Left(dt(0)("限度額管理対象単位数1").ToString, 1)
                        .Cells(44 + 64 * (i - 1), 37) = Mid(dt(0)("限度額管理対象単位数1").ToString, 2, 1)
                        .Cells(44 + 64 * (i - 1), 41) = Mid(dt(0)("限度額管理対象単位数1").ToString, 3, 1)
                        .Cells(44 + 64 * (i - 1), 45) = Right(dt(0)("限度額管理対象単位数1").ToString, 1)
                    End If
                    ' "250" writes blank, blank, blank, 2, 5, 0.
                    If Len(dt(0)("限度額管理対象単位数1").ToString) = 3 Then
                        .Cells(44 + 64 * (i - 1), 25) = ""
                        .Cells(44 + 64 * (i - 1), 29) = ""
                        .Cells(44 + 64 * (i - 1), 33) = ""
                        .Cells(44 + 64 * (i - 1), 37) = Left(dt(0)("限度額管理対象単位数1").ToString, 1)
                        .Cells(44 + 64 * (i - 1), 41) = Mid(dt(0)("限度額管理対象単位数1").ToString, 2, 1)
                        .Cells(44 + 64 * (i - 1), 45) = Right(dt(0)("限度額管理対象単位数1").ToString, 1)
                    End If
                    ' An empty figure, including a null one that ToString has turned into an empty
                    ' string, blanks all six cells.
                    If Len(dt(0)("限度額管理対象単位数1").ToString) < 3 Then
                        .Cells(44 + 64 * (i - 1), 25) = ""
                        .Cells(44 + 64 * (i - 1), 29) = ""
                        .Cells(44 + 64 * (i - 1), 33) = ""
                        .Cells(44 + 64 * (i - 1), 37) = ""
                        .Cells(44 + 64 * (i - 1), 41) = IIf(Len(dt(0)("限度額管理対象単位数1").ToString) = 2, Left(dt(0)("限度額管理対象単位数1").ToString, 1), "")
                        ' Whatever the length, the last character goes to column 45. This matches
                        ' the right edge of the same slot on rows 43, 48 and 50.
                        .Cells(44 + 64 * (i - 1), 45) = Right(dt(0)("限度額管理対象単位数1").ToString, 1)
                    End If
                End If

                '限度額管理単位数2（公費1負担者番号が58XX、81XXの場合に限り記載）
                If Not (IsDBNull((dt(0)("限度額管理対象単位数2").ToString))) Then
                    ' Slot 2 of row 44 is written for any payer, despite the heading above. A null
                    ' or empty figure blanks all six cells, because every IIf falls through to an
                    ' empty string.
                    .Cells(44 + 64 * (i - 1), 49) = IIf(Len(dt(0)("限度額管理対象単位数2").ToString) = 6, Left(dt(0)("限度額管理対象単位数2").ToString, 1), "")
                    .Cells(44 + 64 * (i - 1), 53) = IIf(Len(dt(0)("限度額管理対象単位数2").ToString) = 6, Mid(dt(0)("限度額管理対象単位数2").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数2").ToString) = 5, Left(dt(0)("限度額管理対象単位数2").ToString, 1), ""))
                    .Cells(44 + 64 * (i - 1), 57) = IIf(Len(dt(0)("限度額管理対象単位数2").ToString) = 6, Mid(dt(0)("限度額管理対象単位数2").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象単位数2").ToString) = 5, Mid(dt(0)("限度額管理対象単位数2").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数2").ToString) = 4, Left(dt(0)("限度額管理対象単位数2").ToString, 1), "")))
                    .Cells(44 + 64 * (i - 1), 61) = IIf(Len(dt(0)("限度額管理対象単位数2").ToString) = 6, Mid(dt(0)("限度額管理対象単位数2").ToString, 4, 1), IIf(Len(dt(0)("限度額管理対象単位数2").ToString) = 5, Mid(dt(0)("限度額管理対象単位数2").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象単位数2").ToString) = 4, Mid(dt(0)("限度額管理対象単位数2").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数2").ToString) = 3, Left(dt(0)("限度額管理対象単位数2").ToString, 1), ""))))
                    .Cells(44 + 64 * (i - 1), 65) = IIf(Len(dt(0)("限度額管理対象単位数2").ToString) = 6, Mid(dt(0)("限度額管理対象単位数2").ToString, 5, 1), IIf(Len(dt(0)("限度額管理対象単位数2").ToString) = 5, Mid(dt(0)("限度額管理対象単位数2").ToString, 4, 1), IIf(Len(dt(0)("限度額管理対象単位数2").ToString) = 4, Mid(dt(0)("限度額管理対象単位数2").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象単位数2").ToString) = 3, Mid(dt(0)("限度額管理対象単位数2").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数2").ToString) = 2, Left(dt(0)("限度額管理対象単位数2").ToString, 1), "")))))
                    ' As in row 43, the units digit goes to column 69 whatever the length.
                    .Cells(44 + 64 * (i - 1), 69) = Right(dt(0)("限度額管理対象単位数2").ToString, 1)
                End If

                '限度額管理対象単位数3（公費1負担者番号が81、58XXの場合に限り記載）
                If Not (IsDBNull((dt(0)("限度額管理対象単位数3").ToString))) Then
                    ' Slot 3 of row 44 covers columns 73 to 93 and uses the same nested right
                    ' alignment.
                    .Cells(44 + 64 * (i - 1), 73) = IIf(Len(dt(0)("限度額管理対象単位数3").ToString) = 6, Left(dt(0)("限度額管理対象単位数3").ToString, 1), "")
                    .Cells(44 + 64 * (i - 1), 77) = IIf(Len(dt(0)("限度額管理対象単位数3").ToString) = 6, Mid(dt(0)("限度額管理対象単位数3").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数3").ToString) = 5, Left(dt(0)("限度額管理対象単位数3").ToString, 1), ""))
                    .Cells(44 + 64 * (i - 1), 81) = IIf(Len(dt(0)("限度額管理対象単位数3").ToString) = 6, Mid(dt(0)("限度額管理対象単位数3").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象単位数3").ToString) = 5, Mid(dt(0)("限度額管理対象単位数3").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数3").ToString) = 4, Left(dt(0)("限度額管理対象単位数3").ToString, 1), "")))
                    .Cells(44 + 64 * (i - 1), 85) = IIf(Len(dt(0)("限度額管理対象単位数3").ToString) = 6, Mid(dt(0)("限度額管理対象単位数3").ToString, 4, 1), IIf(Len(dt(0)("限度額管理対象単位数3").ToString) = 5, Mid(dt(0)("限度額管理対象単位数3").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象単位数3").ToString) = 4, Mid(dt(0)("限度額管理対象単位数3").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数3").ToString) = 3, Left(dt(0)("限度額管理対象単位数3").ToString, 1), ""))))
                    .Cells(44 + 64 * (i - 1), 89) = IIf(Len(dt(0)("限度額管理対象単位数3").ToString) = 6, Mid(dt(0)("限度額管理対象単位数3").ToString, 5, 1), IIf(Len(dt(0)("限度額管理対象単位数3").ToString) = 5, Mid(dt(0)("限度額管理対象単位数3").ToString, 4, 1), IIf(Len(dt(0)("限度額管理対象単位数3").ToString) = 4, Mid(dt(0)("限度額管理対象単位数3").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象単位数3").ToString) = 3, Mid(dt(0)("限度額管理対象単位数3").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数3").ToString) = 2, Left(dt(0)("限度額管理対象単位数3").ToString, 1), "")))))
                    .Cells(44 + 64 * (i - 1), 93) = Right(dt(0)("限度額管理対象単位数3").ToString, 1)
                End If
                '限度額管理対象単位数4（公費1負担者番号が58、81の場合に限り記載）
                If Not (IsDBNull((dt(0)("限度額管理対象単位数4").ToString))) Then
                    ' Slot 4 of row 44 covers columns 97 to 117. "300" gives blank, blank, blank,
                    ' 3, 0, 0.
                    .Cells(44 + 64 * (i - 1), 97) = IIf(Len(dt(0)("限度額管理対象単位数4").ToString) = 6, Left(dt(0)("限度額管理対象単位数4").ToString, 1), "")
                    .Cells(44 + 64 * (i - 1), 101) = IIf(Len(dt(0)("限度額管理対象単位数4").ToString) = 6, Mid(dt(0)("限度額管理対象単位数4").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数4").ToString) = 5, Left(dt(0)("限度額管理対象単位数4").ToString, 1), ""))
                    .Cells(44 + 64 * (i - 1), 105) = IIf(Len(dt(0)("限度額管理対象単位数4").ToString) = 6, Mid(dt(0)("限度額管理対象単位数4").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象単位数4").ToString) = 5, Mid(dt(0)("限度額管理対象単位数4").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数4").ToString) = 4, Left(dt(0)("限度額管理対象単位数4").ToString, 1), "")))
                    .Cells(44 + 64 * (i - 1), 109) = IIf(Len(dt(0)("限度額管理対象単位数4").ToString) = 6, Mid(dt(0)("限度額管理対象単位数4").ToString, 4, 1), IIf(Len(dt(0)("限度額管理対象単位数4").ToString) = 5, Mid(dt(0)("限度額管理対象単位数4").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象単位数4").ToString) = 4, Mid(dt(0)("限度額管理対象単位数4").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数4").ToString) = 3, Left(dt(0)("限度額管理対象単位数4").ToString, 1), ""))))
                    .Cells(44 + 64 * (i - 1), 113) = IIf(Len(dt(0)("限度額管理対象単位数4").ToString) = 6, Mid(dt(0)("限度額管理対象単位数4").ToString, 5, 1), IIf(Len(dt(0)("限度額管理対象単位数4").ToString) = 5, Mid(dt(0)("限度額管理対象単位数4").ToString, 4, 1), IIf(Len(dt(0)("限度額管理対象単位数4").ToString) = 4, Mid(dt(0)("限度額管理対象単位数4").ToString, 3, 1), IIf(Len(dt(0)("限度額管理対象単位数4").ToString) = 3, Mid(dt(0)("限度額管理対象単位数4").ToString, 2, 1), IIf(Len(dt(0)("限度額管理対象単位数4").ToString) = 2, Left(dt(0)("限度額管理対象単位数4").ToString, 1), "")))))
                    ' Row 44 is complete after this slot. No later loop writes row 44 or row 108.
                    .Cells(44 + 64 * (i - 1), 117) = Right(dt(0)("限度額管理対象単位数4").ToString, 1)
                End If
            Next


            '給付単位数1
            For i = 1 To 2
                ' Row 48 uses the nested form for all four slots. "12345" gives blank, 1, 2, 3, 4,
                ' 5 across columns 25 to 45.
                If Not (IsDBNull((dt(0)("給付単位数1").ToString))) Then
                    .Cells(48 + 64 * (i - 1), 25) = IIf(Len(dt(0)("給付単位数1").ToString) = 6, Left(dt(0)("給付単位数1").ToString, 1), "")
                    .Cells(48 + 64 * (i - 1), 29) = IIf(Len(dt(0)("給付単位数1").ToString) = 6, Mid(dt(0)("給付単位数1").ToString, 2, 1), IIf(Len(dt(0)("給付単位数1").ToString) = 5, Left(dt(0)("給付単位数1").ToString, 1), ""))
                    .Cells(48 + 64 * (i - 1), 33) = IIf(Len(dt(0)("給付単位数1").ToString) = 6, Mid(dt(0)("給付単位数1").ToString, 3, 1), IIf(Len(dt(0)("給付単位数1").ToString) = 5, Mid(dt(0)("給付単位数1").ToString, 2, 1), IIf(Len(dt(0)("給付単位数1").ToString) = 4, Left(dt(0)("給付単位数1").ToString, 1), "")))
                    .Cells(48 + 64 * (i - 1), 37) = IIf(Len(dt(0)("給付単位数1").ToString) = 6, Mid(dt(0)("給付単位数1").ToString, 4, 1), IIf(Len(dt(0)("給付単位数1").ToString) = 5, Mid(dt(0)("給付単位数1").ToString, 3, 1), IIf(Len(dt(0)("給付単位数1").ToString) = 4, Mid(dt(0)("給付単位数1").ToString, 2, 1), IIf(Len(dt(0)("給付単位数1").ToString) = 3, Left(dt(0)("給付単位数1").ToString, 1), ""))))
                    .Cells(48 + 64 * (i - 1), 41) = IIf(Len(dt(0)("給付単位数1").ToString) = 6, Mid(dt(0)("給付単位数1").ToString, 5, 1), IIf(Len(dt(0)("給付単位数1").ToString) = 5, Mid(dt(0)("給付単位数1").ToString, 4, 1), IIf(Len(dt(0)("給付単位数1").ToString) = 4, Mid(dt(0)("給付単位数1").ToString, 3, 1), IIf(Len(dt(0)("給付単位数1").ToString) = 3, Mid(dt(0)("給付単位数1").ToString, 2, 1), IIf(Len(dt(0)("給付単位数1").ToString) = 2, Left(dt(0)("給付単位数1").ToString, 1), "")))))
                    .Cells(48 + 64 * (i - 1), 45) = Right(dt(0)("給付単位数1").ToString, 1)
                End If

                '給付単位数2
                If Not (IsDBNull((dt(0)("給付単位数2").ToString))) Then
                    ' Slot 2 of row 48 occupies columns 49 to 69. The loop writes row 48 first and
                    ' then row 112.
                    .Cells(48 + 64 * (i - 1), 49) = IIf(Len(dt(0)("給付単位数2").ToString) = 6, Left(dt(0)("給付単位数2").ToString, 1), "")
                    .Cells(48 + 64 * (i - 1), 53) = IIf(Len(dt(0)("給付単位数2").ToString) = 6, Mid(dt(0)("給付単位数2").ToString, 2, 1), IIf(Len(dt(0)("給付単位数2").ToString) = 5, Left(dt(0)("給付単位数2").ToString, 1), ""))
                    .Cells(48 + 64 * (i - 1), 57) = IIf(Len(dt(0)("給付単位数2").ToString) = 6, Mid(dt(0)("給付単位数2").ToString, 3, 1), IIf(Len(dt(0)("給付単位数2").ToString) = 5, Mid(dt(0)("給付単位数2").ToString, 2, 1), IIf(Len(dt(0)("給付単位数2").ToString) = 4, Left(dt(0)("給付単位数2").ToString, 1), "")))
                    .Cells(48 + 64 * (i - 1), 61) = IIf(Len(dt(0)("給付単位数2").ToString) = 6, Mid(dt(0)("給付単位数2").ToString, 4, 1), IIf(Len(dt(0)("給付単位数2").ToString) = 5, Mid(dt(0)("給付単位数2").ToString, 3, 1), IIf(Len(dt(0)("給付単位数2").ToString) = 4, Mid(dt(0)("給付単位数2").ToString, 2, 1), IIf(Len(dt(0)("給付単位数2").ToString) = 3, Left(dt(0)("給付単位数2").ToString, 1), ""))))
                    .Cells(48 + 64 * (i - 1), 65) = IIf(Len(dt(0)("給付単位数2").ToString) = 6, Mid(dt(0)("給付単位数2").ToString, 5, 1), IIf(Len(dt(0)("給付単位数2").ToString) = 5, Mid(dt(0)("給付単位数2").ToString, 4, 1), IIf(Len(dt(0)("給付単位数2").ToString) = 4, Mid(dt(0)("給付単位数2").ToString, 3, 1), IIf(Len(dt(0)("給付単位数2").ToString) = 3, Mid(dt(0)("給付単位数2").ToString, 2, 1), IIf(Len(dt(0)("給付単位数2").ToString) = 2, Left(dt(0)("給付単位数2").ToString, 1), "")))))
                    .Cells(48 + 64 * (i - 1), 69) = Right(dt(0)("給付単位数2").ToString, 1)
                End If
            Next

            '給付単位数3（公費1負担者番号が81、58XXの場合に限り記載）
            For i = 1 To 2
                ' Slots 3 and 4 of the benefit units have their own loop; they share no cell with
                ' slots 1 and 2, so the loop order does not matter.
                If Not (IsDBNull((dt(0)("給付単位数3").ToString))) Then
                    ' Columns 73 to 93 of row 48 take slot 3, and no payer-number test is made.
                    .Cells(48 + 64 * (i - 1), 73) = IIf(Len(dt(0)("給付単位数3").ToString) = 6, Left(dt(0)("給付単位数3").ToString, 1), "")
                    .Cells(48 + 64 * (i - 1), 77) = IIf(Len(dt(0)("給付単位数3").ToString) = 6, Mid(dt(0)("給付単位数3").ToString, 2, 1), IIf(Len(dt(0)("給付単位数3").ToString) = 5, Left(dt(0)("給付単位数3").ToString, 1), ""))
                    .Cells(48 + 64 * (i - 1), 81) = IIf(Len(dt(0)("給付単位数3").ToString) = 6, Mid(dt(0)("給付単位数3").ToString, 3, 1), IIf(Len(dt(0)("給付単位数3").ToString) = 5, Mid(dt(0)("給付単位数3").ToString, 2, 1), IIf(Len(dt(0)("給付単位数3").ToString) = 4, Left(dt(0)("給付単位数3").ToString, 1), "")))
                    .Cells(48 + 64 * (i - 1), 85) = IIf(Len(dt(0)("給付単位数3").ToString) = 6, Mid(dt(0)("給付単位数3").ToString, 4, 1), IIf(Len(dt(0)("給付単位数3").ToString) = 5, Mid(dt(0)("給付単位数3").ToString, 3, 1), IIf(Len(dt(0)("給付単位数3").ToString) = 4, Mid(dt(0)("給付単位数3").ToString, 2, 1), IIf(Len(dt(0)("給付単位数3").ToString) = 3, Left(dt(0)("給付単位数3").ToString, 1), ""))))
                    .Cells(48 + 64 * (i - 1), 89) = IIf(Len(dt(0)("給付単位数3").ToString) = 6, Mid(dt(0)("給付単位数3").ToString, 5, 1), IIf(Len(dt(0)("給付単位数3").ToString) = 5, Mid(dt(0)("給付単位数3").ToString, 4, 1), IIf(Len(dt(0)("給付単位数3").ToString) = 4, Mid(dt(0)("給付単位数3").ToString, 3, 1), IIf(Len(dt(0)("給付単位数3").ToString) = 3, Mid(dt(0)("給付単位数3").ToString, 2, 1), IIf(Len(dt(0)("給付単位数3").ToString) = 2, Left(dt(0)("給付単位数3").ToString, 1), "")))))
                    ' A null figure reaches this slot as an empty string, so all six cells,
                    ' columns 73 to 93, are blanked.
                    .Cells(48 + 64 * (i - 1), 93) = Right(dt(0)("給付単位数3").ToString, 1)
                End If
                '給付単位数4（公費1負担者番号が58、81の場合に限り記載）
                If Not (IsDBNull((dt(0)("給付単位数4").ToString))) Then
                    ' Slot 4 ends at column 117. The rate cells at columns 133, 137 and 141 are
                    ' written by the loops that follow.
                    .Cells(48 + 64 * (i - 1), 97) = IIf(Len(dt(0)("給付単位数4").ToString) = 6, Left(dt(0)("給付単位数4").ToString, 1), "")
                    .Cells(48 + 64 * (i - 1), 101) = IIf(Len(dt(0)("給付単位数4").ToString) = 6, Mid(dt(0)("給付単位数4").ToString, 2, 1), IIf(Len(dt(0)("給付単位数4").ToString) = 5, Left(dt(0)("給付単位数4").ToString, 1), ""))
                    .Cells(48 + 64 * (i - 1), 105) = IIf(Len(dt(0)("給付単位数4").ToString) = 6, Mid(dt(0)("給付単位数4").ToString, 3, 1), IIf(Len(dt(0)("給付単位数4").ToString) = 5, Mid(dt(0)("給付単位数4").ToString, 2, 1), IIf(Len(dt(0)("給付単位数4").ToString) = 4, Left(dt(0)("給付単位数4").ToString, 1), "")))
                    .Cells(48 + 64 * (i - 1), 109) = IIf(Len(dt(0)("給付単位数4").ToString) = 6, Mid(dt(0)("給付単位数4").ToString, 4, 1), IIf(Len(dt(0)("給付単位数4").ToString) = 5, Mid(dt(0)("給付単位数4").ToString, 3, 1), IIf(Len(dt(0)("給付単位数4").ToString) = 4, Mid(dt(0)("給付単位数4").ToString, 2, 1), IIf(Len(dt(0)("給付単位数4").ToString) = 3, Left(dt(0)("給付単位数4").ToString, 1), ""))))
                    .Cells(48 + 64 * (i - 1), 113) = IIf(Len(dt(0)("給付単位数4").ToString) = 6, Mid(dt(0)("給付単位数4").ToString, 5, 1), IIf(Len(dt(0)("給付単位数4").ToString) = 5, Mid(dt(0)("給付単位数4").ToString, 4, 1), IIf(Len(dt(0)("給付単位数4").ToString) = 4, Mid(dt(0)("給付単位数4").ToString, 3, 1), IIf(Len(dt(0)("給付単位数4").ToString) = 3, Mid(dt(0)("給付単位数4").ToString, 2, 1), IIf(Len(dt(0)("給付単位数4").ToString) = 2, Left(dt(0)("給付単位数4").ToString, 1), "")))))
                    .Cells(48 + 64 * (i - 1), 117) = Right(dt(0)("給付単位数4").ToString, 1)
                End If
            Next

            '保険給付率
            For i = 1 To 2
                ' The rate is read from the form text as typed, without Val, so only its length
                ' decides the layout. For example, "100" and "1.0" both count as three characters.
                If i = 1 Then
                    ' Any 3-character rate is written as 1, 0, 0 without reading its characters. A
                    ' 2-character rate such as "90" writes blank, 9, 0. Any other length writes
                    ' nothing.
                    If Len(利用者登録.txt保険給付率.Text) = 3 Then
                        .Cells(48 + 64 * (i - 1), 133) = 1
                        .Cells(48 + 64 * (i - 1), 137) = "0"
                        .Cells(48 + 64 * (i - 1), 141) = "0"
                    End If
                    If Len(利用者登録.txt保険給付率.Text) = 2 Then
                        .Cells(48 + 64 * (i - 1), 133) = ""
                        .Cells(48 + 64 * (i - 1), 137) = Left(利用者登録.txt保険給付率.Text, 1)
                        .Cells(48 + 64 * (i - 1), 141) = Right(利用者登録.txt保険給付率.Text, 1)
                    End If
                End If
                If i = 2 Then
                    ' The second block always shows an empty insurance rate.
                    .Cells(48 + 64 * (i - 1), 133) = ""
                    .Cells(48 + 64 * (i - 1), 137) = ""
                    .Cells(48 + 64 * (i - 1), 141) = ""
                End If
            Next

            '公費1給付率
            For i = 1 To 2
                If i = 1 Then
                    ' With no 公費1 recipient number, the first block's rate cells are left as the
                    ' template has them.
                    If Not (利用者登録.txt公費1受給者番号.Text = "") Then
                        If Not (IsDBNull((利用者登録.txt公費1給付率.Text))) Then
                            Dim bt As Integer
                            ' The rate is scaled by 100 and stored as an Integer, so the text "1"
                            ' becomes 100 and fills columns 133, 137 and 141 with 1, 0, 0. Row 48
                            ' + 2 is row 50, the same row as the 公費1 unit figures, but in columns
                            ' to the right of theirs.
                            bt = Val(利用者登録.txt公費1給付率.Text) * 100
                            ' The rate is expected as a fraction. "0.9" gives 90, so column 133 is
                            ' blank, column 137 gets 9 and column 141 gets 0. A percent value such
                            ' as "90" gives 9000 and writes 9, 0, 0, and non-numeric text gives 0
                            ' and writes blank, blank, 0.
                            .Cells(48 + 64 * (i - 1) + 2, 133) = IIf(bt >= 100, Left(bt.ToString, 1), "")
                            ' Right(bt.ToString, 2) isolates the last two digits, and Left takes
                            ' the first of them, which is the tens digit.
                            .Cells(48 + 64 * (i - 1) + 2, 137) = IIf(bt >= 10, Left(Right(bt.ToString, 2), 1), "")
                            ' Right is given the Integer itself, which is converted to its digit
                            ' string before the last character is taken.
                            .Cells(48 + 64 * (i - 1) + 2, 141) = Right(bt, 1)
                        End If
                    End If
                End If
                If i = 2 Then
                    ' The second block always gets a 公費1 rate of 1, 0, 0.
                    .Cells(48 + 64 * (i - 1) + 2, 133) = 1
                    ' Here the first digit is the number 1 and both zeros are the number 0. The
                    ' insurance-rate row writes its zeros as text instead.
                    .Cells(48 + 64 * (i - 1) + 2, 137) = 0
                    .Cells(48 + 64 * (i - 1) + 2, 141) = 0
                End If
            Next

            '公費1限度額管理対象単位数1
            For i = 1 To 2
                ' Val treats null, empty and "0" alike as zero and skips the slot, so those cells
                ' keep the template contents. Only a nonzero figure is written, right-aligned as
                ' in the unit rows above.
                If Not (Val(dt(0)("公費分単位数11").ToString) = 0) Then
                    ' The guard uses Val, but the cell tests below use the raw length. A figure
                    ' with leading zeros such as "0050" counts as four characters and writes 0, 0,
                    ' 5, 0 from column 33 onward.
                    .Cells(50 + 64 * (i - 1), 25) = IIf(Len(dt(0)("公費分単位数11").ToString) = 6, Left(dt(0)("公費分単位数11").ToString, 1), "")
                    .Cells(50 + 64 * (i - 1), 29) = IIf(Len(dt(0)("公費分単位数11").ToString) = 6, Mid(dt(0)("公費分単位数11").ToString, 2, 1), IIf(Len(dt(0)("公費分単位数11").ToString) = 5, Left(dt(0)("公費分単位数11").ToString, 1), ""))
                    .Cells(50 + 64 * (i - 1), 33) = IIf(Len(dt(0)("公費分単位数11").ToString) = 6, Mid(dt(0)("公費分単位数11").ToString, 3, 1), IIf(Len(dt(0)("公費分単位数11").ToString) = 5, Mid(dt(0)("公費分単位数11").ToString, 2, 1), IIf(Len(dt(0)("公費分単位数11").ToString) = 4, Left(dt(0)("公費分単位数11").ToString, 1), "")))
                    .Cells(50 + 64 * (i - 1), 37) = IIf(Len(dt(0)("公費分単位数11").ToString) = 6, Mid(dt(0)("公費分単位数11").ToString, 4, 1), IIf(Len(dt(0)("公費分単位数11").ToString) = 5, Mid(dt(0)("公費分単位数11").ToString, 3, 1), IIf(Len(dt(0)("公費分単位数11").ToString) = 4, Mid(dt(0)("公費分単位数11").ToString, 2, 1), IIf(Len(dt(0)("公費分単位数11").ToString) = 3, Left(dt(0)("公費分単位数11").ToString, 1), ""))))
                    .Cells(50 + 64 * (i - 1), 41) = IIf(Len(dt(0)("公費分単位数11").ToString) = 6, Mid(dt(0)("公費分単位数11").ToString, 5, 1), IIf(Len(dt(0)("公費分単位数11").ToString) = 5, Mid(dt(0)("公費分単位数11").ToString, 4, 1), IIf(Len(dt(0)("公費分単位数11").ToString) = 4, Mid(dt(0)("公費分単位数11").ToString, 3, 1), IIf(Len(dt(0)("公費分単位数11").ToString) = 3, Mid(dt(0)("公費分単位数11").ToString, 2, 1), IIf(Len(dt(0)("公費分単位数11").ToString) = 2, Left(dt(0)("公費分単位数11").ToString, 1), "")))))
                    ' Inside this branch a numeric figure is nonzero, so comparing it with 0
                    ' selects Right, and the units digit is written.
                    .Cells(50 + 64 * (i - 1), 45) = IIf(dt(0)("公費分単位数11").ToString = 0, "", Right(dt(0)("公費分単位数11").ToString, 1))
                End If
                '公費1限度額管理対象単位数2
                If (Not (Val(dt(0)("公費分単位数12").ToString) = 0) And 利用者登録.txt公費1負担者番号.Text Like "58*") Or 利用者登録.txt公費1負担者番号.Text Like "81*" Then
                    ' The payer number decides whether this slot is written. With a number
                    ' starting 58 it is written only when the figure is nonzero. With one starting
                    ' 81 it is written even for zero. Like with * matches any remaining
                    ' characters, so only the first two characters are tested. The first block
                    ' always gets empty digit cells and 0 in the last cell, and the figure itself
                    ' goes only to the second block.
                    If i = 1 Then
                        ' These five blanks and the 0 land on row 50 for every payer that passes
                        ' the test above. The first block therefore shows 0 in the units cell
                        ' whatever the figure is.
                        .Cells(50 + 64 * (i - 1), 49) = ""
                        .Cells(50 + 64 * (i - 1), 53) = ""
                        .Cells(50 + 64 * (i - 1), 57) = ""
                        .Cells(50 + 64 * (i - 1), 61) = ""
                        .Cells(50 + 64 * (i - 1), 65) = ""
                        .Cells(50 + 64 * (i - 1), 69) = 0
                    Else
                        ' On the second pass the figure is written to row 114 with the same nested
                        ' alignment.
                        .Cells(50 + 64 * (i - 1), 49) = IIf(Len(dt(0)("公費分単位数12").ToString) = 6, Left(dt(0)("公費分単位数12").ToString, 1), "")
                        .Cells(50 + 64 * (i - 1), 53) = IIf(Len(dt(0)("公費分単位数12").ToString) = 6, Mid(dt(0)("公費分単位数12").ToString, 2, 1), IIf(Len(dt(0)("公費分単位数12").ToString) = 5, Left(dt(0)("公費分単位数12").ToString, 1), ""))
                        .Cells(50 + 64 * (i - 1), 57) = IIf(Len(dt(0)("公費分単位数12").ToString) = 6, Mid(dt(0)("公費分単位数12").ToString, 3, 1), IIf(Len(dt(0)("公費分単位数12").ToString) = 5, Mid(dt(0)("公費分単位数12").ToString, 2, 1), IIf(Len(dt(0)("公費分単位数12").ToString) = 4, Left(dt(0)("公費分単位数12").ToString, 1), "")))
                        .Cells(50 + 64 * (i - 1), 61) = IIf(Len(dt(0)("公費分単位数12").ToString) = 6, Mid(dt(0)("公費分単位数12").ToString, 4, 1), IIf(Len(dt(0)("公費分単位数12").ToString) = 5, Mid(dt(0)("公費分単位数12").ToString, 3, 1), IIf(Len(dt(0)("公費分単位数12").ToString) = 4, Mid(dt(0)("公費分単位数12").ToString, 2, 1), IIf(Len(dt(0)("公費分単位数12").ToString) = 3, Left(dt(0)("公費分単位数12").ToString, 1), ""))))
                        .Cells(50 + 64 * (i - 1), 65) = IIf(Len(dt(0)("公費分単位数12").ToString) = 6, Mid(dt(0)("公費分単位数12").ToString, 5, 1), IIf(Len(dt(0)("公費分単位数12").ToString) = 5, Mid(dt(0)("公費分単位数12").ToString, 4, 1), IIf(Len(dt(0)("公費分単位数12").ToString) = 4, Mid(dt(0)("公費分単位数12").ToString, 3, 1), IIf(Len(dt(0)("公費分単位数12").ToString) = 3, Mid(dt(0)("公費分単位数12").ToString, 2, 1), IIf(Len(dt(0)("公費分単位数12").ToString) = 2, Left(dt(0)("公費分単位数12").ToString, 1), "")))))
                        ' A figure of "0" reaches here only for a payer number starting 81. It
                        ' blanks this last cell as well as the five before it, so row 114 ends up
                        ' empty while row 50 shows 0.
                        .Cells(50 + 64 * (i - 1), 69) = IIf(Val(dt(0)("公費分単位数12").ToString) = 0, "", Right(dt(0)("公費分単位数12").ToString, 1))
                    End If
                End If
                '公費1限度額管理対象単位数3
                If Not (Val(dt(0)("公費分単位数13").ToString) = 0) Then
                    ' Slot 3 of row 50, columns 73 to 93, has no payer test and is skipped when
                    ' its figure is zero.
                    .Cells(50 + 64 * (i - 1), 73) = IIf(Len(dt(0)("公費分単位数13").ToString) = 6, Left(dt(0)("公費分単位数13").ToString, 1), "")
                    .Cells(50 + 64 * (i - 1), 77) = IIf(Len(dt(0)("公費分単位数13").ToString) = 6, Mid(dt(0)("公費分単位数13").ToString, 2, 1), IIf(Len(dt(0)("公費分単位数13").ToString) = 5, Left(dt(0)("公費分単位数13").ToString, 1), ""))
                    .Cells(50 + 64 * (i - 1), 81) = IIf(Len(dt(0)("公費分単位数13").ToString) = 6, Mid(dt(0)("公費分単位数13").ToString, 3, 1), IIf(Len(dt(0)("公費分単位数13").ToString) = 5, Mid(dt(0)("公費分単位数13").ToString, 2, 1), IIf(Len(dt(0)("公費分単位数13").ToString) = 4, Left(dt(0)("公費分単位数13").ToString, 1), "")))
                    .Cells(50 + 64 * (i - 1), 85) = IIf(Len(dt(0)("公費分単位数13").ToString) = 6, Mid(dt(0)("公費分単位数13").ToString, 4, 1), IIf(Len(dt(0)("公費分単位数13").ToString) = 5, Mid(dt(0)("公費分単位数13").ToString, 3, 1), IIf(Len(dt(0)("公費分単位数13").ToString) = 4, Mid(dt(0)("公費分単位数13").ToString, 2, 1), IIf(Len(dt(0)("公費分単位数13").ToString) = 3, Left(dt(0)("公費分単位数13").ToString, 1), ""))))
                    .Cells(50 + 64 * (i - 1), 89) = IIf(Len(dt(0)("公費分単位数13").ToString) = 6, Mid(dt(0)("公費分単位数13").ToString, 5, 1), IIf(Len(dt(0)("公費分単位数13").ToString) = 5, Mid(dt(0)("公費分単位数13").ToString, 4, 1), IIf(Len(dt(0)("公費分単位数13").ToString) = 4, Mid(dt(0)("公費分単位数13").ToString, 3, 1), IIf(Len(dt(0)("公費分単位数13").ToString) = 3, Mid(dt(0)("公費分単位数13").ToString, 2, 1), IIf(Len(dt(0)("公費分単位数13").ToString) = 2, Left(dt(0)("公費分単位数13").ToString, 1), "")))))
                    .Cells(50 + 64 * (i - 1), 93) = IIf(dt(0)("公費分単位数13").ToString = 0, "", Right(dt(0)("公費分単位数13").ToString, 1))
                End If
                '公費1限度額管理対象単位数4
                If Not (Val(dt(0)("公費分単位数14").ToString) = 0) Then
                    ' Slot 4 of row 50 mirrors slot 3, at columns 97 to 117.
                    .Cells(50 + 64 * (i - 1), 97) = IIf(Len(dt(0)("公費分単位数14").ToString) = 6, Left(dt(0)("公費分単位数14").ToString, 1), "")
                    .Cells(50 + 64 * (i - 1), 101) = IIf(Len(dt(0)("公費分単位数14").ToString) = 6, Mid(dt(0)("公費分単位数14").ToString, 2, 1), IIf(Len(dt(0)("公費分単位数14").ToString) = 5, Left(dt(0)("公費分単位数14").ToString, 1), ""))
                    .Cells(50 + 64 * (i - 1), 105) = IIf(Len(dt(0)("公費分単位数14").ToString) = 6, Mid(dt(0)("公費分単位数14").ToString, 3, 1), IIf(Len(dt(0)("公費分単位数14").ToString) = 5, Mid(dt(0)("公費分単位数14").ToString, 2, 1), IIf(Len(dt(0)("公費分単位数14").ToString) = 4, Left(dt(0)("公費分単位数14").ToString, 1), "")))
                    .Cells(50 + 64 * (i - 1), 109) = IIf(Len(dt(0)("公費分単位数14").ToString) = 6, Mid(dt(0)("公費分単位数14").ToString, 4, 1), IIf(Len(dt(0)("公費分単位数14").ToString) = 5, Mid(dt(0)("公費分単位数14").ToString, 3, 1), IIf(Len(dt(0)("公費分単位数14").ToString) = 4, Mid(dt(0)("公費分単位数14").ToString, 2, 1), IIf(Len(dt(0)("公費分単位数14").ToString) = 3, Left(dt(0)("公費分単位数14").ToString, 1), ""))))
                    .Cells(50 + 64 * (i - 1), 113) = IIf(Len(dt(0)("公費分単位数14").ToString) = 6, Mid(dt(0)("公費分単位数14").ToString, 5, 1), IIf(Len(dt(0)("公費分単位数14").ToString) = 5, Mid(dt(0)("公費分単位数14").ToString, 4, 1), IIf(Len(dt(0)("公費分単位数14").ToString) = 4, Mid(dt(0)("公費分単位数14").ToString, 3, 1), IIf(Len(dt(0)("公費分単位数14").ToString) = 3, Mid(dt(0)("公費分単位数14").ToString, 2, 1), IIf(Len(dt(0)("公費分単位数14").ToString) = 2, Left(dt(0)("公費分単位数14").ToString, 1), "")))))
                    ' After this slot the With block ends, so the sheet holds its final contents
                    ' before the save step.
                    .Cells(50 + 64 * (i - 1), 117) = IIf(dt(0)("公費分単位数14").ToString = 0, "", Right(dt(0)("公費分単位数14").ToString, 1))
                End If
            Next
        End With

        'Excelに警告を表示しない
        xlsApp1.DisplayAlerts = False

        ' Application.Version is a string, and comparing it with 12 converts it to a number. Below
        ' version 12 the book is neither saved nor closed here.
        If xlsApp1.Version >= 12 Then ' Excel 2007以降の場合
            ' The file is saved back under the name it was opened from.
            Dim strXLSXPath = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments) & _
            "\居宅サービス介護給付費明細書（様式第二複数公費）(" & _
            提供サービス_実績フォロー.氏名.Text & _
            "_" & 提供サービス_実績フォロー.cbo実施年月.Text & _
             ").xlsx"
            ' With DisplayAlerts off, SaveAs replaces the file of the same name in Documents without
            ' asking. ActiveWorkbook is expected to be the book opened above.
            CType(xlsApp1.ActiveWorkbook, Microsoft.Office.Interop.Excel._Workbook).SaveAs(strXLSXPath)
            ' After SaveAs the workbook refers to the Documents file, so Close(True) saves to that
            ' file again.
            CType(xlsApp1.ActiveWorkbook, Microsoft.Office.Interop.Excel._Workbook).Close(True)
        End If
        Finally
            ' Dispose closes the connection that stayed open after the query. con is Nothing here
            ' only if the failure came before the connection object was created.
            If con IsNot Nothing Then con.Dispose()
            ' Alerts are turned off again to cover failures thrown before the save step. With
            ' alerts off, Quit closes a book with unsaved edits without asking and discards those
            ' edits, which also happens when the version test skipped the save.
            xlsApp1.DisplayAlerts = False
            ' Quit ends the hidden instance started at the top, and it is reached whether or not
            ' the fill succeeded.
            xlsApp1.Quit()
            ' MRComObject is given the application object last, after Quit, so no call is made on
            ' xlsApp1 after it.
            MRComObject(xlsApp1)
        End Try

    End Sub

End Module
