' Fills a service-provision certificate workbook that must already exist in the user's Documents
' folder, then saves it back and shuts Excel down. It takes amounts from the Access table 様式第八 and
' detail lines from DataGridView2 on the 提供サービス_実績フォロー form. Control runs straight through one
' Sub: start Excel and open the workbook, query the record for the selected 実施年月 and 整理番号, write
' the amount cells, write one line per grid row, save, then release the COM objects. The sheet
' holds two copies of the same form 54 rows apart, so each value is written twice. Most numbers
' are split one character per cell and right-aligned into fixed column slots, with blanks padding
' the left.
Partial Module 帳票サービス提供証明書17複数公費2作成
    ''' <summary>
    ''' Takes no arguments. All input comes from controls on the 提供サービス_実績フォロー form (氏名, cbo実施年月,
    ''' txt整理番号 and DataGridView2), so that form must be loaded and filled before this is called.
    ''' </summary>
    Public Sub 様式第八3()
        ' The COM references are kept in separate variables so each can be handed to MRComObject
        ' at the end. They are released from the worksheet outward to the application.
        Dim appExcel As Microsoft.Office.Interop.Excel.Application = Nothing
        Dim SampleWorkbook As Microsoft.Office.Interop.Excel.Workbook = Nothing
        Dim Workbooks As Microsoft.Office.Interop.Excel.Workbooks = Nothing
        Dim SampleSheets As Microsoft.Office.Interop.Excel.Sheets = Nothing
        Dim SampleWorksheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing
        Dim OpenFile As String

        ' A new Excel instance is started for this run, and this is the instance that Quit ends at
        ' the end of the Sub.
        appExcel = New Microsoft.Office.Interop.Excel.Application
        Workbooks = appExcel.Workbooks

        ' The name is built from the 氏名 and cbo実施年月 texts and must match an existing workbook in
        ' the Documents folder. Workbooks.Open raises a COM error if the file is missing. The same
        ' name is rebuilt for SaveAs below.
        OpenFile = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書17複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The third argument False opens the workbook read-write, so the filled cells can be saved
        ' over the same file.
        SampleWorkbook = Workbooks.Open(OpenFile, , False)

        SampleSheets = SampleWorkbook.Worksheets
        ' Only the first worksheet is filled. Sheets.Item uses a 1-based index.
        SampleWorksheet = SampleSheets.Item(1)

        ' Excel stays hidden for the whole fill and save, so nothing appears on screen while the
        ' cells are written.
        appExcel.Visible = False
        appExcel.Visible = False

        Dim myConnection As System.Data.OleDb.OleDbConnection
        Dim MyCommand As System.Data.OleDb.OleDbDataAdapter
        Dim mytable As DataTable
        ' The Jet 4.0 OLE DB provider reads the .mdb at this fixed path. The connection is opened
        ' before the adapter is built, and Fill uses it as it is.
        myConnection = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務_H27FYRev\介護給付費請求業務_H27FYTrial.mdb")
        myConnection.Open()

        'Access用のSQL文を指定してDataAdapterをインスタンス化
        MyCommand = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第八 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), myConnection)
        ' OleDb binds parameters by position, so the name "?" has no effect. The value is the
        ' combo box text as a string, and it must match how 実施年月 is stored for any row to be
        ' found.
        MyCommand.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)

        mytable = New DataTable
        ' Every matching row is loaded, but only the first row is read below. The query must
        ' therefore return at least one row, or the first read of mytable(0) fails.
        MyCommand.Fill(mytable)

        '実データーを表示する
        With SampleWorksheet
            ' i selects the copy of the form. With i = 1 the rows are 51 and 52; with i = 2 the
            ' offset 54 moves them to 105 and 106.
            Dim i As Integer = 1
            ' The body runs exactly twice and reads the same record both times, so only the target
            ' rows differ between the passes.
            Do Until i > 2
                If Not IsDBNull(mytable(0).Item("受領すべき利用者負担の総額51").ToString) = True Then
                    ' Each group of six cells gets one character per cell, four columns apart (47,
                    ' 51, 55, 59, 63, 67), right-aligned by the text length. 12345 gives blank, 1,
                    ' 2, 3, 4, 5, and 345 gives blank, blank, blank, 3, 4, 5. When the 軽減率 text
                    ' compares equal to 0, every cell of the group is blanked instead.
                    .Cells(51 + (54 * (i - 1)), 47) = IIf(mytable(0).Item("軽減率").ToString = 0, "", IIf(Len(mytable(0).Item("受領すべき利用者負担の総額51").ToString) = 6, Left(mytable(0).Item("受領すべき利用者負担の総額51").ToString, 1), ""))
                    .Cells(51 + (54 * (i - 1)), 51) = IIf(mytable(0).Item("軽減率").ToString = 0, "", IIf(Len(mytable(0).Item("受領すべき利用者負担の総額51").ToString) = 6, Mid(mytable(0).Item("受領すべき利用者負担の総額51").ToString, 2, 1), IIf(Len(mytable(0).Item("受領すべき利用者負担の総額51").ToString) = 5, Left(mytable(0).Item("受領すべき利用者負担の総額51").ToString, 1), "")))
                    .Cells(51 + (54 * (i - 1)), 55) = IIf(mytable(0).Item("軽減率").ToString = 0, "", IIf(Len(mytable(0).Item("受領すべき利用者負担の総額51").ToString) = 6, Mid(mytable(0).Item("受領すべき利用者負担の総額51").ToString, 3, 1), IIf(Len(mytable(0).Item("受領すべき利用者負担の総額51").ToString) = 5, Mid(mytable(0).Item("受領すべき利用者負担の総額51").ToString, 2, 1), IIf(Len(mytable(0).Item("受領すべき利用者負担の総額51").ToString) = 4, Left(mytable(0).Item("受領すべき利用者負担の総額51").ToString, 1), ""))))
                    .Cells(51 + (54 * (i - 1)), 59) = IIf(mytable(0).Item("軽減率").ToString = 0, "", IIf(Len(mytable(0).Item("受領すべき利用者負担の総額51").ToString) = 6, Mid(mytable(0).Item("受領すべき利用者負担の総額51").ToString, 4, 1), IIf(Len(mytable(0).Item("受領すべき利用者負担の総額51").ToString) = 5, Mid(mytable(0).Item("受領すべき利用者負担の総額51").ToString, 3, 1), IIf(Len(mytable(0).Item("受領すべき利用者負担の総額51").ToString) = 4, Mid(mytable(0).Item("受領すべき利用者負担の総額51").ToString, 2, 1), IIf(Len(mytable(0).Item("受領すべき利用者負担の総額51").ToString) = 3, Left(mytable(0).Item("受領すべき利用者負担の総額51").ToString, 1), "")))))
                    .Cells(51 + (54 * (i - 1)), 63) = IIf(mytable(0).Item("軽減率").ToString = 0, "", IIf(Len(mytable(0).Item("受領すべき利用者負担の総額51").ToString) = 6, Mid(mytable(0).Item("受領すべき利用者負担の総額51").ToString, 5, 1), IIf(Len(mytable(0).Item("受領すべき利用者負担の総額51").ToString) = 5, Mid(mytable(0).Item("受領すべき利用者負担の総額51").ToString, 4, 1), IIf(Len(mytable(0).Item("受領すべき利用者負担の総額51").ToString) = 4, Mid(mytable(0).Item("受領すべき利用者負担の総額51").ToString, 3, 1), IIf(Len(mytable(0).Item("受領すべき利用者負担の総額51").ToString) = 3, Mid(mytable(0).Item("受領すべき利用者負担の総額51").ToString, 2, 1), IIf(Len(mytable(0).Item("受領すべき利用者負担の総額51").ToString) = 2, Left(mytable(0).Item("受領すべき利用者負担の総額51").ToString, 1), ""))))))
                    ' The last cell always takes the final character through Right. A
                    ' one-character value such as 7 therefore appears only here. A value longer
                    ' than six characters matches none of the length tests, so the first five
                    ' cells stay blank and only its last digit is shown.
                    .Cells(51 + (54 * (i - 1)), 67) = IIf(mytable(0).Item("軽減率").ToString = 0, "", Right(mytable(0).Item("受領すべき利用者負担の総額51").ToString, 1))
                End If

                ' The total whose name ends in 54 goes to the second line of the same copy (row 52
                ' or 106), using the same six columns and the same right-aligned split.
                If Not IsDBNull(mytable(0).Item("受領すべき利用者負担の総額54").ToString) = True Then
                    .Cells(52 + (54 * (i - 1)), 47) = IIf(mytable(0).Item("軽減率").ToString = 0, "", IIf(Len(mytable(0).Item("受領すべき利用者負担の総額54").ToString) = 6, Left(mytable(0).Item("受領すべき利用者負担の総額54").ToString, 1), ""))
                    .Cells(52 + (54 * (i - 1)), 51) = IIf(mytable(0).Item("軽減率").ToString = 0, "", IIf(Len(mytable(0).Item("受領すべき利用者負担の総額54").ToString) = 6, Mid(mytable(0).Item("受領すべき利用者負担の総額54").ToString, 2, 1), IIf(Len(mytable(0).Item("受領すべき利用者負担の総額54").ToString) = 5, Left(mytable(0).Item("受領すべき利用者負担の総額54").ToString, 1), "")))
                    .Cells(52 + (54 * (i - 1)), 55) = IIf(mytable(0).Item("軽減率").ToString = 0, "", IIf(Len(mytable(0).Item("受領すべき利用者負担の総額54").ToString) = 6, Mid(mytable(0).Item("受領すべき利用者負担の総額54").ToString, 3, 1), IIf(Len(mytable(0).Item("受領すべき利用者負担の総額54").ToString) = 5, Mid(mytable(0).Item("受領すべき利用者負担の総額54").ToString, 2, 1), IIf(Len(mytable(0).Item("受領すべき利用者負担の総額54").ToString) = 4, Left(mytable(0).Item("受領すべき利用者負担の総額54").ToString, 1), ""))))
                    .Cells(52 + (54 * (i - 1)), 59) = IIf(mytable(0).Item("軽減率").ToString = 0, "", IIf(Len(mytable(0).Item("受領すべき利用者負担の総額54").ToString) = 6, Mid(mytable(0).Item("受領すべき利用者負担の総額54").ToString, 4, 1), IIf(Len(mytable(0).Item("受領すべき利用者負担の総額54").ToString) = 5, Mid(mytable(0).Item("受領すべき利用者負担の総額54").ToString, 3, 1), IIf(Len(mytable(0).Item("受領すべき利用者負担の総額54").ToString) = 4, Mid(mytable(0).Item("受領すべき利用者負担の総額54").ToString, 2, 1), IIf(Len(mytable(0).Item("受領すべき利用者負担の総額54").ToString) = 3, Left(mytable(0).Item("受領すべき利用者負担の総額54").ToString, 1), "")))))
                    .Cells(52 + (54 * (i - 1)), 63) = IIf(mytable(0).Item("軽減率").ToString = 0, "", IIf(Len(mytable(0).Item("受領すべき利用者負担の総額54").ToString) = 6, Mid(mytable(0).Item("受領すべき利用者負担の総額54").ToString, 5, 1), IIf(Len(mytable(0).Item("受領すべき利用者負担の総額54").ToString) = 5, Mid(mytable(0).Item("受領すべき利用者負担の総額54").ToString, 4, 1), IIf(Len(mytable(0).Item("受領すべき利用者負担の総額54").ToString) = 4, Mid(mytable(0).Item("受領すべき利用者負担の総額54").ToString, 3, 1), IIf(Len(mytable(0).Item("受領すべき利用者負担の総額54").ToString) = 3, Mid(mytable(0).Item("受領すべき利用者負担の総額54").ToString, 2, 1), IIf(Len(mytable(0).Item("受領すべき利用者負担の総額54").ToString) = 2, Left(mytable(0).Item("受領すべき利用者負担の総額54").ToString, 1), ""))))))
                    .Cells(52 + (54 * (i - 1)), 67) = IIf(mytable(0).Item("軽減率").ToString = 0, "", Right(mytable(0).Item("受領すべき利用者負担の総額54").ToString, 1))
                End If

                ' The 軽減額 pair uses the same split in columns 71 to 91, four apart. The 51 value
                ' goes on the first line and the 54 value on the second.
                If Not IsDBNull(mytable(0).Item("軽減額51").ToString) = True Then
                    .Cells(51 + (54 * (i - 1)), 71) = IIf(mytable(0).Item("軽減率").ToString = 0, "", IIf(Len(mytable(0).Item("軽減額51").ToString) = 6, Left(mytable(0).Item("軽減額51").ToString, 1), ""))
                    .Cells(51 + (54 * (i - 1)), 75) = IIf(mytable(0).Item("軽減率").ToString = 0, "", IIf(Len(mytable(0).Item("軽減額51").ToString) = 6, Mid(mytable(0).Item("軽減額51").ToString, 2, 1), IIf(Len(mytable(0).Item("軽減額51").ToString) = 5, Left(mytable(0).Item("軽減額51").ToString, 1), "")))
                    .Cells(51 + (54 * (i - 1)), 79) = IIf(mytable(0).Item("軽減率").ToString = 0, "", IIf(Len(mytable(0).Item("軽減額51").ToString) = 6, Mid(mytable(0).Item("軽減額51").ToString, 3, 1), IIf(Len(mytable(0).Item("軽減額51").ToString) = 5, Mid(mytable(0).Item("軽減額51").ToString, 2, 1), IIf(Len(mytable(0).Item("軽減額51").ToString) = 4, Left(mytable(0).Item("軽減額51").ToString, 1), ""))))
                    .Cells(51 + (54 * (i - 1)), 83) = IIf(mytable(0).Item("軽減率").ToString = 0, "", IIf(Len(mytable(0).Item("軽減額51").ToString) = 6, Mid(mytable(0).Item("軽減額51").ToString, 4, 1), IIf(Len(mytable(0).Item("軽減額51").ToString) = 5, Mid(mytable(0).Item("軽減額51").ToString, 3, 1), IIf(Len(mytable(0).Item("軽減額51").ToString) = 4, Mid(mytable(0).Item("軽減額51").ToString, 2, 1), IIf(Len(mytable(0).Item("軽減額51").ToString) = 3, Left(mytable(0).Item("軽減額51").ToString, 1), "")))))
                    .Cells(51 + (54 * (i - 1)), 87) = IIf(mytable(0).Item("軽減率").ToString = 0, "", IIf(Len(mytable(0).Item("軽減額51").ToString) = 6, Mid(mytable(0).Item("軽減額51").ToString, 5, 1), IIf(Len(mytable(0).Item("軽減額51").ToString) = 5, Mid(mytable(0).Item("軽減額51").ToString, 4, 1), IIf(Len(mytable(0).Item("軽減額51").ToString) = 4, Mid(mytable(0).Item("軽減額51").ToString, 3, 1), IIf(Len(mytable(0).Item("軽減額51").ToString) = 3, Mid(mytable(0).Item("軽減額51").ToString, 2, 1), IIf(Len(mytable(0).Item("軽減額51").ToString) = 2, Left(mytable(0).Item("軽減額51").ToString, 1), ""))))))
                    .Cells(51 + (54 * (i - 1)), 91) = IIf(mytable(0).Item("軽減率").ToString = 0, "", Right(mytable(0).Item("軽減額51").ToString, 1))
                End If

                If Not IsDBNull(mytable(0).Item("軽減額54").ToString) = True Then
                    .Cells(52 + (54 * (i - 1)), 71) = IIf(mytable(0).Item("軽減率").ToString = 0, "", IIf(Len(mytable(0).Item("軽減額54").ToString) = 6, Left(mytable(0).Item("軽減額54").ToString, 1), ""))
                    .Cells(52 + (54 * (i - 1)), 75) = IIf(mytable(0).Item("軽減率").ToString = 0, "", IIf(Len(mytable(0).Item("軽減額54").ToString) = 6, Mid(mytable(0).Item("軽減額54").ToString, 2, 1), IIf(Len(mytable(0).Item("軽減額54").ToString) = 5, Left(mytable(0).Item("軽減額54").ToString, 1), "")))
                    .Cells(52 + (54 * (i - 1)), 79) = IIf(mytable(0).Item("軽減率").ToString = 0, "", IIf(Len(mytable(0).Item("軽減額54").ToString) = 6, Mid(mytable(0).Item("軽減額54").ToString, 3, 1), IIf(Len(mytable(0).Item("軽減額54").ToString) = 5, Mid(mytable(0).Item("軽減額54").ToString, 2, 1), IIf(Len(mytable(0).Item("軽減額54").ToString) = 4, Left(mytable(0).Item("軽減額54").ToString, 1), ""))))
                    .Cells(52 + (54 * (i - 1)), 83) = IIf(mytable(0).Item("軽減率").ToString = 0, "", IIf(Len(mytable(0).Item("軽減額54").ToString) = 6, Mid(mytable(0).Item("軽減額54").ToString, 4, 1), IIf(Len(mytable(0).Item("軽減額54").ToString) = 5, Mid(mytable(0).Item("軽減額54").ToString, 3, 1), IIf(Len(mytable(0).Item("軽減額54").ToString) = 4, Mid(mytable(0).Item("軽減額54").ToString, 2, 1), IIf(Len(mytable(0).Item("軽減額54").ToString) = 3, Left(mytable(0).Item("軽減額54").ToString, 1), "")))))
                    .Cells(52 + (54 * (i - 1)), 87) = IIf(mytable(0).Item("軽減率").ToString = 0, "", IIf(Len(mytable(0).Item("軽減額54").ToString) = 6, Mid(mytable(0).Item("軽減額54").ToString, 5, 1), IIf(Len(mytable(0).Item("軽減額54").ToString) = 5, Mid(mytable(0).Item("軽減額54").ToString, 4, 1), IIf(Len(mytable(0).Item("軽減額54").ToString) = 4, Mid(mytable(0).Item("軽減額54").ToString, 3, 1), IIf(Len(mytable(0).Item("軽減額54").ToString) = 3, Mid(mytable(0).Item("軽減額54").ToString, 2, 1), IIf(Len(mytable(0).Item("軽減額54").ToString) = 2, Left(mytable(0).Item("軽減額54").ToString, 1), ""))))))
                    .Cells(52 + (54 * (i - 1)), 91) = IIf(mytable(0).Item("軽減率").ToString = 0, "", Right(mytable(0).Item("軽減額54").ToString, 1))
                End If

                ' The 軽減後利用者負担額 pair fills columns 95 to 115 in the same way, and is likewise
                ' blanked when 軽減率 is 0.
                If Not IsDBNull(mytable(0).Item("軽減後利用者負担額51").ToString) = True Then
                    .Cells(51 + (54 * (i - 1)), 95) = IIf(mytable(0).Item("軽減率").ToString = 0, "", IIf(Len(mytable(0).Item("軽減後利用者負担額51").ToString) = 6, Left(mytable(0).Item("軽減後利用者負担額51").ToString, 1), ""))
                    .Cells(51 + (54 * (i - 1)), 99) = IIf(mytable(0).Item("軽減率").ToString = 0, "", IIf(Len(mytable(0).Item("軽減後利用者負担額51").ToString) = 6, Mid(mytable(0).Item("軽減後利用者負担額51").ToString, 2, 1), IIf(Len(mytable(0).Item("軽減後利用者負担額51").ToString) = 5, Left(mytable(0).Item("軽減後利用者負担額51").ToString, 1), "")))
                    .Cells(51 + (54 * (i - 1)), 103) = IIf(mytable(0).Item("軽減率").ToString = 0, "", IIf(Len(mytable(0).Item("軽減後利用者負担額51").ToString) = 6, Mid(mytable(0).Item("軽減後利用者負担額51").ToString, 3, 1), IIf(Len(mytable(0).Item("軽減後利用者負担額51").ToString) = 5, Mid(mytable(0).Item("軽減後利用者負担額51").ToString, 2, 1), IIf(Len(mytable(0).Item("軽減後利用者負担額51").ToString) = 4, Left(mytable(0).Item("軽減後利用者負担額51").ToString, 1), ""))))
                    .Cells(51 + (54 * (i - 1)), 107) = IIf(mytable(0).Item("軽減率").ToString = 0, "", IIf(Len(mytable(0).Item("軽減後利用者負担額51").ToString) = 6, Mid(mytable(0).Item("軽減後利用者負担額51").ToString, 4, 1), IIf(Len(mytable(0).Item("軽減後利用者負担額51").ToString) = 5, Mid(mytable(0).Item("軽減後利用者負担額51").ToString, 3, 1), IIf(Len(mytable(0).Item("軽減後利用者負担額51").ToString) = 4, Mid(mytable(0).Item("軽減後利用者負担額51").ToString, 2, 1), IIf(Len(mytable(0).Item("軽減後利用者負担額51").ToString) = 3, Left(mytable(0).Item("軽減後利用者負担額51").ToString, 1), "")))))
                    .Cells(51 + (54 * (i - 1)), 111) = IIf(mytable(0).Item("軽減率").ToString = 0, "", IIf(Len(mytable(0).Item("軽減後利用者負担額51").ToString) = 6, Mid(mytable(0).Item("軽減後利用者負担額51").ToString, 5, 1), IIf(Len(mytable(0).Item("軽減後利用者負担額51").ToString) = 5, Mid(mytable(0).Item("軽減後利用者負担額51").ToString, 4, 1), IIf(Len(mytable(0).Item("軽減後利用者負担額51").ToString) = 4, Mid(mytable(0).Item("軽減後利用者負担額51").ToString, 3, 1), IIf(Len(mytable(0).Item("軽減後利用者負担額51").ToString) = 3, Mid(mytable(0).Item("軽減後利用者負担額51").ToString, 2, 1), IIf(Len(mytable(0).Item("軽減後利用者負担額51").ToString) = 2, Left(mytable(0).Item("軽減後利用者負担額51").ToString, 1), ""))))))
                    .Cells(51 + (54 * (i - 1)), 115) = IIf(mytable(0).Item("軽減率").ToString = 0, "", Right(mytable(0).Item("軽減後利用者負担額51").ToString, 1))
                End If

                If Not IsDBNull(mytable(0).Item("軽減後利用者負担額54").ToString) = True Then
                    .Cells(52 + (54 * (i - 1)), 95) = IIf(mytable(0).Item("軽減率").ToString = 0, "", IIf(Len(mytable(0).Item("軽減後利用者負担額54").ToString) = 6, Left(mytable(0).Item("軽減後利用者負担額54").ToString, 1), ""))
                    .Cells(52 + (54 * (i - 1)), 99) = IIf(mytable(0).Item("軽減率").ToString = 0, "", IIf(Len(mytable(0).Item("軽減後利用者負担額54").ToString) = 6, Mid(mytable(0).Item("軽減後利用者負担額54").ToString, 2, 1), IIf(Len(mytable(0).Item("軽減後利用者負担額54").ToString) = 5, Left(mytable(0).Item("軽減後利用者負担額54").ToString, 1), "")))
                    .Cells(52 + (54 * (i - 1)), 103) = IIf(mytable(0).Item("軽減率").ToString = 0, "", IIf(Len(mytable(0).Item("軽減後利用者負担額54").ToString) = 6, Mid(mytable(0).Item("軽減後利用者負担額54").ToString, 3, 1), IIf(Len(mytable(0).Item("軽減後利用者負担額54").ToString) = 5, Mid(mytable(0).Item("軽減後利用者負担額54").ToString, 2, 1), IIf(Len(mytable(0).Item("軽減後利用者負担額54").ToString) = 4, Left(mytable(0).Item("軽減後利用者負担額54").ToString, 1), ""))))
                    .Cells(52 + (54 * (i - 1)), 107) = IIf(mytable(0).Item("軽減率").ToString = 0, "", IIf(Len(mytable(0).Item("軽減後利用者負担額54").ToString) = 6, Mid(mytable(0).Item("軽減後利用者負担額54").ToString, 4, 1), IIf(Len(mytable(0).Item("軽減後利用者負担額54").ToString) = 5, Mid(mytable(0).Item("軽減後利用者負担額54").ToString, 3, 1), IIf(Len(mytable(0).Item("軽減後利用者負担額54").ToString) = 4, Mid(mytable(0).Item("軽減後利用者負担額54").ToString, 2, 1), IIf(Len(mytable(0).Item("軽減後利用者負担額54").ToString) = 3, Left(mytable(0).Item("軽減後利用者負担額54").ToString, 1), "")))))
                    .Cells(52 + (54 * (i - 1)), 111) = IIf(mytable(0).Item("軽減率").ToString = 0, "", IIf(Len(mytable(0).Item("軽減後利用者負担額54").ToString) = 6, Mid(mytable(0).Item("軽減後利用者負担額54").ToString, 5, 1), IIf(Len(mytable(0).Item("軽減後利用者負担額54").ToString) = 5, Mid(mytable(0).Item("軽減後利用者負担額54").ToString, 4, 1), IIf(Len(mytable(0).Item("軽減後利用者負担額54").ToString) = 4, Mid(mytable(0).Item("軽減後利用者負担額54").ToString, 3, 1), IIf(Len(mytable(0).Item("軽減後利用者負担額54").ToString) = 3, Mid(mytable(0).Item("軽減後利用者負担額54").ToString, 2, 1), IIf(Len(mytable(0).Item("軽減後利用者負担額54").ToString) = 2, Left(mytable(0).Item("軽減後利用者負担額54").ToString, 1), ""))))))
                    .Cells(52 + (54 * (i - 1)), 115) = IIf(mytable(0).Item("軽減率").ToString = 0, "", Right(mytable(0).Item("軽減後利用者負担額54").ToString, 1))
                End If

                ' 備考51 and 備考54 are written whole, without splitting, into column 119 of the two
                ' lines. They are also blanked when 軽減率 is 0.
                .Cells(51 + (54 * (i - 1)), 119) = IIf(mytable(0).Item("軽減率").ToString = 0, "", mytable(0).Item("備考51").ToString)
                .Cells(52 + (54 * (i - 1)), 119) = IIf(mytable(0).Item("軽減率").ToString = 0, "", mytable(0).Item("備考54").ToString)
                i = i + 1
            Loop

            ' X walks the grid rows and y walks the two form copies, so grid row X goes to sheet
            ' rows 23 + X and 77 + X. For example, the third grid row (X = 2) lands on rows 25 and
            ' 79.
            Dim y As Integer
            Dim X As Integer
            X = 0
            ' RowCount - 1 is the last row index, so an empty grid skips the loop and leaves the
            ' detail area as it was.
            Do Until X > 提供サービス_実績フォロー.DataGridView2.RowCount - 1
                ' y is reset for each grid row so that both copies receive every row.
                y = 1
                Do Until y > 2

                    ' Grid column 1 is written whole into column 6.
                    .Cells(23 + X + (54 * (y - 1)), 6) = 提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(1).Value
                    ' Grid column 2 is laid out for exactly six characters at columns 35 to 50,
                    ' three apart. The first five come from fixed positions counted from the left
                    ' and the sixth comes from Right, so unlike the other groups this one is not
                    ' padded by length.
                    .Cells(23 + X + (54 * (y - 1)), 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(2).Value, 1)
                    .Cells(23 + X + (54 * (y - 1)), 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(2).Value, 2, 1)
                    .Cells(23 + X + (54 * (y - 1)), 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(2).Value, 3, 1)
                    .Cells(23 + X + (54 * (y - 1)), 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(2).Value, 4, 1)
                    .Cells(23 + X + (54 * (y - 1)), 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(2).Value, 5, 1)
                    .Cells(23 + X + (54 * (y - 1)), 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(2).Value, 1)

                    ' Grid column 3 is right-aligned into columns 53, 56, 59 and 62 for lengths 4,
                    ' 3 and 2, and the unused leading cells are blanked. Any other length writes
                    ' none of these cells, so they keep whatever the workbook already held there.
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(3).Value) = 4 Then
                        .Cells(23 + X + (54 * (y - 1)), 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(3).Value, 1)
                        .Cells(23 + X + (54 * (y - 1)), 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(3).Value, 2, 1)
                        .Cells(23 + X + (54 * (y - 1)), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(3).Value, 3, 1)
                        .Cells(23 + X + (54 * (y - 1)), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(3).Value, 1)
                    End If
                    ' For three characters, column 53 is blanked and the digits shift right: 123
                    ' gives blank, 1, 2, 3.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(3).Value)) = 3 Then
                        .Cells(23 + X + (54 * (y - 1)), 53) = ""
                        .Cells(23 + X + (54 * (y - 1)), 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(3).Value, 1)
                        .Cells(23 + X + (54 * (y - 1)), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(3).Value, 2, 1)
                        .Cells(23 + X + (54 * (y - 1)), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(3).Value, 1)
                    End If
                    ' For two characters, 45 gives blank, blank, 4, 5.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(3).Value)) = 2 Then
                        .Cells(23 + X + (54 * (y - 1)), 53) = ""
                        .Cells(23 + X + (54 * (y - 1)), 56) = ""
                        .Cells(23 + X + (54 * (y - 1)), 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(3).Value, 1)
                        .Cells(23 + X + (54 * (y - 1)), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(3).Value, 1)
                    End If
                    ' Grid column 4 fills columns 65 and 68. A DBNull value blanks both cells, and
                    ' a one-character value is written only to column 68.
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(4).Value) = True Then
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(4).Value)) = 2 Then
                            .Cells(23 + X + (54 * (y - 1)), 65) = Left(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(4).Value, 1)
                            .Cells(23 + X + (54 * (y - 1)), 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(4).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(4).Value)) = 1 Then
                            .Cells(23 + X + (54 * (y - 1)), 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(4).Value, 1)
                        End If
                    Else
                        .Cells(23 + X + (54 * (y - 1)), 65) = ""
                        .Cells(23 + X + (54 * (y - 1)), 68) = ""
                    End If
                    ' Grid column 5 fills six cells from column 71 to 86, three apart,
                    ' right-aligned for lengths 6 down to 2. DBNull blanks all six cells, while a
                    ' length of 1 or more than 6 writes nothing.
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(5).Value) = True Then
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(5).Value)) = 6 Then
                            ' A leading 0 is shown as a blank: 012345 leaves column 71 empty and
                            ' puts 1 to 5 in columns 74 to 86. Left returns a string, and
                            ' comparing it with 0 converts it to a number first.
                            .Cells(23 + X + (54 * (y - 1)), 71) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(5).Value, 1))
                            .Cells(23 + X + (54 * (y - 1)), 74) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(5).Value, 2, 1)
                            .Cells(23 + X + (54 * (y - 1)), 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(5).Value, 3, 1)
                            .Cells(23 + X + (54 * (y - 1)), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(5).Value, 4, 1)
                            .Cells(23 + X + (54 * (y - 1)), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(5).Value, 5, 1)
                            .Cells(23 + X + (54 * (y - 1)), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(5).Value, 1)
                        End If
                        ' Each shorter length blanks one more leading cell: 12345 gives blank, 1,
                        ' 2, 3, 4, 5. In this case no zero check is made on the first digit.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(5).Value)) = 5 Then
                            .Cells(23 + X + (54 * (y - 1)), 71) = ""
                            .Cells(23 + X + (54 * (y - 1)), 74) = Left(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(5).Value, 1)
                            .Cells(23 + X + (54 * (y - 1)), 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(5).Value, 2, 1)
                            .Cells(23 + X + (54 * (y - 1)), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(5).Value, 3, 1)
                            .Cells(23 + X + (54 * (y - 1)), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(5).Value, 4, 1)
                            .Cells(23 + X + (54 * (y - 1)), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(5).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(5).Value)) = 4 Then
                            .Cells(23 + X + (54 * (y - 1)), 71) = ""
                            .Cells(23 + X + (54 * (y - 1)), 74) = ""
                            .Cells(23 + X + (54 * (y - 1)), 77) = Left(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(5).Value, 1)
                            .Cells(23 + X + (54 * (y - 1)), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(5).Value, 2, 1)
                            .Cells(23 + X + (54 * (y - 1)), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(5).Value, 3, 1)
                            .Cells(23 + X + (54 * (y - 1)), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(5).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(5).Value)) = 3 Then
                            .Cells(23 + X + (54 * (y - 1)), 71) = ""
                            .Cells(23 + X + (54 * (y - 1)), 74) = ""
                            .Cells(23 + X + (54 * (y - 1)), 77) = ""
                            ' In the three-character case the first digit is also blanked when it
                            ' is 0, so 045 shows blank, 4, 5 in columns 80 to 86.
                            .Cells(23 + X + (54 * (y - 1)), 80) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(5).Value, 1))
                            .Cells(23 + X + (54 * (y - 1)), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(5).Value, 2, 1)
                            .Cells(23 + X + (54 * (y - 1)), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(5).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(5).Value)) = 2 Then
                            .Cells(23 + X + (54 * (y - 1)), 71) = ""
                            .Cells(23 + X + (54 * (y - 1)), 74) = ""
                            .Cells(23 + X + (54 * (y - 1)), 77) = ""
                            .Cells(23 + X + (54 * (y - 1)), 80) = ""
                            .Cells(23 + X + (54 * (y - 1)), 83) = Left(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(5).Value, 1)
                            .Cells(23 + X + (54 * (y - 1)), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(5).Value, 1)
                        End If
                    Else
                        .Cells(23 + X + (54 * (y - 1)), 71) = ""
                        .Cells(23 + X + (54 * (y - 1)), 74) = ""
                        .Cells(23 + X + (54 * (y - 1)), 77) = ""
                        .Cells(23 + X + (54 * (y - 1)), 80) = ""
                        .Cells(23 + X + (54 * (y - 1)), 83) = ""
                        .Cells(23 + X + (54 * (y - 1)), 86) = ""
                    End If

                    ' Grid column 6 fills columns 89 and 92 in the same way as column 4, except
                    ' that a one-character value also blanks column 89.
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(6).Value) = True Then
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(6).Value)) = 2 Then
                            .Cells(23 + X + (54 * (y - 1)), 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(6).Value, 1)
                            .Cells(23 + X + (54 * (y - 1)), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(6).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(6).Value)) = 1 Then
                            .Cells(23 + X + (54 * (y - 1)), 89) = ""
                            .Cells(23 + X + (54 * (y - 1)), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(6).Value, 1)
                        End If
                    Else
                        .Cells(23 + X + (54 * (y - 1)), 89) = ""
                        .Cells(23 + X + (54 * (y - 1)), 92) = ""
                    End If

                    ' Grid column 7 fills five cells from column 95 to 107, right-aligned for
                    ' lengths 5 down to 1. DBNull blanks all five cells.
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(7).Value) = True Then
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(7).Value)) = 5 Then
                            .Cells(23 + X + (54 * (y - 1)), 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(7).Value, 1)
                            .Cells(23 + X + (54 * (y - 1)), 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(7).Value, 2, 1)
                            .Cells(23 + X + (54 * (y - 1)), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(7).Value, 3, 1)
                            .Cells(23 + X + (54 * (y - 1)), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(7).Value, 4, 1)
                            .Cells(23 + X + (54 * (y - 1)), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(7).Value, 1)
                        End If
                        ' For four characters, 1234 gives blank, 1, 2, 3, 4.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(7).Value)) = 4 Then
                            .Cells(23 + X + (54 * (y - 1)), 95) = ""
                            .Cells(23 + X + (54 * (y - 1)), 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(7).Value, 1)
                            .Cells(23 + X + (54 * (y - 1)), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(7).Value, 2, 1)
                            .Cells(23 + X + (54 * (y - 1)), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(7).Value, 3, 1)
                            .Cells(23 + X + (54 * (y - 1)), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(7).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(7).Value)) = 3 Then
                            .Cells(23 + X + (54 * (y - 1)), 95) = ""
                            .Cells(23 + X + (54 * (y - 1)), 98) = ""
                            .Cells(23 + X + (54 * (y - 1)), 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(7).Value, 1)
                            .Cells(23 + X + (54 * (y - 1)), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(7).Value, 2, 1)
                            .Cells(23 + X + (54 * (y - 1)), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(7).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(7).Value)) = 2 Then
                            .Cells(23 + X + (54 * (y - 1)), 95) = ""
                            .Cells(23 + X + (54 * (y - 1)), 98) = ""
                            .Cells(23 + X + (54 * (y - 1)), 101) = ""
                            .Cells(23 + X + (54 * (y - 1)), 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(7).Value, 1)
                            .Cells(23 + X + (54 * (y - 1)), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(7).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(7).Value)) = 1 Then
                            .Cells(23 + X + (54 * (y - 1)), 95) = ""
                            .Cells(23 + X + (54 * (y - 1)), 98) = ""
                            .Cells(23 + X + (54 * (y - 1)), 101) = ""
                            .Cells(23 + X + (54 * (y - 1)), 104) = ""
                            ' A single 0 is written as a blank, so a zero value leaves the whole
                            ' group empty, while 7 appears only in column 107.
                            .Cells(23 + X + (54 * (y - 1)), 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(7).Value, 1))
                        End If
                    Else
                        .Cells(23 + X + (54 * (y - 1)), 95) = ""
                        .Cells(23 + X + (54 * (y - 1)), 98) = ""
                        .Cells(23 + X + (54 * (y - 1)), 101) = ""
                        .Cells(23 + X + (54 * (y - 1)), 104) = ""
                        .Cells(23 + X + (54 * (y - 1)), 107) = ""
                    End If
                    ' Grid column 10 goes whole into column 110, and DBNull becomes an empty
                    ' string. No cells are filled from grid columns 8 and 9.
                    .Cells(23 + X + (54 * (y - 1)), 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(X).Cells(10).Value)

                    y = y + 1
                Loop
                X = X + 1
            Loop
            ' These fixed values go to columns 127 and 136 at row 54, and again 54 rows lower at
            ' row 108, the same offset used for the second copy.
            .Cells(54, 127) = 2
            .Cells(54, 136) = 1
            .Cells(108, 127) = 2
            .Cells(108, 136) = 1
        End With

        ' Alerts are turned off so that SaveAs can replace the existing file without Excel's
        ' overwrite prompt.
        appExcel.DisplayAlerts = False
        ' Version is Excel's version text, compared here as a number. The workbook is saved only
        ' when it is 12 or higher; otherwise this code does not save the filled workbook.
        If appExcel.Version >= 12 Then
            ' Personal and MyDocuments are the same special folder, so this path equals the one
            ' opened above and SaveAs writes over the source workbook.
            OpenFile = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\サービス提供証明書17複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' ActiveWorkbook is the one opened above in this new Excel instance. After SaveAs it
            ' refers to the same file in Documents.
            appExcel.ActiveWorkbook.SaveAs(OpenFile)
            提供サービス_実績フォロー.Cursor = System.Windows.Forms.Cursors.Default
            ' Closing with SaveChanges True writes the workbook once more to its current path
            ' before closing it.
            appExcel.ActiveWorkbook.Close(SaveChanges:=True)
        End If
        ' Alerts are turned back on here whether or not the save branch ran.
        appExcel.DisplayAlerts = True

        'COM終了のおまじない
        MRComObject(SampleWorksheet, False)
        ' Each object is passed to MRComObject before the object it came from, continuing from the
        ' worksheet up to the Workbooks collection.
        MRComObject(SampleSheets, False)
        MRComObject(SampleWorkbook, False)
        MRComObject(Workbooks, False)
        ' Quit ends the hidden Excel instance started above. The application reference is handed
        ' to MRComObject only after Quit, because that call still needs it.
        appExcel.Quit()
        MRComObject(appExcel, False)

    End Sub

End Module
