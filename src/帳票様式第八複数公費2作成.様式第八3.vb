' Fills one existing Excel form workbook in the user's Documents folder for the person and month
' shown on 提供サービス_実績フォロー, then saves it and shuts Excel down. It reads one 様式第八 row from an Access
' database by month and 整理番号. It writes that row's three pairs of amounts digit by digit into rows
' 51 and 52, plus the 備考 text. It then copies every row of that form's DataGridView2 into detail
' rows starting at 23. Every write is made twice, the second 54 rows lower, so the sheet holds two
' identical copies of the form. The Finally block quits the Excel instance and hands each acquired
' COM reference to MRComObject, whether or not the filling succeeds.
Partial Module 帳票様式第八複数公費2作成

    ''' <summary>
    ''' Takes no arguments: the file name, the month, the 整理番号 and the grid rows all come from
    ''' controls on 提供サービス_実績フォロー, so that form must hold the current values when this is called.
    ''' </summary>
    Public Sub 様式第八3()

        Dim xlsApp As Microsoft.Office.Interop.Excel.Application
        Dim xlsBooks As Microsoft.Office.Interop.Excel.Workbooks
        Dim xlsBook As Microsoft.Office.Interop.Excel.Workbook
        Dim xlsSheets As Microsoft.Office.Interop.Excel.Sheets
        Dim xlsSheet As Microsoft.Office.Interop.Excel.Worksheet
        Dim fname As String

        Dim xlsApp_typ As System.Type

        ' Excel is created late-bound from its ProgId, so no particular Excel version has to
        ' be registered at build time. The object is used as an Excel Application from here on.
        xlsApp_typ = System.Type.GetTypeFromCLSID _
        (New Guid("00024500-0000-0000-C000-000000000046"))
        xlsApp = CreateObject("Excel.Application")
        ' The Try starts only after Excel has been created, so the Finally block can quit that
        ' instance even if opening the file, the query or any cell write throws.
        Try

        xlsBooks = xlsApp.Workbooks

        ' The name joins the Documents path with the text of 氏名 and of cbo実施年月. Open below reads
        ' this file rather than creating a new one, so it has to exist already. The same name is
        ' rebuilt later for SaveAs.
        fname = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\施設サービス介護給付費明細書（様式第八複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

        ' The third argument is ReadOnly = False, so the workbook can be saved back to the same
        ' path. The omitted second argument leaves UpdateLinks at Excel's default.
        xlsBook = xlsBooks.Open(fname, , False)
        xlsSheets = xlsBook.Worksheets
        ' Both 54-row copies of the form live on this first sheet, and no other sheet is written.
        xlsSheet = xlsSheets.Item(1)

        ' Excel stays hidden for the whole run, so any dialog it raised would not be seen, which
        ' is why alerts are turned off before saving and quitting.
        xlsApp.Visible = False

        xlsApp.Visible = False

        ' Jet 4.0 is a 32-bit OLE DB provider, so the process has to run as 32-bit to open this
        ' fixed .mdb path.
        Dim cn As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & "C:\介護給付費請求業務_H27FYRev\介護給付費請求業務_H27FYTrial.mdb")

        cn.Open()
        ' OleDb binds ? placeholders by position, not by name, so the two AddWithValue calls must
        ' stay in the same order as 実施年月 and 整理番号 in the WHERE clause.
        Dim da As New System.Data.OleDb.OleDbDataAdapter("SELECT * " &
                                                              "FROM 様式第八 " &
                                                             "WHERE 実施年月=? " &
                       "AND 整理番号 =?", cn)
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val reads only leading digits: "12abc" gives 12, and text with no leading digits gives
        ' 0, which then matches only a 整理番号 of 0.
        da.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))

        Dim j As New System.Data.DataTable
        ' Every read below uses only the first returned row, j(0), and any further rows are
        ' ignored.
        da.Fill(j)
        ' The connection is closed straight after Fill, and from here on the data is read from the
        ' in-memory table j.
        cn.Close()

        Dim i = 1

        With xlsSheet

            ' Both passes write the same values. Pass 1 targets rows 51 and 52, and pass 2 targets
            ' rows 105 and 106, because each row index adds 54 * (i - 1).
            For i = 1 To 2
                If IsDBNull(j(0)("受領すべき利用者負担の総額51").ToString) = False Then

                    ' Each amount is spread one digit per cell, right-aligned across six cells
                    ' four columns apart (47, 51, 55, 59, 63, 67). The nested IIf picks the digit
                    ' by string length. For "12345" (length 5), column 47 is blank, 51 gets "1",
                    ' 55 "2", 59 "3" and 63 "4", and 67 takes "5". When 軽減率 compares equal to 0,
                    ' every cell of the group is blanked instead.
                    .Cells(51 + 54 * (i - 1), 47) = IIf(j(0)("軽減率").ToString = 0, "", IIf(Len(j(0)("受領すべき利用者負担の総額51").ToString) = 6, Left(j(0)("受領すべき利用者負担の総額51").ToString, 1), ""))
                    .Cells(51 + 54 * (i - 1), 51) = IIf(j(0)("軽減率").ToString = 0, "", IIf(Len(j(0)("受領すべき利用者負担の総額51").ToString) = 6, Mid(j(0)("受領すべき利用者負担の総額51").ToString, 2, 1), IIf(Len(j(0)("受領すべき利用者負担の総額51").ToString) = 5, Left(j(0)("受領すべき利用者負担の総額51").ToString, 1), "")))
                    ' Each column further right adds one more IIf level, because one more possible
                    ' length can place a digit there; column 55 holds a digit for lengths 6, 5 and
                    ' 4.
                    .Cells(51 + 54 * (i - 1), 55) = IIf(j(0)("軽減率").ToString = 0, "", IIf(Len(j(0)("受領すべき利用者負担の総額51").ToString) = 6, Mid(j(0)("受領すべき利用者負担の総額51").ToString, 3, 1), IIf(Len(j(0)("受領すべき利用者負担の総額51").ToString) = 5, Mid(j(0)("受領すべき利用者負担の総額51").ToString, 2, 1), IIf(Len(j(0)("受領すべき利用者負担の総額51").ToString) = 4, Left(j(0)("受領すべき利用者負担の総額51").ToString, 1), ""))))
                    .Cells(51 + 54 * (i - 1), 59) = IIf(j(0)("軽減率").ToString = 0, "", IIf(Len(j(0)("受領すべき利用者負担の総額51").ToString) = 6, Mid(j(0)("受領すべき利用者負担の総額51").ToString, 4, 1), IIf(Len(j(0)("受領すべき利用者負担の総額51").ToString) = 5, Mid(j(0)("受領すべき利用者負担の総額51").ToString, 3, 1), IIf(Len(j(0)("受領すべき利用者負担の総額51").ToString) = 4, Mid(j(0)("受領すべき利用者負担の総額51").ToString, 2, 1), IIf(Len(j(0)("受領すべき利用者負担の総額51").ToString) = 3, Left(j(0)("受領すべき利用者負担の総額51").ToString, 1), "")))))
                    .Cells(51 + 54 * (i - 1), 63) = IIf(j(0)("軽減率").ToString = 0, "", IIf(Len(j(0)("受領すべき利用者負担の総額51").ToString) = 6, Mid(j(0)("受領すべき利用者負担の総額51").ToString, 5, 1), IIf(Len(j(0)("受領すべき利用者負担の総額51").ToString) = 5, Mid(j(0)("受領すべき利用者負担の総額51").ToString, 4, 1), IIf(Len(j(0)("受領すべき利用者負担の総額51").ToString) = 4, Mid(j(0)("受領すべき利用者負担の総額51").ToString, 3, 1), IIf(Len(j(0)("受領すべき利用者負担の総額51").ToString) = 3, Mid(j(0)("受領すべき利用者負担の総額51").ToString, 2, 1), IIf(Len(j(0)("受領すべき利用者負担の総額51").ToString) = 2, Left(j(0)("受領すべき利用者負担の総額51").ToString, 1), ""))))))
                    ' The last cell takes the final character through Right whatever the length. A
                    ' one-digit value such as "7" leaves 47 to 63 blank and puts "7" in 67. A
                    ' value longer than six characters matches none of the length tests and shows
                    ' only its final digit.
                    .Cells(51 + 54 * (i - 1), 67) = IIf(j(0)("軽減率").ToString = 0, "", Right(j(0)("受領すべき利用者負担の総額51").ToString, 1))

                End If

                ' The 54-suffixed amount goes one row lower, row 52 (106 on pass 2), with the same
                ' six columns and the same digit rule.
                If IsDBNull(j(0)("受領すべき利用者負担の総額54").ToString) = False Then

                    .Cells(52 + 54 * (i - 1), 47) = IIf(j(0)("軽減率").ToString = 0, "", IIf(Len(j(0)("受領すべき利用者負担の総額54").ToString) = 6, Left(j(0)("受領すべき利用者負担の総額54").ToString, 1), ""))
                    .Cells(52 + 54 * (i - 1), 51) = IIf(j(0)("軽減率").ToString = 0, "", IIf(Len(j(0)("受領すべき利用者負担の総額54").ToString) = 6, Mid(j(0)("受領すべき利用者負担の総額54").ToString, 2, 1), IIf(Len(j(0)("受領すべき利用者負担の総額54").ToString) = 5, Left(j(0)("受領すべき利用者負担の総額54").ToString, 1), "")))
                    .Cells(52 + 54 * (i - 1), 55) = IIf(j(0)("軽減率").ToString = 0, "", IIf(Len(j(0)("受領すべき利用者負担の総額54").ToString) = 6, Mid(j(0)("受領すべき利用者負担の総額54").ToString, 3, 1), IIf(Len(j(0)("受領すべき利用者負担の総額54").ToString) = 5, Mid(j(0)("受領すべき利用者負担の総額54").ToString, 2, 1), IIf(Len(j(0)("受領すべき利用者負担の総額54").ToString) = 4, Left(j(0)("受領すべき利用者負担の総額54").ToString, 1), ""))))
                    .Cells(52 + 54 * (i - 1), 59) = IIf(j(0)("軽減率").ToString = 0, "", IIf(Len(j(0)("受領すべき利用者負担の総額54").ToString) = 6, Mid(j(0)("受領すべき利用者負担の総額54").ToString, 4, 1), IIf(Len(j(0)("受領すべき利用者負担の総額54").ToString) = 5, Mid(j(0)("受領すべき利用者負担の総額54").ToString, 3, 1), IIf(Len(j(0)("受領すべき利用者負担の総額54").ToString) = 4, Mid(j(0)("受領すべき利用者負担の総額54").ToString, 2, 1), IIf(Len(j(0)("受領すべき利用者負担の総額54").ToString) = 3, Left(j(0)("受領すべき利用者負担の総額54").ToString, 1), "")))))
                    .Cells(52 + 54 * (i - 1), 63) = IIf(j(0)("軽減率").ToString = 0, "", IIf(Len(j(0)("受領すべき利用者負担の総額54").ToString) = 6, Mid(j(0)("受領すべき利用者負担の総額54").ToString, 5, 1), IIf(Len(j(0)("受領すべき利用者負担の総額54").ToString) = 5, Mid(j(0)("受領すべき利用者負担の総額54").ToString, 4, 1), IIf(Len(j(0)("受領すべき利用者負担の総額54").ToString) = 4, Mid(j(0)("受領すべき利用者負担の総額54").ToString, 3, 1), IIf(Len(j(0)("受領すべき利用者負担の総額54").ToString) = 3, Mid(j(0)("受領すべき利用者負担の総額54").ToString, 2, 1), IIf(Len(j(0)("受領すべき利用者負担の総額54").ToString) = 2, Left(j(0)("受領すべき利用者負担の総額54").ToString, 1), ""))))))
                    .Cells(52 + 54 * (i - 1), 67) = IIf(j(0)("軽減率").ToString = 0, "", Right(j(0)("受領すべき利用者負担の総額54").ToString, 1))

                End If

                ' 軽減額 fills the next six-cell group, columns 71 to 91, again four apart, with the
                ' 51 and 54 suffixes mapped to rows 51 and 52 as above.
                If IsDBNull(j(0)("軽減額51").ToString) = False Then

                    .Cells(51 + 54 * (i - 1), 71) = IIf(j(0)("軽減率").ToString = 0, "", IIf(Len(j(0)("軽減額51").ToString) = 6, Left(j(0)("軽減額51").ToString, 1), ""))
                    .Cells(51 + 54 * (i - 1), 75) = IIf(j(0)("軽減率").ToString = 0, "", IIf(Len(j(0)("軽減額51").ToString) = 6, Mid(j(0)("軽減額51").ToString, 2, 1), IIf(Len(j(0)("軽減額51").ToString) = 5, Left(j(0)("軽減額51").ToString, 1), "")))
                    .Cells(51 + 54 * (i - 1), 79) = IIf(j(0)("軽減率").ToString = 0, "", IIf(Len(j(0)("軽減額51").ToString) = 6, Mid(j(0)("軽減額51").ToString, 3, 1), IIf(Len(j(0)("軽減額51").ToString) = 5, Mid(j(0)("軽減額51").ToString, 2, 1), IIf(Len(j(0)("軽減額51").ToString) = 4, Left(j(0)("軽減額51").ToString, 1), ""))))
                    .Cells(51 + 54 * (i - 1), 83) = IIf(j(0)("軽減率").ToString = 0, "", IIf(Len(j(0)("軽減額51").ToString) = 6, Mid(j(0)("軽減額51").ToString, 4, 1), IIf(Len(j(0)("軽減額51").ToString) = 5, Mid(j(0)("軽減額51").ToString, 3, 1), IIf(Len(j(0)("軽減額51").ToString) = 4, Mid(j(0)("軽減額51").ToString, 2, 1), IIf(Len(j(0)("軽減額51").ToString) = 3, Left(j(0)("軽減額51").ToString, 1), "")))))
                    .Cells(51 + 54 * (i - 1), 87) = IIf(j(0)("軽減率").ToString = 0, "", IIf(Len(j(0)("軽減額51").ToString) = 6, Mid(j(0)("軽減額51").ToString, 5, 1), IIf(Len(j(0)("軽減額51").ToString) = 5, Mid(j(0)("軽減額51").ToString, 4, 1), IIf(Len(j(0)("軽減額51").ToString) = 4, Mid(j(0)("軽減額51").ToString, 3, 1), IIf(Len(j(0)("軽減額51").ToString) = 3, Mid(j(0)("軽減額51").ToString, 2, 1), IIf(Len(j(0)("軽減額51").ToString) = 2, Left(j(0)("軽減額51").ToString, 1), ""))))))
                    .Cells(51 + 54 * (i - 1), 91) = IIf(j(0)("軽減率").ToString = 0, "", Right(j(0)("軽減額51").ToString, 1))

                End If

                If IsDBNull(j(0)("軽減額54").ToString) = False Then

                    .Cells(52 + 54 * (i - 1), 71) = IIf(j(0)("軽減率").ToString = 0, "", IIf(Len(j(0)("軽減額54").ToString) = 6, Left(j(0)("軽減額54").ToString, 1), ""))
                    .Cells(52 + 54 * (i - 1), 75) = IIf(j(0)("軽減率").ToString = 0, "", IIf(Len(j(0)("軽減額54").ToString) = 6, Mid(j(0)("軽減額54").ToString, 2, 1), IIf(Len(j(0)("軽減額54").ToString) = 5, Left(j(0)("軽減額54").ToString, 1), "")))
                    .Cells(52 + 54 * (i - 1), 79) = IIf(j(0)("軽減率").ToString = 0, "", IIf(Len(j(0)("軽減額54").ToString) = 6, Mid(j(0)("軽減額54").ToString, 3, 1), IIf(Len(j(0)("軽減額54").ToString) = 5, Mid(j(0)("軽減額54").ToString, 2, 1), IIf(Len(j(0)("軽減額54").ToString) = 4, Left(j(0)("軽減額54").ToString, 1), ""))))
                    .Cells(52 + 54 * (i - 1), 83) = IIf(j(0)("軽減率").ToString = 0, "", IIf(Len(j(0)("軽減額54").ToString) = 6, Mid(j(0)("軽減額54").ToString, 4, 1), IIf(Len(j(0)("軽減額54").ToString) = 5, Mid(j(0)("軽減額54").ToString, 3, 1), IIf(Len(j(0)("軽減額54").ToString) = 4, Mid(j(0)("軽減額54").ToString, 2, 1), IIf(Len(j(0)("軽減額54").ToString) = 3, Left(j(0)("軽減額54").ToString, 1), "")))))
                    .Cells(52 + 54 * (i - 1), 87) = IIf(j(0)("軽減率").ToString = 0, "", IIf(Len(j(0)("軽減額54").ToString) = 6, Mid(j(0)("軽減額54").ToString, 5, 1), IIf(Len(j(0)("軽減額54").ToString) = 5, Mid(j(0)("軽減額54").ToString, 4, 1), IIf(Len(j(0)("軽減額54").ToString) = 4, Mid(j(0)("軽減額54").ToString, 3, 1), IIf(Len(j(0)("軽減額54").ToString) = 3, Mid(j(0)("軽減額54").ToString, 2, 1), IIf(Len(j(0)("軽減額54").ToString) = 2, Left(j(0)("軽減額54").ToString, 1), ""))))))
                    .Cells(52 + 54 * (i - 1), 91) = IIf(j(0)("軽減率").ToString = 0, "", Right(j(0)("軽減額54").ToString, 1))

                End If


                ' 軽減後利用者負担額 fills the third group, columns 95 to 115, using the same length-based
                ' placement.
                If IsDBNull(j(0)("軽減後利用者負担額51").ToString) = False Then

                    .Cells(51 + 54 * (i - 1), 95) = IIf(j(0)("軽減率").ToString = 0, "", IIf(Len(j(0)("軽減後利用者負担額51").ToString) = 6, Left(j(0)("軽減後利用者負担額51").ToString, 1), ""))
                    .Cells(51 + 54 * (i - 1), 99) = IIf(j(0)("軽減率").ToString = 0, "", IIf(Len(j(0)("軽減後利用者負担額51").ToString) = 6, Mid(j(0)("軽減後利用者負担額51").ToString, 2, 1), IIf(Len(j(0)("軽減後利用者負担額51").ToString) = 5, Left(j(0)("軽減後利用者負担額51").ToString, 1), "")))
                    .Cells(51 + 54 * (i - 1), 103) = IIf(j(0)("軽減率").ToString = 0, "", IIf(Len(j(0)("軽減後利用者負担額51").ToString) = 6, Mid(j(0)("軽減後利用者負担額51").ToString, 3, 1), IIf(Len(j(0)("軽減後利用者負担額51").ToString) = 5, Mid(j(0)("軽減後利用者負担額51").ToString, 2, 1), IIf(Len(j(0)("軽減後利用者負担額51").ToString) = 4, Left(j(0)("軽減後利用者負担額51").ToString, 1), ""))))
                    .Cells(51 + 54 * (i - 1), 107) = IIf(j(0)("軽減率").ToString = 0, "", IIf(Len(j(0)("軽減後利用者負担額51").ToString) = 6, Mid(j(0)("軽減後利用者負担額51").ToString, 4, 1), IIf(Len(j(0)("軽減後利用者負担額51").ToString) = 5, Mid(j(0)("軽減後利用者負担額51").ToString, 3, 1), IIf(Len(j(0)("軽減後利用者負担額51").ToString) = 4, Mid(j(0)("軽減後利用者負担額51").ToString, 2, 1), IIf(Len(j(0)("軽減後利用者負担額51").ToString) = 3, Left(j(0)("軽減後利用者負担額51").ToString, 1), "")))))
                    .Cells(51 + 54 * (i - 1), 111) = IIf(j(0)("軽減率").ToString = 0, "", IIf(Len(j(0)("軽減後利用者負担額51").ToString) = 6, Mid(j(0)("軽減後利用者負担額51").ToString, 5, 1), IIf(Len(j(0)("軽減後利用者負担額51").ToString) = 5, Mid(j(0)("軽減後利用者負担額51").ToString, 4, 1), IIf(Len(j(0)("軽減後利用者負担額51").ToString) = 4, Mid(j(0)("軽減後利用者負担額51").ToString, 3, 1), IIf(Len(j(0)("軽減後利用者負担額51").ToString) = 3, Mid(j(0)("軽減後利用者負担額51").ToString, 2, 1), IIf(Len(j(0)("軽減後利用者負担額51").ToString) = 2, Left(j(0)("軽減後利用者負担額51").ToString, 1), ""))))))
                    .Cells(51 + 54 * (i - 1), 115) = IIf(j(0)("軽減率").ToString = 0, "", Right(j(0)("軽減後利用者負担額51").ToString, 1))

                End If

                If IsDBNull(j(0)("軽減後利用者負担額54").ToString) = False Then

                    .Cells(52 + 54 * (i - 1), 95) = IIf(j(0)("軽減率").ToString = 0, "", IIf(Len(j(0)("軽減後利用者負担額54").ToString) = 6, Left(j(0)("軽減後利用者負担額54").ToString, 1), ""))
                    .Cells(52 + 54 * (i - 1), 99) = IIf(j(0)("軽減率").ToString = 0, "", IIf(Len(j(0)("軽減後利用者負担額54").ToString) = 6, Mid(j(0)("軽減後利用者負担額54").ToString, 2, 1), IIf(Len(j(0)("軽減後利用者負担額54").ToString) = 5, Left(j(0)("軽減後利用者負担額54").ToString, 1), "")))
                    .Cells(52 + 54 * (i - 1), 103) = IIf(j(0)("軽減率").ToString = 0, "", IIf(Len(j(0)("軽減後利用者負担額54").ToString) = 6, Mid(j(0)("軽減後利用者負担額54").ToString, 3, 1), IIf(Len(j(0)("軽減後利用者負担額54").ToString) = 5, Mid(j(0)("軽減後利用者負担額54").ToString, 2, 1), IIf(Len(j(0)("軽減後利用者負担額54").ToString) = 4, Left(j(0)("軽減後利用者負担額54").ToString, 1), ""))))
                    .Cells(52 + 54 * (i - 1), 107) = IIf(j(0)("軽減率").ToString = 0, "", IIf(Len(j(0)("軽減後利用者負担額54").ToString) = 6, Mid(j(0)("軽減後利用者負担額54").ToString, 4, 1), IIf(Len(j(0)("軽減後利用者負担額54").ToString) = 5, Mid(j(0)("軽減後利用者負担額54").ToString, 3, 1), IIf(Len(j(0)("軽減後利用者負担額54").ToString) = 4, Mid(j(0)("軽減後利用者負担額54").ToString, 2, 1), IIf(Len(j(0)("軽減後利用者負担額54").ToString) = 3, Left(j(0)("軽減後利用者負担額54").ToString, 1), "")))))
                    .Cells(52 + 54 * (i - 1), 111) = IIf(j(0)("軽減率").ToString = 0, "", IIf(Len(j(0)("軽減後利用者負担額54").ToString) = 6, Mid(j(0)("軽減後利用者負担額54").ToString, 5, 1), IIf(Len(j(0)("軽減後利用者負担額54").ToString) = 5, Mid(j(0)("軽減後利用者負担額54").ToString, 4, 1), IIf(Len(j(0)("軽減後利用者負担額54").ToString) = 4, Mid(j(0)("軽減後利用者負担額54").ToString, 3, 1), IIf(Len(j(0)("軽減後利用者負担額54").ToString) = 3, Mid(j(0)("軽減後利用者負担額54").ToString, 2, 1), IIf(Len(j(0)("軽減後利用者負担額54").ToString) = 2, Left(j(0)("軽減後利用者負担額54").ToString, 1), ""))))))
                    .Cells(52 + 54 * (i - 1), 115) = IIf(j(0)("軽減率").ToString = 0, "", Right(j(0)("軽減後利用者負担額54").ToString, 1))

                End If

                ' The 備考 text is written whole into column 119, not split. With 軽減率 equal to 0 it
                ' is blanked like the amounts, so a zero rate leaves columns 47 to 119 of rows 51,
                ' 52, 105 and 106 empty.
                .Cells(51 + 54 * (i - 1), 119) = IIf(j(0)("軽減率").ToString = 0, "", j(0)("備考51").ToString)
                .Cells(52 + 54 * (i - 1), 119) = IIf(j(0)("軽減率").ToString = 0, "", j(0)("備考54").ToString)

            Next

            ' Grid row l becomes sheet row 23 + l, and k repeats it 54 rows lower. For example,
            ' grid row 2 is written to rows 25 and 79.
            For l = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1

                For k = 1 To 2

                    ' Grid column 1 goes whole into column 6. Grid column 2 is split over columns
                    ' 35 to 50, three apart, with Left for the first character and Right for the
                    ' last, so "ABCDEF" puts A at 35 and F at 50.
                    .Cells(23 + l + (54 * (k - 1)), 6) = 提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(1).Value
                    .Cells(23 + l + (54 * (k - 1)), 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(2).Value, 1)
                    .Cells(23 + l + (54 * (k - 1)), 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(2).Value, 2, 1)
                    .Cells(23 + l + (54 * (k - 1)), 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(2).Value, 3, 1)
                    .Cells(23 + l + (54 * (k - 1)), 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(2).Value, 4, 1)
                    .Cells(23 + l + (54 * (k - 1)), 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(2).Value, 5, 1)
                    .Cells(23 + l + (54 * (k - 1)), 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(2).Value, 1)

                    ' Grid column 3 is right-aligned into columns 53, 56, 59 and 62. Four
                    ' characters fill all four cells, three blank column 53, and two blank 53 and
                    ' 56. Any other length leaves these four cells as they were in the file.
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(3).Value) = 4 Then

                        .Cells(23 + l + (54 * (k - 1)), 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(3).Value, 1)
                        .Cells(23 + l + (54 * (k - 1)), 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(3).Value, 2, 1)
                        .Cells(23 + l + (54 * (k - 1)), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(3).Value, 3, 1)
                        .Cells(23 + l + (54 * (k - 1)), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(3).Value, 1)

                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(3).Value)) = 3 Then

                        .Cells(23 + l + (54 * (k - 1)), 53) = ""
                        .Cells(23 + l + (54 * (k - 1)), 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(3).Value, 1)
                        .Cells(23 + l + (54 * (k - 1)), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(3).Value, 2, 1)
                        .Cells(23 + l + (54 * (k - 1)), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(3).Value, 1)

                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(3).Value)) = 2 Then

                        .Cells(23 + l + (54 * (k - 1)), 53) = ""
                        .Cells(23 + l + (54 * (k - 1)), 56) = ""
                        .Cells(23 + l + (54 * (k - 1)), 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(3).Value, 1)
                        .Cells(23 + l + (54 * (k - 1)), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(3).Value, 1)

                    End If

                    ' A DBNull in grid column 4 blanks both 65 and 68. A non-null value of any
                    ' length other than one or two leaves both cells as they were.
                    If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(4).Value) = False Then

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(4).Value)) = 2 Then

                            ' These cells take the 54-row offset like the rest of the line, so
                            ' cell 4 of the grid appears in both copies. A one-character value sets
                            ' only column 68 and leaves column 65 as it was.
                            .Cells(23 + l + (54 * (k - 1)), 65) = Left(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(4).Value, 1)
                            .Cells(23 + l + (54 * (k - 1)), 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(4).Value, 1)

                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(4).Value)) = 1 Then

                            .Cells(23 + l + (54 * (k - 1)), 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(4).Value, 1)

                        End If


                    Else

                        .Cells(23 + l + (54 * (k - 1)), 65) = ""
                        .Cells(23 + l + (54 * (k - 1)), 68) = ""

                    End If

                    ' Grid column 5 is right-aligned over six cells, columns 71 to 86, three
                    ' apart, and each shorter length blanks the leading cells. For "1234", 71 and
                    ' 74 are blank and 1, 2, 3, 4 go into 77 to 86. A one-character value, or one
                    ' longer than six, matches no branch and leaves the cells unchanged.
                    If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(5).Value) = False Then



                        ' Cell 5 also takes the offset, so it is filled in both copies. A value
                        ' of six characters whose first digit is 0 gets a blank first cell
                        ' instead of the 0.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(5).Value)) = 6 Then

                            .Cells(23 + l + (54 * (k - 1)), 71) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(5).Value, 1))

                            .Cells(23 + l + (54 * (k - 1)), 74) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(5).Value, 2, 1)
                            .Cells(23 + l + (54 * (k - 1)), 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(5).Value, 3, 1)
                            .Cells(23 + l + (54 * (k - 1)), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(5).Value, 4, 1)
                            .Cells(23 + l + (54 * (k - 1)), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(5).Value, 5, 1)
                            .Cells(23 + l + (54 * (k - 1)), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(5).Value, 1)

                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(5).Value)) = 5 Then

                            .Cells(23 + l + (54 * (k - 1)), 71) = ""
                            .Cells(23 + l + (54 * (k - 1)), 74) = Left(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(5).Value, 1)
                            .Cells(23 + l + (54 * (k - 1)), 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(5).Value, 2, 1)
                            .Cells(23 + l + (54 * (k - 1)), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(5).Value, 3, 1)
                            .Cells(23 + l + (54 * (k - 1)), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(5).Value, 4, 1)
                            .Cells(23 + l + (54 * (k - 1)), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(5).Value, 1)

                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(5).Value)) = 4 Then

                            .Cells(23 + l + (54 * (k - 1)), 71) = ""
                            .Cells(23 + l + (54 * (k - 1)), 74) = ""
                            .Cells(23 + l + (54 * (k - 1)), 77) = Left(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(5).Value, 1)
                            .Cells(23 + l + (54 * (k - 1)), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(5).Value, 2, 1)
                            .Cells(23 + l + (54 * (k - 1)), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(5).Value, 3, 1)
                            .Cells(23 + l + (54 * (k - 1)), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(5).Value, 1)

                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(5).Value)) = 3 Then

                            .Cells(23 + l + (54 * (k - 1)), 71) = ""
                            .Cells(23 + l + (54 * (k - 1)), 74) = ""
                            .Cells(23 + l + (54 * (k - 1)), 77) = ""
                            ' The leading-zero rule also applies to a three-character value at
                            ' column 80: "050" gives a blank, then "5", then "0".
                            .Cells(23 + l + (54 * (k - 1)), 80) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(5).Value, 1))
                            .Cells(23 + l + (54 * (k - 1)), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(5).Value, 2, 1)
                            .Cells(23 + l + (54 * (k - 1)), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(5).Value, 1)

                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(5).Value)) = 2 Then

                            .Cells(23 + l + (54 * (k - 1)), 71) = ""
                            .Cells(23 + l + (54 * (k - 1)), 74) = ""
                            .Cells(23 + l + (54 * (k - 1)), 77) = ""
                            .Cells(23 + l + (54 * (k - 1)), 80) = ""
                            .Cells(23 + l + (54 * (k - 1)), 83) = Left(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(5).Value, 1)
                            .Cells(23 + l + (54 * (k - 1)), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(5).Value, 1)

                        End If

                    Else

                        ' A DBNull amount clears all six cells, so they end up empty rather than
                        ' keeping whatever the file held.
                        .Cells(23 + l + (54 * (k - 1)), 71) = ""
                        .Cells(23 + l + (54 * (k - 1)), 74) = ""
                        .Cells(23 + l + (54 * (k - 1)), 77) = ""
                        .Cells(23 + l + (54 * (k - 1)), 80) = ""
                        .Cells(23 + l + (54 * (k - 1)), 83) = ""
                        .Cells(23 + l + (54 * (k - 1)), 86) = ""

                    End If

                    ' Cell 6 uses the 54-row offset, so like cells 4 and 5 it reaches both
                    ' copies. A one-digit value blanks column 89.
                    If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(6).Value) = False Then

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(6).Value)) = 2 Then

                            .Cells(23 + l + (54 * (k - 1)), 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(6).Value, 1)
                            .Cells(23 + l + (54 * (k - 1)), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(6).Value, 1)

                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(6).Value)) = 1 Then

                            .Cells(23 + l + (54 * (k - 1)), 89) = ""
                            .Cells(23 + l + (54 * (k - 1)), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(6).Value, 1)

                        End If

                    Else

                        ' Cleared for DBNull, so both cells end up empty.
                        .Cells(23 + l + (54 * (k - 1)), 89) = ""
                        .Cells(23 + l + (54 * (k - 1)), 92) = ""

                    End If

                    ' Grid column 7 is right-aligned over five cells, columns 95 to 107, three
                    ' apart, for lengths five down to one. For "320", columns 95 and 98 are blank,
                    ' 101 gets "3", 104 "2" and 107 "0".
                    If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(7).Value) = False Then

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(7).Value)) = 5 Then

                            .Cells(23 + l + (54 * (k - 1)), 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(7).Value, 1)

                            .Cells(23 + l + (54 * (k - 1)), 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(7).Value, 2, 1)
                            .Cells(23 + l + (54 * (k - 1)), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(7).Value, 3, 1)
                            .Cells(23 + l + (54 * (k - 1)), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(7).Value, 4, 1)
                            .Cells(23 + l + (54 * (k - 1)), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(7).Value, 1)


                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(7).Value)) = 4 Then

                            .Cells(23 + l + (54 * (k - 1)), 95) = ""
                            .Cells(23 + l + (54 * (k - 1)), 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(7).Value, 1)
                            .Cells(23 + l + (54 * (k - 1)), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(7).Value, 2, 1)
                            .Cells(23 + l + (54 * (k - 1)), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(7).Value, 3, 1)
                            .Cells(23 + l + (54 * (k - 1)), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(7).Value, 1)


                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(7).Value)) = 3 Then

                            .Cells(23 + l + (54 * (k - 1)), 95) = ""
                            .Cells(23 + l + (54 * (k - 1)), 98) = ""
                            .Cells(23 + l + (54 * (k - 1)), 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(7).Value, 1)
                            .Cells(23 + l + (54 * (k - 1)), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(7).Value, 2, 1)
                            .Cells(23 + l + (54 * (k - 1)), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(7).Value, 1)


                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(7).Value)) = 2 Then

                            .Cells(23 + l + (54 * (k - 1)), 95) = ""
                            .Cells(23 + l + (54 * (k - 1)), 98) = ""
                            .Cells(23 + l + (54 * (k - 1)), 101) = ""
                            .Cells(23 + l + (54 * (k - 1)), 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(7).Value, 1)
                            .Cells(23 + l + (54 * (k - 1)), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(7).Value, 1)


                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(7).Value)) = 1 Then

                            .Cells(23 + l + (54 * (k - 1)), 95) = ""
                            .Cells(23 + l + (54 * (k - 1)), 98) = ""
                            .Cells(23 + l + (54 * (k - 1)), 101) = ""
                            .Cells(23 + l + (54 * (k - 1)), 104) = ""
                            ' A single "0" is written as blank, so a zero in this column shows as
                            ' five empty cells. A zero inside a longer value, such as the last
                            ' digit of "320", is still printed.
                            .Cells(23 + l + (54 * (k - 1)), 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(7).Value, 1))

                        End If

                    Else

                        ' DBNull clears all five cells of this group.
                        .Cells(23 + l + (54 * (k - 1)), 95) = ""
                        .Cells(23 + l + (54 * (k - 1)), 98) = ""
                        .Cells(23 + l + (54 * (k - 1)), 101) = ""
                        .Cells(23 + l + (54 * (k - 1)), 104) = ""
                        .Cells(23 + l + (54 * (k - 1)), 107) = ""

                    End If

                    ' Grid column 10 is copied whole into column 110, or written as blank when it
                    ' is DBNull.
                    .Cells(23 + l + (54 * (k - 1)), 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(l).Cells(10).Value)


                Next k

            Next l

            ' These fixed values go into rows 54 and 108, the last row of each 54-row copy: 2 at
            ' column 127 and 1 at column 136, the same in both copies.
            .Cells(54, 127) = 2
            .Cells(54, 136) = 1
            .Cells(108, 127) = 2
            .Cells(108, 136) = 1

        End With

        ' Alerts are turned off so that SaveAs over the already open file, and the Close that
        ' follows, do not stop for a confirmation dialog in the hidden instance.
        xlsApp.DisplayAlerts = False

        ' Version comes from the running Excel. Only when it compares as 12 or higher is the
        ' workbook saved and closed here; otherwise it is left open and unsaved until Quit in the
        ' Finally block.
        If xlsApp.Version >= 12 Then

            ' The result is saved back to the same file in the user's Documents folder.
            fname = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\施設サービス介護給付費明細書（様式第八複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

            'エクセルファイルの最新情報への更新
            xlsApp.ActiveWorkbook.SaveAs(fname)

            提供サービス_実績フォロー.Cursor = Cursors.Default

            'エクセルファイルを閉じる
            xlsApp.ActiveWorkbook.Close(True)

        End If

        ' Alerts are restored once saving is done, and the Finally block turns them off again
        ' before Quit.
        xlsApp.DisplayAlerts = True
        Finally
        ' 取得したCOMオブジェクトを開放する
        帳票様式第八複数公費3作成.MRComObject(xlsSheet, False)
        帳票様式第八複数公費3作成.MRComObject(xlsSheets, False)
        帳票様式第八複数公費3作成.MRComObject(xlsBook, False)
        帳票様式第八複数公費3作成.MRComObject(xlsBooks, False)
        ' Turned off again because the Try body may have ended with an exception before reaching
        ' the earlier setting, and Quit should not raise a save prompt in a hidden instance.
        xlsApp.DisplayAlerts = False
        ' Quit runs only after the sheet, sheet collection, workbook and workbook collection
        ' references have gone to MRComObject, innermost first. The application reference itself
        ' is released last, after Quit.
        xlsApp.Quit()
        帳票様式第八複数公費3作成.MRComObject(xlsApp, False)
        End Try

    End Sub

End Module
