' Reads one record for the chosen month and reference number from the 様式第三 table of an Access
' database and copies its reduction rate, amounts and remarks into a workbook that must already
' exist in the user's Documents folder. The file name and both query keys come from controls on
' the form 提供サービス_実績フォロー. Each value is written three times, into blocks 56 rows apart on the
' first worksheet. Excel then saves the workbook over itself and closes it, quits, and its COM
' references are released from child to parent.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Partial Module 帳票サービス提供証明書3複数公費3作成

    ''' <summary>
    ''' Runs the whole job in one pass. Excel is started and quit inside this call, so nothing is
    ''' kept between calls.
    ''' </summary>
    Sub 様式第三5()

        'EXCEL処理
        Dim objXLBooks As Excel.Workbooks
        Dim objXLBook As Excel.Workbook
        Dim objXLApp As Excel.Application
        Dim winPath As String
        Dim oSheets As Excel.Sheets
        Dim 文字列 As String


        ' The object created from this ProgId is used as the Excel application for the whole
        ' routine, so every workbook below lives in this hidden instance.
        Dim xlsApobj As Guid = New Guid("00024500-0000-0000-C000-000000000046")
        'COMオブジェクトの作成
        objXLApp = CreateObject("Excel.Application")

        objXLBooks = objXLApp.Workbooks
        ' The path is Documents\サービス提供証明書3複数公費1(name_month).xlsx. Workbooks.Open raises a COM
        ' error if that file is missing, because nothing here creates it.
        Dim w_str文字列() As String = New String(4) {}
        w_str文字列(0) = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書3複数公費1("
        w_str文字列(1) = 提供サービス_実績フォロー.氏名.Text
        w_str文字列(2) = "_"
        w_str文字列(3) = 提供サービス_実績フォロー.cbo実施年月.Text
        w_str文字列(4) = ").xlsx"
        winPath = String.Concat(w_str文字列)
        ' The third argument is ReadOnly, set to False so the later SaveAs can write over the same
        ' file.
        objXLBook = objXLBooks.Open(winPath, , False)
        oSheets = objXLBook.Worksheets
        ' Only the first worksheet is filled. All three blocks sit on it.
        Dim objSheet As Microsoft.Office.Interop.Excel.Worksheet = oSheets(1)

        objXLApp.Visible = False

        'Excelシートの表示、非表示
        objXLApp.Visible = False


        'データベースおよびデータセットを指定
        Dim Con As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Con.Open()
        ' OleDb binds "?" placeholders by position, not by name. The two AddWithValue calls must
        ' stay in the same order as the placeholders, month first.
        Dim MyAdapter1 As OleDbDataAdapter = New OleDbDataAdapter( _
            "SELECT * FROM 様式第三 WHERE 実施年月=? AND 整理番号 =?", Con)
        MyAdapter1.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val turns the reference-number text into a number. Text that is not numeric becomes 0,
        ' which then matches only a record numbered 0.
        MyAdapter1.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
        Dim MyDS As DataTable = New DataTable()
        MyAdapter1.Fill(MyDS)

        'スペースの位置を調整する
        '【軽減率】
        With objSheet
            ' Only Rows(0) is read, so the code relies on the query returning at least one row.
            ' With i = 1, 2 and 3, the rate row is 53, 109 and 165.
            For i As Integer = 1 To 3 Step 1
                If Not IsDBNull(MyDS.Rows(0).Item("軽減率")) Then
                    ' The text is compared with the number 1, so only a rate of exactly 1 puts "1"
                    ' in column 23. Column 23 then stands in for the hundreds digit of 100.
                    .Cells(53 + 56 * (i - 1), 23).Value = IIf(MyDS.Rows(0).Item("軽減率").ToString = 1, "1", "")
                    ' The rate is multiplied by 100 and its digits, to one decimal place, are split
                    ' over columns 27, 31 and 35. A zero rate blanks all three.
                    .Cells(53 + 56 * (i - 1), 27).Value = IIf(MyDS.Rows(0).Item("軽減率").ToString = 0, "", Mid(Format(MyDS.Rows(0).Item("軽減率").ToString * 100, "000.0"), 2, 1))
                    ' For example, a rate of 0.25 becomes 25, formatted "025.0". Columns 27, 31
                    ' and 35 receive "2", "5" and "0".
                    .Cells(53 + 56 * (i - 1), 31) = IIf(MyDS.Rows(0).Item("軽減率").ToString = 0, "", Mid(Format(MyDS.Rows(0).Item("軽減率").ToString * 100, "000.0"), 3, 1))
                    .Cells(53 + 56 * (i - 1), 35).Value = IIf(MyDS.Rows(0).Item("軽減率").ToString = 0, "", Right(Format(MyDS.Rows(0).Item("軽減率").ToString * 100, "000.0"), 1))
                End If
            Next

            '【受領すべき利用者負担の総額】
            For i As Integer = 1 To 3 Step 1
                If Not IsDBNull(MyDS.Rows(0).Item("受領すべき利用者負担の総額21").ToString) Then
                    ' The amount is right-aligned over six columns, 47 to 67 in steps of 4. For
                    ' example, 12345 (length 5) leaves column 47 blank and puts 1 to 5 in columns
                    ' 51 to 67. Any cell stays blank when the rate is 0.
                    .Cells(54 + 56 * (i - 1), 47).Value = IIf(Val(MyDS.Rows(0).Item("軽減率").ToString) = 0, "", IIf(Len(MyDS.Rows(0).Item("受領すべき利用者負担の総額21").ToString) = 6, Left(MyDS.Rows(0).Item("受領すべき利用者負担の総額21").ToString, 1), ""))
                    .Cells(54 + 56 * (i - 1), 51).Value = IIf(Val(MyDS.Rows(0).Item("軽減率").ToString) = 0, "", IIf(Len(MyDS.Rows(0).Item("受領すべき利用者負担の総額21").ToString) = 6, Mid(MyDS.Rows(0).Item("受領すべき利用者負担の総額21").ToString, 2, 1), IIf(Len(MyDS.Rows(0).Item("受領すべき利用者負担の総額21").ToString) = 5, Left(MyDS.Rows(0).Item("受領すべき利用者負担の総額21").ToString, 1), "")))
                    .Cells(54 + 56 * (i - 1), 55).Value = IIf(Val(MyDS.Rows(0).Item("軽減率").ToString) = 0, "", IIf(Len(MyDS.Rows(0).Item("受領すべき利用者負担の総額21").ToString) = 6, Mid(MyDS.Rows(0).Item("受領すべき利用者負担の総額21").ToString, 3, 1), IIf(Len(MyDS.Rows(0).Item("受領すべき利用者負担の総額21").ToString) = 5, Mid(MyDS.Rows(0).Item("受領すべき利用者負担の総額21").ToString, 2, 1), IIf(Len(MyDS.Rows(0).Item("受領すべき利用者負担の総額21").ToString) = 4, Left(MyDS.Rows(0).Item("受領すべき利用者負担の総額21").ToString, 1), ""))))
                    .Cells(54 + 56 * (i - 1), 59).Value = IIf(Val(MyDS.Rows(0).Item("軽減率").ToString) = 0, "", IIf(Len(MyDS.Rows(0).Item("受領すべき利用者負担の総額21").ToString) = 6, Mid(MyDS.Rows(0).Item("受領すべき利用者負担の総額21").ToString, 4, 1), IIf(Len(MyDS.Rows(0).Item("受領すべき利用者負担の総額21").ToString) = 5, Mid(MyDS.Rows(0).Item("受領すべき利用者負担の総額21").ToString, 3, 1), IIf(Len(MyDS.Rows(0).Item("受領すべき利用者負担の総額21").ToString) = 4, Mid(MyDS.Rows(0).Item("受領すべき利用者負担の総額21").ToString, 2, 1), IIf(Len(MyDS.Rows(0).Item("受領すべき利用者負担の総額21").ToString) = 3, Left(MyDS.Rows(0).Item("受領すべき利用者負担の総額21").ToString, 1), "")))))
                    .Cells(54 + 56 * (i - 1), 63).Value = IIf(Val(MyDS.Rows(0).Item("軽減率").ToString) = 0, "", IIf(Len(MyDS.Rows(0).Item("受領すべき利用者負担の総額21").ToString) = 6, Mid(MyDS.Rows(0).Item("受領すべき利用者負担の総額21").ToString, 5, 1), IIf(Len(MyDS.Rows(0).Item("受領すべき利用者負担の総額21").ToString) = 5, Mid(MyDS.Rows(0).Item("受領すべき利用者負担の総額21").ToString, 4, 1), IIf(Len(MyDS.Rows(0).Item("受領すべき利用者負担の総額21").ToString) = 4, Mid(MyDS.Rows(0).Item("受領すべき利用者負担の総額21").ToString, 3, 1), IIf(Len(MyDS.Rows(0).Item("受領すべき利用者負担の総額21").ToString) = 3, Mid(MyDS.Rows(0).Item("受領すべき利用者負担の総額21").ToString, 2, 1), IIf(Len(MyDS.Rows(0).Item("受領すべき利用者負担の総額21").ToString) = 2, Left(MyDS.Rows(0).Item("受領すべき利用者負担の総額21").ToString, 1), ""))))))
                    ' The last character always goes to column 67. A value longer than six
                    ' characters fills only this cell, and the five cells before it stay blank.
                    .Cells(54 + 56 * (i - 1), 67).Value = IIf(Val(MyDS.Rows(0).Item("軽減率").ToString) = 0, "", Right(MyDS.Rows(0).Item("受領すべき利用者負担の総額21").ToString, 1))
                End If
            Next

            '【軽減額】
            For i As Integer = 1 To 3 Step 1
                If Not IsDBNull(MyDS.Rows(0).Item("軽減額21").ToString) Then
                    ' The reduction amount uses the same right-aligned six-digit layout in columns
                    ' 71 to 91. It is also blanked when the rate is 0.
                    .Cells(54 + 56 * (i - 1), 71).Value = IIf(Val(MyDS.Rows(0).Item("軽減率").ToString) = 0, "", IIf(Len(MyDS.Rows(0).Item("軽減額21").ToString) = 6, Left(MyDS.Rows(0).Item("軽減額21").ToString, 1), ""))
                    .Cells(54 + 56 * (i - 1), 75).Value = IIf(Val(MyDS.Rows(0).Item("軽減率").ToString) = 0, "", IIf(Len(MyDS.Rows(0).Item("軽減額21").ToString) = 6, Mid(MyDS.Rows(0).Item("軽減額21").ToString, 2, 1), IIf(Len(MyDS.Rows(0).Item("軽減額21").ToString) = 5, Left(MyDS.Rows(0).Item("軽減額21").ToString, 1), "")))
                    .Cells(54 + 56 * (i - 1), 79).Value = IIf(Val(MyDS.Rows(0).Item("軽減率").ToString) = 0, "", IIf(Len(MyDS.Rows(0).Item("軽減額21").ToString) = 6, Mid(MyDS.Rows(0).Item("軽減額21").ToString, 3, 1), IIf(Len(MyDS.Rows(0).Item("軽減額21").ToString) = 5, Mid(MyDS.Rows(0).Item("軽減額21").ToString, 2, 1), IIf(Len(MyDS.Rows(0).Item("軽減額21").ToString) = 4, Left(MyDS.Rows(0).Item("軽減額21").ToString, 1), ""))))
                    .Cells(54 + 56 * (i - 1), 83).Value = IIf(Val(MyDS.Rows(0).Item("軽減率").ToString) = 0, "", IIf(Len(MyDS.Rows(0).Item("軽減額21").ToString) = 6, Mid(MyDS.Rows(0).Item("軽減額21").ToString, 4, 1), IIf(Len(MyDS.Rows(0).Item("軽減額21").ToString) = 5, Mid(MyDS.Rows(0).Item("軽減額21").ToString, 3, 1), IIf(Len(MyDS.Rows(0).Item("軽減額21").ToString) = 4, Mid(MyDS.Rows(0).Item("軽減額21").ToString, 2, 1), IIf(Len(MyDS.Rows(0).Item("軽減額21").ToString) = 3, Left(MyDS.Rows(0).Item("軽減額21").ToString, 1), "")))))
                    .Cells(54 + 56 * (i - 1), 87).Value = IIf(Val(MyDS.Rows(0).Item("軽減率").ToString) = 0, "", IIf(Len(MyDS.Rows(0).Item("軽減額21").ToString) = 6, Mid(MyDS.Rows(0).Item("軽減額21").ToString, 5, 1), IIf(Len(MyDS.Rows(0).Item("軽減額21").ToString) = 5, Mid(MyDS.Rows(0).Item("軽減額21").ToString, 4, 1), IIf(Len(MyDS.Rows(0).Item("軽減額21").ToString) = 4, Mid(MyDS.Rows(0).Item("軽減額21").ToString, 3, 1), IIf(Len(MyDS.Rows(0).Item("軽減額21").ToString) = 3, Mid(MyDS.Rows(0).Item("軽減額21").ToString, 2, 1), IIf(Len(MyDS.Rows(0).Item("軽減額21").ToString) = 2, Left(MyDS.Rows(0).Item("軽減額21").ToString, 1), ""))))))
                    .Cells(54 + 56 * (i - 1), 91).Value = IIf(Val(MyDS.Rows(0).Item("軽減率").ToString) = 0, "", Right(MyDS.Rows(0).Item("軽減額21").ToString, 1))
                End If
            Next

            '【軽減後利用者負担額】
            For i As Integer = 1 To 3 Step 1
                If Not IsDBNull(MyDS.Rows(0).Item("軽減後利用者負担額21").ToString) Then
                    ' The amount after reduction uses the same layout in columns 95 to 115.
                    .Cells(54 + 56 * (i - 1), 95).Value = IIf(Val(MyDS.Rows(0).Item("軽減率").ToString) = 0, "", IIf(Len(MyDS.Rows(0).Item("軽減後利用者負担額21").ToString) = 6, Left(MyDS.Rows(0).Item("軽減後利用者負担額21").ToString, 1), ""))
                    .Cells(54 + 56 * (i - 1), 99).Value = IIf(Val(MyDS.Rows(0).Item("軽減率").ToString) = 0, "", IIf(Len(MyDS.Rows(0).Item("軽減後利用者負担額21").ToString) = 6, Mid(MyDS.Rows(0).Item("軽減後利用者負担額21").ToString, 2, 1), IIf(Len(MyDS.Rows(0).Item("軽減後利用者負担額21").ToString) = 5, Left(MyDS.Rows(0).Item("軽減後利用者負担額21").ToString, 1), "")))
                    .Cells(54 + 56 * (i - 1), 103).Value = IIf(Val(MyDS.Rows(0).Item("軽減率").ToString) = 0, "", IIf(Len(MyDS.Rows(0).Item("軽減後利用者負担額21").ToString) = 6, Mid(MyDS.Rows(0).Item("軽減後利用者負担額21").ToString, 3, 1), IIf(Len(MyDS.Rows(0).Item("軽減後利用者負担額21").ToString) = 5, Mid(MyDS.Rows(0).Item("軽減後利用者負担額21").ToString, 2, 1), IIf(Len(MyDS.Rows(0).Item("軽減後利用者負担額21").ToString) = 4, Left(MyDS.Rows(0).Item("軽減後利用者負担額21").ToString, 1), ""))))
                    .Cells(54 + 56 * (i - 1), 107).Value = IIf(Val(MyDS.Rows(0).Item("軽減率").ToString) = 0, "", IIf(Len(MyDS.Rows(0).Item("軽減後利用者負担額21").ToString) = 6, Mid(MyDS.Rows(0).Item("軽減後利用者負担額21").ToString, 4, 1), IIf(Len(MyDS.Rows(0).Item("軽減後利用者負担額21").ToString) = 5, Mid(MyDS.Rows(0).Item("軽減後利用者負担額21").ToString, 3, 1), IIf(Len(MyDS.Rows(0).Item("軽減後利用者負担額21").ToString) = 4, Mid(MyDS.Rows(0).Item("軽減後利用者負担額21").ToString, 2, 1), IIf(Len(MyDS.Rows(0).Item("軽減後利用者負担額21").ToString) = 3, Left(MyDS.Rows(0).Item("軽減後利用者負担額21").ToString, 1), "")))))
                    .Cells(54 + 56 * (i - 1), 111).Value = IIf(Val(MyDS.Rows(0).Item("軽減率").ToString) = 0, "", IIf(Len(MyDS.Rows(0).Item("軽減後利用者負担額21").ToString) = 6, Mid(MyDS.Rows(0).Item("軽減後利用者負担額21").ToString, 5, 1), IIf(Len(MyDS.Rows(0).Item("軽減後利用者負担額21").ToString) = 5, Mid(MyDS.Rows(0).Item("軽減後利用者負担額21").ToString, 4, 1), IIf(Len(MyDS.Rows(0).Item("軽減後利用者負担額21").ToString) = 4, Mid(MyDS.Rows(0).Item("軽減後利用者負担額21").ToString, 3, 1), IIf(Len(MyDS.Rows(0).Item("軽減後利用者負担額21").ToString) = 3, Mid(MyDS.Rows(0).Item("軽減後利用者負担額21").ToString, 2, 1), IIf(Len(MyDS.Rows(0).Item("軽減後利用者負担額21").ToString) = 2, Left(MyDS.Rows(0).Item("軽減後利用者負担額21").ToString, 1), ""))))))
                    .Cells(54 + 56 * (i - 1), 115).Value = IIf(Val(MyDS.Rows(0).Item("軽減率").ToString) = 0, "", Right(MyDS.Rows(0).Item("軽減後利用者負担額21").ToString, 1))
                End If
            Next

            '【備考】
            For i As Integer = 1 To 3 Step 1
                ' The remarks text goes whole into column 119 of each block. A database null
                ' becomes an empty string through ToString.
                .Cells(54 + 56 * (i - 1), 119).Value = IIf(Val(MyDS.Rows(0).Item("軽減率").ToString) = 0, "", MyDS.Rows(0).Item("備考21").ToString)
            Next

            ' Each block's footer row (56, 112, 168) gets 3 in column 127. Column 136 gets 1, 2
            ' and 1 in turn.
            .Cells(56, 127) = 3
            .Cells(56, 136) = 1
            .Cells(112, 127) = 3
            .Cells(112, 136) = 2
            .Cells(168, 127) = 3
            .Cells(168, 136) = 1

        End With

        ' Turning alerts off lets SaveAs replace the existing file without asking the user.
        objXLApp.DisplayAlerts = False
        ' Saving and closing happen only when the Excel version is 12 or later. Otherwise the
        ' edits are never saved, and the workbook is simply discarded when Excel quits.
        If CDbl(objXLApp.Version) >= 12 Then
            w_str文字列 = New String(5) {}
            w_str文字列(0) = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            w_str文字列(1) = "\サービス提供証明書3複数公費1("
            w_str文字列(2) = 提供サービス_実績フォロー.氏名.Text
            w_str文字列(3) = "_"
            w_str文字列(4) = 提供サービス_実績フォロー.cbo実施年月.Text
            w_str文字列(5) = ").xlsx"
            文字列 = String.Concat(w_str文字列)
            ' This saves back under the same name in the Documents folder.
            objXLApp.ActiveWorkbook.SaveAs(文字列)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' The workbook was just saved by SaveAs, so SaveChanges here writes the same contents
            ' again before closing.
            objXLApp.ActiveWorkbook.Close(SaveChanges:=True)
        End If

        ' Alerts are turned back on before Excel quits, because the setting belongs to this
        ' instance.
        objXLApp.DisplayAlerts = True

        ' References are released from the innermost object outward: sheet, sheets, book, books.
        ' Only then is the application released, so no child object still holds Excel open.
        MRComObject(objSheet, False) '「Microsoft.Office.Interop.Excel.Worksheet」型のメモリ解放
        MRComObject(oSheets, False) '「Sheets型」のメモリ解放
        MRComObject(objXLBook, False) 'これが「WorkBook型」のメモリ解放
        MRComObject(objXLBooks, False) '「Workbooks型」のメモリ解放
        ' Quit must come before the application reference is released, because the call needs that
        ' reference. Without it the hidden Excel process would stay alive.
        objXLApp.Quit() '【Excel アプリケーションを終了】
        MRComObject(objXLApp, False) '【EXCEL (WorkBooks) のメモリ解放】


    End Sub

End Module
