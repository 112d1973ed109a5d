' Writes the rows of DataGridView2 on the 提供サービス_実績フォロー form into cells of an Excel workbook in
' the Documents folder and saves it in place. The steps run in a fixed order: start a hidden
' Excel, open the workbook named from the form's 氏名 and cbo実施年月 texts, and query the Jet database.
' It then fills three 64-row blocks of the first sheet from the same grid rows, writes page
' numbers, and on Excel 12 or later saves and closes. Each value's length decides which of its
' cells stay blank. Catch closes the workbook unsaved and rethrows, and Finally closes the
' connection and quits Excel.
Imports Microsoft.Office.Interop		'01/09/18 処遇改善加算 Excel集計対応
Imports System.Data.OleDb
Partial Module 帳票サービス提供証明書6複数公費3作成

    ''' <summary>
    ''' Fills the first sheet of the opened template with the rows of DataGridView2, three times
    ''' over as three pages, writes the page numbers, and saves the result under the recipient and
    ''' month in the Documents folder.
    ''' </summary>
    Public Sub 様式第四の二4()
        'Excel使用の宣言
        Dim DB_介護保険 As OleDb.OleDbConnection
        Dim ad As OleDb.OleDbDataAdapter
        Dim dt As DataTable
        Dim xlApp As Excel.Application
        Dim xlBook As Excel.Workbook
        Dim xlBooks As Excel.Workbooks

        Dim xlSheet01 As Excel.Worksheet
        Dim xlSheets As Excel.Sheets
        ' Holds the save path. It is built only inside the Excel-version check near the end.
        Dim s As String
        ' r, r2 and r3 index the grid rows for pages 1, 2 and 3. Each loop runs from 0 to RowCount
        ' - 1, so an empty grid writes no data rows, but the page numbers are still written.
        Dim r As Integer
        Dim r2, r3 As Integer
        ' Full path of the workbook that is opened. The result is saved to the same path.
        Dim FileToOpen As String

        ' Excel is started before Try, so a failure here leaves nothing for Catch or Finally to
        ' handle. From the next line on, any exception passes through Catch and then Finally,
        ' which quits this instance.
        xlApp = New Excel.Application
        Try
        ' Workbooks and Sheets are held in their own variables so that each COM reference can be
        ' handed to MRComObject at the end. A reference that stays alive can keep the Excel
        ' process running after Quit.
        xlBooks = xlApp.Workbooks
        ' The template must already exist at this path, named with the recipient and month exactly
        ' as the form shows them, or Open fails. The same two texts name the saved file.
        FileToOpen = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書6複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The file is opened for writing. Only the first worksheet is filled.
        xlBook = xlBooks.Open(FileToOpen, , False)
        ' Item(1) picks the first sheet by position, so the workbook's sheet order decides which
        ' sheet is filled. The other sheets are not touched.
        xlSheets = xlBook.Worksheets
        xlSheet01 = xlSheets.Item(1)
        ' The instance stays hidden while the cells are written. Nothing in this method makes it
        ' visible.
        xlApp.Visible = False
        xlApp.Visible = False

        'sql文
        DB_介護保険 = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' Finally closes this connection. If an error happens before the connection is created,
        ' the variable is still Nothing and Finally skips Close.
        DB_介護保険.Open()
        ' Val reads leading digits and ignores the rest, so "0012" gives 12 and text with no
        ' leading digits gives 0. The number, not the raw text, is joined into the SQL.
        ad = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第四 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), DB_介護保険)
        ' OleDb binds "?" markers by position, not by name, so this one parameter fills the single
        ' "?" for 実施年月 and its name is only a label. The month is passed as the combo box's text.
        ad.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        dt = New DataTable
        ' Fill runs the query on the connection opened above and loads the matching rows into dt.
        ad.Fill(dt)
        '------------------------------
        With xlSheet01
            ' Page 1. Each character goes into its own cell, three columns apart. Numbers are
            ' right-aligned by filling the leading cells with "". Nothing limits RowCount, so a
            ' grid with 41 rows reaches row 23 + 41 = 64, the row where the page numbers are
            ' written.
            For r = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1
                ' Grid column 1 goes whole into column 6 and is not split into characters.
                .Cells(23 + r, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(1).Value
                ' Column 2 is taken as six characters at positions 1 to 6, written to columns 35
                ' to 50. Right always copies the last character to column 50, whatever the length.
                .Cells(23 + r, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(2).Value, 1)
                ' Left and Mid need text, so a DBNull in grid column 2 throws. Mid past the end
                ' returns empty text: "1234" gives 35 "1", 38 "2", 41 "3", 44 "4", 47 blank, and
                ' 50 "4" from Right.
                .Cells(23 + r, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(2).Value, 2, 1)
                .Cells(23 + r, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(2).Value, 3, 1)
                .Cells(23 + r, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(2).Value, 4, 1)
                .Cells(23 + r, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(2).Value, 5, 1)
                .Cells(23 + r, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(2).Value, 1)
                ' Column 3 is right-aligned in the four cells 53 to 62. For example, "250" gives
                ' 53 blank, 56 "2", 59 "5" and 62 "0". A length outside 2 to 4 writes none of
                ' these cells. The next two checks call CStr, which throws on DBNull, so this
                ' column must hold a value.
                If Len(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value) = 4 Then
                    .Cells(23 + r, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value, 1)
                    .Cells(23 + r, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value, 2, 1)
                    .Cells(23 + r, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value, 3, 1)
                    .Cells(23 + r, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value, 1)
                End If
                ' Each length test is its own If, not ElseIf, but a value has only one length, so
                ' at most one of these blocks writes the row.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value)) = 3 Then
                    .Cells(23 + r, 53) = ""
                    .Cells(23 + r, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value, 1)
                    .Cells(23 + r, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value, 2, 1)
                    .Cells(23 + r, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value)) = 2 Then
                    .Cells(23 + r, 53) = ""
                    .Cells(23 + r, 56) = ""
                    .Cells(23 + r, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value, 1)
                    .Cells(23 + r, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value, 1)
                End If
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(4).Value) Then
                    ' Lengths other than 1 and 2 fill neither cell 65 nor cell 68, so those cells
                    ' keep what the template had. Only DBNull clears both.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(4).Value)) = 2 Then
                        ' With two characters, both cells are filled. A single character writes
                        ' only column 68, and column 65 keeps what the template had.
                        .Cells(23 + r, 65) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(4).Value, 1)
                        .Cells(23 + r, 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(4).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(4).Value)) = 1 Then
                        .Cells(23 + r, 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(4).Value, 1)
                    End If
                Else
                    .Cells(23 + r, 65) = ""
                    .Cells(23 + r, 68) = ""
                End If
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value) Then
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value)) = 6 Then
                        ' A six-digit value in column 5 fills columns 71 to 86, and a "0" in the
                        ' first position is left blank. For example, "012340" gives 71
                        ' blank, then "1", "2", "3", "4", and 86 "0". The comparison with 0
                        ' converts the character to a number, so a non-digit character in that
                        ' position throws.
                        .Cells(23 + r, 71) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1))
                        .Cells(23 + r, 74) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 2, 1)
                        .Cells(23 + r, 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 3, 1)
                        .Cells(23 + r, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 4, 1)
                        .Cells(23 + r, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 5, 1)
                        .Cells(23 + r, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1)
                    End If
                    ' Five digits start one cell in. For example, "12345" gives 71 blank, 74 "1",
                    ' 77 "2", 80 "3", 83 "4" and 86 "5".
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value)) = 5 Then
                        .Cells(23 + r, 71) = ""
                        .Cells(23 + r, 74) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1)
                        .Cells(23 + r, 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 2, 1)
                        .Cells(23 + r, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 3, 1)
                        .Cells(23 + r, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 4, 1)
                        .Cells(23 + r, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1)
                    End If
                    ' Four digits start at column 77. For example, "1234" gives 71 and 74 blank,
                    ' then 77 "1", 80 "2", 83 "3" and 86 "4".
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value)) = 4 Then
                        .Cells(23 + r, 71) = ""
                        .Cells(23 + r, 74) = ""
                        .Cells(23 + r, 77) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1)
                        .Cells(23 + r, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 2, 1)
                        .Cells(23 + r, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 3, 1)
                        .Cells(23 + r, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value)) = 3 Then
                        .Cells(23 + r, 71) = ""
                        .Cells(23 + r, 74) = ""
                        .Cells(23 + r, 77) = ""
                        ' A three-digit value goes to columns 80, 83 and 86, with a zero first
                        ' digit left blank. For example, "120" gives 80 "1", 83 "2" and 86
                        ' "0". Lengths 5, 4 and 2 write every digit as it is. Length 1 or more
                        ' than 6 writes none of the six cells, so they keep what the template had.
                        .Cells(23 + r, 80) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1))
                        .Cells(23 + r, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 2, 1)
                        .Cells(23 + r, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1)
                    End If
                    ' Two digits fill only the last two cells. For example, "25" gives 83 "2" and
                    ' 86 "5", and the four cells to the left are blank.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value)) = 2 Then
                        .Cells(23 + r, 71) = ""
                        .Cells(23 + r, 74) = ""
                        .Cells(23 + r, 77) = ""
                        .Cells(23 + r, 80) = ""
                        .Cells(23 + r, 83) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1)
                        .Cells(23 + r, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1)
                    End If
                Else
                    ' DBNull in grid column 5 clears all six cells from 71 to 86.
                    .Cells(23 + r, 71) = ""
                    .Cells(23 + r, 74) = ""
                    .Cells(23 + r, 77) = ""
                    .Cells(23 + r, 80) = ""
                    .Cells(23 + r, 83) = ""
                    .Cells(23 + r, 86) = ""
                End If
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(6).Value) Then
                    ' Two characters fill 89 and 92. For example, "12" gives 89 "1" and 92 "2".
                    ' Any length other than 1 or 2 writes neither cell.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(6).Value)) = 2 Then
                        .Cells(23 + r, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(6).Value, 1)
                        .Cells(23 + r, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(6).Value, 1)
                    End If
                    ' Unlike column 4, a single character here also clears the leading cell 89.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(6).Value)) = 1 Then
                        .Cells(23 + r, 89) = ""
                        .Cells(23 + r, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(6).Value, 1)
                    End If
                Else
                    .Cells(23 + r, 89) = ""
                    .Cells(23 + r, 92) = ""
                End If
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value) Then
                    ' Column 7 is right-aligned in up to five cells, 95 to 107. Longer values
                    ' write nothing to these cells.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value)) = 5 Then
                        .Cells(23 + r, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1)
                        .Cells(23 + r, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 2, 1)
                        .Cells(23 + r, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 3, 1)
                        .Cells(23 + r, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 4, 1)
                        .Cells(23 + r, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1)
                    End If
                    ' Four digits shift one cell right. For example, "1234" gives 95 blank, then
                    ' 98 "1", 101 "2", 104 "3" and 107 "4".
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value)) = 4 Then
                        .Cells(23 + r, 95) = ""
                        .Cells(23 + r, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1)
                        .Cells(23 + r, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 2, 1)
                        .Cells(23 + r, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 3, 1)
                        .Cells(23 + r, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value)) = 3 Then
                        .Cells(23 + r, 95) = ""
                        .Cells(23 + r, 98) = ""
                        .Cells(23 + r, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1)
                        .Cells(23 + r, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 2, 1)
                        .Cells(23 + r, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value)) = 2 Then
                        .Cells(23 + r, 95) = ""
                        .Cells(23 + r, 98) = ""
                        .Cells(23 + r, 101) = ""
                        .Cells(23 + r, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1)
                        .Cells(23 + r, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1)
                    End If
                    ' A lone "0" leaves cell 107 blank. Longer values keep all their zeros, so
                    ' "10" prints as "1" and "0".
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value)) = 1 Then
                        .Cells(23 + r, 95) = ""
                        .Cells(23 + r, 98) = ""
                        .Cells(23 + r, 101) = ""
                        .Cells(23 + r, 104) = ""
                        ' As with column 5, the comparison with 0 converts the character to a
                        ' number, so a single non-digit character here throws.
                        .Cells(23 + r, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1))
                    End If
                Else
                    .Cells(23 + r, 95) = ""
                    .Cells(23 + r, 98) = ""
                    .Cells(23 + r, 101) = ""
                    .Cells(23 + r, 104) = ""
                    .Cells(23 + r, 107) = ""
                End If
                ' DBNull is written as empty text, and any other value is written as it is.
                .Cells(23 + r, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(10).Value) = True, "", 提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(10).Value)
            Next r
            ' Page 2 repeats page 1 from row 87, without grid columns 4 and 5.
            For r2 = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1
                ' Page 2 data starts 64 rows below page 1's row 23. Page 1 therefore reaches row
                ' 87 once the grid has 65 rows. Because this loop runs later, its row 0 overwrites
                ' what page 1 wrote there.
                .Cells(87 + r2, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(1).Value
                .Cells(87 + r2, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(2).Value, 1)
                .Cells(87 + r2, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(2).Value, 2, 1)
                .Cells(87 + r2, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(2).Value, 3, 1)
                .Cells(87 + r2, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(2).Value, 4, 1)
                .Cells(87 + r2, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(2).Value, 5, 1)
                .Cells(87 + r2, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(2).Value, 1)
                If Len(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(3).Value) = 4 Then
                    .Cells(87 + r2, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(3).Value, 1)
                    .Cells(87 + r2, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(3).Value, 2, 1)
                    .Cells(87 + r2, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(3).Value, 3, 1)
                    .Cells(87 + r2, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(3).Value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(3).Value)) = 3 Then
                    .Cells(87 + r2, 53) = ""
                    .Cells(87 + r2, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(3).Value, 1)
                    .Cells(87 + r2, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(3).Value, 2, 1)
                    .Cells(87 + r2, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(3).Value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(3).Value)) = 2 Then
                    .Cells(87 + r2, 53) = ""
                    .Cells(87 + r2, 56) = ""
                    .Cells(87 + r2, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(3).Value, 1)
                    .Cells(87 + r2, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(3).Value, 1)
                End If
                ' Pages 2 and 3 always blank columns 65 to 86. Grid columns 4 and 5 therefore
                ' appear on page 1 only, and otherwise all three pages carry the same rows.
                .Cells(87 + r2, 65) = ""
                .Cells(87 + r2, 68) = ""
                .Cells(87 + r2, 71) = ""
                .Cells(87 + r2, 74) = ""
                .Cells(87 + r2, 77) = ""
                .Cells(87 + r2, 80) = ""
                .Cells(87 + r2, 83) = ""
                .Cells(87 + r2, 86) = ""
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(6).Value) Then
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(6).Value)) = 2 Then
                        .Cells(87 + r2, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(6).Value, 1)
                        .Cells(87 + r2, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(6).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(6).Value)) = 1 Then
                        .Cells(87 + r2, 89) = ""
                        .Cells(87 + r2, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(6).Value, 1)
                    End If
                Else
                    .Cells(87 + r2, 89) = ""
                    .Cells(87 + r2, 92) = ""
                End If
                ' Grid columns 6 and 7 follow the same length rules as on page 1, including the
                ' blank cell 107 for a lone "0".
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(7).Value) Then
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(7).Value)) = 5 Then
                        .Cells(87 + r2, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(7).Value, 1)
                        .Cells(87 + r2, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(7).Value, 2, 1)
                        .Cells(87 + r2, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(7).Value, 3, 1)
                        .Cells(87 + r2, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(7).Value, 4, 1)
                        .Cells(87 + r2, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(7).Value)) = 4 Then
                        .Cells(87 + r2, 95) = ""
                        .Cells(87 + r2, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(7).Value, 1)
                        .Cells(87 + r2, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(7).Value, 2, 1)
                        .Cells(87 + r2, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(7).Value, 3, 1)
                        .Cells(87 + r2, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(7).Value)) = 3 Then
                        .Cells(87 + r2, 95) = ""
                        .Cells(87 + r2, 98) = ""
                        .Cells(87 + r2, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(7).Value, 1)
                        .Cells(87 + r2, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(7).Value, 2, 1)
                        .Cells(87 + r2, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(7).Value)) = 2 Then
                        .Cells(87 + r2, 95) = ""
                        .Cells(87 + r2, 98) = ""
                        .Cells(87 + r2, 101) = ""
                        .Cells(87 + r2, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(7).Value, 1)
                        .Cells(87 + r2, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(7).Value)) = 1 Then
                        .Cells(87 + r2, 95) = ""
                        .Cells(87 + r2, 98) = ""
                        .Cells(87 + r2, 101) = ""
                        .Cells(87 + r2, 104) = ""
                        .Cells(87 + r2, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(7).Value, 1))
                    End If
                Else
                    .Cells(87 + r2, 95) = ""
                    .Cells(87 + r2, 98) = ""
                    .Cells(87 + r2, 101) = ""
                    .Cells(87 + r2, 104) = ""
                    .Cells(87 + r2, 107) = ""
                End If

                ' Column 110 takes grid column 10 in the same way on all three pages.
                .Cells(87 + r2, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(10).Value) = True, "", 提供サービス_実績フォロー.DataGridView2.Rows(r2).Cells(10).Value)
            Next r2
            ' Page 3 repeats page 2 from row 151.
            For r3 = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1
                ' Page 3 starts 64 rows below page 2's row 87. With more than 64 grid rows, page-2
                ' rows from r2 = 64 onward land at row 151 or below and are overwritten here.
                .Cells(151 + r3, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(1).Value
                .Cells(151 + r3, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(2).Value, 1)
                .Cells(151 + r3, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(2).Value, 2, 1)
                .Cells(151 + r3, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(2).Value, 3, 1)
                .Cells(151 + r3, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(2).Value, 4, 1)
                .Cells(151 + r3, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(2).Value, 5, 1)
                .Cells(151 + r3, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(2).Value, 1)
                If Len(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(3).Value) = 4 Then
                    .Cells(151 + r3, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(3).Value, 1)
                    .Cells(151 + r3, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(3).Value, 2, 1)
                    .Cells(151 + r3, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(3).Value, 3, 1)
                    .Cells(151 + r3, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(3).Value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(3).Value)) = 3 Then
                    .Cells(151 + r3, 53) = ""
                    .Cells(151 + r3, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(3).Value, 1)
                    .Cells(151 + r3, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(3).Value, 2, 1)
                    .Cells(151 + r3, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(3).Value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(3).Value)) = 2 Then
                    .Cells(151 + r3, 53) = ""
                    .Cells(151 + r3, 56) = ""
                    .Cells(151 + r3, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(3).Value, 1)
                    .Cells(151 + r3, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(3).Value, 1)
                End If
                ' As on page 2, columns 65 to 86 are cleared on each row, whatever grid columns 4
                ' and 5 hold.
                .Cells(151 + r3, 65) = ""
                .Cells(151 + r3, 68) = ""
                .Cells(151 + r3, 71) = ""
                .Cells(151 + r3, 74) = ""
                .Cells(151 + r3, 77) = ""
                .Cells(151 + r3, 80) = ""
                .Cells(151 + r3, 83) = ""
                .Cells(151 + r3, 86) = ""
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(6).Value) Then
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(6).Value)) = 2 Then
                        .Cells(151 + r3, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(6).Value, 1)
                        .Cells(151 + r3, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(6).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(6).Value)) = 1 Then
                        .Cells(151 + r3, 89) = ""
                        .Cells(151 + r3, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(6).Value, 1)
                    End If
                Else
                    .Cells(151 + r3, 89) = ""
                    .Cells(151 + r3, 92) = ""
                End If
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(7).Value) Then
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(7).Value)) = 5 Then
                        .Cells(151 + r3, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(7).Value, 1)
                        .Cells(151 + r3, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(7).Value, 2, 1)
                        .Cells(151 + r3, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(7).Value, 3, 1)
                        .Cells(151 + r3, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(7).Value, 4, 1)
                        .Cells(151 + r3, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(7).Value)) = 4 Then
                        .Cells(151 + r3, 95) = ""
                        .Cells(151 + r3, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(7).Value, 1)
                        .Cells(151 + r3, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(7).Value, 2, 1)
                        .Cells(151 + r3, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(7).Value, 3, 1)
                        .Cells(151 + r3, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(7).Value)) = 3 Then
                        .Cells(151 + r3, 95) = ""
                        .Cells(151 + r3, 98) = ""
                        .Cells(151 + r3, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(7).Value, 1)
                        .Cells(151 + r3, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(7).Value, 2, 1)
                        .Cells(151 + r3, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(7).Value)) = 2 Then
                        .Cells(151 + r3, 95) = ""
                        .Cells(151 + r3, 98) = ""
                        .Cells(151 + r3, 101) = ""
                        .Cells(151 + r3, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(7).Value, 1)
                        .Cells(151 + r3, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(7).Value)) = 1 Then
                        .Cells(151 + r3, 95) = ""
                        .Cells(151 + r3, 98) = ""
                        .Cells(151 + r3, 101) = ""
                        .Cells(151 + r3, 104) = ""
                        ' The same zero test as on the other pages applies, so a lone "0" leaves
                        ' cell 107 blank and a non-digit character throws.
                        .Cells(151 + r3, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(7).Value, 1))
                    End If
                Else
                    .Cells(151 + r3, 95) = ""
                    .Cells(151 + r3, 98) = ""
                    .Cells(151 + r3, 101) = ""
                    .Cells(151 + r3, 104) = ""
                    .Cells(151 + r3, 107) = ""
                End If

                .Cells(151 + r3, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(10).Value) = True, "", 提供サービス_実績フォロー.DataGridView2.Rows(r3).Cells(10).Value)
            Next r3
            ' The pages are 64 rows apart. Data starts at rows 23, 87 and 151, and the page
            ' numbers are at rows 64, 128 and 192. Column 115 gets the page count 3 and column 130
            ' the page's own number. These run after the loops, so they win over any grid row that
            ' reaches these cells.
            .Cells(64, 115) = 3
            ' Row 64 is page 1's page-number row. Each later page's row is 64 further down, in
            ' step with the data start rows.
            .Cells(64, 130) = 1
            .Cells(128, 115) = 3
            .Cells(128, 130) = 2
            .Cells(192, 115) = 3
            .Cells(192, 130) = 3
        End With

        ' Alerts are turned off so that SaveAs replaces an existing file of the same name without
        ' asking. They are turned back on before Quit.
        xlApp.DisplayAlerts = False
        ' Only Excel 12 or later saves the .xlsx to the Documents folder and closes it. With an
        ' older version the filled workbook is neither saved nor closed here.
        If CDbl(xlApp.Version) >= 12 Then
            ' This repeats the construction of FileToOpen. If the two expressions are edited
            ' apart, SaveAs writes a separate file and the opened workbook on disk is left
            ' unchanged.
            s = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書6複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' SaveAs writes the workbook back to the Documents path it was opened from.
            xlApp.ActiveWorkbook.SaveAs(s, , , , , , Excel.XlSaveAsAccessMode.xlNoChange)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' After SaveAs, ActiveWorkbook refers to the new file, so saving on close writes to
            ' the Documents copy.
            xlApp.ActiveWorkbook.Close(True)
        End If
        ' This line runs only when nothing above threw. On an error, control goes from the failing
        ' step straight to Catch.
        xlApp.DisplayAlerts = True

        Catch
            ' Close(False) discards every cell written so far, so a failure before SaveAs leaves
            ' the file on disk as it was. Throw without an argument then passes the original
            ' exception and its stack trace to the caller once Finally has run.
            If xlBook IsNot Nothing Then xlBook.Close(False)
            Throw
        Finally
        ' The connection is closed here whether the query succeeded or not.
        If DB_介護保険 IsNot Nothing Then DB_介護保険.Close()
        'excelの処理
        MRComObject(xlSheet01, False)
        ' References are released from the innermost object outward, and the application itself
        ' only after Quit.
        MRComObject(xlSheets, False)
        ' The workbook and the Workbooks collection are passed on after the sheet objects and
        ' before Quit.
        MRComObject(xlBook, False)
        MRComObject(xlBooks, False)

        ' Quit sits in Finally, so the hidden instance started at the top is told to exit after
        ' success and after failure alike.
        xlApp.Quit()
        MRComObject(xlApp, False)
        End Try
    End Sub

End Module
