' Fills the reduction section of an existing Excel service-provision certificate from one row of
' the Access table 様式第三. On Excel version 12 or later it then saves the workbook back to the same
' Documents path. A hidden Excel instance opens the workbook chosen by the client name and month
' on the 提供サービス_実績フォロー form. An OleDb query selects the row for that month and 整理番号, and the row's
' rate and amount fields are split into single characters across fixed cells of the first sheet.
' Each block of cells is written twice, the second copy offset by xlExcel8 rows, and the COM
' objects go to MRComObject from sheet up to application at the end.
Imports Microsoft.Office.Interop
Partial Module 帳票サービス提供証明書3複数公費2作成
    Public Sub 様式第三5()

        ' A separate Excel instance is started on each call; it stays hidden and is quit at the
        ' end of the method.
        Dim appConst As New Excel.Application
        Dim bookConst As Excel.Workbook = Nothing
        Dim books As Excel.Workbooks = appConst.Workbooks
        ' The workbook is opened from Documents by client name and month, so it must already
        ' exist there.
        Dim strFilter As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書3複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The third argument opens the workbook writable, which matters because the same path is
        ' overwritten by SaveAs further down.
        bookConst = books.Open(strFilter, , False)
        Dim wsheets As Excel.Sheets = bookConst.Worksheets
        ' Only the first worksheet of the workbook is filled.
        Dim wsheet As Excel.Worksheet = wsheets.Item(1)


        appConst.Visible = False

        appConst.Visible = False

        ' The database path is fixed, so the Access file must exist at exactly that location for
        ' the query to run.
        Dim アクセス As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        アクセス.Open()
        ' OleDb binds ? placeholders by position, not by name, so the two AddWithValue calls must
        ' stay in the same order as 実施年月 and 整理番号 in the WHERE clause. 整理番号 goes through Val, so
        ' text that does not start with digits queries 0.
        Dim つながり As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第三 WHERE 実施年月=? AND 整理番号 =?", アクセス)
        つながり.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        つながり.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))

        ' Only row 0 of the result is read below. An empty result makes every データセット(0) access
        ' throw, so a matching record must exist before this method is called.
        Dim データセット As New DataTable
        つながり.Fill(データセット)

        With wsheet
            ' Each u loop writes identical values into two blocks: u = 1 uses the base row (53 or
            ' 54), and u = 2 adds xlExcel8 rows to it.
            For u = 1 To 2
                If IsDBNull(データセット(0)("軽減率")) = False Then
                    ' Column 23 gets "1" only when the rate's text compares equal to 1 under VB's
                    ' implicit conversion; a rate such as 0.25 leaves it blank.
                    .Cells(53 + xlExcel8 * (u - 1), 23).Value = IIf(データセット(0)("軽減率").ToString = 1, "1", "")
                    ' The rate string is multiplied by 100 through implicit numeric conversion
                    ' before its digits, to one decimal place, are taken. For "0.25" this gives
                    ' 25.0, so columns 27, 31 and 35 get "2", "5" and "0".
                    .Cells(53 + xlExcel8 * (u - 1), 27).Value = IIf(Val(データセット(0)("軽減率").ToString) = 0, "", Mid(Format(データセット(0)("軽減率").ToString * 100, "000.0"), 2, 1))
                    .Cells(53 + xlExcel8 * (u - 1), 31) = IIf(Val(データセット(0)("軽減率").ToString) = 0, "", Mid(Format(データセット(0)("軽減率").ToString * 100, "000.0"), 3, 1))
                    .Cells(53 + xlExcel8 * (u - 1), 35).Value = IIf(Val(データセット(0)("軽減率").ToString) = 0, "", Right(Format(データセット(0)("軽減率").ToString * 100, "000.0"), 1))

                End If
            Next



            For u = 1 To 2
                If IsDBNull(データセット(0)("受領すべき利用者負担の総額21").ToString) = False Then
                    ' Every amount cell below is gated on 軽減率: a zero, empty or null rate blanks
                    ' it, since DBNull's text is empty and Val("") is 0. Otherwise the amount's
                    ' text is right-aligned into six columns four apart, one character each, with
                    ' unused leading columns blank. For "12345" (length 5), columns 47 to 67 get
                    ' "", "1", "2", "3", "4", "5"; for "980" they get "", "", "", "9", "8", "0".
                    .Cells(54 + xlExcel8 * (u - 1), 47).Value = IIf(Val(データセット(0)("軽減率").ToString) = 0, "", IIf(Len(データセット(0)("受領すべき利用者負担の総額21").ToString) = 6, Left(データセット(0)("受領すべき利用者負担の総額21").ToString, 1), ""))
                    .Cells(54 + xlExcel8 * (u - 1), 51).Value = IIf(Val(データセット(0)("軽減率").ToString) = 0, "", IIf(Len(データセット(0)("受領すべき利用者負担の総額21").ToString) = 6, Mid(データセット(0)("受領すべき利用者負担の総額21").ToString, 2, 1), IIf(Len(データセット(0)("受領すべき利用者負担の総額21").ToString) = 5, Left(データセット(0)("受領すべき利用者負担の総額21").ToString, 1), "")))
                    .Cells(54 + xlExcel8 * (u - 1), 55).Value = IIf(Val(データセット(0)("軽減率").ToString) = 0, "", IIf(Len(データセット(0)("受領すべき利用者負担の総額21").ToString) = 6, Mid(データセット(0)("受領すべき利用者負担の総額21").ToString, 3, 1), IIf(Len(データセット(0)("受領すべき利用者負担の総額21").ToString) = 5, Mid(データセット(0)("受領すべき利用者負担の総額21").ToString, 2, 1), IIf(Len(データセット(0)("受領すべき利用者負担の総額21").ToString) = 4, Left(データセット(0)("受領すべき利用者負担の総額21").ToString, 1), ""))))
                    .Cells(54 + xlExcel8 * (u - 1), 59).Value = IIf(Val(データセット(0)("軽減率").ToString) = 0, "", IIf(Len(データセット(0)("受領すべき利用者負担の総額21").ToString) = 6, Mid(データセット(0)("受領すべき利用者負担の総額21").ToString, 4, 1), IIf(Len(データセット(0)("受領すべき利用者負担の総額21").ToString) = 5, Mid(データセット(0)("受領すべき利用者負担の総額21").ToString, 3, 1), IIf(Len(データセット(0)("受領すべき利用者負担の総額21").ToString) = 4, Mid(データセット(0)("受領すべき利用者負担の総額21").ToString, 2, 1), IIf(Len(データセット(0)("受領すべき利用者負担の総額21").ToString) = 3, Left(データセット(0)("受領すべき利用者負担の総額21").ToString, 1), "")))))
                    .Cells(54 + xlExcel8 * (u - 1), 63).Value = IIf(Val(データセット(0)("軽減率").ToString) = 0, "", IIf(Len(データセット(0)("受領すべき利用者負担の総額21").ToString) = 6, Mid(データセット(0)("受領すべき利用者負担の総額21").ToString, 5, 1), IIf(Len(データセット(0)("受領すべき利用者負担の総額21").ToString) = 5, Mid(データセット(0)("受領すべき利用者負担の総額21").ToString, 4, 1), IIf(Len(データセット(0)("受領すべき利用者負担の総額21").ToString) = 4, Mid(データセット(0)("受領すべき利用者負担の総額21").ToString, 3, 1), IIf(Len(データセット(0)("受領すべき利用者負担の総額21").ToString) = 3, Mid(データセット(0)("受領すべき利用者負担の総額21").ToString, 2, 1), IIf(Len(データセット(0)("受領すべき利用者負担の総額21").ToString) = 2, Left(データセット(0)("受領すべき利用者負担の総額21").ToString, 1), ""))))))
                    ' The last column takes the final character through Right whatever the length,
                    ' so a one-digit amount lands only here.
                    .Cells(54 + xlExcel8 * (u - 1), 67).Value = IIf(Val(データセット(0)("軽減率").ToString) = 0, "", Right(データセット(0)("受領すべき利用者負担の総額21").ToString, 1))

                End If
                Next

            For u = 1 To 2
                If IsDBNull(データセット(0)("軽減額21").ToString) = False Then
                    ' 軽減額21 uses the same six-column right alignment, in columns 71 to 91.
                    .Cells(54 + xlExcel8 * (u - 1), 71).Value = IIf(Val(データセット(0)("軽減率").ToString) = 0, "", IIf(Len(データセット(0)("軽減額21").ToString) = 6, Left(データセット(0)("軽減額21").ToString, 1), ""))
                    .Cells(54 + xlExcel8 * (u - 1), 75).Value = IIf(Val(データセット(0)("軽減率").ToString) = 0, "", IIf(Len(データセット(0)("軽減額21").ToString) = 6, Mid(データセット(0)("軽減額21").ToString, 2, 1), IIf(Len(データセット(0)("軽減額21").ToString) = 5, Left(データセット(0)("軽減額21").ToString, 1), "")))
                    .Cells(54 + xlExcel8 * (u - 1), 79).Value = IIf(Val(データセット(0)("軽減率").ToString) = 0, "", IIf(Len(データセット(0)("軽減額21").ToString) = 6, Mid(データセット(0)("軽減額21").ToString, 3, 1), IIf(Len(データセット(0)("軽減額21").ToString) = 5, Mid(データセット(0)("軽減額21").ToString, 2, 1), IIf(Len(データセット(0)("軽減額21").ToString) = 4, Left(データセット(0)("軽減額21").ToString, 1), ""))))
                    .Cells(54 + xlExcel8 * (u - 1), 83).Value = IIf(Val(データセット(0)("軽減率").ToString) = 0, "", IIf(Len(データセット(0)("軽減額21").ToString) = 6, Mid(データセット(0)("軽減額21").ToString, 4, 1), IIf(Len(データセット(0)("軽減額21").ToString) = 5, Mid(データセット(0)("軽減額21").ToString, 3, 1), IIf(Len(データセット(0)("軽減額21").ToString) = 4, Mid(データセット(0)("軽減額21").ToString, 2, 1), IIf(Len(データセット(0)("軽減額21").ToString) = 3, Left(データセット(0)("軽減額21").ToString, 1), "")))))
                    .Cells(54 + xlExcel8 * (u - 1), 87).Value = IIf(Val(データセット(0)("軽減率").ToString) = 0, "", IIf(Len(データセット(0)("軽減額21").ToString) = 6, Mid(データセット(0)("軽減額21").ToString, 5, 1), IIf(Len(データセット(0)("軽減額21").ToString) = 5, Mid(データセット(0)("軽減額21").ToString, 4, 1), IIf(Len(データセット(0)("軽減額21").ToString) = 4, Mid(データセット(0)("軽減額21").ToString, 3, 1), IIf(Len(データセット(0)("軽減額21").ToString) = 3, Mid(データセット(0)("軽減額21").ToString, 2, 1), IIf(Len(データセット(0)("軽減額21").ToString) = 2, Left(データセット(0)("軽減額21").ToString, 1), ""))))))
                    .Cells(54 + xlExcel8 * (u - 1), 91).Value = IIf(Val(データセット(0)("軽減率").ToString) = 0, "", Right(データセット(0)("軽減額21").ToString, 1))
                End If
                Next

            For u = 1 To 2
                If IsDBNull(データセット(0)("軽減後利用者負担額21").ToString) = False Then
                    ' 軽減後利用者負担額21 follows the same layout in columns 95 to 115.
                    .Cells(54 + xlExcel8 * (u - 1), 95).Value = IIf(Val(データセット(0)("軽減率").ToString) = 0, "", IIf(Len(データセット(0)("軽減後利用者負担額21").ToString) = 6, Left(データセット(0)("軽減後利用者負担額21").ToString, 1), ""))
                    .Cells(54 + xlExcel8 * (u - 1), 99).Value = IIf(Val(データセット(0)("軽減率").ToString) = 0, "", IIf(Len(データセット(0)("軽減後利用者負担額21").ToString) = 6, Mid(データセット(0)("軽減後利用者負担額21").ToString, 2, 1), IIf(Len(データセット(0)("軽減後利用者負担額21").ToString) = 5, Left(データセット(0)("軽減後利用者負担額21").ToString, 1), "")))
                    .Cells(54 + xlExcel8 * (u - 1), 103).Value = IIf(Val(データセット(0)("軽減率").ToString) = 0, "", IIf(Len(データセット(0)("軽減後利用者負担額21").ToString) = 6, Mid(データセット(0)("軽減後利用者負担額21").ToString, 3, 1), IIf(Len(データセット(0)("軽減後利用者負担額21").ToString) = 5, Mid(データセット(0)("軽減後利用者負担額21").ToString, 2, 1), IIf(Len(データセット(0)("軽減後利用者負担額21").ToString) = 4, Left(データセット(0)("軽減後利用者負担額21").ToString, 1), ""))))
                    .Cells(54 + xlExcel8 * (u - 1), 107).Value = IIf(Val(データセット(0)("軽減率").ToString) = 0, "", IIf(Len(データセット(0)("軽減後利用者負担額21").ToString) = 6, Mid(データセット(0)("軽減後利用者負担額21").ToString, 4, 1), IIf(Len(データセット(0)("軽減後利用者負担額21").ToString) = 5, Mid(データセット(0)("軽減後利用者負担額21").ToString, 3, 1), IIf(Len(データセット(0)("軽減後利用者負担額21").ToString) = 4, Mid(データセット(0)("軽減後利用者負担額21").ToString, 2, 1), IIf(Len(データセット(0)("軽減後利用者負担額21").ToString) = 3, Left(データセット(0)("軽減後利用者負担額21").ToString, 1), "")))))
                    .Cells(54 + xlExcel8 * (u - 1), 111).Value = IIf(Val(データセット(0)("軽減率").ToString) = 0, "", IIf(Len(データセット(0)("軽減後利用者負担額21").ToString) = 6, Mid(データセット(0)("軽減後利用者負担額21").ToString, 5, 1), IIf(Len(データセット(0)("軽減後利用者負担額21").ToString) = 5, Mid(データセット(0)("軽減後利用者負担額21").ToString, 4, 1), IIf(Len(データセット(0)("軽減後利用者負担額21").ToString) = 4, Mid(データセット(0)("軽減後利用者負担額21").ToString, 3, 1), IIf(Len(データセット(0)("軽減後利用者負担額21").ToString) = 3, Mid(データセット(0)("軽減後利用者負担額21").ToString, 2, 1), IIf(Len(データセット(0)("軽減後利用者負担額21").ToString) = 2, Left(データセット(0)("軽減後利用者負担額21").ToString, 1), ""))))))
                    .Cells(54 + xlExcel8 * (u - 1), 115).Value = IIf(Val(データセット(0)("軽減率").ToString) = 0, "", Right(データセット(0)("軽減後利用者負担額21").ToString, 1))
                End If
                Next


            For u = 1 To 2
                ' The remark text is copied whole into column 119 of both blocks, and is blanked
                ' like the amounts when the rate is zero.
                .Cells(54 + xlExcel8 * (u - 1), 119).Value = IIf(Val(データセット(0)("軽減率").ToString) = 0, "", データセット(0)("備考21").ToString)

            Next
            ' These four cells get fixed values on every run, outside the u loops and independent
            ' of the query result.
            .Cells(62, 119) = 2
            .Cells(62, 132) = 1
            .Cells(124, 119) = 2
            .Cells(124, 132) = 2
        End With



        ' Alerts are suppressed so SaveAs can overwrite the existing file without a confirmation
        ' prompt; they are restored after the save.
        appConst.DisplayAlerts = False
        ' Version is text compared with 12 under implicit conversion; below that, the workbook is
        ' neither saved nor explicitly closed here.
        If appConst.Version >= 12 Then
            ' MyDocuments and Personal name the same folder, so this is the same path the workbook
            ' was opened from.
            Dim EXCELFILE2015 As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\サービス提供証明書3複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            appConst.ActiveWorkbook.SaveAs(EXCELFILE2015)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' ActiveWorkbook is the one opened above, since this instance opens no other workbook.
            appConst.ActiveWorkbook.Close(True)
        End If
        appConst.DisplayAlerts = True

        ' The COM references are passed to MRComObject from innermost (sheet) to outermost
        ' (workbooks). Quit is called before the Application itself is passed last.
        MRComObject(wsheet, False)
        MRComObject(wsheets, False)

        MRComObject(bookConst, False)
        MRComObject(books, False)
        appConst.Quit()
        MRComObject(appConst, False)

    End Sub
End Module
