' Fills the reduction section of an existing Excel workbook in the user's Documents folder with
' one database record, then saves it back under the same name. The workbook path and both query
' keys come from controls on the 提供サービス_実績フォロー form, so the file named by those controls must
' already exist. The first row from a Jet query on the 様式第三 table supplies every value. Each value
' is written twice, into two row blocks that are xlExcel8 rows apart. Excel runs hidden, and the
' Finally block releases the COM objects and quits Excel whether or not writing succeeds.
Imports Excel = Microsoft.Office.Interop.Excel

Partial Module 帳票様式第三複数公費2作成

    ''' <summary>
    ''' Any failure from opening the file, running the query or converting a cell value reaches the
    ''' caller, but only after Excel has been quit.
    ''' </summary>
    Public Sub 様式第三5()

        'Excelオブジェクト
        Dim xlApp As Excel.Application
        Dim xlBooks As Excel.Workbooks
        Dim xlBook As Excel.Workbook
        Dim xlSheets As Excel.Sheets
        Dim xlSheet As Excel.Worksheet
        Dim xlRange As Excel.Range

        'オブジェクト変数に代入
        xlApp = New Excel.Application
        Try
        xlBooks = xlApp.Workbooks
        'エクセルファイル名の指定
        Dim strBookName1 As String

        ' Open fails if no file exists at this path. The later SaveAs rebuilds the same path, so
        ' the workbook is overwritten in place.
        strBookName1 = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第三複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

        ' The third argument is ReadOnly, so passing False opens the workbook for writing.
        xlBook = xlBooks.Open(strBookName1, , False)
        'シートを指定する
        xlSheets = xlBook.Worksheets
        ' Only the first worksheet is filled; Item counts from 1.
        xlSheet = xlSheets.Item(1)

        xlApp.Visible = False
        'エクセル操作
        xlApp.Visible = False

        'データベース接続オブジェクト
        Dim cnData As System.Data.OleDb.OleDbConnection
        'データアダプタオブジェクト
        Dim daData As System.Data.OleDb.OleDbDataAdapter
        'データテーブルオブジェクト
        Dim dtData As System.Data.DataTable

        'データベース接続,アダプタの設定
        cnData = New System.Data.OleDb.OleDbConnection _
            ("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        cnData.Open()
        ' Jet binds each ? placeholder by position, not by name, so the two AddWithValue calls
        ' below must stay in the same order as the placeholders.
        daData = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第三 WHERE 実施年月=? AND 整理番号 =?", cnData)
        '抽出に使うパラメータの設定
        daData.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val reads only the leading numeric part of the text, so "12a" queries 12, and an empty
        ' or non-numeric box queries 0.
        daData.SelectCommand.Parameters.AddWithValue("整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
        dtData = New DataTable()
        ' The inner Finally closes the connection even when Fill throws. Fill copies the rows into
        ' memory, so nothing below needs the connection.
        Try
            daData.Fill(dtData)
        Finally
            cnData.Close()
        End Try
        'テーブルのデータをセルに書き出す
        With xlSheet
            ' Each of these loops runs twice with identical values. With i=1 it writes row 53 (row
            ' 54 for the amounts), and with i=2 it writes the same columns xlExcel8 rows further
            ' down. Every dtData(0) read throws if the query found no row, and that exception
            ' reaches the outer Catch.
            For i As Integer = 1 To 2 Step 1
                ' The rate is written as a percentage to one decimal place, one digit per cell:
                ' tens, ones and tenths. For 0.5, 50.0 gives 5 in column 27, 0 in column 31 and 0
                ' in column 35. A rate of 0 leaves all three cells empty.
                If IsDBNull(dtData(0)("軽減率").ToString()) = False Then
                    ' Column 23 gets "1" only when the rate is exactly 1. The digit cells then
                    ' take 0, 0 and 0 from "100.0".
                    .Cells(53 + xlExcel8 * (i - 1), 23) = IIf(CDbl(dtData(0)("軽減率").ToString()) = 1, "1", "")
                    .Cells(53 + xlExcel8 * (i - 1), 27) = IIf(CDbl(dtData(0)("軽減率").ToString()) = 0, "", Mid(Format(CDbl(dtData(0)("軽減率").ToString()) * 100, "000.0"), 2, 1))
                    .Cells(53 + xlExcel8 * (i - 1), 31) = IIf(CDbl(dtData(0)("軽減率").ToString()) = 0, "", Mid(Format(CDbl(dtData(0)("軽減率").ToString()) * 100, "000.0"), 3, 1))
                    .Cells(53 + xlExcel8 * (i - 1), 35) = IIf(CDbl(dtData(0)("軽減率").ToString()) = 0, "", Right(Format(CDbl(dtData(0)("軽減率").ToString()) * 100, "000.0"), 1))
                End If
            Next

            For i As Integer = 1 To 2 Step 1
                If IsDBNull(dtData(0)("受領すべき利用者負担の総額21").ToString()) = False Then
                    ' The amount's text is right-aligned over six cells, columns 47 to 67 in steps
                    ' of 4, one character per cell, by testing its length. For "1234", columns 47
                    ' and 51 stay empty and columns 55, 59, 63 and 67 get 1, 2, 3 and 4. Text
                    ' longer than six characters fills only column 67. A rate of 0 blanks all six
                    ' cells, whatever the amount.
                    .Cells(54 + xlExcel8 * (i - 1), 47) = IIf(CDbl(dtData(0)("軽減率").ToString()) = 0, "", IIf(Len(dtData(0)("受領すべき利用者負担の総額21").ToString()) = 6, Left(dtData(0)("受領すべき利用者負担の総額21").ToString(), 1), ""))
                    .Cells(54 + xlExcel8 * (i - 1), 51) = IIf(CDbl(dtData(0)("軽減率").ToString()) = 0, "", IIf(Len(dtData(0)("受領すべき利用者負担の総額21").ToString()) = 6, Mid(dtData(0)("受領すべき利用者負担の総額21").ToString(), 2, 1), IIf(Len(dtData(0)("受領すべき利用者負担の総額21").ToString()) = 5, Left(dtData(0)("受領すべき利用者負担の総額21").ToString(), 1), "")))
                    .Cells(54 + xlExcel8 * (i - 1), 55) = IIf(CDbl(dtData(0)("軽減率").ToString()) = 0, "", IIf(Len(dtData(0)("受領すべき利用者負担の総額21").ToString()) = 6, Mid(dtData(0)("受領すべき利用者負担の総額21").ToString(), 3, 1), IIf(Len(dtData(0)("受領すべき利用者負担の総額21").ToString()) = 5, Mid(dtData(0)("受領すべき利用者負担の総額21").ToString(), 2, 1), IIf(Len(dtData(0)("受領すべき利用者負担の総額21").ToString()) = 4, Left(dtData(0)("受領すべき利用者負担の総額21").ToString(), 1), ""))))
                    .Cells(54 + xlExcel8 * (i - 1), 59) = IIf(CDbl(dtData(0)("軽減率").ToString()) = 0, "", IIf(Len(dtData(0)("受領すべき利用者負担の総額21").ToString()) = 6, Mid(dtData(0)("受領すべき利用者負担の総額21").ToString(), 4, 1), IIf(Len(dtData(0)("受領すべき利用者負担の総額21").ToString()) = 5, Mid(dtData(0)("受領すべき利用者負担の総額21").ToString(), 3, 1), IIf(Len(dtData(0)("受領すべき利用者負担の総額21").ToString()) = 4, Mid(dtData(0)("受領すべき利用者負担の総額21").ToString(), 2, 1), IIf(Len(dtData(0)("受領すべき利用者負担の総額21").ToString()) = 3, Left(dtData(0)("受領すべき利用者負担の総額21").ToString(), 1), "")))))
                    .Cells(54 + xlExcel8 * (i - 1), 63) = IIf(CDbl(dtData(0)("軽減率").ToString()) = 0, "", IIf(Len(dtData(0)("受領すべき利用者負担の総額21").ToString()) = 6, Mid(dtData(0)("受領すべき利用者負担の総額21").ToString(), 5, 1), IIf(Len(dtData(0)("受領すべき利用者負担の総額21").ToString()) = 5, Mid(dtData(0)("受領すべき利用者負担の総額21").ToString(), 4, 1), IIf(Len(dtData(0)("受領すべき利用者負担の総額21").ToString()) = 4, Mid(dtData(0)("受領すべき利用者負担の総額21").ToString(), 3, 1), IIf(Len(dtData(0)("受領すべき利用者負担の総額21").ToString()) = 3, Mid(dtData(0)("受領すべき利用者負担の総額21").ToString(), 2, 1), IIf(Len(dtData(0)("受領すべき利用者負担の総額21").ToString()) = 2, Left(dtData(0)("受領すべき利用者負担の総額21").ToString(), 1), ""))))))
                    ' Right always takes the last character, so even a one-digit amount lands in
                    ' this column.
                    .Cells(54 + xlExcel8 * (i - 1), 67) = IIf(CDbl(dtData(0)("軽減率").ToString()) = 0, "", Right(dtData(0)("受領すべき利用者負担の総額21").ToString(), 1))
                End If
            Next

            For i As Integer = 1 To 2 Step 1
                If IsDBNull(dtData(0)("軽減額21").ToString()) = False Then
                    ' This uses the same six-cell right alignment, on columns 71 to 91. A 軽減額21 of
                    ' "500" puts 5, 0 and 0 in columns 83, 87 and 91.
                    .Cells(54 + xlExcel8 * (i - 1), 71) = IIf(CDbl(dtData(0)("軽減率").ToString()) = 0, "", IIf(Len(dtData(0)("軽減額21").ToString()) = 6, Left(dtData(0)("軽減額21").ToString(), 1), ""))
                    .Cells(54 + xlExcel8 * (i - 1), 75) = IIf(CDbl(dtData(0)("軽減率").ToString()) = 0, "", IIf(Len(dtData(0)("軽減額21").ToString()) = 6, Mid(dtData(0)("軽減額21").ToString(), 2, 1), IIf(Len(dtData(0)("軽減額21").ToString()) = 5, Left(dtData(0)("軽減額21").ToString(), 1), "")))
                    .Cells(54 + xlExcel8 * (i - 1), 79) = IIf(CDbl(dtData(0)("軽減率").ToString()) = 0, "", IIf(Len(dtData(0)("軽減額21").ToString()) = 6, Mid(dtData(0)("軽減額21").ToString(), 3, 1), IIf(Len(dtData(0)("軽減額21").ToString()) = 5, Mid(dtData(0)("軽減額21").ToString(), 2, 1), IIf(Len(dtData(0)("軽減額21").ToString()) = 4, Left(dtData(0)("軽減額21").ToString(), 1), ""))))
                    .Cells(54 + xlExcel8 * (i - 1), 83) = IIf(CDbl(dtData(0)("軽減率").ToString()) = 0, "", IIf(Len(dtData(0)("軽減額21").ToString()) = 6, Mid(dtData(0)("軽減額21").ToString(), 4, 1), IIf(Len(dtData(0)("軽減額21").ToString()) = 5, Mid(dtData(0)("軽減額21").ToString(), 3, 1), IIf(Len(dtData(0)("軽減額21").ToString()) = 4, Mid(dtData(0)("軽減額21").ToString(), 2, 1), IIf(Len(dtData(0)("軽減額21").ToString()) = 3, Left(dtData(0)("軽減額21").ToString(), 1), "")))))
                    .Cells(54 + xlExcel8 * (i - 1), 87) = IIf(CDbl(dtData(0)("軽減率").ToString()) = 0, "", IIf(Len(dtData(0)("軽減額21").ToString()) = 6, Mid(dtData(0)("軽減額21").ToString(), 5, 1), IIf(Len(dtData(0)("軽減額21").ToString()) = 5, Mid(dtData(0)("軽減額21").ToString(), 4, 1), IIf(Len(dtData(0)("軽減額21").ToString()) = 4, Mid(dtData(0)("軽減額21").ToString(), 3, 1), IIf(Len(dtData(0)("軽減額21").ToString()) = 3, Mid(dtData(0)("軽減額21").ToString(), 2, 1), IIf(Len(dtData(0)("軽減額21").ToString()) = 2, Left(dtData(0)("軽減額21").ToString(), 1), ""))))))
                    .Cells(54 + xlExcel8 * (i - 1), 91) = IIf(CDbl(dtData(0)("軽減率").ToString()) = 0, "", Right(dtData(0)("軽減額21").ToString(), 1))
                End If
            Next

            For i As Integer = 1 To 2 Step 1
                If IsDBNull(dtData(0)("軽減後利用者負担額21").ToString()) = False Then
                    ' The same layout is repeated on columns 95 to 115. Blanking still depends on
                    ' 軽減率, not on this amount.
                    .Cells(54 + xlExcel8 * (i - 1), 95) = IIf(CDbl(dtData(0)("軽減率").ToString()) = 0, "", IIf(Len(dtData(0)("軽減後利用者負担額21").ToString()) = 6, Left(dtData(0)("軽減後利用者負担額21").ToString(), 1), ""))
                    .Cells(54 + xlExcel8 * (i - 1), 99) = IIf(CDbl(dtData(0)("軽減率").ToString()) = 0, "", IIf(Len(dtData(0)("軽減後利用者負担額21").ToString()) = 6, Mid(dtData(0)("軽減後利用者負担額21").ToString(), 2, 1), IIf(Len(dtData(0)("軽減後利用者負担額21").ToString()) = 5, Left(dtData(0)("軽減後利用者負担額21").ToString(), 1), "")))
                    .Cells(54 + xlExcel8 * (i - 1), 103) = IIf(CDbl(dtData(0)("軽減率").ToString()) = 0, "", IIf(Len(dtData(0)("軽減後利用者負担額21").ToString()) = 6, Mid(dtData(0)("軽減後利用者負担額21").ToString(), 3, 1), IIf(Len(dtData(0)("軽減後利用者負担額21").ToString()) = 5, Mid(dtData(0)("軽減後利用者負担額21").ToString(), 2, 1), IIf(Len(dtData(0)("軽減後利用者負担額21").ToString()) = 4, Left(dtData(0)("軽減後利用者負担額21").ToString(), 1), ""))))
                    .Cells(54 + xlExcel8 * (i - 1), 107) = IIf(CDbl(dtData(0)("軽減率").ToString()) = 0, "", IIf(Len(dtData(0)("軽減後利用者負担額21").ToString()) = 6, Mid(dtData(0)("軽減後利用者負担額21").ToString(), 4, 1), IIf(Len(dtData(0)("軽減後利用者負担額21").ToString()) = 5, Mid(dtData(0)("軽減後利用者負担額21").ToString(), 3, 1), IIf(Len(dtData(0)("軽減後利用者負担額21").ToString()) = 4, Mid(dtData(0)("軽減後利用者負担額21").ToString(), 2, 1), IIf(Len(dtData(0)("軽減後利用者負担額21").ToString()) = 3, Left(dtData(0)("軽減後利用者負担額21").ToString(), 1), "")))))
                    .Cells(54 + xlExcel8 * (i - 1), 111) = IIf(CDbl(dtData(0)("軽減率").ToString()) = 0, "", IIf(Len(dtData(0)("軽減後利用者負担額21").ToString()) = 6, Mid(dtData(0)("軽減後利用者負担額21").ToString(), 5, 1), IIf(Len(dtData(0)("軽減後利用者負担額21").ToString()) = 5, Mid(dtData(0)("軽減後利用者負担額21").ToString(), 4, 1), IIf(Len(dtData(0)("軽減後利用者負担額21").ToString()) = 4, Mid(dtData(0)("軽減後利用者負担額21").ToString(), 3, 1), IIf(Len(dtData(0)("軽減後利用者負担額21").ToString()) = 3, Mid(dtData(0)("軽減後利用者負担額21").ToString(), 2, 1), IIf(Len(dtData(0)("軽減後利用者負担額21").ToString()) = 2, Left(dtData(0)("軽減後利用者負担額21").ToString(), 1), ""))))))
                    .Cells(54 + xlExcel8 * (i - 1), 115) = IIf(CDbl(dtData(0)("軽減率").ToString()) = 0, "", Right(dtData(0)("軽減後利用者負担額21").ToString(), 1))
                End If
            Next

            For i As Integer = 1 To 2 Step 1
                ' The remark goes uncut into a single cell and is blanked, like the digits, when
                ' the rate is 0. A null remark becomes an empty string through ToString.
                .Cells(54 + xlExcel8 * (i - 1), 119) = IIf(CDbl(dtData(0)("軽減率").ToString()) = 0, "", dtData(0)("備考21").ToString())
            Next

            ' These four cells get fixed values that do not depend on the query result.
            .Cells(62, 119) = 2
            .Cells(62, 132) = 1

            .Cells(124, 119) = 2
            .Cells(124, 132) = 2
        End With

        'エクセルファイル（帳票本体）を名前を付けて保存
        '既存の名前で保存する際に警告を出さないための設定
        xlApp.DisplayAlerts = False

        'Office 2007以降の場合は、最後に「.xlsx」を付加するための設定をしておく
        If CDbl(xlApp.Version) >= 12 Then
            'エクセルファイル名の指定
            Dim strBookName As String
            ' This is the same path as the opened file, so SaveAs replaces it, and the
            ' DisplayAlerts setting above stops Excel from asking first. Saving, closing and
            ' resetting the form's cursor happen only when Version reports 12 or later.
            strBookName = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第三複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            '名前を付けて保存
            xlApp.ActiveWorkbook.SaveAs(strBookName)
            提供サービス_実績フォロー.Cursor = System.Windows.Forms.Cursors.Default
            'エクセルファイル（帳票本体）を閉じる
            xlApp.ActiveWorkbook.Close(True)
        End If

        '警告を出さない設定を解除
        xlApp.DisplayAlerts = True
        Catch
            ' With alerts off, the Quit in Finally discards the unsaved changes without a prompt.
            xlApp.DisplayAlerts = False
            ' A bare Throw keeps the original exception and its stack trace. The Finally block
            ' still runs, releasing the sheet, sheets, book and books, then quitting Excel before
            ' releasing the application object.
            Throw
        Finally
        'ワークシートを解放
        MRComObject(xlSheet, False) : MRComObject(xlSheets, False)
        'ワークブックを解放
        MRComObject(xlBook, False) : MRComObject(xlBooks, False)
        'エクセル操作終了
        xlApp.Quit()
        'Excelオブジェクト開放
        MRComObject(xlApp, False)
        End Try

    End Sub

End Module
