' Fills a three-page statement workbook already in the user's Documents folder and, on Excel 12 or
' later, saves it back to the same file. One 様式第八 row, fetched through Jet OLE DB by month and
' 整理番号, supplies the reduction amounts, and DataGridView2 on the 提供サービス_実績フォロー form supplies the
' service lines; both are split into one-character cells, right-aligned by length. The database
' row is read and the connection closed before any cell is written. The single worksheet holds
' three 54-row blocks that repeat the reduction rows and most grid columns, and a Finally block
' quits the hidden Excel instance on success or failure.
Imports Microsoft.Office.Interop
Imports System.Data.OleDb

Partial Module 帳票様式第八複数公費3作成

    ''' <summary>
    ''' Writes the three pages of the statement onto the resident's workbook, then saves a copy to
    ''' Documents. Reduction amounts come from the 様式第八 table and service lines from DataGridView2.
    ''' Every input is read straight from the 提供サービス_実績フォロー form, so that form must hold the name,
    ''' month, 整理番号 and grid when this runs.
    ''' </summary>
    Public Sub 様式第八3()

        'ExcelのBook、シートオブジェクト
        Dim oWB As Excel.Workbook = Nothing
        ' Each object starts as Nothing so that, if Open or a later step throws before it is
        ' assigned, the Finally block still has a defined value to pass to MRComObject. xlApp is
        ' the only one of them created before the Try begins.
        Dim oBooks As Excel.Workbooks = Nothing
        Dim oWS As Excel.Worksheet = Nothing
        Dim oSheets As Excel.Sheets = Nothing

        ' New starts a separate Excel instance, so the workbook opened below is its only one, and
        ' ActiveWorkbook at save time refers to it.
        Dim xlApp As New Excel.Application
        ' No Catch follows this Try. Any failure inside it, such as Open finding no workbook or
        ' the 様式第八 query returning no row, still reaches the caller, but only after the Finally
        ' block has passed the COM objects on and quit Excel.
        Try
        ' The Workbooks collection is kept in its own variable instead of being reached through
        ' xlApp each time, so the Finally block can hand this object to MRComObject on its own.
        oBooks = xlApp.Workbooks
        ' The workbook must already exist in Documents under this name and month, or Open fails. The
        ' result is saved back to the same file.
        Dim strFileName = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\施設サービス介護給付費明細書（様式第八複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

        ' Opened with ReadOnly False because cells are filled in place before the copy is saved.
        oWB = oBooks.Open(strFileName, , False)
        ' Worksheets is likewise stored in oSheets, so the Sheets object, and not only the
        ' workbook and the worksheet taken from it, is passed on separately in the Finally block.
        oSheets = oWB.Worksheets
        ' All three pages are on the first worksheet.
        oWS = oSheets(1)
        ' The instance stays hidden while the cells are filled and saved. Nothing appears on
        ' screen, and the result can be seen only by opening the file written to Documents.
        xlApp.Visible = False

        xlApp.Visible = False
        'Excelファイルカラ設定シートへ転記処理

        Dim gyousyaCN As OleDb.OleDbConnection
        ' The adapter runs the SELECT on the open connection and copies the rows into the
        ' DataTable. The table is disconnected, so it stays readable after the connection is
        ' closed below, and every database value written to the sheet comes from this in-memory
        ' copy.
        Dim gyousyaDA As OleDb.OleDbDataAdapter
        ' gyousyaDT is declared outside the inner Try so that the With block further down can
        ' still read it after the connection has been closed.
        Dim gyousyaDT As DataTable
        'データベース接続作成
        gyousyaCN = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' Because the connection is opened here rather than by Fill, Fill leaves it open when it
        ' finishes, so the inner Finally is what closes it.
        gyousyaCN.Open()
        ' This inner Try releases the database file even when building the command or Fill throws,
        ' and it does so before the outer Finally shuts Excel down.
        Try
        ' Only row 0 of the result is read below, so at least one 様式第八 row must match the month
        ' and number; with none, gyousyaDT(0) throws before any cell is written. 整理番号 goes through
        ' Val, so non-numeric text becomes 0 and "12abc" becomes 12.
        gyousyaDA = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第八 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), gyousyaCN)
        ' Jet binds OLE DB parameters by position, not by name. This is the only placeholder, so
        ' it binds to 実施年月 whatever name is given here.
        gyousyaDA.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Fill creates the table's columns from the result set, so every column read below by
        ' name, such as 軽減率, 軽減額54 or 備考51, must exist in 様式第八, or Item throws for the missing
        ' name before the cells that use it are written.
        gyousyaDT = New DataTable
        gyousyaDA.Fill(gyousyaDT)
        Finally
            ' Closing here, before the With block, means the sheet is filled with no database
            ' connection open, so a failure while writing cells cannot leave the database file
            ' held.
            gyousyaCN.Close()
        End Try

        ' Within this block every .Cells(row, column) refers to the first worksheet through
        ' numeric row and column indexes. All writes below are plain assignments, so a value
        ' written later to the same cell replaces an earlier one.
        With oWS

            ' The three pages sit on one worksheet 54 rows apart, so block i is offset by
            ' 54*(i-1): the reduction rows are 51/52, 105/106 and 159/160. The same database
            ' values are written to every page.
            For i As Integer = 1 To 3

                ' Row 51 of each block takes the fields ending in 51, and row 52 takes the fields
                ' ending in 54.
                If Not IsDBNull(gyousyaDT(0).Item("受領すべき利用者負担の総額51").ToString) = True Then

                    ' Each amount is right-aligned into six one-digit cells, columns 47 to 67,
                    ' four apart, by testing its length. For "1234", columns 47 and 51 get "" and
                    ' 55, 59, 63 and 67 get 1, 2, 3 and 4. A value longer than six characters
                    ' matches no length test, so only its last character, in column 67, appears.
                    ' When 軽減率 reads as 0, every cell is blank whatever the amount.
                    .Cells(51 + (54 * (i - 1)), 47) = IIf(gyousyaDT(0).Item("軽減率").ToString = 0, "", IIf(Len(gyousyaDT(0).Item("受領すべき利用者負担の総額51").ToString) = 6, Strings.Left(gyousyaDT(0).Item("受領すべき利用者負担の総額51").ToString, 1), ""))
                    ' IIf evaluates all of its arguments, so every nested Left and Mid runs
                    ' whatever the length. Mid past the end of a short string returns an empty
                    ' string rather than failing.
                    .Cells(51 + (54 * (i - 1)), 51) = IIf(gyousyaDT(0).Item("軽減率").ToString = 0, "", IIf(Len(gyousyaDT(0).Item("受領すべき利用者負担の総額51").ToString) = 6, Strings.Mid(gyousyaDT(0).Item("受領すべき利用者負担の総額51").ToString, 2, 1), IIf(Len(gyousyaDT(0).Item("受領すべき利用者負担の総額51").ToString) = 5, Strings.Left(gyousyaDT(0).Item("受領すべき利用者負担の総額51").ToString, 1), "")))
                    ' With a five-character value such as "12345", column 47 is blank, 51 gets 1
                    ' through Left, and this column gets 2 through Mid at position 2; each column
                    ' to the right takes the next position, so 59, 63 and 67 get 3, 4 and 5.
                    .Cells(51 + (54 * (i - 1)), 55) = IIf(gyousyaDT(0).Item("軽減率").ToString = 0, "", IIf(Len(gyousyaDT(0).Item("受領すべき利用者負担の総額51").ToString) = 6, Strings.Mid(gyousyaDT(0).Item("受領すべき利用者負担の総額51").ToString, 3, 1), IIf(Len(gyousyaDT(0).Item("受領すべき利用者負担の総額51").ToString) = 5, Strings.Mid(gyousyaDT(0).Item("受領すべき利用者負担の総額51").ToString, 2, 1), IIf(Len(gyousyaDT(0).Item("受領すべき利用者負担の総額51").ToString) = 4, Strings.Left(gyousyaDT(0).Item("受領すべき利用者負担の総額51").ToString, 1), ""))))
                    ' A three-character value such as "800" first matches in this column: columns
                    ' 47, 51 and 55 stay blank, 59 gets 8 through Left, and the next two cells
                    ' take 0 and 0 from Mid and Right.
                    .Cells(51 + (54 * (i - 1)), 59) = IIf(gyousyaDT(0).Item("軽減率").ToString = 0, "", IIf(Len(gyousyaDT(0).Item("受領すべき利用者負担の総額51").ToString) = 6, Strings.Mid(gyousyaDT(0).Item("受領すべき利用者負担の総額51").ToString, 4, 1), IIf(Len(gyousyaDT(0).Item("受領すべき利用者負担の総額51").ToString) = 5, Strings.Mid(gyousyaDT(0).Item("受領すべき利用者負担の総額51").ToString, 3, 1), IIf(Len(gyousyaDT(0).Item("受領すべき利用者負担の総額51").ToString) = 4, Strings.Mid(gyousyaDT(0).Item("受領すべき利用者負担の総額51").ToString, 2, 1), IIf(Len(gyousyaDT(0).Item("受領すべき利用者負担の総額51").ToString) = 3, Strings.Left(gyousyaDT(0).Item("受領すべき利用者負担の総額51").ToString, 1), "")))))
                    ' With two characters such as "90", only this cell and column 67 are filled,
                    ' with 9 and 0, and the four cells to the left are blank.
                    .Cells(51 + (54 * (i - 1)), 63) = IIf(gyousyaDT(0).Item("軽減率").ToString = 0, "", IIf(Len(gyousyaDT(0).Item("受領すべき利用者負担の総額51").ToString) = 6, Strings.Mid(gyousyaDT(0).Item("受領すべき利用者負担の総額51").ToString, 5, 1), IIf(Len(gyousyaDT(0).Item("受領すべき利用者負担の総額51").ToString) = 5, Strings.Mid(gyousyaDT(0).Item("受領すべき利用者負担の総額51").ToString, 4, 1), IIf(Len(gyousyaDT(0).Item("受領すべき利用者負担の総額51").ToString) = 4, Strings.Mid(gyousyaDT(0).Item("受領すべき利用者負担の総額51").ToString, 3, 1), IIf(Len(gyousyaDT(0).Item("受領すべき利用者負担の総額51").ToString) = 3, Strings.Mid(gyousyaDT(0).Item("受領すべき利用者負担の総額51").ToString, 2, 1), IIf(Len(gyousyaDT(0).Item("受領すべき利用者負担の総額51").ToString) = 2, Strings.Left(gyousyaDT(0).Item("受領すべき利用者負担の総額51").ToString, 1), ""))))))
                    ' Right always supplies the last character, so this cell is filled for any
                    ' nonempty value whenever 軽減率 is not 0.
                    .Cells(51 + (54 * (i - 1)), 67) = IIf(gyousyaDT(0).Item("軽減率").ToString = 0, "", Strings.Right(gyousyaDT(0).Item("受領すべき利用者負担の総額51").ToString, 1))

                End If

                ' The total ending in 54 goes on the second reduction row of each block: 52, 106
                ' or 160.
                If Not IsDBNull(gyousyaDT(0).Item("受領すべき利用者負担の総額54").ToString) = True Then

                    ' These six formulas repeat the row 51 ones with 受領すべき利用者負担の総額54 as the source
                    ' and row 52 as the target. A change to the digit layout has to be made in
                    ' every amount set, six formulas each, for both rows.
                    .Cells(52 + (54 * (i - 1)), 47) = IIf(gyousyaDT(0).Item("軽減率").ToString = 0, "", IIf(Len(gyousyaDT(0).Item("受領すべき利用者負担の総額54").ToString) = 6, Strings.Left(gyousyaDT(0).Item("受領すべき利用者負担の総額54").ToString, 1), ""))
                    ' For a 54 total of "654321", the length-6 branch takes Mid at position 2, so
                    ' this cell gets 5, and the four cells to the right continue with 4, 3, 2 and
                    ' 1.
                    .Cells(52 + (54 * (i - 1)), 51) = IIf(gyousyaDT(0).Item("軽減率").ToString = 0, "", IIf(Len(gyousyaDT(0).Item("受領すべき利用者負担の総額54").ToString) = 6, Strings.Mid(gyousyaDT(0).Item("受領すべき利用者負担の総額54").ToString, 2, 1), IIf(Len(gyousyaDT(0).Item("受領すべき利用者負担の総額54").ToString) = 5, Strings.Left(gyousyaDT(0).Item("受領すべき利用者負担の総額54").ToString, 1), "")))
                    .Cells(52 + (54 * (i - 1)), 55) = IIf(gyousyaDT(0).Item("軽減率").ToString = 0, "", IIf(Len(gyousyaDT(0).Item("受領すべき利用者負担の総額54").ToString) = 6, Strings.Mid(gyousyaDT(0).Item("受領すべき利用者負担の総額54").ToString, 3, 1), IIf(Len(gyousyaDT(0).Item("受領すべき利用者負担の総額54").ToString) = 5, Strings.Mid(gyousyaDT(0).Item("受領すべき利用者負担の総額54").ToString, 2, 1), IIf(Len(gyousyaDT(0).Item("受領すべき利用者負担の総額54").ToString) = 4, Strings.Left(gyousyaDT(0).Item("受領すべき利用者負担の総額54").ToString, 1), ""))))
                    ' For a 54 total of "1500", the length-4 branch applies: column 55 gets 1
                    ' through Left, this column gets 5 through Mid at position 2, and 63 and 67
                    ' get the two zeros.
                    .Cells(52 + (54 * (i - 1)), 59) = IIf(gyousyaDT(0).Item("軽減率").ToString = 0, "", IIf(Len(gyousyaDT(0).Item("受領すべき利用者負担の総額54").ToString) = 6, Strings.Mid(gyousyaDT(0).Item("受領すべき利用者負担の総額54").ToString, 4, 1), IIf(Len(gyousyaDT(0).Item("受領すべき利用者負担の総額54").ToString) = 5, Strings.Mid(gyousyaDT(0).Item("受領すべき利用者負担の総額54").ToString, 3, 1), IIf(Len(gyousyaDT(0).Item("受領すべき利用者負担の総額54").ToString) = 4, Strings.Mid(gyousyaDT(0).Item("受領すべき利用者負担の総額54").ToString, 2, 1), IIf(Len(gyousyaDT(0).Item("受領すべき利用者負担の総額54").ToString) = 3, Strings.Left(gyousyaDT(0).Item("受領すべき利用者負担の総額54").ToString, 1), "")))))
                    .Cells(52 + (54 * (i - 1)), 63) = IIf(gyousyaDT(0).Item("軽減率").ToString = 0, "", IIf(Len(gyousyaDT(0).Item("受領すべき利用者負担の総額54").ToString) = 6, Strings.Mid(gyousyaDT(0).Item("受領すべき利用者負担の総額54").ToString, 5, 1), IIf(Len(gyousyaDT(0).Item("受領すべき利用者負担の総額54").ToString) = 5, Strings.Mid(gyousyaDT(0).Item("受領すべき利用者負担の総額54").ToString, 4, 1), IIf(Len(gyousyaDT(0).Item("受領すべき利用者負担の総額54").ToString) = 4, Strings.Mid(gyousyaDT(0).Item("受領すべき利用者負担の総額54").ToString, 3, 1), IIf(Len(gyousyaDT(0).Item("受領すべき利用者負担の総額54").ToString) = 3, Strings.Mid(gyousyaDT(0).Item("受領すべき利用者負担の総額54").ToString, 2, 1), IIf(Len(gyousyaDT(0).Item("受領すべき利用者負担の総額54").ToString) = 2, Strings.Left(gyousyaDT(0).Item("受領すべき利用者負担の総額54").ToString, 1), ""))))))
                    ' This last cell ignores the length, so even a one-digit total such as "7"
                    ' shows here while the other five cells of the row are blank.
                    .Cells(52 + (54 * (i - 1)), 67) = IIf(gyousyaDT(0).Item("軽減率").ToString = 0, "", Strings.Right(gyousyaDT(0).Item("受領すべき利用者負担の総額54").ToString, 1))

                End If

                ' 軽減額 amounts use the same right-aligned six-cell layout, in columns 71 to 91.
                If Not IsDBNull(gyousyaDT(0).Item("軽減額51").ToString) = True Then

                    ' For 軽減額51 "25000", column 71 is blank and 75, 79, 83, 87 and 91 get 2, 5, 0,
                    ' 0 and 0, the same shape as the totals in columns 47 to 67.
                    .Cells(51 + (54 * (i - 1)), 71) = IIf(gyousyaDT(0).Item("軽減率").ToString = 0, "", IIf(Len(gyousyaDT(0).Item("軽減額51").ToString) = 6, Strings.Left(gyousyaDT(0).Item("軽減額51").ToString, 1), ""))
                    .Cells(51 + (54 * (i - 1)), 75) = IIf(gyousyaDT(0).Item("軽減率").ToString = 0, "", IIf(Len(gyousyaDT(0).Item("軽減額51").ToString) = 6, Strings.Mid(gyousyaDT(0).Item("軽減額51").ToString, 2, 1), IIf(Len(gyousyaDT(0).Item("軽減額51").ToString) = 5, Strings.Left(gyousyaDT(0).Item("軽減額51").ToString, 1), "")))
                    .Cells(51 + (54 * (i - 1)), 79) = IIf(gyousyaDT(0).Item("軽減率").ToString = 0, "", IIf(Len(gyousyaDT(0).Item("軽減額51").ToString) = 6, Strings.Mid(gyousyaDT(0).Item("軽減額51").ToString, 3, 1), IIf(Len(gyousyaDT(0).Item("軽減額51").ToString) = 5, Strings.Mid(gyousyaDT(0).Item("軽減額51").ToString, 2, 1), IIf(Len(gyousyaDT(0).Item("軽減額51").ToString) = 4, Strings.Left(gyousyaDT(0).Item("軽減額51").ToString, 1), ""))))
                    .Cells(51 + (54 * (i - 1)), 83) = IIf(gyousyaDT(0).Item("軽減率").ToString = 0, "", IIf(Len(gyousyaDT(0).Item("軽減額51").ToString) = 6, Strings.Mid(gyousyaDT(0).Item("軽減額51").ToString, 4, 1), IIf(Len(gyousyaDT(0).Item("軽減額51").ToString) = 5, Strings.Mid(gyousyaDT(0).Item("軽減額51").ToString, 3, 1), IIf(Len(gyousyaDT(0).Item("軽減額51").ToString) = 4, Strings.Mid(gyousyaDT(0).Item("軽減額51").ToString, 2, 1), IIf(Len(gyousyaDT(0).Item("軽減額51").ToString) = 3, Strings.Left(gyousyaDT(0).Item("軽減額51").ToString, 1), "")))))
                    ' For lengths 2 to 6, this fifth cell takes Mid at position 5, 4, 3 or 2, or
                    ' Left for length 2, so its source is the character just before the last one
                    ' in each case.
                    .Cells(51 + (54 * (i - 1)), 87) = IIf(gyousyaDT(0).Item("軽減率").ToString = 0, "", IIf(Len(gyousyaDT(0).Item("軽減額51").ToString) = 6, Strings.Mid(gyousyaDT(0).Item("軽減額51").ToString, 5, 1), IIf(Len(gyousyaDT(0).Item("軽減額51").ToString) = 5, Strings.Mid(gyousyaDT(0).Item("軽減額51").ToString, 4, 1), IIf(Len(gyousyaDT(0).Item("軽減額51").ToString) = 4, Strings.Mid(gyousyaDT(0).Item("軽減額51").ToString, 3, 1), IIf(Len(gyousyaDT(0).Item("軽減額51").ToString) = 3, Strings.Mid(gyousyaDT(0).Item("軽減額51").ToString, 2, 1), IIf(Len(gyousyaDT(0).Item("軽減額51").ToString) = 2, Strings.Left(gyousyaDT(0).Item("軽減額51").ToString, 1), ""))))))
                    ' ToString turns a DBNull 軽減額51 into an empty string, so such a value passes
                    ' the test above and every length branch misses; Right of an empty string is
                    ' empty, which leaves all six cells blank.
                    .Cells(51 + (54 * (i - 1)), 91) = IIf(gyousyaDT(0).Item("軽減率").ToString = 0, "", Strings.Right(gyousyaDT(0).Item("軽減額51").ToString, 1))

                End If

                ' 軽減額54 is placed on the second reduction row of each block, 52, 106 or 160, using
                ' the same columns 71 to 91 as 軽減額51 above.
                If Not IsDBNull(gyousyaDT(0).Item("軽減額54").ToString) = True Then

                    ' For "3000", columns 71 and 75 are blank, 79 gets 3 through Left, and 83, 87
                    ' and 91 each get 0.
                    .Cells(52 + (54 * (i - 1)), 71) = IIf(gyousyaDT(0).Item("軽減率").ToString = 0, "", IIf(Len(gyousyaDT(0).Item("軽減額54").ToString) = 6, Strings.Left(gyousyaDT(0).Item("軽減額54").ToString, 1), ""))
                    .Cells(52 + (54 * (i - 1)), 75) = IIf(gyousyaDT(0).Item("軽減率").ToString = 0, "", IIf(Len(gyousyaDT(0).Item("軽減額54").ToString) = 6, Strings.Mid(gyousyaDT(0).Item("軽減額54").ToString, 2, 1), IIf(Len(gyousyaDT(0).Item("軽減額54").ToString) = 5, Strings.Left(gyousyaDT(0).Item("軽減額54").ToString, 1), "")))
                    ' For a three-character 軽減額54 such as "450", columns 71 to 79 are blank and
                    ' 83, 87 and 91 get 4, 5 and 0.
                    .Cells(52 + (54 * (i - 1)), 79) = IIf(gyousyaDT(0).Item("軽減率").ToString = 0, "", IIf(Len(gyousyaDT(0).Item("軽減額54").ToString) = 6, Strings.Mid(gyousyaDT(0).Item("軽減額54").ToString, 3, 1), IIf(Len(gyousyaDT(0).Item("軽減額54").ToString) = 5, Strings.Mid(gyousyaDT(0).Item("軽減額54").ToString, 2, 1), IIf(Len(gyousyaDT(0).Item("軽減額54").ToString) = 4, Strings.Left(gyousyaDT(0).Item("軽減額54").ToString, 1), ""))))
                    .Cells(52 + (54 * (i - 1)), 83) = IIf(gyousyaDT(0).Item("軽減率").ToString = 0, "", IIf(Len(gyousyaDT(0).Item("軽減額54").ToString) = 6, Strings.Mid(gyousyaDT(0).Item("軽減額54").ToString, 4, 1), IIf(Len(gyousyaDT(0).Item("軽減額54").ToString) = 5, Strings.Mid(gyousyaDT(0).Item("軽減額54").ToString, 3, 1), IIf(Len(gyousyaDT(0).Item("軽減額54").ToString) = 4, Strings.Mid(gyousyaDT(0).Item("軽減額54").ToString, 2, 1), IIf(Len(gyousyaDT(0).Item("軽減額54").ToString) = 3, Strings.Left(gyousyaDT(0).Item("軽減額54").ToString, 1), "")))))
                    .Cells(52 + (54 * (i - 1)), 87) = IIf(gyousyaDT(0).Item("軽減率").ToString = 0, "", IIf(Len(gyousyaDT(0).Item("軽減額54").ToString) = 6, Strings.Mid(gyousyaDT(0).Item("軽減額54").ToString, 5, 1), IIf(Len(gyousyaDT(0).Item("軽減額54").ToString) = 5, Strings.Mid(gyousyaDT(0).Item("軽減額54").ToString, 4, 1), IIf(Len(gyousyaDT(0).Item("軽減額54").ToString) = 4, Strings.Mid(gyousyaDT(0).Item("軽減額54").ToString, 3, 1), IIf(Len(gyousyaDT(0).Item("軽減額54").ToString) = 3, Strings.Mid(gyousyaDT(0).Item("軽減額54").ToString, 2, 1), IIf(Len(gyousyaDT(0).Item("軽減額54").ToString) = 2, Strings.Left(gyousyaDT(0).Item("軽減額54").ToString, 1), ""))))))
                    .Cells(52 + (54 * (i - 1)), 91) = IIf(gyousyaDT(0).Item("軽減率").ToString = 0, "", Strings.Right(gyousyaDT(0).Item("軽減額54").ToString, 1))

                End If

                ' 軽減後利用者負担額 amounts fill columns 95 to 115 in the same way.
                If Not IsDBNull(gyousyaDT(0).Item("軽減後利用者負担額51").ToString) = True Then

                    ' For 軽減後利用者負担額51 "12500", column 95 is blank and 99, 103, 107, 111 and 115
                    ' get 1, 2, 5, 0 and 0.
                    .Cells(51 + (54 * (i - 1)), 95) = IIf(gyousyaDT(0).Item("軽減率").ToString = 0, "", IIf(Len(gyousyaDT(0).Item("軽減後利用者負担額51").ToString) = 6, Strings.Left(gyousyaDT(0).Item("軽減後利用者負担額51").ToString, 1), ""))
                    .Cells(51 + (54 * (i - 1)), 99) = IIf(gyousyaDT(0).Item("軽減率").ToString = 0, "", IIf(Len(gyousyaDT(0).Item("軽減後利用者負担額51").ToString) = 6, Strings.Mid(gyousyaDT(0).Item("軽減後利用者負担額51").ToString, 2, 1), IIf(Len(gyousyaDT(0).Item("軽減後利用者負担額51").ToString) = 5, Strings.Left(gyousyaDT(0).Item("軽減後利用者負担額51").ToString, 1), "")))
                    .Cells(51 + (54 * (i - 1)), 103) = IIf(gyousyaDT(0).Item("軽減率").ToString = 0, "", IIf(Len(gyousyaDT(0).Item("軽減後利用者負担額51").ToString) = 6, Strings.Mid(gyousyaDT(0).Item("軽減後利用者負担額51").ToString, 3, 1), IIf(Len(gyousyaDT(0).Item("軽減後利用者負担額51").ToString) = 5, Strings.Mid(gyousyaDT(0).Item("軽減後利用者負担額51").ToString, 2, 1), IIf(Len(gyousyaDT(0).Item("軽減後利用者負担額51").ToString) = 4, Strings.Left(gyousyaDT(0).Item("軽減後利用者負担額51").ToString, 1), ""))))
                    .Cells(51 + (54 * (i - 1)), 107) = IIf(gyousyaDT(0).Item("軽減率").ToString = 0, "", IIf(Len(gyousyaDT(0).Item("軽減後利用者負担額51").ToString) = 6, Strings.Mid(gyousyaDT(0).Item("軽減後利用者負担額51").ToString, 4, 1), IIf(Len(gyousyaDT(0).Item("軽減後利用者負担額51").ToString) = 5, Strings.Mid(gyousyaDT(0).Item("軽減後利用者負担額51").ToString, 3, 1), IIf(Len(gyousyaDT(0).Item("軽減後利用者負担額51").ToString) = 4, Strings.Mid(gyousyaDT(0).Item("軽減後利用者負担額51").ToString, 2, 1), IIf(Len(gyousyaDT(0).Item("軽減後利用者負担額51").ToString) = 3, Strings.Left(gyousyaDT(0).Item("軽減後利用者負担額51").ToString, 1), "")))))
                    .Cells(51 + (54 * (i - 1)), 111) = IIf(gyousyaDT(0).Item("軽減率").ToString = 0, "", IIf(Len(gyousyaDT(0).Item("軽減後利用者負担額51").ToString) = 6, Strings.Mid(gyousyaDT(0).Item("軽減後利用者負担額51").ToString, 5, 1), IIf(Len(gyousyaDT(0).Item("軽減後利用者負担額51").ToString) = 5, Strings.Mid(gyousyaDT(0).Item("軽減後利用者負担額51").ToString, 4, 1), IIf(Len(gyousyaDT(0).Item("軽減後利用者負担額51").ToString) = 4, Strings.Mid(gyousyaDT(0).Item("軽減後利用者負担額51").ToString, 3, 1), IIf(Len(gyousyaDT(0).Item("軽減後利用者負担額51").ToString) = 3, Strings.Mid(gyousyaDT(0).Item("軽減後利用者負担額51").ToString, 2, 1), IIf(Len(gyousyaDT(0).Item("軽減後利用者負担額51").ToString) = 2, Strings.Left(gyousyaDT(0).Item("軽減後利用者負担額51").ToString, 1), ""))))))
                    .Cells(51 + (54 * (i - 1)), 115) = IIf(gyousyaDT(0).Item("軽減率").ToString = 0, "", Strings.Right(gyousyaDT(0).Item("軽減後利用者負担額51").ToString, 1))

                End If

                ' This is the last of six amount sets per block. Each of their 36 cells reads 軽減率
                ' again, so all of them are blanked together when it reads as 0, and otherwise
                ' each shows its own digits.
                If Not IsDBNull(gyousyaDT(0).Item("軽減後利用者負担額54").ToString) = True Then

                    ' For 軽減後利用者負担額54 "9800", columns 95 and 99 are blank, 103 gets 9, 107 gets 8,
                    ' and 111 and 115 get 0.
                    .Cells(52 + (54 * (i - 1)), 95) = IIf(gyousyaDT(0).Item("軽減率").ToString = 0, "", IIf(Len(gyousyaDT(0).Item("軽減後利用者負担額54").ToString) = 6, Strings.Left(gyousyaDT(0).Item("軽減後利用者負担額54").ToString, 1), ""))
                    .Cells(52 + (54 * (i - 1)), 99) = IIf(gyousyaDT(0).Item("軽減率").ToString = 0, "", IIf(Len(gyousyaDT(0).Item("軽減後利用者負担額54").ToString) = 6, Strings.Mid(gyousyaDT(0).Item("軽減後利用者負担額54").ToString, 2, 1), IIf(Len(gyousyaDT(0).Item("軽減後利用者負担額54").ToString) = 5, Strings.Left(gyousyaDT(0).Item("軽減後利用者負担額54").ToString, 1), "")))
                    .Cells(52 + (54 * (i - 1)), 103) = IIf(gyousyaDT(0).Item("軽減率").ToString = 0, "", IIf(Len(gyousyaDT(0).Item("軽減後利用者負担額54").ToString) = 6, Strings.Mid(gyousyaDT(0).Item("軽減後利用者負担額54").ToString, 3, 1), IIf(Len(gyousyaDT(0).Item("軽減後利用者負担額54").ToString) = 5, Strings.Mid(gyousyaDT(0).Item("軽減後利用者負担額54").ToString, 2, 1), IIf(Len(gyousyaDT(0).Item("軽減後利用者負担額54").ToString) = 4, Strings.Left(gyousyaDT(0).Item("軽減後利用者負担額54").ToString, 1), ""))))
                    .Cells(52 + (54 * (i - 1)), 107) = IIf(gyousyaDT(0).Item("軽減率").ToString = 0, "", IIf(Len(gyousyaDT(0).Item("軽減後利用者負担額54").ToString) = 6, Strings.Mid(gyousyaDT(0).Item("軽減後利用者負担額54").ToString, 4, 1), IIf(Len(gyousyaDT(0).Item("軽減後利用者負担額54").ToString) = 5, Strings.Mid(gyousyaDT(0).Item("軽減後利用者負担額54").ToString, 3, 1), IIf(Len(gyousyaDT(0).Item("軽減後利用者負担額54").ToString) = 4, Strings.Mid(gyousyaDT(0).Item("軽減後利用者負担額54").ToString, 2, 1), IIf(Len(gyousyaDT(0).Item("軽減後利用者負担額54").ToString) = 3, Strings.Left(gyousyaDT(0).Item("軽減後利用者負担額54").ToString, 1), "")))))
                    ' For a two-character 軽減後利用者負担額54 such as "55", this cell gets the first 5
                    ' through Left and column 115 gets the second through Right, with 95 to 107
                    ' blank.
                    .Cells(52 + (54 * (i - 1)), 111) = IIf(gyousyaDT(0).Item("軽減率").ToString = 0, "", IIf(Len(gyousyaDT(0).Item("軽減後利用者負担額54").ToString) = 6, Strings.Mid(gyousyaDT(0).Item("軽減後利用者負担額54").ToString, 5, 1), IIf(Len(gyousyaDT(0).Item("軽減後利用者負担額54").ToString) = 5, Strings.Mid(gyousyaDT(0).Item("軽減後利用者負担額54").ToString, 4, 1), IIf(Len(gyousyaDT(0).Item("軽減後利用者負担額54").ToString) = 4, Strings.Mid(gyousyaDT(0).Item("軽減後利用者負担額54").ToString, 3, 1), IIf(Len(gyousyaDT(0).Item("軽減後利用者負担額54").ToString) = 3, Strings.Mid(gyousyaDT(0).Item("軽減後利用者負担額54").ToString, 2, 1), IIf(Len(gyousyaDT(0).Item("軽減後利用者負担額54").ToString) = 2, Strings.Left(gyousyaDT(0).Item("軽減後利用者負担額54").ToString, 1), ""))))))
                    .Cells(52 + (54 * (i - 1)), 115) = IIf(gyousyaDT(0).Item("軽減率").ToString = 0, "", Strings.Right(gyousyaDT(0).Item("軽減後利用者負担額54").ToString, 1))

                End If

                ' A zero 軽減率 blanks 備考 as well as the amount cells, so rows 51 and 52 of every
                ' block stay empty for such a record.
                .Cells(51 + (54 * (i - 1)), 119) = IIf(gyousyaDT(0).Item("軽減率").ToString = 0, "", gyousyaDT(0).Item("備考51").ToString)
                ' 備考54 is written whole as one text value rather than split into digit cells, on
                ' the same row 52 as the other amounts ending in 54.
                .Cells(52 + (54 * (i - 1)), 119) = IIf(gyousyaDT(0).Item("軽減率").ToString = 0, "", gyousyaDT(0).Item("備考54").ToString)

            Next

            ' Grid row i lands on sheet row 23+i. This loop runs after the reduction rows were
            ' written, so a 29th grid row would reach row 51 and overwrite them.
            For i As Integer = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1
                ' Cell 1 is written as it is to column 6, one sheet row per grid row.
                .Cells(23 + i, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(1).Value
                ' Cell 2 is expected to be exactly six characters. Left, four Mids and Right place
                ' one character each in columns 35 to 50, three apart.
                .Cells(23 + i, 35) = Strings.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)
                ' Each Mid takes one fixed position of the code, so "123456" puts 1, 2, 3, 4, 5
                ' and 6 into columns 35, 38, 41, 44, 47 and 50, one character three columns apart.
                .Cells(23 + i, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 2, 1)
                .Cells(23 + i, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 3, 1)
                .Cells(23 + i, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 4, 1)
                .Cells(23 + i, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 5, 1)
                ' Right reads from the end, so column 50 holds the last character of cell 2
                ' whatever its length.
                .Cells(23 + i, 50) = Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)
                ' Cell 3 is right-aligned into four cells, columns 53 to 62. For "123", column 53
                ' is blank and 56, 59 and 62 get 1, 2 and 3. Lengths other than 2 to 4 write
                ' nothing, so those cells keep what the template holds.
                If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value) = 4 Then
                    ' For "1234", columns 53, 56, 59 and 62 get 1, 2, 3 and 4, one character in
                    ' each.
                    .Cells(23 + i, 53) = Strings.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    .Cells(23 + i, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                    .Cells(23 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 3, 1)
                    .Cells(23 + i, 62) = Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                End If
                ' The three length tests are separate If blocks rather than ElseIf, but one value
                ' has one length, so at most one of them writes to columns 53 to 62 for a row.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 3 Then
                    .Cells(23 + i, 53) = ""
                    .Cells(23 + i, 56) = Strings.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    .Cells(23 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                    .Cells(23 + i, 62) = Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                End If
                ' For "12", columns 53 and 56 are cleared, 59 gets 1 and 62 gets 2.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 2 Then
                    .Cells(23 + i, 53) = ""
                    .Cells(23 + i, 56) = ""
                    .Cells(23 + i, 59) = Strings.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    .Cells(23 + i, 62) = Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                End If
                ' A DBNull cell 4 blanks both columns 65 and 68. A one-character value goes into
                ' 68, the right-hand cell.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value) = True Then
                    ' For "12", column 65 gets 1 and 68 gets 2. A value of three or more
                    ' characters matches neither branch and leaves both cells as they were.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value)) = 2 Then
                        .Cells(23 + i, 65) = Strings.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value, 1)
                        .Cells(23 + i, 68) = Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value, 1)
                    End If
                    ' This branch writes only column 68. Column 65 is not cleared here, unlike in
                    ' the one-character branch for cell 6, so it keeps what the sheet already
                    ' held.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value)) = 1 Then
                        .Cells(23 + i, 68) = Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value, 1)
                    End If
                Else
                    .Cells(23 + i, 65) = ""
                    .Cells(23 + i, 68) = ""
                End If
                ' Cell 5 is right-aligned into six cells, columns 71 to 86. For "12345", column 71
                ' is blank and 74 to 86 get 1 to 5. Lengths of 1 or over 6 match no branch and
                ' write nothing.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value) = True Then
                    ' For "012345", the leading 0 leaves column 71 blank and columns 74 to 86 get
                    ' 1 to 5; for "100000", column 71 gets 1 and the other five get 0.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 6 Then
                        ' A leading 0 in a six-character value is shown as blank. The comparison
                        ' of a string with 0 converts the character to a number.
                        .Cells(23 + i, 71) = IIf(Strings.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1) = 0, "", Strings.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1))
                        .Cells(23 + i, 74) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                        .Cells(23 + i, 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 3, 1)
                        .Cells(23 + i, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 4, 1)
                        .Cells(23 + i, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 5, 1)
                        .Cells(23 + i, 86) = Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 5 Then
                        .Cells(23 + i, 71) = ""
                        .Cells(23 + i, 74) = Strings.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                        .Cells(23 + i, 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                        .Cells(23 + i, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 3, 1)
                        .Cells(23 + i, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 4, 1)
                        .Cells(23 + i, 86) = Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                    End If
                    ' For "1234", columns 71 and 74 are cleared and 77, 80, 83 and 86 get 1, 2, 3
                    ' and 4.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 4 Then
                        .Cells(23 + i, 71) = ""
                        .Cells(23 + i, 74) = ""
                        .Cells(23 + i, 77) = Strings.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                        .Cells(23 + i, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                        .Cells(23 + i, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 3, 1)
                        .Cells(23 + i, 86) = Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                    End If
                    ' Three characters fill 80, 83 and 86. The first one is again tested against
                    ' 0, so "050" gives a blank in 80, then 5 and 0.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 3 Then
                        .Cells(23 + i, 71) = ""
                        .Cells(23 + i, 74) = ""
                        .Cells(23 + i, 77) = ""
                        .Cells(23 + i, 80) = IIf(Strings.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1) = 0, "", Strings.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1))
                        .Cells(23 + i, 83) = Strings.Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                        .Cells(23 + i, 86) = Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                    End If
                    ' For "45", columns 71 to 80 are cleared and 83 and 86 get 4 and 5.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 2 Then
                        .Cells(23 + i, 71) = ""
                        .Cells(23 + i, 74) = ""
                        .Cells(23 + i, 77) = ""
                        .Cells(23 + i, 80) = ""
                        .Cells(23 + i, 83) = Strings.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                        .Cells(23 + i, 86) = Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                    End If
                Else
                    ' Without a value in cell 5, all six digit cells are cleared, so the row shows
                    ' nothing in columns 71 to 86.
                    .Cells(23 + i, 71) = ""
                    .Cells(23 + i, 74) = ""
                    .Cells(23 + i, 77) = ""
                    .Cells(23 + i, 80) = ""
                    .Cells(23 + i, 83) = ""
                    .Cells(23 + i, 86) = ""
                End If
                ' Cell 6 fills two cells, columns 89 and 92. One character goes to 92 with 89
                ' cleared, and DBNull clears both.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value) = True Then
                    ' For "15", column 89 gets 1 and 92 gets 5. Three or more characters match
                    ' neither branch and write nothing to these two cells.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 2 Then
                        .Cells(23 + i, 89) = Strings.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                        .Cells(23 + i, 92) = Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 1 Then
                        ' For a single "8", column 89 is cleared and 92 gets 8, so no character
                        ' from an earlier write remains beside it in 89.
                        .Cells(23 + i, 89) = ""
                        .Cells(23 + i, 92) = Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                    End If
                Else
                    .Cells(23 + i, 89) = ""
                    .Cells(23 + i, 92) = ""
                End If
                ' Cell 7 is right-aligned into five cells, columns 95 to 107. For "123", columns
                ' 95 and 98 are blank. Lengths over 5 match no branch and write nothing.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value) = True Then
                    ' Five characters such as "12345" fill every cell from 95 to 107 with 1 to 5,
                    ' with no zero test on any position.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 5 Then
                        .Cells(23 + i, 95) = Strings.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(23 + i, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(23 + i, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                        .Cells(23 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 4, 1)
                        .Cells(23 + i, 107) = Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    ' For "1234", column 95 is cleared and 98, 101, 104 and 107 get 1, 2, 3 and 4.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 4 Then
                        .Cells(23 + i, 95) = ""
                        .Cells(23 + i, 98) = Strings.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(23 + i, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(23 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                        .Cells(23 + i, 107) = Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 3 Then
                        .Cells(23 + i, 95) = ""
                        .Cells(23 + i, 98) = ""
                        .Cells(23 + i, 101) = Strings.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(23 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(23 + i, 107) = Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    ' For "80", column 104 gets 8 and 107 gets 0. The blank-on-zero rule below
                    ' covers only a one-character value, so a trailing 0 here is kept.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 2 Then
                        .Cells(23 + i, 95) = ""
                        .Cells(23 + i, 98) = ""
                        .Cells(23 + i, 101) = ""
                        .Cells(23 + i, 104) = Strings.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(23 + i, 107) = Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    ' A single "0" leaves column 107 empty, so a zero amount shows no digit.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 1 Then
                        .Cells(23 + i, 95) = ""
                        .Cells(23 + i, 98) = ""
                        .Cells(23 + i, 101) = ""
                        .Cells(23 + i, 104) = ""
                        ' Right of "0" compared with the number 0 is equal, so the cell is left
                        ' empty; "7" is not equal and is written as 7.
                        .Cells(23 + i, 107) = IIf(Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) = 0, "", Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1))
                    End If
                Else
                    ' With no value in cell 7, all five cells from 95 to 107 are cleared.
                    .Cells(23 + i, 95) = ""
                    .Cells(23 + i, 98) = ""
                    .Cells(23 + i, 101) = ""
                    .Cells(23 + i, 104) = ""
                    .Cells(23 + i, 107) = ""
                End If
                ' DBNull in cell 10 is written as an empty string rather than passed to Excel as a
                ' DBNull object.
                .Cells(23 + i, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value) = True, "", 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value)
            Next
            ' This is the second page, rows 77 onward (23 + 54). It uses the same layout as the
            ' first, except that grid cells 4 and 5 are not carried: columns 65 to 86 are always
            ' blanked.
            For i As Integer = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1
                ' Page 2 writes grid row i on sheet row 77+i, so grid row 28 would reach row 105,
                ' the second block's first reduction row, which the first loop has already
                ' written.
                .Cells(77 + i, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(1).Value
                .Cells(77 + i, 35) = Strings.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)
                .Cells(77 + i, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 2, 1)
                .Cells(77 + i, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 3, 1)
                .Cells(77 + i, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 4, 1)
                .Cells(77 + i, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 5, 1)
                .Cells(77 + i, 50) = Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)
                ' Cell 3 uses the length rules of page 1 unchanged, so any change to them has to
                ' be repeated here and on page 3.
                If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value) = 4 Then
                    .Cells(77 + i, 53) = Strings.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    .Cells(77 + i, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                    .Cells(77 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 3, 1)
                    .Cells(77 + i, 62) = Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                End If
                ' On page 2 a value such as "123" in grid row 0 puts 1, 2 and 3 into row 77,
                ' columns 56, 59 and 62, with 53 cleared.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 3 Then
                    .Cells(77 + i, 53) = ""
                    .Cells(77 + i, 56) = Strings.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    .Cells(77 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                    .Cells(77 + i, 62) = Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 2 Then
                    .Cells(77 + i, 53) = ""
                    .Cells(77 + i, 56) = ""
                    .Cells(77 + i, 59) = Strings.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    .Cells(77 + i, 62) = Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                End If
                ' These eight columns hold grid cells 4 and 5 on the first page. Here they are
                ' cleared on every row.
                .Cells(77 + i, 65) = ""
                .Cells(77 + i, 68) = ""
                .Cells(77 + i, 71) = ""
                .Cells(77 + i, 74) = ""
                .Cells(77 + i, 77) = ""
                .Cells(77 + i, 80) = ""
                .Cells(77 + i, 83) = ""
                .Cells(77 + i, 86) = ""
                ' Cells 6, 7 and 10 keep the first page's rules here: cell 6 fills 89 and 92, cell
                ' 7 fills 95 to 107, and cell 10 goes to 110.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value) = True Then
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 2 Then
                        .Cells(77 + i, 89) = Strings.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                        .Cells(77 + i, 92) = Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 1 Then
                        .Cells(77 + i, 89) = ""
                        .Cells(77 + i, 92) = Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                    End If
                Else
                    .Cells(77 + i, 89) = ""
                    .Cells(77 + i, 92) = ""
                End If
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value) = True Then
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 5 Then
                        .Cells(77 + i, 95) = Strings.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(77 + i, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(77 + i, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                        .Cells(77 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 4, 1)
                        .Cells(77 + i, 107) = Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 4 Then
                        .Cells(77 + i, 95) = ""
                        .Cells(77 + i, 98) = Strings.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(77 + i, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(77 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                        .Cells(77 + i, 107) = Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 3 Then
                        .Cells(77 + i, 95) = ""
                        .Cells(77 + i, 98) = ""
                        .Cells(77 + i, 101) = Strings.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(77 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(77 + i, 107) = Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 2 Then
                        .Cells(77 + i, 95) = ""
                        .Cells(77 + i, 98) = ""
                        .Cells(77 + i, 101) = ""
                        .Cells(77 + i, 104) = Strings.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(77 + i, 107) = Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    ' A one-character cell 7 goes through the same zero test as on page 1, so "0"
                    ' leaves column 107 of row 77+i empty.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 1 Then
                        .Cells(77 + i, 95) = ""
                        .Cells(77 + i, 98) = ""
                        .Cells(77 + i, 101) = ""
                        .Cells(77 + i, 104) = ""
                        .Cells(77 + i, 107) = IIf(Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) = 0, "", Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1))
                    End If
                Else
                    .Cells(77 + i, 95) = ""
                    .Cells(77 + i, 98) = ""
                    .Cells(77 + i, 101) = ""
                    .Cells(77 + i, 104) = ""
                    .Cells(77 + i, 107) = ""
                End If
                .Cells(77 + i, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value) = True, "", 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value)
            Next
            ' This is the third page, rows 131 onward (77 + 54), built the same way as the second.
            For i As Integer = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1
                ' Page 3 writes grid row i on sheet row 131+i, so grid row 28 would land on row
                ' 159, the third block's first reduction row.
                .Cells(131 + i, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(1).Value
                .Cells(131 + i, 35) = Strings.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)
                .Cells(131 + i, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 2, 1)
                .Cells(131 + i, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 3, 1)
                .Cells(131 + i, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 4, 1)
                .Cells(131 + i, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 5, 1)
                .Cells(131 + i, 50) = Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)
                If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value) = 4 Then
                    .Cells(131 + i, 53) = Strings.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    .Cells(131 + i, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                    .Cells(131 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 3, 1)
                    .Cells(131 + i, 62) = Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 3 Then
                    .Cells(131 + i, 53) = ""
                    .Cells(131 + i, 56) = Strings.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    .Cells(131 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                    .Cells(131 + i, 62) = Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 2 Then
                    .Cells(131 + i, 53) = ""
                    .Cells(131 + i, 56) = ""
                    .Cells(131 + i, 59) = Strings.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    .Cells(131 + i, 62) = Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                End If
                ' As on page 2, columns 65 to 86 are emptied for every grid row, so grid cells 4
                ' and 5 appear on page 1 only.
                .Cells(131 + i, 65) = ""
                .Cells(131 + i, 68) = ""
                .Cells(131 + i, 71) = ""
                .Cells(131 + i, 74) = ""
                .Cells(131 + i, 77) = ""
                .Cells(131 + i, 80) = ""
                .Cells(131 + i, 83) = ""
                .Cells(131 + i, 86) = ""
                ' Cell 6 is split by the same two rules on this third page, so for "15" row 131+i
                ' gets 1 in column 89 and 5 in column 92.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value) = True Then
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 2 Then
                        .Cells(131 + i, 89) = Strings.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                        .Cells(131 + i, 92) = Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 1 Then
                        .Cells(131 + i, 89) = ""
                        .Cells(131 + i, 92) = Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                    End If
                Else
                    .Cells(131 + i, 89) = ""
                    .Cells(131 + i, 92) = ""
                End If
                ' All five length branches for cell 7 are repeated on each page; a one-character
                ' value still clears 95 to 104 and writes its character, or nothing for 0, to 107.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value) = True Then
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 5 Then
                        .Cells(131 + i, 95) = Strings.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(131 + i, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(131 + i, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                        .Cells(131 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 4, 1)
                        .Cells(131 + i, 107) = Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 4 Then
                        .Cells(131 + i, 95) = ""
                        .Cells(131 + i, 98) = Strings.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(131 + i, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(131 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                        .Cells(131 + i, 107) = Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 3 Then
                        .Cells(131 + i, 95) = ""
                        .Cells(131 + i, 98) = ""
                        .Cells(131 + i, 101) = Strings.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(131 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(131 + i, 107) = Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 2 Then
                        .Cells(131 + i, 95) = ""
                        .Cells(131 + i, 98) = ""
                        .Cells(131 + i, 101) = ""
                        .Cells(131 + i, 104) = Strings.Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(131 + i, 107) = Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 1 Then
                        .Cells(131 + i, 95) = ""
                        .Cells(131 + i, 98) = ""
                        .Cells(131 + i, 101) = ""
                        .Cells(131 + i, 104) = ""
                        .Cells(131 + i, 107) = IIf(Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) = 0, "", Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1))
                    End If
                Else
                    ' Without a cell 7 value, the five page-3 cells 95 to 107 of row 131+i are
                    ' cleared, as on the first two pages.
                    .Cells(131 + i, 95) = ""
                    .Cells(131 + i, 98) = ""
                    .Cells(131 + i, 101) = ""
                    .Cells(131 + i, 104) = ""
                    .Cells(131 + i, 107) = ""
                End If
                ' Column 110 of page 3 is the last grid value written; after this loop only the
                ' six fixed cells on rows 54, 108 and 162 remain to be set.
                .Cells(131 + i, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value) = True, "", 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value)
            Next
            ' Row 54 of each 54-row block gets 3 in column 127 and the block's own index, 1 to 3,
            ' in column 136.
            .Cells(54, 127) = 3
            ' Rows 108 and 162 below are row 54 moved down one and two block heights of 54, so
            ' each block's own row 54 gets its pair of values.
            .Cells(54, 136) = 1
            .Cells(108, 127) = 3
            .Cells(108, 136) = 2
            .Cells(162, 127) = 3
            .Cells(162, 136) = 3
        End With


        ' With alerts off, SaveAs replaces an existing file of the same name in Documents without
        ' asking.
        xlApp.DisplayAlerts = False
        ' Version is a string such as "16.0", compared here as a number. Below 12, nothing is
        ' saved.
        If xlApp.Version >= 12 Then
            ' Environment.SpecialFolder.Personal, used when opening, and MyDocuments, used here,
            ' have the same value, so this path names the file that was opened. It is built only
            ' when the Version test passes; with an older Excel the filled workbook is neither
            ' saved nor closed here and is left for Quit in the Finally block.
            Dim stFilePas As String
            ' Built from the same resident name and month as the opened file, in the user's
            ' Documents folder.
            stFilePas = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\施設サービス介護給付費明細書（様式第八複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            '名前をつけて保存 エクセル2007以降
            xlApp.ActiveWorkbook.SaveAs(stFilePas, AccessMode:=Excel.XlSaveAsAccessMode.xlNoChange)
            提供サービス_実績フォロー.Cursor = System.Windows.Forms.Cursors.Default
            ' After SaveAs the workbook refers to the Documents file. Saving on close therefore
            ' writes there again.
            xlApp.ActiveWorkbook.Close(SaveChanges:=True)
        End If
        ' Alerts are turned back on only briefly; the Finally block turns them off again right
        ' before Quit.
        xlApp.DisplayAlerts = True

        Finally
        ' The worksheet, Sheets, workbook and Workbooks go through MRComObject before Quit, and
        ' the application object goes last.
        MRComObject(oWS, False)
        MRComObject(oSheets, False)
        ' These four go in the reverse of the order in which they were obtained above, worksheet
        ' first and Workbooks last, each with False as the second argument.
        MRComObject(oWB, False)
        MRComObject(oBooks, False)
        ' With alerts off, Quit closes any workbook still open, such as one left unsaved when
        ' Version is below 12 or when a cell write failed, without showing a save prompt.
        xlApp.DisplayAlerts = False
        ' Quit ends only the instance created by New at the top, since the workbook was opened in
        ' that instance alone.
        xlApp.Quit()
        MRComObject(xlApp, False)
        End Try

    End Sub

End Module
