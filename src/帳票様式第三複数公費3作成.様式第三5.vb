' Fills the reduction section of an existing home-care statement workbook for the person and month
' shown on the 提供サービス_実績フォロー form, then saves it back under the same name. 様式第三5 opens the
' workbook in a hidden Excel instance and reads 様式第三 rows from an Access database by month and
' 整理番号. It then splits the reduction rate and three amounts into single characters, one per cell,
' repeated into three stacked blocks. Only the first returned row is read, so at least one row
' must match. On failure the workbook is closed unsaved and the error rethrown; in every case the
' COM objects go to MRComObject and Excel is quit.
Partial Module 帳票様式第三複数公費3作成

    Public Sub 様式第三5()


        Dim appExcel As Microsoft.Office.Interop.Excel.Application
        Dim workbook As Microsoft.Office.Interop.Excel.Workbook
        Dim workbooks As Microsoft.Office.Interop.Excel.Workbooks
        Dim filename As String
        Dim worksheet As Microsoft.Office.Interop.Excel.Worksheet
        Dim worksheets As Microsoft.Office.Interop.Excel.Sheets
        Dim i As Integer, j As Integer, k As Integer, m As Integer, n As Integer
        Dim strFilePath As String  '追加★


        ' Each call starts its own Excel instance, created before the Try so the Finally block
        ' always has an application to quit and release.
        appExcel = New Microsoft.Office.Interop.Excel.Application
        Try
        workbooks = appExcel.Workbooks
        ' The name is built from the form's name and month fields, so it has to match the name
        ' used when the workbook was first written; Open fails if no such file is in the Documents
        ' folder.
        filename = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第三複数公費1）" & "(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ")" & ".xlsx"
        ' The third argument is ReadOnly; passing False lets the edited workbook be saved over the
        ' same file later.
        workbook = workbooks.Open(filename, , False)
        worksheets = workbook.Worksheets
        ' All three blocks live on the first worksheet.
        worksheet = CType(worksheets.Item(1), Microsoft.Office.Interop.Excel.Worksheet)

        appExcel.Visible = False                                    '動作中excelを見えないように

        appExcel.Visible = False

        ' The Jet provider reads the .mdb file; the connection stays open only for the Fill below.
        Dim cn As New System.Data.OleDb.OleDbConnection( _
        "Provider=Microsoft.Jet.OLEDB.4.0;" _
        + "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        'データベースを開く
        cn.Open()

        'データの取得命令作成
        Dim da As New System.Data.OleDb.OleDbDataAdapter( _
         "SELECT * FROM 様式第三 WHERE 実施年月=? AND 整理番号 =?", cn)
        ' OleDb binds parameters by position, so these two must be added in the same order as the
        ' ? markers. Val turns the 整理番号 text into a number and yields 0 for non-numeric input.
        da.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        da.SelectCommand.Parameters.AddWithValue("整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))

        'データ格納場所作成
        Dim dttable As New DataTable
        'データ取得
        Try
            ' The Finally closes the connection even when the query throws.
            da.Fill(dttable)
        Finally
            cn.Close()
        End Try

        '個別指定項目　軽減率/軽減後利用者負担額/備考
        With worksheet

            'ループさせる項目数を決定
            For i = 1 To 3
                '1～3ループ１回目   軽減率
                If Not IsDBNull(dttable(0).Item("軽減率")) Then
                    ' Each pass of the loop writes the same first-row rate into one block at row
                    ' 53 plus xlExcel8 × (i − 1), so the three blocks show identical figures. The
                    ' late-bound comparison puts "1" in column 23 only when the rate equals 1.
                    .Cells(53 + xlExcel8 * (i - 1), 23) = IIf(dttable(0).Item("軽減率").ToString = 1, "1", _
                                                       "")
                    ' The rate is scaled by 100 and split into single characters. For example, 0.5
                    ' gives "050.0", so column 27 gets "5" and columns 31 and 35 get "0"; column 23
                    ' holds the hundreds digit of a rate of 1.
                    .Cells(53 + xlExcel8 * (i - 1), 27) = IIf(dttable(0).Item("軽減率").ToString = 0, "", _
                                                       Mid(Format(dttable(0).Item("軽減率").ToString * 100, "000.0"), 2, 1))
                    ' A rate of 0 leaves these digit cells blank instead of printing zeros.
                    .Cells(53 + xlExcel8 * (i - 1), 31) = IIf(dttable(0).Item("軽減率").ToString = 0, "", _
                                                       Mid(Format(dttable(0).Item("軽減率").ToString * 100, "000.0"), 3, 1))
                    ' The tenths digit comes from the "00.0" pattern's last character. For 0.125,
                    ' the scaled 12.5 gives "012.5" and "12.5", so columns 27, 31 and 35 get 1, 2
                    ' and 5.
                    .Cells(53 + xlExcel8 * (i - 1), 35) = IIf(dttable(0).Item("軽減率").ToString = 0, "", _
                                                       Right(Format(dttable(0).Item("軽減率").ToString * 100, "00.0"), 1))


                End If

            Next i
            '1～3ループ１回目　受領すべき利用者負担の総額21
            For j = 1 To 3
                ' Amounts go one row below the rate, at row 54 plus the same per-block stride.
                If Not IsDBNull(dttable(0).Item("受領すべき利用者負担の総額21").ToString) Then

                    ' Each amount is right-aligned one character per cell across six cells four
                    ' columns apart, here columns 47 to 67. The value's length picks which cells
                    ' get which digit, and the leading cells stay blank. For example, 12345
                    ' (length 5) leaves column 47 blank and puts 1, 2, 3, 4, 5 in columns 51 to
                    ' 67. When 軽減率 reads as 0, every cell is blank.
                    .Cells(54 + xlExcel8 * (j - 1), 47) = IIf(Val(dttable(0).Item("軽減率").ToString) = 0, "", _
                                            IIf(Len(dttable(0).Item("受領すべき利用者負担の総額21").ToString) = 6, Left(dttable(0).Item("受領すべき利用者負担の総額21").ToString, 1), ""))
                    .Cells(54 + xlExcel8 * (j - 1), 51) = IIf(Val(dttable(0).Item("軽減率").ToString) = 0, "", _
                                            IIf(Len(dttable(0).Item("受領すべき利用者負担の総額21").ToString) = 6, Mid(dttable(0).Item("受領すべき利用者負担の総額21").ToString, 2, 1), _
                                            IIf(Len(dttable(0).Item("受領すべき利用者負担の総額21").ToString) = 5, Left(dttable(0).Item("受領すべき利用者負担の総額21").ToString, 1), "")))
                    .Cells(54 + xlExcel8 * (j - 1), 55) = IIf(Val(dttable(0).Item("軽減率").ToString) = 0, "", _
                                            IIf(Len(dttable(0).Item("受領すべき利用者負担の総額21").ToString) = 6, Mid(dttable(0).Item("受領すべき利用者負担の総額21").ToString, 3, 1), _
                                            IIf(Len(dttable(0).Item("受領すべき利用者負担の総額21").ToString) = 5, Mid(dttable(0).Item("受領すべき利用者負担の総額21").ToString, 2, 1), _
                                            IIf(Len(dttable(0).Item("受領すべき利用者負担の総額21").ToString) = 4, Left(dttable(0).Item("受領すべき利用者負担の総額21").ToString, 1), ""))))
                    .Cells(54 + xlExcel8 * (j - 1), 59) = IIf(Val(dttable(0).Item("軽減率").ToString) = 0, "", _
                                            IIf(Len(dttable(0).Item("受領すべき利用者負担の総額21").ToString) = 6, Mid(dttable(0).Item("受領すべき利用者負担の総額21").ToString, 4, 1), _
                                            IIf(Len(dttable(0).Item("受領すべき利用者負担の総額21").ToString) = 5, Mid(dttable(0).Item("受領すべき利用者負担の総額21").ToString, 3, 1), _
                                            IIf(Len(dttable(0).Item("受領すべき利用者負担の総額21").ToString) = 4, Mid(dttable(0).Item("受領すべき利用者負担の総額21").ToString, 2, 1), _
                                            IIf(Len(dttable(0).Item("受領すべき利用者負担の総額21").ToString) = 3, Left(dttable(0).Item("受領すべき利用者負担の総額21").ToString, 1), "")))))
                    .Cells(54 + xlExcel8 * (j - 1), 63) = IIf(Val(dttable(0).Item("軽減率").ToString) = 0, "", _
                                            IIf(Len(dttable(0).Item("受領すべき利用者負担の総額21").ToString) = 6, Mid(dttable(0).Item("受領すべき利用者負担の総額21").ToString, 5, 1), _
                                            IIf(Len(dttable(0).Item("受領すべき利用者負担の総額21").ToString) = 5, Mid(dttable(0).Item("受領すべき利用者負担の総額21").ToString, 4, 1), _
                                            IIf(Len(dttable(0).Item("受領すべき利用者負担の総額21").ToString) = 4, Mid(dttable(0).Item("受領すべき利用者負担の総額21").ToString, 3, 1), _
                                            IIf(Len(dttable(0).Item("受領すべき利用者負担の総額21").ToString) = 3, Mid(dttable(0).Item("受領すべき利用者負担の総額21").ToString, 2, 1), _
                                            IIf(Len(dttable(0).Item("受領すべき利用者負担の総額21").ToString) = 2, Left(dttable(0).Item("受領すべき利用者負担の総額21").ToString, 1), ""))))))
                    ' The last digit always comes from Right, so even a one-character value such
                    ' as 0 lands in column 67.
                    .Cells(54 + xlExcel8 * (j - 1), 67) = IIf(Val(dttable(0).Item("軽減率").ToString) = 0, "", _
                                             Right(dttable(0).Item("受領すべき利用者負担の総額21").ToString, 1))

                End If                'ループさせる項目数を決定
            Next j
            ' 軽減額21 uses the same right-aligned six-cell layout in columns 71 to 91, also blanked
            ' by a zero rate.
            For k = 1 To 3
                '軽減額21
                If Not IsDBNull(dttable(0).Item("軽減額21").ToString) Then

                    .Cells(54 + xlExcel8 * (k - 1), 71) = IIf(Val(dttable(0).Item("軽減率").ToString) = 0, "", _
                           IIf(Len(dttable(0).Item("軽減額21").ToString) = 6, Left(dttable(0).Item("軽減額21").ToString, 1), ""))


                    .Cells(54 + xlExcel8 * (k - 1), 75) = IIf(Val(dttable(0).Item("軽減率").ToString) = 0, "", _
                                           IIf(Len(dttable(0).Item("軽減額21").ToString) = 6, Mid(dttable(0).Item("軽減額21").ToString, 2, 1), _
                                           IIf(Len(dttable(0).Item("軽減額21").ToString) = 5, Left(dttable(0).Item("軽減額21").ToString, 1), "")))


                    .Cells(54 + xlExcel8 * (k - 1), 79) = IIf(Val(dttable(0).Item("軽減率").ToString) = 0, "", _
                                           IIf(Len(dttable(0).Item("軽減額21").ToString) = 6, Mid(dttable(0).Item("軽減額21").ToString, 3, 1), _
                                           IIf(Len(dttable(0).Item("軽減額21").ToString) = 5, Mid(dttable(0).Item("軽減額21").ToString, 2, 1), _
                                           IIf(Len(dttable(0).Item("軽減額21").ToString) = 4, Left(dttable(0).Item("軽減額21").ToString, 1), ""))))

                    .Cells(54 + xlExcel8 * (k - 1), 83) = IIf(Val(dttable(0).Item("軽減率").ToString) = 0, "", _
                                           IIf(Len(dttable(0).Item("軽減額21").ToString) = 6, Mid(dttable(0).Item("軽減額21").ToString, 4, 1), _
                                           IIf(Len(dttable(0).Item("軽減額21").ToString) = 5, Mid(dttable(0).Item("軽減額21").ToString, 3, 1), _
                                           IIf(Len(dttable(0).Item("軽減額21").ToString) = 4, Mid(dttable(0).Item("軽減額21").ToString, 2, 1), _
                                           IIf(Len(dttable(0).Item("軽減額21").ToString) = 3, Left(dttable(0).Item("軽減額21").ToString, 1), "")))))

                    .Cells(54 + xlExcel8 * (k - 1), 87) = IIf(Val(dttable(0).Item("軽減率").ToString) = 0, "", _
                                           IIf(Len(dttable(0).Item("軽減額21").ToString) = 6, Mid(dttable(0).Item("軽減額21").ToString, 5, 1), _
                                           IIf(Len(dttable(0).Item("軽減額21").ToString) = 5, Mid(dttable(0).Item("軽減額21").ToString, 4, 1), _
                                           IIf(Len(dttable(0).Item("軽減額21").ToString) = 4, Mid(dttable(0).Item("軽減額21").ToString, 3, 1), _
                                           IIf(Len(dttable(0).Item("軽減額21").ToString) = 3, Mid(dttable(0).Item("軽減額21").ToString, 2, 1), _
                                           IIf(Len(dttable(0).Item("軽減額21").ToString) = 2, Left(dttable(0).Item("軽減額21").ToString, 1), ""))))))


                    ' The final digit of 軽減額21 always lands in column 91, whatever the length.
                    .Cells(54 + xlExcel8 * (k - 1), 91) = IIf(Val(dttable(0).Item("軽減率").ToString) = 0, "", _
                          Right(dttable(0).Item("軽減額21").ToString, 1))

                    'ループさせる項目数を決定
                End If
            Next k

            ' 軽減後利用者負担額21 follows the same layout in columns 95 to 115.
            For m = 1 To 3

                'ループ１回目　軽減後利用者負担額21
                If Not IsDBNull(dttable(0).Item("軽減後利用者負担額21").ToString) Then

                    .Cells(54 + xlExcel8 * (m - 1), 95) = IIf(Val(dttable(0).Item("軽減率").ToString) = 0, "", _
                                            IIf(Len(dttable(0).Item("軽減後利用者負担額21").ToString) = 6, Left(dttable(0).Item("軽減後利用者負担額21").ToString, 1), ""))

                    .Cells(54 + xlExcel8 * (m - 1), 99) = IIf(Val(dttable(0).Item("軽減率").ToString) = 0, "", _
                                             IIf(Len(dttable(0).Item("軽減後利用者負担額21").ToString) = 6, Mid(dttable(0).Item("軽減後利用者負担額21").ToString, 2, 1), _
                                             IIf(Len(dttable(0).Item("軽減後利用者負担額21").ToString) = 5, Left(dttable(0).Item("軽減後利用者負担額21").ToString, 1), "")))

                    .Cells(54 + xlExcel8 * (m - 1), 103) = IIf(Val(dttable(0).Item("軽減率").ToString) = 0, "", _
                                             IIf(Len(dttable(0).Item("軽減後利用者負担額21").ToString) = 6, Mid(dttable(0).Item("軽減後利用者負担額21").ToString, 3, 1), _
                                             IIf(Len(dttable(0).Item("軽減後利用者負担額21").ToString) = 5, Mid(dttable(0).Item("軽減後利用者負担額21").ToString, 2, 1), _
                                             IIf(Len(dttable(0).Item("軽減後利用者負担額21").ToString) = 4, Left(dttable(0).Item("軽減後利用者負担額21").ToString, 1), ""))))

                    .Cells(54 + xlExcel8 * (m - 1), 107) = IIf(Val(dttable(0).Item("軽減率").ToString) = 0, "", _
                                             IIf(Len(dttable(0).Item("軽減後利用者負担額21").ToString) = 6, Mid(dttable(0).Item("軽減後利用者負担額21").ToString, 4, 1), _
                                             IIf(Len(dttable(0).Item("軽減後利用者負担額21").ToString) = 5, Mid(dttable(0).Item("軽減後利用者負担額21").ToString, 3, 1), _
                                             IIf(Len(dttable(0).Item("軽減後利用者負担額21").ToString) = 4, Mid(dttable(0).Item("軽減後利用者負担額21").ToString, 2, 1), _
                                             IIf(Len(dttable(0).Item("軽減後利用者負担額21").ToString) = 3, Left(dttable(0).Item("軽減後利用者負担額21").ToString, 1), "")))))

                    .Cells(54 + xlExcel8 * (m - 1), 111) = IIf(Val(dttable(0).Item("軽減率").ToString) = 0, "", _
                                             IIf(Len(dttable(0).Item("軽減後利用者負担額21").ToString) = 6, Mid(dttable(0).Item("軽減後利用者負担額21").ToString, 5, 1), _
                                             IIf(Len(dttable(0).Item("軽減後利用者負担額21").ToString) = 5, Mid(dttable(0).Item("軽減後利用者負担額21").ToString, 4, 1), _
                                             IIf(Len(dttable(0).Item("軽減後利用者負担額21").ToString) = 4, Mid(dttable(0).Item("軽減後利用者負担額21").ToString, 3, 1), _
                                             IIf(Len(dttable(0).Item("軽減後利用者負担額21").ToString) = 3, Mid(dttable(0).Item("軽減後利用者負担額21").ToString, 2, 1), _
                                             IIf(Len(dttable(0).Item("軽減後利用者負担額21").ToString) = 2, Left(dttable(0).Item("軽減後利用者負担額21").ToString, 1), ""))))))

                    ' The final digit of this amount always lands in column 115.
                    .Cells(54 + xlExcel8 * (m - 1), 115) = IIf(Val(dttable(0).Item("軽減率").ToString) = 0, "", _
                                             Right(dttable(0).Item("軽減後利用者負担額21").ToString, 1))


                End If
            Next m

            '備考
            For n = 1 To 3
                ' 備考21 goes whole into column 119 of each block's amount row. It is gated only by
                ' the rate, so a zero rate hides it too.
                .Cells(54 + xlExcel8 * (n - 1), 119) = IIf(Val(dttable(0).Item("軽減率").ToString) = 0, "", dttable(0).Item("備考21").ToString) '1～3ループ１回目　備考

            Next n

            ' Column 127 gets 3 on three rows, and column 136 gets 1, 2 and 1. The first of those
            ' rows is addressed by the xlExcel8 constant itself, the others by the literal
            ' products 56 × 2 and 56 × 3.
            .Cells(xlExcel8, 127) = 3
            .Cells(xlExcel8, 136) = 1

            .Cells(56 * 2, 127) = 3
            .Cells(56 * 2, 136) = 2

            .Cells(56 * 3, 127) = 3
            .Cells(56 * 3, 136) = 1

        End With                   '個別指定項目　軽減率/軽減後利用者負担額/備考


        ' Prompts are switched off so SaveAs can replace the existing file without stopping on a
        ' dialog.
        appExcel.DisplayAlerts = False

        ' Version is a string compared with 12.0, so the save and close below happen only when
        ' Excel reports version 12 or later.
        If appExcel.Version >= 12.0 Then
            ' SpecialFolder.MyDocuments and SpecialFolder.Personal name the same folder, so this
            ' path equals the file opened at the start and SaveAs overwrites it as .xlsx.
            strFilePath = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\居宅サービス介護給付費明細書（様式第三複数公費1）" & "(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ")" & ".xlsx"
            appExcel.ActiveWorkbook.SaveAs(strFilePath)
            提供サービス_実績フォロー.Cursor = Cursors.Default

            ' The form's cursor is reset before the close, and Close(True) saves once more to the
            ' path just written.
            appExcel.ActiveWorkbook.Close(True)
        End If


        ' Alerts are restored for the Excel instance before it is quit.
        appExcel.DisplayAlerts = True
        Catch
            ' On any error the workbook is closed without saving, so a half-filled sheet is not
            ' written, then Throw rethrows the original exception.
            If workbook IsNot Nothing Then workbook.Close(False)
            Throw
        Finally
        ' The Finally block runs on success and failure alike, handing each COM wrapper to
        ' MRComObject with child objects before their parents.
        If worksheet IsNot Nothing Then MRComObject(worksheet, False)
        If worksheets IsNot Nothing Then MRComObject(worksheets, False)
        If workbook IsNot Nothing Then MRComObject(workbook, False)
        If workbooks IsNot Nothing Then MRComObject(workbooks, False)
        ' Quit ends the hidden instance started at the top of the method; the application object
        ' is handed to MRComObject only after that.
        appExcel.Quit()
        MRComObject(appExcel, False)
        End Try
    End Sub

End Module
