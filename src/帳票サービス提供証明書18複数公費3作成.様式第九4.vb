' Fills an existing Excel workbook, located by the person's name and the month on the
' 提供サービス_実績フォロー form, with the rows of that form's DataGridView2, then saves it back in place. The
' single Sub starts a hidden Excel, opens the workbook, and runs a parameterised query against an
' Access database through Jet OLE DB. It then writes each grid row into three blocks of the first
' worksheet, 61 rows apart, splitting numeric fields into one character per cell and
' right-aligning shorter values. The blocks are written in a fixed order and share sheet rows, so
' later writes decide what stays. Finally it puts fixed values on rows 61, 122 and 183, saves when
' Excel reports version 12 or later, and releases the COM objects from the innermost outward
' before Excel quits.
Imports Excel = Microsoft.Office.Interop.Excel

Partial Module 帳票サービス提供証明書18複数公費3作成

    ''' <summary>
    ''' Takes no arguments. Every input comes from controls on the 提供サービス_実績フォロー form (氏名, cbo実施年月,
    ''' txt整理番号 and DataGridView2), and the only output is the saved workbook. Grid cells are read
    ''' by index (1 to 7 and 10), so the grid's column order must match these indexes; cells 8 and 9
    ''' are never read.
    ''' </summary>
    Sub 様式第九4()

        ' Connection, adapter and table for the parameterised query on the 様式第九 table.
        Dim ObjkConnection As System.Data.OleDb.OleDbConnection
        Dim Adapter_様式第九 As System.Data.OleDb.OleDbDataAdapter
        Dim Datatable_様式第九 As System.Data.DataTable

        ' Each Excel COM object has its own variable, including the intermediate Workbooks and
        ' Sheets collections. This lets each one be handed to MRComObject separately at the end,
        ' before Excel quits.
        Dim xlApp As Excel.Application
        Dim xlBook As Excel.Workbook
        Dim xlBooks As Excel.Workbooks
        Dim xlFile As String
        Dim obook As Excel.Worksheet
        Dim osheets As Excel.Sheets

        ' 行 and 行数2 drive the first block (grid row and pass), 行数2_i and 行数2_ii drive the second,
        ' and 行数3 and 行数3_ii drive the third.
        Dim 行 As Integer

        Dim 行数2 As Integer
        Dim 行数2_i As Integer
        Dim 行数2_ii As Integer

        Dim 行数3 As Integer
        Dim 行数3_ii As Integer

        'Excelを起動
        Dim xlApp_type As Type = Type.GetTypeFromCLSID(New Guid("00024500-0000-0000-C000-000000000046"))
        ' Starts Excel late-bound from its ProgId; CreateObject fails when nothing is registered
        ' under that name.
        xlApp = CreateObject("Excel.Application")


        ' The Workbooks collection is stored in xlBooks rather than reached through xlApp each
        ' time, so that this reference can be released at the end.
        xlBooks = xlApp.Workbooks


        ' The workbook must already exist in Documents under exactly this name. Name and
        ' month come straight from the screen, so a character that is illegal in a file name makes
        ' Open fail.
        xlFile = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第九複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"


        'ブックを開く
        xlBook = xlBooks.Open(xlFile, , False)

        ' Only the first worksheet (1-based index) is written; any other sheets in the workbook
        ' keep their content.
        osheets = xlBook.Worksheets
        obook = osheets.Item(1)

        'Excelを表示するかしないか
        xlApp.Visible = False
        xlApp.Visible = False


        'データベースを開く
        ObjkConnection = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The database path is fixed, so the file must exist at that location or Open throws
        ' before any cell is written.
        ObjkConnection.Open()

        ' OLE DB binds the ? placeholders by position, not by the names given to AddWithValue. The
        ' month parameter therefore has to be added before the number, and swapping the two calls
        ' would swap the filter values.
        Adapter_様式第九 = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第九 WHERE 実施年月=? AND 整理番号 =?", ObjkConnection)
        Adapter_様式第九.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val reads the leading digits of the text and returns a Double. " 0042" gives 42, "12a"
        ' gives 12, and text with no leading digit gives 0, which then matches only records
        ' numbered 0.
        Adapter_様式第九.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
        ' A new DataTable is created on each call, so Fill starts from an empty table and no rows
        ' carry over from an earlier run.
        Datatable_様式第九 = New System.Data.DataTable
        ' Fill loads every row that matches both parameters. When nothing matches, the table is
        ' simply empty and the Sub carries on to the sheet writes.
        Adapter_様式第九.Fill(Datatable_様式第九)


        ' Grid row r, written in pass p of a block, lands on sheet row base + r + 61 * (p - 1),
        ' one page lower. The base is 23, 84 and 145 for the three blocks, so r = 2, p = 2 in the
        ' first block gives row 86. Digits sit in columns 3 apart, so a field of n digits spans
        ' 3 * n columns.
        With obook

            ' With RowCount 0 the loop runs from 0 to -1 and never executes, leaving these rows
            ' unchanged. Rows 23 + r stay above the second block's base of 84 only while r is
            ' below 61.
            For 行 = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1

                ' Each grid row is written twice: on page one, then on page two, which the next loop
                ' writes again. For r = 0 that is rows 23 and 84.
                For 行数2 = 1 To 2
                    'データグリッド=>エクセル
                    .Cells(23 + 行 + 61 * (行数2 - 1), 6) = 提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(1).Value
                    ' Grid cell 2 is spread one character per cell over six columns, 35 to 50.
                    ' Left takes the first character, Mid takes positions 2 to 5 and Right takes
                    ' the last, so "123456" gives 1, 2, 3, 4, 5, 6 across the row. Only a
                    ' six-character value maps each character exactly once.
                    .Cells(23 + 行 + 61 * (行数2 - 1), 35) = Strings.Left(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(2).Value, 1)
                    .Cells(23 + 行 + 61 * (行数2 - 1), 38) = Strings.Mid(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(2).Value, 2, 1)
                    .Cells(23 + 行 + 61 * (行数2 - 1), 41) = Strings.Mid(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(2).Value, 3, 1)
                    .Cells(23 + 行 + 61 * (行数2 - 1), 44) = Strings.Mid(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(2).Value, 4, 1)
                    .Cells(23 + 行 + 61 * (行数2 - 1), 47) = Strings.Mid(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(2).Value, 5, 1)
                    .Cells(23 + 行 + 61 * (行数2 - 1), 50) = Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(2).Value, 1)


                    ' Grid cell 3 is right-aligned in the four columns 53 to 62 according to its
                    ' length. These three Ifs are independent tests of the same length, so at most
                    ' one matches. A length of 0, 1 or more than 4 matches none of them and leaves
                    ' the four columns as they were.
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(3).Value) = 4 Then
                        .Cells(23 + 行 + 61 * (行数2 - 1), 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(3).Value, 1)
                        .Cells(23 + 行 + 61 * (行数2 - 1), 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(3).Value, 2, 1)
                        .Cells(23 + 行 + 61 * (行数2 - 1), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(3).Value, 3, 1)
                        .Cells(23 + 行 + 61 * (行数2 - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(3).Value, 1)
                    End If


                    ' Three characters shift one column to the right, so "123" gives blank, 1, 2,
                    ' 3. Column 53 is blanked explicitly so that nothing already in that cell
                    ' stays beside the shorter number.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(3).Value)) = 3 Then
                        .Cells(23 + 行 + 61 * (行数2 - 1), 53) = ""
                        .Cells(23 + 行 + 61 * (行数2 - 1), 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(3).Value, 1)
                        .Cells(23 + 行 + 61 * (行数2 - 1), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(3).Value, 2, 1)
                        .Cells(23 + 行 + 61 * (行数2 - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(3).Value, 1)
                    End If


                    ' Two characters land in columns 59 and 62 with 53 and 56 blanked, so "45"
                    ' gives blank, blank, 4, 5.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(3).Value)) = 2 Then
                        .Cells(23 + 行 + 61 * (行数2 - 1), 53) = ""
                        .Cells(23 + 行 + 61 * (行数2 - 1), 56) = ""
                        .Cells(23 + 行 + 61 * (行数2 - 1), 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(3).Value, 1)
                        .Cells(23 + 行 + 61 * (行数2 - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(3).Value, 1)
                    End If


                    ' Grid cell 4 goes to columns 65 and 68 with the 61-row offset, so each pass
                    ' writes its own row. DBNull blanks both, and a one-character value leaves
                    ' column 65 untouched.
                    If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(4).Value) = False Then

                        ' Two characters go one per column: "12" puts 1 in column 65 and 2 in
                        ' column 68. Lengths other than 1 and 2 write neither column.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(4).Value)) = 2 Then
                            .Cells(23 + 行 + 61 * (行数2 - 1), 65) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(4).Value, 1)
                            .Cells(23 + 行 + 61 * (行数2 - 1), 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(4).Value, 1)
                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(4).Value)) = 1 Then
                            .Cells(23 + 行 + 61 * (行数2 - 1), 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(4).Value, 1)
                        End If

                    Else
                        .Cells(23 + 行 + 61 * (行数2 - 1), 65) = ""
                        .Cells(23 + 行 + 61 * (行数2 - 1), 68) = ""
                    End If

                    ' Grid cell 5 also takes the offset. DBNull clears all six columns, and
                    ' a length of 1 or above 6 writes nothing.
                    If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(5).Value) = False Then

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(5).Value)) = 6 Then
                            ' A six-digit amount fills columns 71 to 86, with the first
                            ' digit shown blank when it is 0, so "120350" gives 1, 2, 0, 3, 5
                            ' and 0. IIf evaluates both branches, and comparing the
                            ' one-character string with 0 goes through VB's numeric conversion, so
                            ' a non-digit there raises an exception.
                            .Cells(23 + 行 + 61 * (行数2 - 1), 71) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(5).Value, 1))
                            .Cells(23 + 行 + 61 * (行数2 - 1), 74) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(5).Value, 2, 1)
                            .Cells(23 + 行 + 61 * (行数2 - 1), 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(5).Value, 3, 1)
                            .Cells(23 + 行 + 61 * (行数2 - 1), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(5).Value, 4, 1)
                            .Cells(23 + 行 + 61 * (行数2 - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(5).Value, 5, 1)
                            .Cells(23 + 行 + 61 * (行数2 - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(5).Value, 1)
                        End If


                        ' Five characters leave column 71 blank and fill columns 74 to 86, so
                        ' "12035" gives blank, 1, 2, 0, 3, 5. Unlike the six- and three-character
                        ' cases, no digit here is tested for 0, so a leading 0 is printed.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(5).Value)) = 5 Then
                            .Cells(23 + 行 + 61 * (行数2 - 1), 71) = ""
                            .Cells(23 + 行 + 61 * (行数2 - 1), 74) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(5).Value, 1)
                            .Cells(23 + 行 + 61 * (行数2 - 1), 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(5).Value, 2, 1)
                            .Cells(23 + 行 + 61 * (行数2 - 1), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(5).Value, 3, 1)
                            .Cells(23 + 行 + 61 * (行数2 - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(5).Value, 4, 1)
                            .Cells(23 + 行 + 61 * (行数2 - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(5).Value, 1)
                        End If


                        ' Four characters fill columns 77 to 86 with 71 and 74 blanked, so "4050"
                        ' gives blank, blank, 4, 0, 5, 0.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(5).Value)) = 4 Then
                            .Cells(23 + 行 + 61 * (行数2 - 1), 71) = ""
                            .Cells(23 + 行 + 61 * (行数2 - 1), 74) = ""
                            .Cells(23 + 行 + 61 * (行数2 - 1), 77) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(5).Value, 1)
                            .Cells(23 + 行 + 61 * (行数2 - 1), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(5).Value, 2, 1)
                            .Cells(23 + 行 + 61 * (行数2 - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(5).Value, 3, 1)
                            .Cells(23 + 行 + 61 * (行数2 - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(5).Value, 1)
                        End If


                        ' Three characters fill columns 80 to 86, with the first blanked
                        ' when 0. "205" gives 2, 0, 5, and "250" gives 2, 5, 0.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(5).Value)) = 3 Then
                            .Cells(23 + 行 + 61 * (行数2 - 1), 71) = ""
                            .Cells(23 + 行 + 61 * (行数2 - 1), 74) = ""
                            .Cells(23 + 行 + 61 * (行数2 - 1), 77) = ""
                            .Cells(23 + 行 + 61 * (行数2 - 1), 80) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(5).Value, 1))
                            .Cells(23 + 行 + 61 * (行数2 - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(5).Value, 2, 1)
                            .Cells(23 + 行 + 61 * (行数2 - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(5).Value, 1)
                        End If


                        ' Two characters fill only columns 83 and 86, and the four columns before
                        ' them are blanked: "75" shows 7 and 5 in the last two cells.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(5).Value)) = 2 Then
                            .Cells(23 + 行 + 61 * (行数2 - 1), 71) = ""
                            .Cells(23 + 行 + 61 * (行数2 - 1), 74) = ""
                            .Cells(23 + 行 + 61 * (行数2 - 1), 77) = ""
                            .Cells(23 + 行 + 61 * (行数2 - 1), 80) = ""
                            .Cells(23 + 行 + 61 * (行数2 - 1), 83) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(5).Value, 1)
                            .Cells(23 + 行 + 61 * (行数2 - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(5).Value, 1)
                        End If
                    Else
                        .Cells(23 + 行 + 61 * (行数2 - 1), 71) = ""
                        .Cells(23 + 行 + 61 * (行数2 - 1), 74) = ""
                        .Cells(23 + 行 + 61 * (行数2 - 1), 77) = ""
                        .Cells(23 + 行 + 61 * (行数2 - 1), 80) = ""
                        .Cells(23 + 行 + 61 * (行数2 - 1), 83) = ""
                        .Cells(23 + 行 + 61 * (行数2 - 1), 86) = ""
                    End If

                    ' Grid cell 6 goes to the two columns 89 and 92, right-aligned. DBNull clears
                    ' both, and any length other than 1 or 2 writes nothing.
                    If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(6).Value) = False Then
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(6).Value)) = 2 Then
                            .Cells(23 + 行 + 61 * (行数2 - 1), 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(6).Value, 1)
                            .Cells(23 + 行 + 61 * (行数2 - 1), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(6).Value, 1)
                        End If


                        ' One character goes to column 92 and column 89 is blanked, so "5" prints
                        ' as blank, 5.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(6).Value)) = 1 Then
                            .Cells(23 + 行 + 61 * (行数2 - 1), 89) = ""
                            .Cells(23 + 行 + 61 * (行数2 - 1), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(6).Value, 1)
                        End If

                    Else
                        .Cells(23 + 行 + 61 * (行数2 - 1), 89) = ""
                        .Cells(23 + 行 + 61 * (行数2 - 1), 92) = ""
                    End If

                    ' Grid cell 7 is right-aligned in the five columns 95 to 107, with one If per
                    ' length from 5 down to 1. DBNull clears all five columns, and a longer value
                    ' writes nothing. Only the one-character case tests for 0.
                    If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(7).Value) = False Then

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(7).Value)) = 5 Then
                            .Cells(23 + 行 + 61 * (行数2 - 1), 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(7).Value, 1)
                            .Cells(23 + 行 + 61 * (行数2 - 1), 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(7).Value, 2, 1)
                            .Cells(23 + 行 + 61 * (行数2 - 1), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(7).Value, 3, 1)
                            .Cells(23 + 行 + 61 * (行数2 - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(7).Value, 4, 1)
                            .Cells(23 + 行 + 61 * (行数2 - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(7).Value, 1)
                        End If


                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(7).Value)) = 4 Then
                            .Cells(23 + 行 + 61 * (行数2 - 1), 95) = ""
                            .Cells(23 + 行 + 61 * (行数2 - 1), 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(7).Value, 1)
                            .Cells(23 + 行 + 61 * (行数2 - 1), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(7).Value, 2, 1)
                            .Cells(23 + 行 + 61 * (行数2 - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(7).Value, 3, 1)
                            .Cells(23 + 行 + 61 * (行数2 - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(7).Value, 1)
                        End If


                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(7).Value)) = 3 Then
                            .Cells(23 + 行 + 61 * (行数2 - 1), 95) = ""
                            .Cells(23 + 行 + 61 * (行数2 - 1), 98) = ""
                            .Cells(23 + 行 + 61 * (行数2 - 1), 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(7).Value, 1)
                            .Cells(23 + 行 + 61 * (行数2 - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(7).Value, 2, 1)
                            .Cells(23 + 行 + 61 * (行数2 - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(7).Value, 1)
                        End If


                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(7).Value)) = 2 Then
                            .Cells(23 + 行 + 61 * (行数2 - 1), 95) = ""
                            .Cells(23 + 行 + 61 * (行数2 - 1), 98) = ""
                            .Cells(23 + 行 + 61 * (行数2 - 1), 101) = ""
                            .Cells(23 + 行 + 61 * (行数2 - 1), 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(7).Value, 1)
                            .Cells(23 + 行 + 61 * (行数2 - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(7).Value, 1)
                        End If


                        ' A single character lands in column 107, and a value of "0" is blanked as
                        ' well. So "0" leaves all five columns empty, while "7" shows only 7 in
                        ' the last column. As with the amount field, the comparison converts the
                        ' character to a number.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(7).Value)) = 1 Then
                            .Cells(23 + 行 + 61 * (行数2 - 1), 95) = ""
                            .Cells(23 + 行 + 61 * (行数2 - 1), 98) = ""
                            .Cells(23 + 行 + 61 * (行数2 - 1), 101) = ""
                            .Cells(23 + 行 + 61 * (行数2 - 1), 104) = ""
                            .Cells(23 + 行 + 61 * (行数2 - 1), 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(7).Value, 1))
                        End If

                    Else
                        .Cells(23 + 行 + 61 * (行数2 - 1), 95) = ""
                        .Cells(23 + 行 + 61 * (行数2 - 1), 98) = ""
                        .Cells(23 + 行 + 61 * (行数2 - 1), 101) = ""
                        .Cells(23 + 行 + 61 * (行数2 - 1), 104) = ""
                        .Cells(23 + 行 + 61 * (行数2 - 1), 107) = ""
                    End If

                    ' Grid cell 10 is copied whole into column 110, and DBNull becomes an empty
                    ' cell.
                    .Cells(23 + 行 + 61 * (行数2 - 1), 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(10).Value) = True, "", 提供サービス_実績フォロー.DataGridView2.Rows(行).Cells(10).Value)

                Next
            Next


            ' The second block uses the same layout from base row 84 (rows 84 and 145 for r = 0),
            ' except that grid cells 4 and 5 are not carried over. The first block's second pass
            ' and this block's first pass share sheet rows (84 + r). The block written later sets
            ' the final value, so reordering the blocks changes the output.
            For 行数2_i = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1

                ' Pass 1 writes row 84 + r and pass 2 writes row 145 + r. The third block writes
                ' row 145 + r again later, so for the fields both blocks set, the third block's
                ' values are the ones saved there.
                For 行数2_ii = 1 To 2
                    'データグリッド=>エクセル
                    .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 6) = 提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(1).Value
                    ' Every block reads grid row r for sheet row base + r. The overlapping rows
                    ' are therefore rewritten with the same values for these columns; only grid
                    ' cells 4 and 5 differ between blocks.
                    .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 35) = Strings.Left(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(2).Value, 1)
                    .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 38) = Strings.Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(2).Value, 2, 1)
                    .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 41) = Strings.Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(2).Value, 3, 1)
                    .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 44) = Strings.Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(2).Value, 4, 1)
                    .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 47) = Strings.Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(2).Value, 5, 1)
                    .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 50) = Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(2).Value, 1)


                    ' Grid cell 3 follows the same right-alignment rules as in the first block,
                    ' here on rows 84 + r and 145 + r.
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(3).Value) = 4 Then
                        .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(3).Value, 1)
                        .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(3).Value, 2, 1)
                        .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(3).Value, 3, 1)
                        .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(3).Value, 1)
                    End If


                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(3).Value)) = 3 Then
                        .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 53) = ""
                        .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(3).Value, 1)
                        .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(3).Value, 2, 1)
                        .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(3).Value, 1)
                    End If


                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(3).Value)) = 2 Then
                        .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 53) = ""
                        .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 56) = ""
                        .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(3).Value, 1)
                        .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(3).Value, 1)
                    End If


                    ' Columns 65 to 86 are cleared on row 84 + r only, with no 61-row offset; the
                    ' third block clears them on rows 145 + r.
                    .Cells(84 + 行数2_i, 65) = ""
                    ' These clears sit inside the pass loop but ignore the pass number, so both
                    ' passes blank the same row 84 + r. They also erase what the first block's
                    ' second pass wrote there from grid cells 4 and 5. After all three blocks,
                    ' columns 65 to 86 hold grid values only on rows 23 + r.
                    .Cells(84 + 行数2_i, 68) = ""
                    .Cells(84 + 行数2_i, 71) = ""
                    .Cells(84 + 行数2_i, 74) = ""
                    .Cells(84 + 行数2_i, 77) = ""
                    .Cells(84 + 行数2_i, 80) = ""
                    .Cells(84 + 行数2_i, 83) = ""
                    .Cells(84 + 行数2_i, 86) = ""

                    ' Grid cell 6 is handled as in the first block, and here the 61-row offset is
                    ' kept, so both pages of this block get it.
                    If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(6).Value) = False Then
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(6).Value)) = 2 Then
                            .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(6).Value, 1)
                            .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(6).Value, 1)
                        End If


                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(6).Value)) = 1 Then
                            .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 89) = ""
                            .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(6).Value, 1)
                        End If


                    Else
                        .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 89) = ""
                        .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 92) = ""
                    End If

                    ' Grid cell 7 uses the same five right-aligned columns, 95 to 107, on both
                    ' rows this block writes.
                    If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(7).Value) = False Then

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(7).Value)) = 5 Then
                            .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(7).Value, 1)
                            .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(7).Value, 2, 1)
                            .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(7).Value, 3, 1)
                            .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(7).Value, 4, 1)
                            .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(7).Value, 1)
                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(7).Value)) = 4 Then
                            .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 95) = ""
                            .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(7).Value, 1)
                            .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(7).Value, 2, 1)
                            .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(7).Value, 3, 1)
                            .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(7).Value, 1)
                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(7).Value)) = 3 Then
                            .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 95) = ""
                            .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 98) = ""
                            .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(7).Value, 1)
                            .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(7).Value, 2, 1)
                            .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(7).Value, 1)
                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(7).Value)) = 2 Then
                            .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 95) = ""
                            .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 98) = ""
                            .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 101) = ""
                            .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(7).Value, 1)
                            .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(7).Value, 1)
                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(7).Value)) = 1 Then
                            .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 95) = ""
                            .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 98) = ""
                            .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 101) = ""
                            .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 104) = ""
                            .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(7).Value, 1))
                        End If
                    Else
                        .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 95) = ""
                        .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 98) = ""
                        .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 101) = ""
                        .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 104) = ""
                        .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 107) = ""
                    End If

                    .Cells(84 + 行数2_i + 61 * (行数2_ii - 1), 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(10).Value) = True, "", 提供サービス_実績フォロー.DataGridView2.Rows(行数2_i).Cells(10).Value)
                Next
            Next

            ' The third block uses base row 145 (row 145 for r = 0), with the same layout as the
            ' second block. No page follows it, so it makes one pass only.
            For 行数3 = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1

                ' With the pass fixed at 1, the 61 * (行数3_ii - 1) term is always 0, so every write
                ' in this loop lands on row 145 + r.
                For 行数3_ii = 1 To 1

                    ' Grid cell 1 is copied whole, unsplit, into column 6, as in the other two
                    ' blocks.
                    .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 6) = 提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(1).Value
                    .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 35) = Strings.Left(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(2).Value, 1)
                    .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 38) = Strings.Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(2).Value, 2, 1)
                    .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 41) = Strings.Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(2).Value, 3, 1)
                    .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 44) = Strings.Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(2).Value, 4, 1)
                    .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 47) = Strings.Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(2).Value, 5, 1)
                    .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 50) = Strings.Right(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(2).Value, 1)


                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(3).Value) = 4 Then
                        .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(3).Value, 1)
                        .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(3).Value, 2, 1)
                        .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(3).Value, 3, 1)
                        .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(3).Value, 1)
                    End If


                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(3).Value)) = 3 Then
                        .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 53) = ""
                        .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(3).Value, 1)
                        .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(3).Value, 2, 1)
                        .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(3).Value, 1)
                    End If


                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(3).Value)) = 2 Then
                        .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 53) = ""
                        .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 56) = ""
                        .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(3).Value, 1)
                        .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(3).Value, 1)
                    End If

                    ' Neither earlier block writes columns 65 to 86 on row 145 + r. These clears
                    ' therefore only blank whatever the workbook already held in those cells.
                    .Cells(145 + 行数3, 65) = ""
                    .Cells(145 + 行数3, 68) = ""
                    .Cells(145 + 行数3, 71) = ""
                    .Cells(145 + 行数3, 74) = ""
                    .Cells(145 + 行数3, 77) = ""
                    .Cells(145 + 行数3, 80) = ""
                    .Cells(145 + 行数3, 83) = ""
                    .Cells(145 + 行数3, 86) = ""

                    ' Grid cell 6 again uses the two right-aligned columns 89 and 92, with DBNull
                    ' clearing both.
                    If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(6).Value) = False Then
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(6).Value)) = 2 Then
                            .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(6).Value, 1)
                            .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(6).Value, 1)
                        End If


                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(6).Value)) = 1 Then
                            .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 89) = ""
                            .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(6).Value, 1)
                        End If


                    Else
                        .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 89) = ""
                        .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 92) = ""
                    End If

                    If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(7).Value) = False Then

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(7).Value)) = 5 Then
                            .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(7).Value, 1)
                            .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(7).Value, 2, 1)
                            .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(7).Value, 3, 1)
                            .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(7).Value, 4, 1)
                            .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(7).Value, 1)
                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(7).Value)) = 4 Then
                            .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 95) = ""
                            .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(7).Value, 1)
                            .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(7).Value, 2, 1)
                            .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(7).Value, 3, 1)
                            .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(7).Value, 1)
                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(7).Value)) = 3 Then
                            .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 95) = ""
                            .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 98) = ""
                            .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(7).Value, 1)
                            .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(7).Value, 2, 1)
                            .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(7).Value, 1)
                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(7).Value)) = 2 Then
                            .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 95) = ""
                            .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 98) = ""
                            .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 101) = ""
                            .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(7).Value, 1)
                            .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(7).Value, 1)
                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(7).Value)) = 1 Then
                            .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 95) = ""
                            .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 98) = ""
                            .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 101) = ""
                            .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 104) = ""
                            .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(7).Value, 1))
                        End If
                    Else
                        .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 95) = ""
                        .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 98) = ""
                        .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 101) = ""
                        .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 104) = ""
                        .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 107) = ""
                    End If

                    .Cells(145 + 行数3 + 61 * (行数3_ii - 1), 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(10).Value) = True, "", 提供サービス_実績フォロー.DataGridView2.Rows(行数3).Cells(10).Value)
                Next
            Next

            ' After the grid loops, rows 61, 122 and 183 (multiples of 61) each get two values: 3
            ' in column 115, and 1, 2 or 3 in column 130 in row order. The grid loops write only
            ' columns 6 to 110, so nothing above touches these cells.
            .Cells(61, 115) = 3
            .Cells(61, 130) = 1


            .Cells(122, 115) = 3
            .Cells(122, 130) = 2

            .Cells(183, 115) = 3
            .Cells(183, 130) = 3

        End With

        'メッセージを表示しない
        xlApp.DisplayAlerts = False

        ' Version is a string such as "16.0". VB converts it to a number for the comparison, so 16
        ' passes. When the version is below 12, the workbook is neither saved nor closed inside
        ' this If.
        If (xlApp.Version >= 12) Then

            Dim xlFileNames As String
            ' SpecialFolder.Personal is the user's Documents folder. The file name is the one the
            ' workbook was opened under.
            xlFileNames = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第九複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' With DisplayAlerts off, SaveAs over the existing file proceeds without Excel asking
            ' whether to replace it.
            xlApp.ActiveWorkbook.SaveAs(xlFileNames)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' Close(True) right after SaveAs saves to the same path, where nothing has changed
            ' since.
            xlApp.ActiveWorkbook.Close(True)
        End If

        'メッセージを元に戻す
        xlApp.DisplayAlerts = True

        'Clean Excel object after use
        MRComObject(obook, False)
        MRComObject(osheets, False)
        MRComObject(xlBook, False)
        ' xlBooks is released last of these four, after the worksheet, Sheets and workbook
        ' obtained through it. Only after that does Excel quit and its own reference get released.
        MRComObject(xlBooks, False)

        'エクセルを終了
        xlApp.Quit()
        'ここでExcelをMRComObjectしてしまう（役割を終えたから）
        MRComObject(xlApp, False)
    End Sub

End Module
