' Fills the first worksheet of an existing Excel workbook, named per person and per month, with
' the rows of the DataGridView2 grid on the 提供サービス_実績フォロー form, then saves it back. The workbook
' path is built from the form's 氏名 and cbo実施年月 texts under the user's documents folder, and the
' same two values name the saved file. Between opening the book and filling it, the method reads
' the 様式第二 table for that month and 整理番号 into a DataTable through OleDb. Each grid row lands on
' sheet row 90 plus its index, with most fields split one character per cell and right-aligned.
' The Finally block quits Excel and hands each COM object to MRComObject whether or not an earlier
' step fails.
Partial Module 帳票様式第二複数公費3作成
    ''' <summary>
    ''' Takes no parameters: every input is read from controls on 提供サービス_実績フォロー, so the result
    ''' depends on whatever that form currently shows.
    ''' </summary>
    Public Sub 様式第二複数公費3()
        ' Excelインスタンス生成
        Dim objExcel As Microsoft.Office.Interop.Excel.Application
        ' _WorkbookオブジェクトをWorkbooksオブジェクトのOpenメソッド（指定したブックを開く）で開く
        Dim objBook As Microsoft.Office.Interop.Excel.Workbook
        ' Workbooks
        Dim objBooks As Microsoft.Office.Interop.Excel.Workbooks
        'ブックファイル存在場所
        Dim strOpenFileName As String
        ' _WorksheetオブジェクトをWorksheetsコレクションのItem値
        Dim objSheet As Microsoft.Office.Interop.Excel.Worksheet
        Dim objSheets As Microsoft.Office.Interop.Excel.Sheets
        'ファイルの保存場所
        Dim strSaveFileName As String

        'ループカウント
        Dim i As Integer

        ' Excel is started before the Try, so a failure here skips the cleanup, while any failure
        ' after this point still reaches Quit in the Finally block.
        objExcel = New Microsoft.Office.Interop.Excel.Application
        Try

        'objBooks変数にWorkbooksオブジェクトを代入します
        objBooks = objExcel.Workbooks

        'Workbooksオブジェクトのメソッド(Open)を呼び出します
        strOpenFileName = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第二複数公費1）(" _
            & 提供サービス_実績フォロー.氏名.Text & "_" _
            & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The third argument is ReadOnly set to False, so the book can later be saved over itself;
        ' if no file matches the built name, Open throws and control goes straight to the Finally
        ' block.
        objBook = objBooks.Open(strOpenFileName, , False)

        'objSheets変数にSheetsオブジェクトを代入します
        objSheets = objBook.Worksheets

        'Sheetsオブジェクトのメソッド(Item)を呼び出したものを、objSheet変数に代入します
        '1を渡してSheet1とします。
        objSheet = objSheets.Item(1)

        objExcel.Visible = False

        objExcel.Visible = False


        Dim dbConnection As System.Data.OleDb.OleDbConnection
        Dim dbCommand As System.Data.OleDb.OleDbDataAdapter
        Dim myRecodes As DataTable

        dbConnection = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" _
                    & "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        dbConnection.Open()

        ' 整理番号 is put into the SQL text through Val, which reads leading digits and yields 0 when
        ' there are none, so for example "12a" queries 整理番号 = 12; the month instead goes through
        ' the single ? placeholder.
        dbCommand = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第二 WHERE 実施年月=?" _
                    & " AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), dbConnection)
        ' OleDb binds parameters by position rather than by name, so this one value fills the only
        ' ? and its name plays no part.
        dbCommand.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)

        myRecodes = New DataTable()

        Try
            ' The connection is already open, so Fill leaves it open; this Finally closes it even
            ' when the query fails, and the exception then leaves through the outer Finally.
            dbCommand.Fill(myRecodes)
        Finally
            dbConnection.Close()
        End Try


        With objSheet
            '実績表からエクセルへセルの内容を転送
            For i = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1
                ' Grid row i goes to sheet row 90+i, so row 0 lands on row 90 and the grid's row
                ' count alone sets how many sheet rows are written; column 6 takes grid cell 1
                ' whole.
                .Cells(90 + i, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(1).Value

                ' Grid cell 2 is split one character per cell across columns 35 to 50, three
                ' columns apart, with the first character in 35 and the last in 50, which fits a
                ' six-character value such as "ABCDEF".
                .Cells(90 + i, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)
                .Cells(90 + i, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 2, 1)
                .Cells(90 + i, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 3, 1)
                .Cells(90 + i, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 4, 1)
                .Cells(90 + i, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 5, 1)
                .Cells(90 + i, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)

                ' Grid cell 3 is right-aligned into columns 53, 56, 59 and 62 by its length,
                ' blanking the unused leading columns, so "123" writes blank, 1, 2, 3; a length
                ' outside 2 to 4 writes nothing and leaves those cells as they were.
                If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value) = 4 Then
                    .Cells(90 + i, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    .Cells(90 + i, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                    .Cells(90 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 3, 1)
                    .Cells(90 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 3 Then
                    .Cells(90 + i, 53) = ""
                    .Cells(90 + i, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    .Cells(90 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                    .Cells(90 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 2 Then
                    .Cells(90 + i, 53) = ""
                    .Cells(90 + i, 56) = ""
                    .Cells(90 + i, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    .Cells(90 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                End If
                ' Grid cell 4 fills columns 65 and 68; a one-character value goes only to 68, and
                ' a database null clears both columns.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value) Then
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value)) = 2 Then
                        .Cells(90 + i, 65) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value, 1)
                        .Cells(90 + i, 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value)) = 1 Then
                        .Cells(90 + i, 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value, 1)
                    End If
                Else
                    .Cells(90 + i, 65) = ""
                    .Cells(90 + i, 68) = ""
                End If
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value) Then

                    ' Right-aligned into columns 71 to 86. In the six- and three-character cases a
                    ' leading 0 shows as blank. For example, 012340 writes blank, 1,
                    ' 2, 3, 4 and 0.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 6 Then
                        ' Left returns a string, and comparing it with 0 makes VB convert it to a
                        ' number, so only a leading digit 0 becomes blank.
                        .Cells(90 + i, 71) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1))
                        .Cells(90 + i, 74) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                        .Cells(90 + i, 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 3, 1)
                        .Cells(90 + i, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 4, 1)
                        .Cells(90 + i, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 5, 1)
                        .Cells(90 + i, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 5 Then
                        .Cells(90 + i, 71) = ""
                        .Cells(90 + i, 74) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                        .Cells(90 + i, 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                        .Cells(90 + i, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 3, 1)
                        .Cells(90 + i, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 4, 1)
                        .Cells(90 + i, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 4 Then
                        .Cells(90 + i, 71) = ""
                        .Cells(90 + i, 74) = ""
                        .Cells(90 + i, 77) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                        .Cells(90 + i, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                        .Cells(90 + i, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 3, 1)
                        .Cells(90 + i, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 3 Then
                        .Cells(90 + i, 71) = ""
                        .Cells(90 + i, 74) = ""
                        .Cells(90 + i, 77) = ""
                        .Cells(90 + i, 80) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1))
                        .Cells(90 + i, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                        .Cells(90 + i, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                    End If
                    ' A one-character value, or one longer than six characters, matches none of
                    ' these branches and leaves columns 71 to 86 untouched.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 2 Then
                        .Cells(90 + i, 71) = ""
                        .Cells(90 + i, 74) = ""
                        .Cells(90 + i, 77) = ""
                        .Cells(90 + i, 80) = ""
                        .Cells(90 + i, 83) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                        .Cells(90 + i, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                    End If
                Else
                    .Cells(90 + i, 71) = ""
                    .Cells(90 + i, 74) = ""
                    .Cells(90 + i, 77) = ""
                    .Cells(90 + i, 80) = ""
                    .Cells(90 + i, 83) = ""
                    .Cells(90 + i, 86) = ""
                End If
                ' Grid cell 6 works like cell 4, but in columns 89 and 92, and here a
                ' one-character value also clears column 89.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value) Then
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 2 Then
                        .Cells(90 + i, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                        .Cells(90 + i, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 1 Then
                        .Cells(90 + i, 89) = ""
                        .Cells(90 + i, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                    End If
                Else
                    .Cells(90 + i, 89) = ""
                    .Cells(90 + i, 92) = ""
                End If

                ' Grid cell 7 is right-aligned across the five columns 95 to 107, blanking the
                ' unused leading columns, so "42" writes blank, blank, blank, 4, 2.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value) Then
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 5 Then
                        .Cells(90 + i, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(90 + i, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(90 + i, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                        .Cells(90 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 4, 1)
                        .Cells(90 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)

                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 4 Then
                        .Cells(90 + i, 95) = ""
                        .Cells(90 + i, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(90 + i, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(90 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                        .Cells(90 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)

                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 3 Then
                        .Cells(90 + i, 95) = ""
                        .Cells(90 + i, 98) = ""
                        .Cells(90 + i, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(90 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(90 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)

                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 2 Then
                        .Cells(90 + i, 95) = ""
                        .Cells(90 + i, 98) = ""
                        .Cells(90 + i, 101) = ""
                        .Cells(90 + i, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(90 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)

                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 1 Then

                        .Cells(90 + i, 95) = ""
                        .Cells(90 + i, 98) = ""
                        .Cells(90 + i, 101) = ""
                        .Cells(90 + i, 104) = ""
                        ' A lone 0 blanks the last column as well, so a zero value leaves all five
                        ' columns empty, while "7" shows only 7 in column 107.
                        .Cells(90 + i, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1))

                    End If


                Else
                    .Cells(90 + i, 95) = ""
                    .Cells(90 + i, 98) = ""
                    .Cells(90 + i, 101) = ""
                    .Cells(90 + i, 104) = ""
                    .Cells(90 + i, 107) = ""
                End If

                ' Column 110 takes grid cell 10 whole, and a database null is written as an empty
                ' string.
                .Cells(90 + i, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value)

            Next
        End With

        '	xlsxファイルに保存
        objExcel.DisplayAlerts = False
        ' Only Excel 12 and later save and close here. With an older version the workbook is not
        ' saved.
        If objExcel.Version >= 12 Then
            ' SpecialFolder.Personal and MyDocuments name the same folder, and the file name is
            ' built from the same two form values, so SaveAs writes over the workbook that was
            ' opened; DisplayAlerts set False above keeps Excel from asking to confirm the
            ' overwrite.
            strSaveFileName = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments) _
            & "\居宅サービス介護給付費明細書（様式第二複数公費1）(" _
            & 提供サービス_実績フォロー.氏名.Text & "_" _
            & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            objExcel.ActiveWorkbook.SaveAs(strSaveFileName)

            提供サービス_実績フォロー.Cursor = Cursors.Default

            ' Close(True) asks Excel to save changes, of which there are none right after SaveAs,
            ' and closes the book.
            objExcel.ActiveWorkbook.Close(True)
        End If
        objExcel.DisplayAlerts = True
        Finally
            ' Objects are handed over from the sheet up to the Workbooks collection first; Quit
            ' then runs with alerts off, so an unsaved book is dropped without a save prompt, and
            ' only after that is the application object passed to MRComObject.
            MRComObject(objSheet)
            MRComObject(objSheets)
            MRComObject(objBook)
            MRComObject(objBooks)
            objExcel.DisplayAlerts = False
            objExcel.Quit()
            MRComObject(objExcel)
        End Try
    End Sub

End Module
