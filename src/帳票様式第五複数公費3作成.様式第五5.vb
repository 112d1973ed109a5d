' Fills an existing workbook for one person and month from the 提供サービス_実績フォロー form, reading that
' form's text boxes, combo box and grid directly each time a value is needed, since the Sub takes
' no parameters. Control runs in one fixed line. A hidden Excel instance started for this call
' opens the .xlsx in Documents, and a Jet query on 様式第五 runs by month and number. The grid rows
' are then written into the first worksheet in four passes, at rows 87, 84, 87 and 145, and three
' header rows are stamped. The book is saved back to the path it was opened from, and the COM
' references are released before Excel quits. Each grid value is split into one-digit cells
' right-aligned by its length, and unused leading cells are blanked. A pass writes a cell only
' when a length branch matches, so where passes overlap, the later ones decide what remains.
Partial Module 帳票様式第五複数公費3作成
    ''' <summary>
    ''' This fills the statement sheet from DataGridView2 on 提供サービス_実績フォロー, one spreadsheet row per
    ''' grid row, on three pages of one sheet. It then saves the book to the Documents folder under
    ''' the person's name and month. The row loops depend on each other's order, because later loops
    ''' overwrite rows earlier ones wrote.
    ''' </summary>
    Sub 様式第五5()

        ' The connection, adapter and table are created fresh on each call, and the connection is
        ' opened and closed within this Sub before any worksheet cell is written.
        Dim My_Conn As OleDb.OleDbConnection
        Dim My_Adapter As OleDb.OleDbDataAdapter
        Dim My_DataTable As DataTable

        Dim exObj As Microsoft.Office.Interop.Excel.Application
        ' Each Excel object reached from the Application is kept in its own variable, starting as
        ' Nothing. That way, the exact reference used for the work is the one later passed to
        ' MRComObject, one object at a time.
        Dim exBooks As Microsoft.Office.Interop.Excel.Workbooks = Nothing
        Dim exBook As Microsoft.Office.Interop.Excel.Workbook = Nothing
        Dim exSheets As Microsoft.Office.Interop.Excel.Sheets = Nothing
        Dim exSheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing
        ' myFileName is used only for Open. SaveAs builds the same string again from 氏名.Text and
        ' cbo実施年月.Text, so the book is written back over the file it came from, and any change to
        ' the name pattern has to be made in both places. With name "A" and month "B", both
        ' produce a file ending in "(A_B).xlsx" in Documents.
        Dim myFileName As String
        ' Each of r, m, c and i drives exactly one of the four row loops below, running over grid
        ' row indexes 0 to RowCount - 1. None of them is read after its own loop ends.
        Dim r As Integer
        Dim c As Integer
        Dim i As Integer
        Dim m As Integer

        ' A new Excel instance is started on every call and quit at the end.
        exObj = New Microsoft.Office.Interop.Excel.Application
        exBooks = exObj.Workbooks
        ' The template is opened from Documents under a name built from the person and the
        ' month. That file must already exist, or Open throws before any cell is written.
        myFileName = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第五複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' DisplayAlerts is still at its default of True here, because it is switched off only just
        ' before saving. Any prompt Excel raises while opening the template is therefore not
        ' suppressed by this Sub.
        exBook = exBooks.Open(myFileName)
        ' Excel collections are indexed from 1, so exSheets(1) below is the first sheet in tab
        ' order.
        exSheets = exBook.Worksheets
        ' All three pages are areas of this first worksheet, not separate sheets.
        exSheet = exSheets(1)


        'Visible ExcelFlaseのとき必要
        exObj.Visible = False
        ' The instance stays hidden for the whole call, because Visible is never set to True
        ' anywhere in this Sub, so the workbook is not shown while its cells are written.
        exObj.Visible = False

        'データベースへの接続
        My_Conn = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        'データベース接続
        My_Conn.Open()


        'SQL文でアダプタのコマンドを作成
        My_Adapter = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第五 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), My_Conn)
        ' Jet OLE DB binds parameters by position, not by name. This value fills the single "?"
        ' for the month, so adding another "?" before it would shift the binding.
        My_Adapter.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)

        'データテーブル作成
        My_DataTable = New DataTable

        'データをセットしたアダプタをデータテーブルに送る
        My_Adapter.Fill(My_DataTable)
        ' At this point the table holds the 様式第五 rows whose 実施年月 equals the combo text and whose
        ' 整理番号 equals Val of the text box. Val reads leading digits only, so "12a" queries 12 and
        ' an empty box queries 0. Fill leaves a connection open if it was already open before the
        ' call, so this explicit Close is what ends it.
        My_Conn.Close()

        'DataGridViewへの読込み
        With exSheet

            ' Grid row r goes to sheet row 87 + r. The number of rows filled follows
            ' DataGridView2.RowCount.
            For r = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1

                ' Each digit occupies its own cell, and consecutive digit cells are 3 columns
                ' apart. The six-character code in Cells(2) fills columns 35, 38, 41, 44, 47 and
                ' 50 from left to right. For example, "123456" puts 1 in column 35 and 6 in column
                ' 50.
                .Cells(87 + r, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(1).Value
                ' Left, Mid and Right pick single characters. A code shorter than six characters
                ' repeats or drops digits across these cells instead of padding them.
                .Cells(87 + r, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(2).Value, 1)
                .Cells(87 + r, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(2).Value, 2, 1)
                .Cells(87 + r, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(2).Value, 3, 1)
                .Cells(87 + r, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(2).Value, 4, 1)
                .Cells(87 + r, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(2).Value, 5, 1)
                .Cells(87 + r, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(2).Value, 1)

                ' The count in Cells(3) is right-aligned into four one-digit cells, columns 53,
                ' 56, 59 and 62. "250" gives blank, 2, 5, 0. A length of 1, or more than 4,
                ' matches none of the three branches, so those cells keep whatever the template or
                ' an earlier loop left there.
                If Len(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value) = 4 Then

                    ' A four-character count fills all four cells with nothing blanked. "1234"
                    ' writes 1, 2, 3 and 4 into columns 53, 56, 59 and 62.
                    .Cells(87 + r, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value, 1)
                    .Cells(87 + r, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value, 2, 1)
                    .Cells(87 + r, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value, 3, 1)
                    .Cells(87 + r, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value, 1)
                End If

                ' The three length tests are separate If statements rather than ElseIf, and each
                ' one calls Len again. A value has only one length, so at most one of them writes.
                If Len(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value) = 3 Then
                    ' The unused leading cell is set to "" rather than skipped. This keeps a digit
                    ' left by the template or an earlier pass from sitting in front of a
                    ' three-digit count.
                    .Cells(87 + r, 53) = ""
                    .Cells(87 + r, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value, 1)
                    .Cells(87 + r, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value, 2, 1)
                    .Cells(87 + r, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value, 1)
                End If

                ' "42" gives blank, blank, 4, 2 across columns 53 to 62. Both leading cells are
                ' cleared for the same reason as in the three-digit case.
                If Len(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value) = 2 Then
                    .Cells(87 + r, 53) = ""
                    .Cells(87 + r, 56) = ""
                    .Cells(87 + r, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value, 1)
                    .Cells(87 + r, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value, 1)
                End If

                ' These eight cells, columns 65 to 86, never take grid data. They are blanked on
                ' every filled row so template or earlier content does not show there.
                .Cells(87 + r, 65) = ""
                .Cells(87 + r, 68) = ""
                .Cells(87 + r, 71) = ""
                .Cells(87 + r, 74) = ""
                .Cells(87 + r, 77) = ""
                .Cells(87 + r, 80) = ""
                .Cells(87 + r, 83) = ""
                .Cells(87 + r, 86) = ""

                ' A DBNull in Cells(6) blanks both of its cells. Len is only evaluated on non-null
                ' values.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(6).Value) Then

                    ' The value in Cells(6) is right-aligned into columns 89 and 92. "5" gives
                    ' blank, 5. A length above 2 writes nothing, so the cells keep earlier
                    ' content.
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(6).Value) = 2 Then
                        ' "12" writes 1 into column 89 and 2 into column 92.
                        .Cells(87 + r, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(6).Value, 1)
                        .Cells(87 + r, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(6).Value, 1)


                    End If

                    ' An empty value that is not DBNull has length 0 and matches neither branch.
                    ' Columns 89 and 92 then keep their earlier content, unlike DBNull, which
                    ' blanks them.
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(6).Value) = 1 Then

                        .Cells(87 + r, 89) = ""
                        .Cells(87 + r, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(6).Value, 1)

                    End If

                Else

                    .Cells(87 + r, 89) = ""
                    .Cells(87 + r, 92) = ""

                End If

                ' A DBNull amount blanks all five amount cells.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value) Then

                    ' The amount in Cells(7) is right-aligned into five one-digit cells, columns
                    ' 95 to 107 in steps of 3. "1234" gives blank, 1, 2, 3, 4. A length above 5
                    ' matches no branch and leaves the cells unchanged.
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value) = 5 Then

                        ' A five-character amount such as "12345" uses every cell, from 1 in
                        ' column 95 to 5 in column 107, so no cell is blanked.
                        .Cells(87 + r, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1)
                        .Cells(87 + r, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 2, 1)
                        .Cells(87 + r, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 3, 1)
                        .Cells(87 + r, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 4, 1)
                        .Cells(87 + r, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1)

                    End If

                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value) = 4 Then
                        .Cells(87 + r, 95) = ""
                        .Cells(87 + r, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1)
                        .Cells(87 + r, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 2, 1)
                        .Cells(87 + r, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 3, 1)
                        .Cells(87 + r, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1)

                    End If

                    ' "500" gives blank, blank, 5, 0, 0. Zeros inside a longer amount are written
                    ' as digits, unlike the lone zero handled in the one-character branch.
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value) = 3 Then
                        .Cells(87 + r, 95) = ""
                        .Cells(87 + r, 98) = ""
                        .Cells(87 + r, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1)
                        .Cells(87 + r, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 2, 1)
                        .Cells(87 + r, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1)

                    End If

                    ' "80" gives blank, blank, blank, 8, 0.
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value) = 2 Then

                        .Cells(87 + r, 95) = ""
                        .Cells(87 + r, 98) = ""
                        .Cells(87 + r, 101) = ""
                        .Cells(87 + r, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1)
                        .Cells(87 + r, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1)

                    End If

                    ' An empty string is not DBNull and has length 0. It passes the IsDBNull test
                    ' yet matches none of the five branches, so the amount cells keep whatever
                    ' they held before.
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value) = 1 Then

                        .Cells(87 + r, 95) = ""
                        .Cells(87 + r, 98) = ""
                        .Cells(87 + r, 101) = ""
                        .Cells(87 + r, 104) = ""
                        ' A one-digit amount of "0" is written as a blank, so a zero total leaves
                        ' the amount cells empty. Any other single digit, such as "7", goes into
                        ' column 107.
                        .Cells(87 + r, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1))

                    End If

                Else

                    .Cells(87 + r, 95) = ""
                    .Cells(87 + r, 98) = ""
                    .Cells(87 + r, 101) = ""
                    .Cells(87 + r, 104) = ""
                    .Cells(87 + r, 107) = ""


                End If

                ' Column 110 takes the whole Cells(10) value in a single cell, not split into
                ' digits. A DBNull is written as an empty string.
                .Cells(87 + r, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(10).Value)

            Next r

            ' This loop starts three rows higher, at 84, so with more than three grid rows it also
            ' writes rows 87 onward, pairing them with different grid rows than the loop above.
            ' With 5 grid rows, rows 84–88 get grid rows 0–4, so rows 87 and 88 now hold grid rows
            ' 3 and 4.
            For m = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1

                ' This loop uses the same columns and digit rules as the row-87 loop, with 84 in
                ' place of 87, so a layout change has to be made in all four loops. With 2 grid
                ' rows, it writes rows 84 and 85, and row 86 is written by no loop at all.
                .Cells(84 + m, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(1).Value
                .Cells(84 + m, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(2).Value, 1)
                .Cells(84 + m, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(2).Value, 2, 1)
                .Cells(84 + m, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(2).Value, 3, 1)
                .Cells(84 + m, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(2).Value, 4, 1)
                .Cells(84 + m, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(2).Value, 5, 1)
                .Cells(84 + m, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(2).Value, 1)

                ' Rows 84 to 86 are written only by this loop. Where a length matches no branch on
                ' those rows, the cells show the template's content.
                If Len(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(3).Value) = 4 Then

                    .Cells(84 + m, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(3).Value, 1)
                    .Cells(84 + m, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(3).Value, 2, 1)
                    .Cells(84 + m, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(3).Value, 3, 1)
                    .Cells(84 + m, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(3).Value, 1)

                End If

                If Len(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(3).Value) = 3 Then

                    .Cells(84 + m, 53) = ""
                    .Cells(84 + m, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(3).Value, 1)
                    .Cells(84 + m, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(3).Value, 2, 1)
                    .Cells(84 + m, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(3).Value, 1)

                End If

                If Len(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(3).Value) = 2 Then

                    .Cells(84 + m, 53) = ""
                    .Cells(84 + m, 56) = ""
                    .Cells(84 + m, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(3).Value, 1)
                    .Cells(84 + m, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(3).Value, 1)

                End If

                ' With four or more grid rows, these blanks also reach rows 87 onward, which the
                ' next loop writes again starting from grid row 0.
                .Cells(84 + m, 65) = ""
                .Cells(84 + m, 68) = ""
                .Cells(84 + m, 71) = ""
                .Cells(84 + m, 74) = ""
                .Cells(84 + m, 77) = ""
                .Cells(84 + m, 80) = ""
                .Cells(84 + m, 83) = ""
                .Cells(84 + m, 86) = ""

                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(6).Value) Then

                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(6).Value) = 2 Then

                        .Cells(84 + m, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(6).Value, 1)
                        .Cells(84 + m, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(6).Value, 1)

                    End If

                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(6).Value) = 1 Then

                        .Cells(84 + m, 89) = ""
                        .Cells(84 + m, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(6).Value, 1)

                    End If

                Else
                    .Cells(84 + m, 89) = ""
                    .Cells(84 + m, 92) = ""


                End If

                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(7).Value) Then

                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(7).Value) = 5 Then

                        .Cells(84 + m, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(7).Value, 1)
                        .Cells(84 + m, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(7).Value, 2, 1)
                        .Cells(84 + m, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(7).Value, 3, 1)
                        .Cells(84 + m, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(7).Value, 4, 1)
                        .Cells(84 + m, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(7).Value, 1)

                    End If

                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(7).Value) = 4 Then

                        .Cells(84 + m, 95) = ""
                        .Cells(84 + m, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(7).Value, 1)
                        .Cells(84 + m, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(7).Value, 2, 1)
                        .Cells(84 + m, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(7).Value, 3, 1)
                        .Cells(84 + m, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(7).Value, 1)

                    End If

                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(7).Value) = 3 Then

                        .Cells(84 + m, 95) = ""
                        .Cells(84 + m, 98) = ""
                        .Cells(84 + m, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(7).Value, 1)
                        .Cells(84 + m, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(7).Value, 2, 1)
                        .Cells(84 + m, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(7).Value, 1)

                    End If

                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(7).Value) = 2 Then

                        .Cells(84 + m, 95) = ""
                        .Cells(84 + m, 98) = ""
                        .Cells(84 + m, 101) = ""
                        .Cells(84 + m, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(7).Value, 1)
                        .Cells(84 + m, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(7).Value, 1)

                    End If

                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(7).Value) = 1 Then

                        .Cells(84 + m, 95) = ""
                        .Cells(84 + m, 98) = ""
                        .Cells(84 + m, 101) = ""
                        .Cells(84 + m, 104) = ""
                        ' IIf evaluates both of its value arguments before choosing, so Right runs
                        ' twice here whatever the digit is. The one-character string is compared
                        ' with the number 0, so "0" selects the blank.
                        .Cells(84 + m, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(7).Value, 1))

                    End If

                Else

                    .Cells(84 + m, 95) = ""
                    .Cells(84 + m, 98) = ""
                    .Cells(84 + m, 101) = ""
                    .Cells(84 + m, 104) = ""
                    .Cells(84 + m, 107) = ""

                End If

                .Cells(84 + m, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(10).Value)

            Next m


            ' This loop must run after the row-84 loop. It writes rows 87 onward again from grid
            ' row 0, so the final layout is rows 84–86 holding grid rows 0–2 and rows 87 onward
            ' holding every grid row from 0. With 5 grid rows, rows 87–91 hold grid rows 0–4.
            ' Moving or removing it leaves the shifted values from the row-84 loop in those rows.
            For c = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1

                ' Most cells the row-84 loop wrote on rows 87 onward are rewritten here. Where
                ' grid row c has a length matching no branch, the row-84 loop's value, taken from
                ' grid row c + 3, stays instead. With 5 grid rows and a one-character Cells(3) in
                ' grid row 0, row 87 columns 53 to 62 keep grid row 3's count digits.
                .Cells(87 + c, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(1).Value
                .Cells(87 + c, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(2).Value, 1)
                .Cells(87 + c, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(2).Value, 2, 1)
                .Cells(87 + c, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(2).Value, 3, 1)
                .Cells(87 + c, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(2).Value, 4, 1)
                .Cells(87 + c, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(2).Value, 5, 1)
                .Cells(87 + c, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(2).Value, 1)

                If Len(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(3).Value) = 4 Then

                    .Cells(87 + c, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(3).Value, 1)
                    .Cells(87 + c, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(3).Value, 2, 1)
                    .Cells(87 + c, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(3).Value, 3, 1)
                    .Cells(87 + c, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(3).Value, 1)

                End If

                If Len(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(3).Value) = 3 Then
                    .Cells(87 + c, 53) = ""
                    .Cells(87 + c, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(3).Value, 1)
                    .Cells(87 + c, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(3).Value, 2, 1)
                    .Cells(87 + c, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(3).Value, 1)

                End If

                If Len(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(3).Value) = 2 Then

                    .Cells(87 + c, 53) = ""
                    .Cells(87 + c, 56) = ""
                    .Cells(87 + c, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(3).Value, 1)
                    .Cells(87 + c, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(3).Value, 1)

                End If


                .Cells(87 + c, 65) = ""
                .Cells(87 + c, 68) = ""
                .Cells(87 + c, 71) = ""
                .Cells(87 + c, 74) = ""
                .Cells(87 + c, 77) = ""
                .Cells(87 + c, 80) = ""
                .Cells(87 + c, 83) = ""
                .Cells(87 + c, 86) = ""

                ' As in the first loop, a DBNull in Cells(6) clears columns 89 and 92 on row 87 +
                ' c. This also removes any digits the row-84 loop put there for grid row c + 3.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(6).Value) Then

                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(6).Value) = 2 Then
                        .Cells(87 + c, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(6).Value, 1)
                        .Cells(87 + c, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(6).Value, 1)

                    End If

                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(6).Value) = 1 Then

                        .Cells(87 + c, 89) = ""
                        .Cells(87 + c, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(6).Value, 1)

                    End If

                Else

                    .Cells(87 + c, 89) = ""
                    .Cells(87 + c, 92) = ""

                End If

                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(7).Value) Then

                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(7).Value) = 5 Then
                        .Cells(87 + c, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(7).Value, 1)
                        .Cells(87 + c, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(7).Value, 2, 1)
                        .Cells(87 + c, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(7).Value, 3, 1)
                        .Cells(87 + c, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(7).Value, 4, 1)
                        .Cells(87 + c, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(7).Value, 1)

                    End If

                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(7).Value) = 4 Then

                        .Cells(87 + c, 95) = ""
                        .Cells(87 + c, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(7).Value, 1)
                        .Cells(87 + c, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(7).Value, 2, 1)
                        .Cells(87 + c, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(7).Value, 3, 1)
                        .Cells(87 + c, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(7).Value, 1)

                    End If

                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(7).Value) = 3 Then

                        .Cells(87 + c, 95) = ""
                        .Cells(87 + c, 98) = ""
                        .Cells(87 + c, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(7).Value, 1)
                        .Cells(87 + c, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(7).Value, 2, 1)
                        .Cells(87 + c, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(7).Value, 1)

                    End If

                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(7).Value) = 2 Then

                        .Cells(87 + c, 95) = ""
                        .Cells(87 + c, 98) = ""
                        .Cells(87 + c, 101) = ""
                        .Cells(87 + c, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(7).Value, 1)
                        .Cells(87 + c, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(7).Value, 1)

                    End If

                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(7).Value) = 1 Then

                        .Cells(87 + c, 95) = ""
                        .Cells(87 + c, 98) = ""
                        .Cells(87 + c, 101) = ""
                        .Cells(87 + c, 104) = ""
                        .Cells(87 + c, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(7).Value, 1))

                    End If

                Else
                    .Cells(87 + c, 95) = ""
                    .Cells(87 + c, 98) = ""
                    .Cells(87 + c, 101) = ""
                    .Cells(87 + c, 104) = ""
                    .Cells(87 + c, 107) = ""


                End If

                ' Column 110 is written on every iteration, DBNull or not. On rows 87 onward it
                ' therefore always ends up holding grid row c's value, never a value left by the
                ' row-84 loop.
                .Cells(87 + c, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(c).Cells(10).Value)

            Next c

            ' The third page's detail rows start at row 145 and use the same column layout and
            ' digit rules as the rows above.
            For i = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1

                ' With 5 grid rows, this loop fills rows 145 to 149. Unless the grid has more than
                ' 58 rows, which carries the row-87 loops down to row 145, no other loop writes
                ' here. Where a length matches no branch, the cells then show the template's
                ' content rather than another grid row's digits.
                .Cells(145 + i, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(1).Value
                .Cells(145 + i, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)
                .Cells(145 + i, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 2, 1)
                .Cells(145 + i, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 3, 1)
                .Cells(145 + i, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 4, 1)
                .Cells(145 + i, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 5, 1)
                .Cells(145 + i, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)

                If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value) = 4 Then

                    .Cells(145 + i, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    .Cells(145 + i, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                    .Cells(145 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 3, 1)
                    .Cells(145 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)

                End If

                If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value) = 3 Then
                    .Cells(145 + i, 53) = ""
                    .Cells(145 + i, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    .Cells(145 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                    .Cells(145 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)

                End If

                If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value) = 2 Then
                    .Cells(145 + i, 53) = ""
                    .Cells(145 + i, 56) = ""
                    .Cells(145 + i, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    .Cells(145 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)

                End If


                ' On these rows, this blanking is the only thing that clears columns 65 to 86 for
                ' grids of 58 rows or fewer, since no other loop reaches row 145.
                .Cells(145 + i, 65) = ""
                .Cells(145 + i, 68) = ""
                .Cells(145 + i, 71) = ""
                .Cells(145 + i, 74) = ""
                .Cells(145 + i, 77) = ""
                .Cells(145 + i, 80) = ""
                .Cells(145 + i, 83) = ""
                .Cells(145 + i, 86) = ""

                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value) Then

                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value) = 2 Then

                        .Cells(145 + i, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                        .Cells(145 + i, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)

                    End If

                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value) = 1 Then

                        .Cells(145 + i, 89) = ""
                        .Cells(145 + i, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)

                    End If

                Else

                    .Cells(145 + i, 89) = ""
                    .Cells(145 + i, 92) = ""

                End If

                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value) Then

                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value) = 5 Then
                        .Cells(145 + i, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(145 + i, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(145 + i, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                        .Cells(145 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 4, 1)
                        .Cells(145 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)

                    End If

                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value) = 4 Then

                        .Cells(145 + i, 95) = ""
                        .Cells(145 + i, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(145 + i, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(145 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                        .Cells(145 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)

                    End If

                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value) = 3 Then

                        .Cells(145 + i, 95) = ""
                        .Cells(145 + i, 98) = ""
                        .Cells(145 + i, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(145 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(145 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)

                    End If

                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value) = 2 Then

                        .Cells(145 + i, 95) = ""
                        .Cells(145 + i, 98) = ""
                        .Cells(145 + i, 101) = ""
                        .Cells(145 + i, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(145 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)

                    End If

                    ' The single-digit rule holds here too. An amount of "0" leaves all five cells
                    ' blank, and "7" puts 7 in column 107 only.
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value) = 1 Then
                        .Cells(145 + i, 95) = ""
                        .Cells(145 + i, 98) = ""
                        .Cells(145 + i, 101) = ""
                        .Cells(145 + i, 104) = ""
                        .Cells(145 + i, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1))

                    End If

                Else

                    .Cells(145 + i, 95) = ""
                    .Cells(145 + i, 98) = ""
                    .Cells(145 + i, 101) = ""
                    .Cells(145 + i, 104) = ""
                    .Cells(145 + i, 107) = ""

                End If


                .Cells(145 + i, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value)

            Next i

            ' Every page header gets "3" in column 115 and its own page number, 1 to 3, in column
            ' 130. The header rows 62, 124 and 186 are 62 rows apart.
            .Cells(62, 115) = "3"
            ' The detail loops write only columns 6 to 110. These header cells in columns 115 and
            ' 130 are outside that range, and they are set after every loop has finished.
            .Cells(62, 130) = "1"

            ' With more than 37 grid rows, the row-87 loops reach row 124 and write its columns 6
            ' to 110. Columns 115 and 130 on that row stay as set here.
            .Cells(124, 115) = "3"
            .Cells(124, 130) = "2"

            ' With more than 41 grid rows, the row-145 loop reaches row 186 and writes columns 6
            ' to 110 on this header row before these two cells are set.
            .Cells(186, 115) = "3"
            .Cells(186, 130) = "3"


        End With

        '確認ダイアログを表示しない
        exObj.DisplayAlerts = False

        ' Version 12 is the first Excel version with the .xlsx format, xlOpenXMLWorkbook. Below
        ' version 12 the book is neither saved nor closed here.
        If exObj.Version >= 12 Then

            '名前を付けて保存
            exBook.SaveAs(Filename:=Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第五複数公費1）(" & _
             提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx", FileFormat:=Microsoft.Office.Interop.Excel.XlFileFormat.xlOpenXMLWorkbook)


            提供サービス_実績フォロー.Cursor = Cursors.Default

            'エクセルを閉じる
            exBook.Close(True)

        End If

        '閉じるときはTrueにしておく
        exObj.DisplayAlerts = True
        ' COM objects are handed to MRComObject from the innermost outward: sheet, sheets,
        ' workbook, workbooks. The Application goes last, after Quit, because each of these
        ' objects was reached through the one before it.
        MRComObject(Of Microsoft.Office.Interop.Excel.Worksheet)(exSheet, False)
        MRComObject(Of Microsoft.Office.Interop.Excel.Sheets)(exSheets, False)
        MRComObject(Of Microsoft.Office.Interop.Excel.Workbook)(exBook, False)
        MRComObject(Of Microsoft.Office.Interop.Excel.Workbooks)(exBooks, False)

        ' Quit is called whether or not the version-12 branch saved and closed the book. It runs
        ' after DisplayAlerts has been set back to True and after the four inner references have
        ' been passed to MRComObject.
        exObj.Quit()
        MRComObject(Of Microsoft.Office.Interop.Excel.Application)(exObj, False)


    End Sub

End Module
