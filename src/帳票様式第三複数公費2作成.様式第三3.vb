' Fills an Excel claim-form workbook that already exists in Documents with the rows of
' DataGridView2 on 提供サービス_実績フォロー and with one 様式第三 record read from an Access database, then saves
' the workbook in place. Excel is started hidden and the first worksheet is opened. The record is
' read by month and 整理番号 through OleDb before any cell is written. Each value is split into single
' characters, one character per form cell, and every row is written twice, once at a base row and
' once 56 rows lower. Saving happens only on newer Excel versions, and the Finally block always
' quits Excel and passes it to MRComObject. The form must already be loaded, with its text boxes
' and grid filled, before this runs.
Partial Module 帳票様式第三複数公費2作成
    ''' <summary>
    ''' Fills the form-3 workbook for the client and month on 提供サービス_実績フォロー. It writes the grid
    ''' rows, and the service names and codes of the matching 様式第三 record, then saves it back to
    ''' Documents. The workbook must already exist in Documents under the exact name built from 氏名
    ''' and cbo実施年月.
    ''' </summary>
    Sub 様式第三3()

        ' Excel is started before the Try so that the Finally block can quit it on every exit
        ' path, including a missing workbook file or a query that returns no row.
        Dim app As Microsoft.Office.Interop.Excel.Application = New Microsoft.Office.Interop.Excel.Application
        Try
        Dim wb As Microsoft.Office.Interop.Excel.Workbook
        Dim wbs As Microsoft.Office.Interop.Excel.Workbooks
        Dim wss As Microsoft.Office.Interop.Excel.Sheets
        Dim ws以外用紙 As Microsoft.Office.Interop.Excel.Worksheet
        Dim path以外原紙 As String
        Dim pdfFilePath以外用紙 As String
        Dim i As Integer, j As Integer
        Dim x As Integer, y As Integer

        Dim dtset3 As New DataTable
        Dim da3 As System.Data.OleDb.OleDbDataAdapter

        wbs = app.Workbooks
        '原紙として使うエクセルファイルの存在ディレクトリを入力
        path以外原紙 = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第三複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' Opened writable. The later SaveAs writes it back to the same path.
        wb = wbs.Open(path以外原紙, , False)

        '使うシートを選択
        wss = wb.Worksheets
        ' The sheet is taken by position, so the form must be the first sheet of the workbook.
        ws以外用紙 = wss.Item(1)

        ' Excel stays hidden while the cells are written.
        app.Visible = False

        app.Visible = False

        ' The Jet 4.0 OLEDB provider is 32-bit only, so the process must run as 32-bit for this
        ' connection to open.
        Const ConStr3 As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb"

        Dim Connection3 As New System.Data.OleDb.OleDbConnection(ConStr3)
        Connection3.Open()

        ' OleDb binds parameters by position, not by name, so the two AddWithValue calls below
        ' must stay in the same order as the ? marks in the WHERE clause.
        da3 = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第三 " _
        & "WHERE 実施年月=? AND 整理番号 =?", Connection3)
        da3.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val reads the leading number of the text and ignores the rest. For example, "12a" gives
        ' 12, and empty text gives 0. A value that matches no record leaves the table empty, and
        ' the Rows(0) access further down then fails.
        da3.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))

        ' The connection is already open, so Fill leaves it open. It is closed straight after, and
        ' the rows stay in the DataTable in memory.
        da3.Fill(dtset3)
        Connection3.Close()

        '氏名
        With ws以外用紙

            ' Grid row i goes to sheet row 26 + i, and j = 2 repeats it 56 rows lower. For
            ' example, row 0 fills sheet rows 26 and 82.
            For i = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1
                ' j is 1 for the first copy of the form and 2 for the copy 56 rows lower. Every
                ' write below uses the same row formula.
                For j = 1 To 2
                    ' Column 6 takes cell 1 of the grid row whole, without splitting.
                    .Cells(26 + i + 56 * (j - 1), 6) = 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(1).Value
                    ' Cell 2 is cut into six single characters placed three columns apart, from
                    ' column 35 to column 50. For example, "123456" puts 1 in column 35 and 6 in
                    ' column 50. The layout expects exactly six characters.
                    .Cells(26 + i + 56 * (j - 1), 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)
                    .Cells(26 + i + 56 * (j - 1), 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 2, 1)
                    .Cells(26 + i + 56 * (j - 1), 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 3, 1)
                    .Cells(26 + i + 56 * (j - 1), 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 4, 1)
                    .Cells(26 + i + 56 * (j - 1), 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 5, 1)
                    .Cells(26 + i + 56 * (j - 1), 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)

                    ' Cell 3 is right-aligned into the four cells at columns 53, 56, 59 and 62,
                    ' with unused leading cells blanked. For example, "123" blanks column 53 and
                    ' puts 1, 2 and 3 in the other three. Any other length writes nothing and
                    ' keeps what the sheet already held.
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value) = 4 Then
                        .Cells(26 + i + 56 * (j - 1), 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                        .Cells(26 + i + 56 * (j - 1), 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                        .Cells(26 + i + 56 * (j - 1), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 3, 1)
                        .Cells(26 + i + 56 * (j - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 3 Then
                        .Cells(26 + i + 56 * (j - 1), 53) = ""
                        .Cells(26 + i + 56 * (j - 1), 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                        .Cells(26 + i + 56 * (j - 1), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                        .Cells(26 + i + 56 * (j - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 2 Then
                        .Cells(26 + i + 56 * (j - 1), 53) = ""
                        .Cells(26 + i + 56 * (j - 1), 56) = ""
                        .Cells(26 + i + 56 * (j - 1), 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                        .Cells(26 + i + 56 * (j - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    End If

                    ' Cell 4 fills the two cells at columns 65 and 68. A one-character value
                    ' writes only column 68 and leaves column 65 untouched. DBNull blanks both
                    ' cells.
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value) Then
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value)) = 2 Then
                            .Cells(26 + i + 56 * (j - 1), 65) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value, 1)
                            .Cells(26 + i + 56 * (j - 1), 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value, 1)
                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value)) = 1 Then
                            .Cells(26 + i + 56 * (j - 1), 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value, 1)
                        End If
                    Else
                        .Cells(26 + i + 56 * (j - 1), 65) = ""
                        .Cells(26 + i + 56 * (j - 1), 68) = ""
                    End If

                    ' Cell 5 is right-aligned into the six cells from column 71 to column 86.
                    ' Lengths 6 down to 2 shift the digits right and blank the leading cells.
                    ' Other lengths write nothing.
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value) Then
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 6 Then
                            ' The text "0" equals 0 under numeric comparison, so a leading zero is
                            ' left blank. For example, "012345" blanks column 71 and puts 1 to 5
                            ' in columns 74 to 86.
                            .Cells(26 + i + 56 * (j - 1), 71) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1))
                            .Cells(26 + i + 56 * (j - 1), 74) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                            .Cells(26 + i + 56 * (j - 1), 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 3, 1)
                            .Cells(26 + i + 56 * (j - 1), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 4, 1)
                            .Cells(26 + i + 56 * (j - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 5, 1)
                            .Cells(26 + i + 56 * (j - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 5 Then
                            .Cells(26 + i + 56 * (j - 1), 71) = ""
                            .Cells(26 + i + 56 * (j - 1), 74) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                            .Cells(26 + i + 56 * (j - 1), 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                            .Cells(26 + i + 56 * (j - 1), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 3, 1)
                            .Cells(26 + i + 56 * (j - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 4, 1)
                            .Cells(26 + i + 56 * (j - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 4 Then
                            .Cells(26 + i + 56 * (j - 1), 71) = ""
                            .Cells(26 + i + 56 * (j - 1), 74) = ""
                            .Cells(26 + i + 56 * (j - 1), 77) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                            .Cells(26 + i + 56 * (j - 1), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                            .Cells(26 + i + 56 * (j - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 3, 1)
                            .Cells(26 + i + 56 * (j - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 3 Then
                            .Cells(26 + i + 56 * (j - 1), 71) = ""
                            .Cells(26 + i + 56 * (j - 1), 74) = ""
                            .Cells(26 + i + 56 * (j - 1), 77) = ""
                            ' As with six characters, a three-character value with a leading zero
                            ' blanks its first digit. For example, "045" blanks column 80 and puts
                            ' 4 and 5 in columns 83 and 86.
                            .Cells(26 + i + 56 * (j - 1), 80) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1))
                            .Cells(26 + i + 56 * (j - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                            .Cells(26 + i + 56 * (j - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 2 Then
                            .Cells(26 + i + 56 * (j - 1), 71) = ""
                            .Cells(26 + i + 56 * (j - 1), 74) = ""
                            .Cells(26 + i + 56 * (j - 1), 77) = ""
                            .Cells(26 + i + 56 * (j - 1), 80) = ""
                            .Cells(26 + i + 56 * (j - 1), 83) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                            .Cells(26 + i + 56 * (j - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                        End If
                    Else
                        .Cells(26 + i + 56 * (j - 1), 71) = ""
                        .Cells(26 + i + 56 * (j - 1), 74) = ""
                        .Cells(26 + i + 56 * (j - 1), 77) = ""
                        .Cells(26 + i + 56 * (j - 1), 80) = ""
                        .Cells(26 + i + 56 * (j - 1), 83) = ""
                        .Cells(26 + i + 56 * (j - 1), 86) = ""
                    End If

                    ' Cell 6 fills the two cells at columns 89 and 92. A single character goes to
                    ' column 92 and blanks column 89.
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value) Then
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 2 Then
                            .Cells(26 + i + 56 * (j - 1), 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                            .Cells(26 + i + 56 * (j - 1), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 1 Then
                            .Cells(26 + i + 56 * (j - 1), 89) = ""
                            .Cells(26 + i + 56 * (j - 1), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                        End If
                    Else
                        .Cells(26 + i + 56 * (j - 1), 89) = ""
                        .Cells(26 + i + 56 * (j - 1), 92) = ""
                    End If

                    ' Cell 7 is right-aligned into the five cells from column 95 to column 107,
                    ' and leading cells are blanked by length.
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value) Then
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 5 Then
                            .Cells(26 + i + 56 * (j - 1), 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                            .Cells(26 + i + 56 * (j - 1), 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                            .Cells(26 + i + 56 * (j - 1), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                            .Cells(26 + i + 56 * (j - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 4, 1)
                            .Cells(26 + i + 56 * (j - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 4 Then
                            .Cells(26 + i + 56 * (j - 1), 95) = ""
                            .Cells(26 + i + 56 * (j - 1), 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                            .Cells(26 + i + 56 * (j - 1), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                            .Cells(26 + i + 56 * (j - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                            .Cells(26 + i + 56 * (j - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 3 Then
                            .Cells(26 + i + 56 * (j - 1), 95) = ""
                            .Cells(26 + i + 56 * (j - 1), 98) = ""
                            .Cells(26 + i + 56 * (j - 1), 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                            .Cells(26 + i + 56 * (j - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                            .Cells(26 + i + 56 * (j - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 2 Then
                            .Cells(26 + i + 56 * (j - 1), 95) = ""
                            .Cells(26 + i + 56 * (j - 1), 98) = ""
                            .Cells(26 + i + 56 * (j - 1), 101) = ""
                            .Cells(26 + i + 56 * (j - 1), 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                            .Cells(26 + i + 56 * (j - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 1 Then
                            .Cells(26 + i + 56 * (j - 1), 95) = ""
                            .Cells(26 + i + 56 * (j - 1), 98) = ""
                            .Cells(26 + i + 56 * (j - 1), 101) = ""
                            .Cells(26 + i + 56 * (j - 1), 104) = ""
                            ' A lone "0" blanks all five cells, so a zero amount prints as empty
                            ' boxes.
                            .Cells(26 + i + 56 * (j - 1), 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1))
                        End If
                    Else
                        .Cells(26 + i + 56 * (j - 1), 95) = ""
                        .Cells(26 + i + 56 * (j - 1), 98) = ""
                        .Cells(26 + i + 56 * (j - 1), 101) = ""
                        .Cells(26 + i + 56 * (j - 1), 104) = ""
                        .Cells(26 + i + 56 * (j - 1), 107) = ""
                    End If

                    ' Cell 10 is copied whole to column 110, and DBNull becomes an empty string.
                    .Cells(26 + i + 56 * (j - 1), 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value) = True, "", 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value)
                Next
            Next

            ' Only the first matching record is used. Rows(0) throws when the query returned no
            ' row, so a 様式第三 record for this month and 整理番号 must exist. Service names go to rows
            ' 45 to 48, and the second copy is 56 rows lower (101 to 104), as for the grid rows.
            For x = 1 To 2
                If Not IsDBNull(dtset3.Rows(0).Item("サービス内容1").ToString) Then
                    ' A name of five or more characters that ends in 食費 prints as "食費". Otherwise
                    ' a name ending in 室 prints as "居住費", and any other name prints unchanged. For
                    ' example, "AAA食費" gives "食費". A four-character name ending in 食費 fails the
                    ' length test, does not end in 室, and so stays as it is.
                    .Cells(45 + 56 * (x - 1), 6) = IIf(Len(dtset3.Rows(0).Item("サービス内容1").ToString) >= 5 And dtset3.Rows(0).Item("サービス内容1").ToString Like "*食費", "食費", IIf(dtset3.Rows(0).Item("サービス内容1").ToString Like "*室", "居住費", dtset3.Rows(0).Item("サービス内容1").ToString))
                End If
                If Not IsDBNull(dtset3.Rows(0).Item("サービス内容2").ToString) Then
                    .Cells(46 + 56 * (x - 1), 6) = IIf(Len(dtset3.Rows(0).Item("サービス内容2").ToString) >= 5 And dtset3.Rows(0).Item("サービス内容2").ToString Like "*食費", "食費", IIf(dtset3.Rows(0).Item("サービス内容2").ToString Like "*室", "居住費", dtset3.Rows(0).Item("サービス内容2").ToString))
                End If
                If Not IsDBNull(dtset3.Rows(0).Item("サービス内容3").ToString) Then
                    .Cells(47 + 56 * (x - 1), 6) = IIf(Len(dtset3.Rows(0).Item("サービス内容3").ToString) >= 5 And dtset3.Rows(0).Item("サービス内容3").ToString Like "*食費", "食費", IIf(dtset3.Rows(0).Item("サービス内容3").ToString Like "*室", "居住費", dtset3.Rows(0).Item("サービス内容3").ToString))
                End If
                If Not IsDBNull(dtset3.Rows(0).Item("サービス内容4").ToString) Then
                    .Cells(48 + 56 * (x - 1), 6) = IIf(Len(dtset3.Rows(0).Item("サービス内容4").ToString) >= 5 And dtset3.Rows(0).Item("サービス内容4").ToString Like "*食費", "食費", IIf(dtset3.Rows(0).Item("サービス内容4").ToString Like "*室", "居住費", dtset3.Rows(0).Item("サービス内容4").ToString))
                End If
            Next

            For y = 1 To 2
                ' Each service code is split into six single characters in columns 25 to 40, three
                ' columns apart, on the same rows as its service name. The layout expects
                ' six-character codes.
                If Not IsDBNull(dtset3.Rows(0).Item("サービスコード1").ToString) Then
                    .Cells(45 + 56 * (y - 1), 25) = Left(dtset3.Rows(0).Item("サービスコード1").ToString, 1)
                    .Cells(45 + 56 * (y - 1), 28) = Mid(dtset3.Rows(0).Item("サービスコード1").ToString, 2, 1)
                    .Cells(45 + 56 * (y - 1), 31) = Mid(dtset3.Rows(0).Item("サービスコード1").ToString, 3, 1)
                    .Cells(45 + 56 * (y - 1), 34) = Mid(dtset3.Rows(0).Item("サービスコード1").ToString, 4, 1)
                    .Cells(45 + 56 * (y - 1), 37) = Mid(dtset3.Rows(0).Item("サービスコード1").ToString, 5, 1)
                    .Cells(45 + 56 * (y - 1), 40) = Right(dtset3.Rows(0).Item("サービスコード1").ToString, 1)
                End If
                If Not IsDBNull(dtset3.Rows(0).Item("サービスコード2").ToString) Then
                    .Cells(46 + 56 * (y - 1), 25) = Left(dtset3.Rows(0).Item("サービスコード2").ToString, 1)
                    .Cells(46 + 56 * (y - 1), 28) = Mid(dtset3.Rows(0).Item("サービスコード2").ToString, 2, 1)
                    .Cells(46 + 56 * (y - 1), 31) = Mid(dtset3.Rows(0).Item("サービスコード2").ToString, 3, 1)
                    .Cells(46 + 56 * (y - 1), 34) = Mid(dtset3.Rows(0).Item("サービスコード2").ToString, 4, 1)
                    .Cells(46 + 56 * (y - 1), 37) = Mid(dtset3.Rows(0).Item("サービスコード2").ToString, 5, 1)
                    .Cells(46 + 56 * (y - 1), 40) = Right(dtset3.Rows(0).Item("サービスコード2").ToString, 1)
                End If
                If Not IsDBNull(dtset3.Rows(0).Item("サービスコード3").ToString) Then
                    .Cells(47 + 56 * (y - 1), 25) = Left(dtset3.Rows(0).Item("サービスコード3").ToString, 1)
                    .Cells(47 + 56 * (y - 1), 28) = Mid(dtset3.Rows(0).Item("サービスコード3").ToString, 2, 1)
                    .Cells(47 + 56 * (y - 1), 31) = Mid(dtset3.Rows(0).Item("サービスコード3").ToString, 3, 1)
                    .Cells(47 + 56 * (y - 1), 34) = Mid(dtset3.Rows(0).Item("サービスコード3").ToString, 4, 1)
                    .Cells(47 + 56 * (y - 1), 37) = Mid(dtset3.Rows(0).Item("サービスコード3").ToString, 5, 1)
                    .Cells(47 + 56 * (y - 1), 40) = Right(dtset3.Rows(0).Item("サービスコード3").ToString, 1)
                End If
                If Not IsDBNull(dtset3.Rows(0).Item("サービスコード4").ToString) Then
                    .Cells(48 + 56 * (y - 1), 25) = Left(dtset3.Rows(0).Item("サービスコード4").ToString, 1)
                    .Cells(48 + 56 * (y - 1), 28) = Mid(dtset3.Rows(0).Item("サービスコード4").ToString, 2, 1)
                    .Cells(48 + 56 * (y - 1), 31) = Mid(dtset3.Rows(0).Item("サービスコード4").ToString, 3, 1)
                    .Cells(48 + 56 * (y - 1), 34) = Mid(dtset3.Rows(0).Item("サービスコード4").ToString, 4, 1)
                    .Cells(48 + 56 * (y - 1), 37) = Mid(dtset3.Rows(0).Item("サービスコード4").ToString, 5, 1)
                    .Cells(48 + 56 * (y - 1), 40) = Right(dtset3.Rows(0).Item("サービスコード4").ToString, 1)
                End If
            Next

        End With
        ' The save below targets the path the workbook was opened from. Alerts are turned off so
        ' that replacing the existing file raises no confirmation dialog.
        app.DisplayAlerts = False

        ' The version text is compared as a number. Below 12 the workbook is neither saved nor
        ' closed here, and Quit in the Finally block then discards the written cells.
        If app.Version >= 12 Then

            ' SpecialFolder.Personal and SpecialFolder.MyDocuments are the same folder in .NET, so
            ' this path equals path以外原紙 and the save overwrites the opened file.
            pdfFilePath以外用紙 = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\居宅サービス介護給付費明細書（様式第三複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

            ' The hidden instance has opened only wb, so ActiveWorkbook here refers to it.
            app.ActiveWorkbook.SaveAs(pdfFilePath以外用紙)

            提供サービス_実績フォロー.Cursor = Cursors.Default

            ' After SaveAs the workbook is bound to the Documents path, so saving on close writes
            ' there again.
            app.ActiveWorkbook.Close(True)
        End If
        ' Alerts are turned back on only when no exception occurred. The Finally block turns them
        ' off again either way.
        app.DisplayAlerts = True
        Finally
            ' Alerts are turned off before Quit so that any unsaved workbook left open by an error
            ' or by an older Excel closes without a prompt.
            app.DisplayAlerts = False
            ' Quit runs on success and on failure alike, for example when the workbook file is
            ' missing or when the query found no 様式第三 record.
            app.Quit()
            ' The Excel application object is passed to MRComObject only after Quit has run.
            MRComObject(app)
        End Try
    End Sub
End Module
