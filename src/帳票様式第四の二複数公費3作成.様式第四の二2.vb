' Copies one row of claim data from a Jet database into an existing Excel workbook and saves it
' back under the same name. The workbook path is built from the client name and service month on
' the form. The row is the first one in the 様式第四 table that matches that month and the organiser
' number on the same form. The first worksheet holds three copies of the form, 64 rows apart, and
' each block of fields has its own three-pass loop that resets p to 1 and writes to every copy,
' except the public-funding claim row, whose copies get different values. Numbers go one character
' per cell, right-aligned into fixed groups, and several fields blank a zero; the Finally block
' quits Excel and releases every COM reference whether or not the writes succeed.
Partial Module 帳票様式第四の二複数公費3作成
    ''' <summary>
    ''' Takes no arguments and returns nothing. Its inputs are the name, month and organiser number
    ''' read straight from the form, and its result is the rewritten workbook file. Any exception
    ''' from Open, the query or a cell write skips the save, runs Finally, and then leaves this
    ''' method, because there is no Catch.
    ''' </summary>
    Public Sub 様式第四の二2()

        Dim objExcel As Microsoft.Office.Interop.Excel.Application
        Dim objWorkBook As Microsoft.Office.Interop.Excel.Workbook
        Dim objWorkBooks As Microsoft.Office.Interop.Excel.Workbooks
        Dim strBookName As String
        Dim objSheet As Microsoft.Office.Interop.Excel.Worksheet
        Dim objSheets As Microsoft.Office.Interop.Excel.Sheets

        ' The instance is created before Try, so if creating it throws, Finally does not run and
        ' there is nothing to quit. Once it exists, every later failure still reaches Quit and the
        ' releases.
        objExcel = New Microsoft.Office.Interop.Excel.Application
        Try
        ' The Workbooks collection is held in its own variable because Finally hands it to
        ' MRComObject separately from the workbook opened through it.
        objWorkBooks = objExcel.Workbooks
        ' The workbook must already exist at this path, built from the client name and service
        ' month on the form. Open fails if it does not.
        strBookName = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第四の二複数公費1）(" & VALLATO.提供サービス_実績フォロー.氏名.Text & "_" & VALLATO.提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' SaveAs later writes to this same path, so the output replaces the file it was read from.
        ' On a repeat run, cells written here are overwritten, and any cell this method never
        ' writes, such as the claim row of the third copy, keeps whatever the file already had.
        objWorkBook = objWorkBooks.Open(strBookName)
        objSheets = objWorkBook.Worksheets
        ' Item(1) is the first worksheet by tab position, not by name. Every .Cells write below
        ' goes to this one sheet, which holds all three copies.
        objSheet = objSheets.Item(1)

        ''ExcelのVisibleプロパティをFalseにする
        objExcel.Visible = False
        ' A new automation instance of Excel is not shown by default, and this keeps it hidden, so
        ' no window opens while the cells are filled.
        objExcel.Visible = False


        ' The database path is fixed in the code. The Jet 4.0 OLE DB provider is available only to
        ' 32-bit processes, so Open succeeds only when the program runs as 32-bit.
        Dim con As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The connection is opened here and closed right after Fill, before any Excel work, so it
        ' is not held open through the long run of cell writes.
        con.Open()
        ' Jet uses positional ? parameters, so the two AddWithValue calls must stay in this order.
        ' Their names are not used for matching.
        Dim i As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第四 WHERE 実施年月=? AND 整理番号 =?", con)
        ' The month goes in as the combo box text exactly as displayed, so a row is found only
        ' when the stored 実施年月 compares equal to that text.
        i.SelectCommand.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val turns the organiser number text into a Double. Text that does not start with a digit
        ' becomes 0.
        i.SelectCommand.Parameters.AddWithValue("@整理番号", Val(VALLATO.提供サービス_実績フォロー.txt整理番号.Text))
        Dim j As New DataTable()
        ' p is the copy index, 1 to 3, used in every row formula as base + 64 * (p - 1). Each loop
        ' sets it to 1 first and adds 1 at its end, so a value left over from one block never
        ' carries into the next.
        Dim p As Integer

        ' If no row matches the month and number, j(0) below throws IndexOutOfRangeException. Only
        ' the first row is ever used when several match.
        i.Fill(dataTable:=j)
        ' From here on the data lives only in j, and no later step reads from the database.
        con.Close()

        ' Each block below follows one scheme: a field's row on copy p is its copy-1 row plus 64 *
        ' (p - 1), and its columns are the same on all copies. For example, row 53 becomes 117 and
        ' 181.
        With objSheet
            p = 1

            ' Each of the three loops writes to one of three stacked copies of the form, 64 rows
            ' apart. p = 1, 2, 3 gives rows 52, 116 and 180. Only p drives the offset; the For
            ' counter is not used.
            For z = 1 To 3

                If Not IsDBNull(j(0).Item("保険請求額公費分").ToString) Then
                    ' The stored public-funding claim amount goes only to the first copy (row 52).
                    ' The second copy (row 116) gets the computed amount below, and the third copy
                    ' gets nothing from this loop.
                    If p = 1 Then
                        ' Amounts are written one digit per cell, right-aligned into six cells 5
                        ' columns apart (55 to 80), with unused leading cells left blank. For
                        ' example, "12345" leaves 55 blank and puts 1, 2, 3, 4, 5 into 60 to 80. A
                        ' value longer than six characters matches none of the length tests, so
                        ' only its last digit lands in column 80.
                        .Cells(52 + (64 * (p - 1)), 55) = IIf(Len(j(0).Item("保険請求額公費分").ToString) = 6, Left(j(0).Item("保険請求額公費分").ToString, 1), "")
                        ' IIf evaluates every argument before it chooses one, so Left and Mid run
                        ' on the value whatever its length. For a short value, Mid with a start
                        ' past the end returns "" rather than failing, which keeps these chains
                        ' from throwing.
                        .Cells(52 + (64 * (p - 1)), 60) = IIf(Len(j(0).Item("保険請求額公費分").ToString) = 6, Mid(j(0).Item("保険請求額公費分").ToString, 2, 1), IIf(Len(j(0).Item("保険請求額公費分").ToString) = 5, Left(j(0).Item("保険請求額公費分").ToString, 1), ""))
                        ' Worked example for "980", length 3: columns 55, 60 and 65 get "", 70
                        ' gets 9 from Left, and 75 gets 8 from Mid 2. The Right call below puts 0
                        ' in column 80.
                        .Cells(52 + (64 * (p - 1)), 65) = IIf(Len(j(0).Item("保険請求額公費分").ToString) = 6, Mid(j(0).Item("保険請求額公費分").ToString, 3, 1), IIf(Len(j(0).Item("保険請求額公費分").ToString) = 5, Mid(j(0).Item("保険請求額公費分").ToString, 2, 1), IIf(Len(j(0).Item("保険請求額公費分").ToString) = 4, Left(j(0).Item("保険請求額公費分").ToString, 1), "")))
                        .Cells(52 + (64 * (p - 1)), 70) = IIf(Len(j(0).Item("保険請求額公費分").ToString) = 6, Mid(j(0).Item("保険請求額公費分").ToString, 4, 1), IIf(Len(j(0).Item("保険請求額公費分").ToString) = 5, Mid(j(0).Item("保険請求額公費分").ToString, 3, 1), IIf(Len(j(0).Item("保険請求額公費分").ToString) = 4, Mid(j(0).Item("保険請求額公費分").ToString, 2, 1), IIf(Len(j(0).Item("保険請求額公費分").ToString) = 3, Left(j(0).Item("保険請求額公費分").ToString, 1), ""))))
                        .Cells(52 + (64 * (p - 1)), 75) = IIf(Len(j(0).Item("保険請求額公費分").ToString) = 6, Mid(j(0).Item("保険請求額公費分").ToString, 5, 1), IIf(Len(j(0).Item("保険請求額公費分").ToString) = 5, Mid(j(0).Item("保険請求額公費分").ToString, 4, 1), IIf(Len(j(0).Item("保険請求額公費分").ToString) = 4, Mid(j(0).Item("保険請求額公費分").ToString, 3, 1), IIf(Len(j(0).Item("保険請求額公費分").ToString) = 3, Mid(j(0).Item("保険請求額公費分").ToString, 2, 1), IIf(Len(j(0).Item("保険請求額公費分").ToString) = 2, Left(j(0).Item("保険請求額公費分").ToString, 1), "")))))
                        ' Right takes the last character at any length, so the units cell is
                        ' always written. An empty value writes "" here.
                        .Cells(52 + (64 * (p - 1)), 80) = Right(j(0).Item("保険請求額公費分").ToString, 1)

                    End If

                End If

                If p = 2 Then
                    ' Declared as Integer, so the Double that Int returns is converted on
                    ' assignment. A result beyond the Integer range throws OverflowException
                    ' before any cell of row 116 is written.
                    Dim intkyufugyoseihiyo As Integer
                    ' The formula treats 公費2給付率 and 保険給付率 as percentages, as they are
                    ' stored. For example, 給付単位数公費分 1000, 単位数単価
                    ' 10, 公費2給付率 100, 保険給付率 90 and 利用者負担額公費分 0 give Int(1000 * 10 * (100 - 90) /
                    ' 100) - 0 = 1000. The fields are multiplied as strings through late-bound
                    ' conversion, so non-numeric text throws here.
                    intkyufugyoseihiyo = Int(j(0).Item("給付単位数公費分").ToString * j(0).Item("単位数単価").ToString * (Val(j(0).Item("公費2給付率").ToString) - Val(j(0).Item("保険給付率").ToString)) / 100) - j(0).Item("利用者負担額公費分").ToString
                    ' The computed value uses the same right-aligned split as row 52, with CStr
                    ' giving its length. A negative result keeps its minus sign as a character:
                    ' -250 has length 4, so 55 and 60 stay blank, 65 gets "-", and 70, 75 and 80
                    ' get 2, 5 and 0.
                    .Cells(52 + (64 * (p - 1)), 55) = IIf(Len(CStr(intkyufugyoseihiyo)) = 6, Left(intkyufugyoseihiyo, 1), "")
                    .Cells(52 + (64 * (p - 1)), 60) = IIf(Len(CStr(intkyufugyoseihiyo)) = 6, Mid(intkyufugyoseihiyo, 2, 1), IIf(Len(CStr(intkyufugyoseihiyo)) = 5, Left(intkyufugyoseihiyo, 1), ""))
                    .Cells(52 + (64 * (p - 1)), 65) = IIf(Len(CStr(intkyufugyoseihiyo)) = 6, Mid(intkyufugyoseihiyo, 3, 1), IIf(Len(CStr(intkyufugyoseihiyo)) = 5, Mid(intkyufugyoseihiyo, 2, 1), IIf(Len(CStr(intkyufugyoseihiyo)) = 4, Left(intkyufugyoseihiyo, 1), "")))
                    .Cells(52 + (64 * (p - 1)), 70) = IIf(Len(CStr(intkyufugyoseihiyo)) = 6, Mid(intkyufugyoseihiyo, 4, 1), IIf(Len(CStr(intkyufugyoseihiyo)) = 5, Mid(intkyufugyoseihiyo, 3, 1), IIf(Len(CStr(intkyufugyoseihiyo)) = 4, Mid(intkyufugyoseihiyo, 2, 1), IIf(Len(CStr(intkyufugyoseihiyo)) = 3, Left(intkyufugyoseihiyo, 1), ""))))
                    .Cells(52 + (64 * (p - 1)), 75) = IIf(Len(CStr(intkyufugyoseihiyo)) = 6, Mid(intkyufugyoseihiyo, 5, 1), IIf(Len(CStr(intkyufugyoseihiyo)) = 5, Mid(intkyufugyoseihiyo, 4, 1), IIf(Len(CStr(intkyufugyoseihiyo)) = 4, Mid(intkyufugyoseihiyo, 3, 1), IIf(Len(CStr(intkyufugyoseihiyo)) = 3, Mid(intkyufugyoseihiyo, 2, 1), IIf(Len(CStr(intkyufugyoseihiyo)) = 2, Left(intkyufugyoseihiyo, 1), "")))))
                    .Cells(52 + (64 * (p - 1)), 80) = Right(intkyufugyoseihiyo, 1)
                End If
                ' Advancing p moves the next pass down one copy. Without it, all three passes
                ' would write to copy 1.
                p = p + 1
            Next

            p = 1

            ' This block writes the same value to rows 53, 117 and 181, with no p test, unlike the
            ' claim row above.
            For s = 1 To 3
                If Not IsDBNull(j(0).Item("利用者負担額保険分").ToString) Then
                    ' The user charge under insurance goes to row 53, columns 25 to 50. It uses
                    ' the same six-cell right-aligned split as the amounts, repeated on all three
                    ' copies.
                    .Cells(53 + (64 * (p - 1)), 25) = IIf(Len(j(0).Item("利用者負担額保険分").ToString) = 6, Left(j(0).Item("利用者負担額保険分").ToString, 1), "")
                    ' Worked example for "1500", length 4: columns 25 and 30 stay blank, and 35,
                    ' 40, 45 and 50 get 1, 5, 0 and 0.
                    .Cells(53 + (64 * (p - 1)), 30) = IIf(Len(j(0).Item("利用者負担額保険分").ToString) = 6, Mid(j(0).Item("利用者負担額保険分").ToString, 2, 1), IIf(Len(j(0).Item("利用者負担額保険分").ToString) = 5, Left(j(0).Item("利用者負担額保険分").ToString, 1), ""))
                    .Cells(53 + (64 * (p - 1)), 35) = IIf(Len(j(0).Item("利用者負担額保険分").ToString) = 6, Mid(j(0).Item("利用者負担額保険分").ToString, 3, 1), IIf(Len(j(0).Item("利用者負担額保険分").ToString) = 5, Mid(j(0).Item("利用者負担額保険分").ToString, 2, 1), IIf(Len(j(0).Item("利用者負担額保険分").ToString) = 4, Left(j(0).Item("利用者負担額保険分").ToString, 1), "")))
                    .Cells(53 + (64 * (p - 1)), 40) = IIf(Len(j(0).Item("利用者負担額保険分").ToString) = 6, Mid(j(0).Item("利用者負担額保険分").ToString, 4, 1), IIf(Len(j(0).Item("利用者負担額保険分").ToString) = 5, Mid(j(0).Item("利用者負担額保険分").ToString, 3, 1), IIf(Len(j(0).Item("利用者負担額保険分").ToString) = 4, Mid(j(0).Item("利用者負担額保険分").ToString, 2, 1), IIf(Len(j(0).Item("利用者負担額保険分").ToString) = 3, Left(j(0).Item("利用者負担額保険分").ToString, 1), ""))))
                    .Cells(53 + (64 * (p - 1)), 45) = IIf(Len(j(0).Item("利用者負担額保険分").ToString) = 6, Mid(j(0).Item("利用者負担額保険分").ToString, 5, 1), IIf(Len(j(0).Item("利用者負担額保険分").ToString) = 5, Mid(j(0).Item("利用者負担額保険分").ToString, 4, 1), IIf(Len(j(0).Item("利用者負担額保険分").ToString) = 4, Mid(j(0).Item("利用者負担額保険分").ToString, 3, 1), IIf(Len(j(0).Item("利用者負担額保険分").ToString) = 3, Mid(j(0).Item("利用者負担額保険分").ToString, 2, 1), IIf(Len(j(0).Item("利用者負担額保険分").ToString) = 2, Left(j(0).Item("利用者負担額保険分").ToString, 1), "")))))
                    .Cells(53 + (64 * (p - 1)), 50) = Right(j(0).Item("利用者負担額保険分").ToString, 1)
                End If
                p = p + 1

            Next

            p = 1

            For d = 1 To 3
                If Not IsDBNull(j(0).Item("保険請求額公費分").ToString) Then
                    ' The user charge under public funding goes to the same row as the insurance
                    ' charge but into columns 55 to 80, so the two must not share column ranges.
                    .Cells(53 + (64 * (p - 1)), 55) = IIf(Len(j(0).Item("利用者負担額公費分").ToString) = 6, Left(j(0).Item("利用者負担額公費分").ToString, 1), "")
                    ' A value of "0" has length 1, so columns 55 to 75 get "" and column 80 gets a
                    ' single 0. Unlike the unit prices and cost amounts further down, this field
                    ' prints a zero.
                    .Cells(53 + (64 * (p - 1)), 60) = IIf(Len(j(0).Item("利用者負担額公費分").ToString) = 6, Mid(j(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(j(0).Item("利用者負担額公費分").ToString) = 5, Left(j(0).Item("利用者負担額公費分").ToString, 1), ""))
                    .Cells(53 + (64 * (p - 1)), 65) = IIf(Len(j(0).Item("利用者負担額公費分").ToString) = 6, Mid(j(0).Item("利用者負担額公費分").ToString, 3, 1), IIf(Len(j(0).Item("利用者負担額公費分").ToString) = 5, Mid(j(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(j(0).Item("利用者負担額公費分").ToString) = 4, Left(j(0).Item("利用者負担額公費分").ToString, 1), "")))
                    .Cells(53 + (64 * (p - 1)), 70) = IIf(Len(j(0).Item("利用者負担額公費分").ToString) = 6, Mid(j(0).Item("利用者負担額公費分").ToString, 4, 1), IIf(Len(j(0).Item("利用者負担額公費分").ToString) = 5, Mid(j(0).Item("利用者負担額公費分").ToString, 3, 1), IIf(Len(j(0).Item("利用者負担額公費分").ToString) = 4, Mid(j(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(j(0).Item("利用者負担額公費分").ToString) = 3, Left(j(0).Item("利用者負担額公費分").ToString, 1), ""))))
                    .Cells(53 + (64 * (p - 1)), 75) = IIf(Len(j(0).Item("利用者負担額公費分").ToString) = 6, Mid(j(0).Item("利用者負担額公費分").ToString, 5, 1), IIf(Len(j(0).Item("利用者負担額公費分").ToString) = 5, Mid(j(0).Item("利用者負担額公費分").ToString, 4, 1), IIf(Len(j(0).Item("利用者負担額公費分").ToString) = 4, Mid(j(0).Item("利用者負担額公費分").ToString, 3, 1), IIf(Len(j(0).Item("利用者負担額公費分").ToString) = 3, Mid(j(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(j(0).Item("利用者負担額公費分").ToString) = 2, Left(j(0).Item("利用者負担額公費分").ToString, 1), "")))))
                    .Cells(53 + (64 * (p - 1)), 80) = Right(j(0).Item("利用者負担額公費分").ToString, 1)
                End If
                p = p + 1
            Next

            p = 1
            ' The unit totals sit on row 31 of each copy, which is rows 31, 95 and 159.
            For sss = 1 To 3
                ' The service unit total uses six cells 3 columns apart (71 to 86), right-aligned
                ' like the amounts. For example, "4321" leaves 71 and 74 blank.
                .Cells(31 + (64 * (p - 1)), 71) = IIf(Len(j(0).Item("サービス単位数合計").ToString) = 6, Left(j(0).Item("サービス単位数合計").ToString, 1), "")
                ' Worked example for "12", length 2: columns 71, 74, 77 and 80 stay blank, 83 gets
                ' 1 and 86 gets 2.
                .Cells(31 + (64 * (p - 1)), 74) = IIf(Len(j(0).Item("サービス単位数合計").ToString) = 6, Mid(j(0).Item("サービス単位数合計").ToString, 2, 1), IIf(Len(j(0).Item("サービス単位数合計").ToString) = 5, Left(j(0).Item("サービス単位数合計").ToString, 1), ""))
                .Cells(31 + (64 * (p - 1)), 77) = IIf(Len(j(0).Item("サービス単位数合計").ToString) = 6, Mid(j(0).Item("サービス単位数合計").ToString, 3, 1), IIf(Len(j(0).Item("サービス単位数合計").ToString) = 5, Mid(j(0).Item("サービス単位数合計").ToString, 2, 1), IIf(Len(j(0).Item("サービス単位数合計").ToString) = 4, Left(j(0).Item("サービス単位数合計").ToString, 1), "")))
                .Cells(31 + (64 * (p - 1)), 80) = IIf(Len(j(0).Item("サービス単位数合計").ToString) = 6, Mid(j(0).Item("サービス単位数合計").ToString, 4, 1), IIf(Len(j(0).Item("サービス単位数合計").ToString) = 5, Mid(j(0).Item("サービス単位数合計").ToString, 3, 1), IIf(Len(j(0).Item("サービス単位数合計").ToString) = 4, Mid(j(0).Item("サービス単位数合計").ToString, 2, 1), IIf(Len(j(0).Item("サービス単位数合計").ToString) = 3, Left(j(0).Item("サービス単位数合計").ToString, 1), ""))))
                .Cells(31 + (64 * (p - 1)), 83) = IIf(Len(j(0).Item("サービス単位数合計").ToString) = 6, Mid(j(0).Item("サービス単位数合計").ToString, 5, 1), IIf(Len(j(0).Item("サービス単位数合計").ToString) = 5, Mid(j(0).Item("サービス単位数合計").ToString, 4, 1), IIf(Len(j(0).Item("サービス単位数合計").ToString) = 4, Mid(j(0).Item("サービス単位数合計").ToString, 3, 1), IIf(Len(j(0).Item("サービス単位数合計").ToString) = 3, Mid(j(0).Item("サービス単位数合計").ToString, 2, 1), IIf(Len(j(0).Item("サービス単位数合計").ToString) = 2, Left(j(0).Item("サービス単位数合計").ToString, 1), "")))))
                .Cells(31 + (64 * (p - 1)), 86) = Right(j(0).Item("サービス単位数合計").ToString, 1)

                p = p + 1

            Next

            p = 1

            For sp = 1 To 3
                ' The public-funded unit total has only five cells (95 to 107), so a six-digit
                ' value keeps just its last digit in column 107.
                .Cells(31 + (64 * (p - 1)), 95) = IIf(Len(j(0).Item("公費対象単位数合計").ToString) = 5, Left(j(0).Item("公費対象単位数合計").ToString, 1), "")
                ' Worked example for "800", length 3: columns 95 and 98 stay blank, and 101, 104
                ' and 107 get 8, 0 and 0. A value of "12345" fills all five cells with 1 to 5.
                .Cells(31 + (64 * (p - 1)), 98) = IIf(Len(j(0).Item("公費対象単位数合計").ToString) = 5, Mid(j(0).Item("公費対象単位数合計").ToString, 2, 1), IIf(Len(j(0).Item("公費対象単位数合計").ToString) = 4, Left(j(0).Item("公費対象単位数合計").ToString, 1), ""))
                .Cells(31 + (64 * (p - 1)), 101) = IIf(Len(j(0).Item("公費対象単位数合計").ToString) = 5, Mid(j(0).Item("公費対象単位数合計").ToString, 3, 1), IIf(Len(j(0).Item("公費対象単位数合計").ToString) = 4, Mid(j(0).Item("公費対象単位数合計").ToString, 2, 1), IIf(Len(j(0).Item("公費対象単位数合計").ToString) = 3, Left(j(0).Item("公費対象単位数合計").ToString, 1), "")))
                .Cells(31 + (64 * (p - 1)), 104) = IIf(Len(j(0).Item("公費対象単位数合計").ToString) = 5, Mid(j(0).Item("公費対象単位数合計").ToString, 4, 1), IIf(Len(j(0).Item("公費対象単位数合計").ToString) = 4, Mid(j(0).Item("公費対象単位数合計").ToString, 3, 1), IIf(Len(j(0).Item("公費対象単位数合計").ToString) = 3, Mid(j(0).Item("公費対象単位数合計").ToString, 2, 1), IIf(Len(j(0).Item("公費対象単位数合計").ToString) = 2, Left(j(0).Item("公費対象単位数合計").ToString, 1), ""))))
                .Cells(31 + (64 * (p - 1)), 107) = Right(j(0).Item("公費対象単位数合計").ToString, 1)
                ' The string is compared with the number 0 through numeric conversion, so "0"
                ' blanks all five unit-total cells. A non-numeric value throws here instead.
                If j(0).Item("公費対象単位数合計").ToString = 0 Then
                    ' These blanking writes come after the digit writes in the same pass, so for
                    ' "0" column 107 first gets 0 and is then cleared.
                    .Cells(31 + (64 * (p - 1)), 95) = ""
                    .Cells(31 + (64 * (p - 1)), 98) = ""
                    .Cells(31 + (64 * (p - 1)), 101) = ""
                    .Cells(31 + (64 * (p - 1)), 104) = ""
                    .Cells(31 + (64 * (p - 1)), 107) = ""

                End If

                ' Moves to the next copy for the unit-total row.
                p = p + 1

            Next
            p = 1
            ' This pass fills the emergency-treatment section, rows 33 to 43 of each copy. Every
            ' field in it is written on all three copies.
            For ss = 1 To 3
                ' Injury names are written as text into column 23, one per row from 33 to 35 on
                ' each copy.
                .Cells(33 + (64 * (p - 1)), 23) = IIf(IsDBNull(j(0).Item("緊急時傷病名1").ToString), "", j(0).Item("緊急時傷病名1").ToString)
                .Cells(34 + (64 * (p - 1)), 23) = IIf(IsDBNull(j(0).Item("緊急時傷病名2").ToString), "", j(0).Item("緊急時傷病名2").ToString)
                .Cells(35 + (64 * (p - 1)), 23) = IIf(IsDBNull(j(0).Item("緊急時傷病名3").ToString), "", j(0).Item("緊急時傷病名3").ToString)

                If Not IsDBNull(j(0).Item("緊急治療開始年月日1").ToString) Then
                    ' The date is read by character position, not parsed. Characters 2-3, 5-6, 8
                    ' and the last one go to the year, month and day cells, so the text must have
                    ' that exact layout. Any other length or layout shifts digits into the wrong
                    ' cells.
                    .Cells(33 + (64 * (p - 1)), 100) = Mid(j(0).Item("緊急治療開始年月日1").ToString, 2, 1)
                    .Cells(33 + (64 * (p - 1)), 105) = Mid(j(0).Item("緊急治療開始年月日1").ToString, 3, 1)
                    .Cells(33 + (64 * (p - 1)), 115) = Mid(j(0).Item("緊急治療開始年月日1").ToString, 5, 1)
                    .Cells(33 + (64 * (p - 1)), 120) = Mid(j(0).Item("緊急治療開始年月日1").ToString, 6, 1)
                    .Cells(33 + (64 * (p - 1)), 130) = Mid(j(0).Item("緊急治療開始年月日1").ToString, 8, 1)
                    .Cells(33 + (64 * (p - 1)), 135) = Right(j(0).Item("緊急治療開始年月日1").ToString, 1)
                End If

                ' The second date uses the same character positions and columns as the first, one
                ' row lower at row 34.
                If Not IsDBNull(j(0).Item("緊急治療開始年月日2").ToString) Then
                    .Cells(34 + (64 * (p - 1)), 100) = Mid(j(0).Item("緊急治療開始年月日2").ToString, 2, 1)
                    .Cells(34 + (64 * (p - 1)), 105) = Mid(j(0).Item("緊急治療開始年月日2").ToString, 3, 1)
                    .Cells(34 + (64 * (p - 1)), 115) = Mid(j(0).Item("緊急治療開始年月日2").ToString, 5, 1)
                    .Cells(34 + (64 * (p - 1)), 120) = Mid(j(0).Item("緊急治療開始年月日2").ToString, 6, 1)
                    .Cells(34 + (64 * (p - 1)), 130) = Mid(j(0).Item("緊急治療開始年月日2").ToString, 8, 1)
                    .Cells(34 + (64 * (p - 1)), 135) = Right(j(0).Item("緊急治療開始年月日2").ToString, 1)
                End If

                ' The third date repeats the layout on row 35.
                If Not IsDBNull(j(0).Item("緊急治療開始年月日3").ToString) Then
                    .Cells(35 + (64 * (p - 1)), 100) = Mid(j(0).Item("緊急治療開始年月日3").ToString, 2, 1)
                    .Cells(35 + (64 * (p - 1)), 105) = Mid(j(0).Item("緊急治療開始年月日3").ToString, 3, 1)
                    .Cells(35 + (64 * (p - 1)), 115) = Mid(j(0).Item("緊急治療開始年月日3").ToString, 5, 1)
                    .Cells(35 + (64 * (p - 1)), 120) = Mid(j(0).Item("緊急治療開始年月日3").ToString, 6, 1)
                    .Cells(35 + (64 * (p - 1)), 130) = Mid(j(0).Item("緊急治療開始年月日3").ToString, 8, 1)
                    .Cells(35 + (64 * (p - 1)), 135) = Right(j(0).Item("緊急治療開始年月日3").ToString, 1)
                End If

                ' The management unit total and unit figure are written whole into single cells,
                ' not split into digits. They go to row 36, columns 36 and 54.
                If Not IsDBNull(j(0).Item("緊急時治療管理単位数計").ToString) Then .Cells(36 + (64 * (p - 1)), 36) = j(0).Item("緊急時治療管理単位数計").ToString
                If Not IsDBNull(j(0).Item("緊急時治療管理単位数").ToString) Then .Cells(36 + (64 * (p - 1)), 54) = j(0).Item("緊急時治療管理単位数").ToString
                If Not IsDBNull(j(0).Item("緊急時治療管理日").ToString) Then
                    ' Two-digit day fields use a tens cell and a units cell. A one-digit value
                    ' leaves the tens cell blank, so "7" prints as blank and 7.
                    .Cells(36 + (64 * (p - 1)), 72) = IIf(Len(j(0).Item("緊急時治療管理日").ToString) = 2, Left(j(0).Item("緊急時治療管理日").ToString, 1), "")
                    .Cells(36 + (64 * (p - 1)), 76) = Right(j(0).Item("緊急時治療管理日").ToString, 1)
                End If

                ' The five treatment values go one per row, from 37 to 41, all in column 36 as
                ' whole text. The sum written to row 42 is rebuilt from these same five columns.
                If Not IsDBNull(j(0).Item("リハビリテーション").ToString) Then .Cells(37 + (64 * (p - 1)), 36) = j(0).Item("リハビリテーション").ToString
                If Not IsDBNull(j(0).Item("処置").ToString) Then .Cells(38 + (64 * (p - 1)), 36) = j(0).Item("処置").ToString

                If Not IsDBNull(j(0).Item("手術").ToString) Then .Cells(39 + (64 * (p - 1)), 36) = j(0).Item("手術").ToString
                If Not IsDBNull(j(0).Item("麻酔").ToString) Then .Cells(40 + (64 * (p - 1)), 36) = j(0).Item("麻酔").ToString
                If Not IsDBNull(j(0).Item("放射線治療").ToString) Then .Cells(41 + (64 * (p - 1)), 36) = j(0).Item("放射線治療").ToString
                ' The total cell is the sum of the five item values, not the stored 合計 value. The
                ' stored value is only tested. Val turns an empty or non-numeric item into 0, so
                ' 100, "", 50, "", "" prints 150.
                If Not IsDBNull(j(0).Item("合計").ToString) Then .Cells(42 + (64 * (p - 1)), 36) = IIf(IsDBNull(j(0).Item("リハビリテーション").ToString), 0, Val(j(0).Item("リハビリテーション").ToString)) + IIf(IsDBNull(j(0).Item("処置").ToString), 0, Val(j(0).Item("処置").ToString)) + IIf(IsDBNull(j(0).Item("手術").ToString), 0, Val(j(0).Item("手術").ToString)) + IIf(IsDBNull(j(0).Item("麻酔").ToString), 0, Val(j(0).Item("麻酔").ToString)) + IIf(IsDBNull(j(0).Item("放射線治療").ToString), 0, Val(j(0).Item("放射線治療").ToString))

                If Not IsDBNull(j(0).Item("往診日数").ToString) Then
                    ' Visit day count uses the same two-cell layout as the treatment day. A count
                    ' of 100 or more keeps only its last digit.
                    .Cells(43 + (64 * (p - 1)), 19) = IIf(Len(j(0).Item("往診日数").ToString) = 2, Left(j(0).Item("往診日数").ToString, 1), "")
                    .Cells(43 + (64 * (p - 1)), 23) = Right(j(0).Item("往診日数").ToString, 1)
                End If
                ' The visiting institution name goes in column 44 of row 43. That places it
                ' between the visit-day cells (19, 23) and the hospital-visit day cells (91, 95).
                If Not IsDBNull(j(0).Item("往診医療機関名").ToString) Then .Cells(43 + (64 * (p - 1)), 44) = j(0).Item("往診医療機関名").ToString
                ' Hospital-visit days use the same tens and units pair as 往診日数: a two-character
                ' value fills 91 and 95, and a one-character value fills only 95.
                If Not IsDBNull(j(0).Item("通院日数").ToString) Then
                    .Cells(43 + (64 * (p - 1)), 91) = IIf(Len(j(0).Item("通院日数").ToString) = 2, Left(j(0).Item("通院日数").ToString, 1), "")
                    .Cells(43 + (64 * (p - 1)), 95) = Right(j(0).Item("通院日数").ToString, 1)
                End If
                ' The hospital institution name closes row 43 at column 116, as whole text.
                If Not IsDBNull(j(0).Item("通院医療機関名").ToString) Then .Cells(43 + (64 * (p - 1)), 116) = j(0).Item("通院医療機関名").ToString
                ' 摘要 shares row 38 with 処置 but sits further right, at column 54, so the two do not
                ' overwrite each other.
                If Not IsDBNull(j(0).Item("摘要").ToString) Then .Cells(38 + (64 * (p - 1)), 54) = j(0).Item("摘要").ToString

                ' Last step of the emergency-treatment pass. Advancing p moves the next pass down
                ' to the next copy.
                p = p + 1
            Next

            p = 1
            ' Four service lines go one per row, 56 to 59 on each copy. The suffix 1 to 4 on every
            ' column name below chooses the row, so line n lands on row 55 + n.
            For x = 1 To 3
                ' The two-character text 食費 fails the length test of at least 5, so it is then
                ' checked for a trailing 室 and otherwise printed as is. Longer texts ending in 食費
                ' print as 食費. Any text ending in 室 prints as 居住費.
                If Not IsDBNull(j(0).Item("サービス内容1").ToString) Then .Cells(56 + (64 * (p - 1)), 6) = IIf(Len(j(0).Item("サービス内容1").ToString) >= 5 And j(0).Item("サービス内容1").ToString Like "*食費", "食費", IIf(j(0).Item("サービス内容1").ToString Like "*室", "居住費", j(0).Item("サービス内容1").ToString))
                If Not IsDBNull(j(0).Item("サービス内容2").ToString) Then .Cells(57 + (64 * (p - 1)), 6) = IIf(Len(j(0).Item("サービス内容2").ToString) >= 5 And j(0).Item("サービス内容2").ToString Like "*食費", "食費", IIf(j(0).Item("サービス内容2").ToString Like "*室", "居住費", j(0).Item("サービス内容2").ToString))
                If Not IsDBNull(j(0).Item("サービス内容3").ToString) Then .Cells(58 + (64 * (p - 1)), 6) = IIf(Len(j(0).Item("サービス内容3").ToString) >= 5 And j(0).Item("サービス内容3").ToString Like "*食費", "食費", IIf(j(0).Item("サービス内容3").ToString Like "*室", "居住費", j(0).Item("サービス内容3").ToString))
                If Not IsDBNull(j(0).Item("サービス内容4").ToString) Then .Cells(59 + (64 * (p - 1)), 6) = IIf(Len(j(0).Item("サービス内容4").ToString) >= 5 And j(0).Item("サービス内容4").ToString Like "*食費", "食費", IIf(j(0).Item("サービス内容4").ToString Like "*室", "居住費", j(0).Item("サービス内容4").ToString))

                ' The service code is expected to be exactly six characters, one per cell from
                ' column 25 to 40, 3 apart. Left, Mid and Right do not pad, so other lengths do
                ' not align.
                If Not IsDBNull(j(0).Item("サービスコード1").ToString) Then .Cells(56 + (64 * (p - 1)), 25) = Left(j(0).Item("サービスコード1").ToString, 1)
                ' Each digit cell repeats the same test. For a code shorter than six characters,
                ' Mid past the end gives "" while Right still writes the last character. For
                ' example, "1234" writes 1, 2, 3, 4, "" and 4 into columns 25 to 40.
                If Not IsDBNull(j(0).Item("サービスコード1").ToString) Then .Cells(56 + (64 * (p - 1)), 28) = Mid(j(0).Item("サービスコード1").ToString, 2, 1)
                If Not IsDBNull(j(0).Item("サービスコード1").ToString) Then .Cells(56 + (64 * (p - 1)), 31) = Mid(j(0).Item("サービスコード1").ToString, 3, 1)
                If Not IsDBNull(j(0).Item("サービスコード1").ToString) Then .Cells(56 + (64 * (p - 1)), 34) = Mid(j(0).Item("サービスコード1").ToString, 4, 1)
                If Not IsDBNull(j(0).Item("サービスコード1").ToString) Then .Cells(56 + (64 * (p - 1)), 37) = Mid(j(0).Item("サービスコード1").ToString, 5, 1)
                If Not IsDBNull(j(0).Item("サービスコード1").ToString) Then .Cells(56 + (64 * (p - 1)), 40) = Right(j(0).Item("サービスコード1").ToString, 1)

                ' Codes 2 to 4 repeat the six-cell layout on rows 57, 58 and 59, in the same
                ' columns 25 to 40.
                If Not IsDBNull(j(0).Item("サービスコード2").ToString) Then .Cells(57 + (64 * (p - 1)), 25) = Left(j(0).Item("サービスコード2").ToString, 1)
                If Not IsDBNull(j(0).Item("サービスコード2").ToString) Then .Cells(57 + (64 * (p - 1)), 28) = Mid(j(0).Item("サービスコード2").ToString, 2, 1)
                If Not IsDBNull(j(0).Item("サービスコード2").ToString) Then .Cells(57 + (64 * (p - 1)), 31) = Mid(j(0).Item("サービスコード2").ToString, 3, 1)
                If Not IsDBNull(j(0).Item("サービスコード2").ToString) Then .Cells(57 + (64 * (p - 1)), 34) = Mid(j(0).Item("サービスコード2").ToString, 4, 1)
                If Not IsDBNull(j(0).Item("サービスコード2").ToString) Then .Cells(57 + (64 * (p - 1)), 37) = Mid(j(0).Item("サービスコード2").ToString, 5, 1)
                If Not IsDBNull(j(0).Item("サービスコード2").ToString) Then .Cells(57 + (64 * (p - 1)), 40) = Right(j(0).Item("サービスコード2").ToString, 1)

                If Not IsDBNull(j(0).Item("サービスコード3").ToString) Then .Cells(58 + (64 * (p - 1)), 25) = Left(j(0).Item("サービスコード3").ToString, 1)
                If Not IsDBNull(j(0).Item("サービスコード3").ToString) Then .Cells(58 + (64 * (p - 1)), 28) = Mid(j(0).Item("サービスコード3").ToString, 2, 1)
                If Not IsDBNull(j(0).Item("サービスコード3").ToString) Then .Cells(58 + (64 * (p - 1)), 31) = Mid(j(0).Item("サービスコード3").ToString, 3, 1)
                If Not IsDBNull(j(0).Item("サービスコード3").ToString) Then .Cells(58 + (64 * (p - 1)), 34) = Mid(j(0).Item("サービスコード3").ToString, 4, 1)
                If Not IsDBNull(j(0).Item("サービスコード3").ToString) Then .Cells(58 + (64 * (p - 1)), 37) = Mid(j(0).Item("サービスコード3").ToString, 5, 1)
                If Not IsDBNull(j(0).Item("サービスコード3").ToString) Then .Cells(58 + (64 * (p - 1)), 40) = Right(j(0).Item("サービスコード3").ToString, 1)

                If Not IsDBNull(j(0).Item("サービスコード4").ToString) Then .Cells(59 + (64 * (p - 1)), 25) = Left(j(0).Item("サービスコード4").ToString, 1)
                If Not IsDBNull(j(0).Item("サービスコード4").ToString) Then .Cells(59 + (64 * (p - 1)), 28) = Mid(j(0).Item("サービスコード4").ToString, 2, 1)
                If Not IsDBNull(j(0).Item("サービスコード4").ToString) Then .Cells(59 + (64 * (p - 1)), 31) = Mid(j(0).Item("サービスコード4").ToString, 3, 1)
                If Not IsDBNull(j(0).Item("サービスコード4").ToString) Then .Cells(59 + (64 * (p - 1)), 34) = Mid(j(0).Item("サービスコード4").ToString, 4, 1)
                If Not IsDBNull(j(0).Item("サービスコード4").ToString) Then .Cells(59 + (64 * (p - 1)), 37) = Mid(j(0).Item("サービスコード4").ToString, 5, 1)
                If Not IsDBNull(j(0).Item("サービスコード4").ToString) Then .Cells(59 + (64 * (p - 1)), 40) = Right(j(0).Item("サービスコード4").ToString, 1)

                p = p + 1

            Next

            p = 1
            ' Each service line has four numeric groups in this pass: unit price (43 to 52), limit
            ' amount (55 to 64), days (67, 70) and cost amount (73 to 88).
            For h = 1 To 3
                If Not IsDBNull(j(0).Item("費用単価1").ToString) Then
                    ' Unit prices and limit amounts use four cells 3 columns apart, right-aligned.
                    ' For example, "380" leaves column 43 blank and fills 46, 49, 52 with 3, 8, 0.
                    .Cells(56 + (64 * (p - 1)), 43) = IIf(Len(j(0).Item("費用単価1").ToString) = 4, Left(j(0).Item("費用単価1").ToString, 1), "")
                    .Cells(56 + (64 * (p - 1)), 46) = IIf(Len(j(0).Item("費用単価1").ToString) = 4, Mid(j(0).Item("費用単価1").ToString, 2, 1), IIf(Len(j(0).Item("費用単価1").ToString) = 3, Left(j(0).Item("費用単価1").ToString, 1), ""))
                    .Cells(56 + (64 * (p - 1)), 49) = IIf(Len(j(0).Item("費用単価1").ToString) = 4, Mid(j(0).Item("費用単価1").ToString, 3, 1), IIf(Len(j(0).Item("費用単価1").ToString) = 3, Mid(j(0).Item("費用単価1").ToString, 2, 1), IIf(Len(j(0).Item("費用単価1").ToString) = 2, Left(j(0).Item("費用単価1").ToString, 1), "")))
                    ' A unit price of exactly 0 leaves even the last cell blank, so a zero price
                    ' prints as an all-blank field rather than a single "0".
                    .Cells(56 + (64 * (p - 1)), 52) = IIf(j(0).Item("費用単価1").ToString = 0, "", Right(j(0).Item("費用単価1").ToString, 1))

                End If

                If Not IsDBNull(j(0).Item("費用単価2").ToString) Then
                    ' Only the whole-value test in column 52 looks for zero, so inner zeros print.
                    ' For example, "1200" writes 1, 2, 0 and 0 into columns 43 to 52.
                    .Cells(57 + (64 * (p - 1)), 43) = IIf(Len(j(0).Item("費用単価2").ToString) = 4, Left(j(0).Item("費用単価2").ToString, 1), "")
                    .Cells(57 + (64 * (p - 1)), 46) = IIf(Len(j(0).Item("費用単価2").ToString) = 4, Mid(j(0).Item("費用単価2").ToString, 2, 1), IIf(Len(j(0).Item("費用単価2").ToString) = 3, Left(j(0).Item("費用単価2").ToString, 1), ""))
                    .Cells(57 + (64 * (p - 1)), 49) = IIf(Len(j(0).Item("費用単価2").ToString) = 4, Mid(j(0).Item("費用単価2").ToString, 3, 1), IIf(Len(j(0).Item("費用単価2").ToString) = 3, Mid(j(0).Item("費用単価2").ToString, 2, 1), IIf(Len(j(0).Item("費用単価2").ToString) = 2, Left(j(0).Item("費用単価2").ToString, 1), "")))
                    ' Comparing the text with 0 converts it to a number. An empty 費用単価2 therefore
                    ' throws InvalidCastException here instead of printing blank, and so does any
                    ' non-numeric text.
                    .Cells(57 + (64 * (p - 1)), 52) = IIf(j(0).Item("費用単価2").ToString = 0, "", Right(j(0).Item("費用単価2").ToString, 1))

                End If
                If Not IsDBNull(j(0).Item("費用単価3").ToString) Then
                    .Cells(58 + (64 * (p - 1)), 43) = IIf(Len(j(0).Item("費用単価3").ToString) = 4, Left(j(0).Item("費用単価3").ToString, 1), "")
                    .Cells(58 + (64 * (p - 1)), 46) = IIf(Len(j(0).Item("費用単価3").ToString) = 4, Mid(j(0).Item("費用単価3").ToString, 2, 1), IIf(Len(j(0).Item("費用単価3").ToString) = 3, Left(j(0).Item("費用単価3").ToString, 1), ""))
                    .Cells(58 + (64 * (p - 1)), 49) = IIf(Len(j(0).Item("費用単価3").ToString) = 4, Mid(j(0).Item("費用単価3").ToString, 3, 1), IIf(Len(j(0).Item("費用単価3").ToString) = 3, Mid(j(0).Item("費用単価3").ToString, 2, 1), IIf(Len(j(0).Item("費用単価3").ToString) = 2, Left(j(0).Item("費用単価3").ToString, 1), "")))
                    .Cells(58 + (64 * (p - 1)), 52) = IIf(j(0).Item("費用単価3").ToString = 0, "", Right(j(0).Item("費用単価3").ToString, 1))

                End If
                If Not IsDBNull(j(0).Item("費用単価4").ToString) Then
                    .Cells(59 + (64 * (p - 1)), 43) = IIf(Len(j(0).Item("費用単価4").ToString) = 4, Left(j(0).Item("費用単価4").ToString, 1), "")
                    .Cells(59 + (64 * (p - 1)), 46) = IIf(Len(j(0).Item("費用単価4").ToString) = 4, Mid(j(0).Item("費用単価4").ToString, 2, 1), IIf(Len(j(0).Item("費用単価4").ToString) = 3, Left(j(0).Item("費用単価4").ToString, 1), ""))
                    .Cells(59 + (64 * (p - 1)), 49) = IIf(Len(j(0).Item("費用単価4").ToString) = 4, Mid(j(0).Item("費用単価4").ToString, 3, 1), IIf(Len(j(0).Item("費用単価4").ToString) = 3, Mid(j(0).Item("費用単価4").ToString, 2, 1), IIf(Len(j(0).Item("費用単価4").ToString) = 2, Left(j(0).Item("費用単価4").ToString, 1), "")))
                    .Cells(59 + (64 * (p - 1)), 52) = IIf(j(0).Item("費用単価4").ToString = 0, "", Right(j(0).Item("費用単価4").ToString, 1))
                End If
                If Not IsDBNull(j(0).Item("負担限度額1").ToString) Then
                    ' The limit amount mirrors the unit price layout in columns 55 to 64,
                    ' including the rule that a value of 0 leaves the last cell blank.
                    .Cells(56 + (64 * (p - 1)), 55) = IIf(Len(j(0).Item("負担限度額1").ToString) = 4, Left(j(0).Item("負担限度額1").ToString, 1), "")
                    ' Worked example for a limit amount of "350", length 3: column 55 stays blank,
                    ' and 58 and 61 get 3 and 5. Column 64 gets 0 because the whole value is not
                    ' 0.
                    .Cells(56 + (64 * (p - 1)), 58) = IIf(Len(j(0).Item("負担限度額1").ToString) = 4, Mid(j(0).Item("負担限度額1").ToString, 2, 1), IIf(Len(j(0).Item("負担限度額1").ToString) = 3, Left(j(0).Item("負担限度額1").ToString, 1), ""))
                    .Cells(56 + (64 * (p - 1)), 61) = IIf(Len(j(0).Item("負担限度額1").ToString) = 4, Mid(j(0).Item("負担限度額1").ToString, 3, 1), IIf(Len(j(0).Item("負担限度額1").ToString) = 3, Mid(j(0).Item("負担限度額1").ToString, 2, 1), IIf(Len(j(0).Item("負担限度額1").ToString) = 2, Left(j(0).Item("負担限度額1").ToString, 1), "")))
                    .Cells(56 + (64 * (p - 1)), 64) = IIf(j(0).Item("負担限度額1").ToString = 0, "", Right(j(0).Item("負担限度額1").ToString, 1))

                End If
                If Not IsDBNull(j(0).Item("負担限度額2").ToString) Then
                    .Cells(57 + (64 * (p - 1)), 55) = IIf(Len(j(0).Item("負担限度額2").ToString) = 4, Left(j(0).Item("負担限度額2").ToString, 1), "")
                    .Cells(57 + (64 * (p - 1)), 58) = IIf(Len(j(0).Item("負担限度額2").ToString) = 4, Mid(j(0).Item("負担限度額2").ToString, 2, 1), IIf(Len(j(0).Item("負担限度額2").ToString) = 3, Left(j(0).Item("負担限度額2").ToString, 1), ""))
                    .Cells(57 + (64 * (p - 1)), 61) = IIf(Len(j(0).Item("負担限度額2").ToString) = 4, Mid(j(0).Item("負担限度額2").ToString, 3, 1), IIf(Len(j(0).Item("負担限度額2").ToString) = 3, Mid(j(0).Item("負担限度額2").ToString, 2, 1), IIf(Len(j(0).Item("負担限度額2").ToString) = 2, Left(j(0).Item("負担限度額2").ToString, 1), "")))
                    .Cells(57 + (64 * (p - 1)), 64) = IIf(j(0).Item("負担限度額2").ToString = 0, "", Right(j(0).Item("負担限度額2").ToString, 1))
                End If
                If Not IsDBNull(j(0).Item("負担限度額3").ToString) Then
                    .Cells(58 + (64 * (p - 1)), 55) = IIf(Len(j(0).Item("負担限度額3").ToString) = 4, Left(j(0).Item("負担限度額3").ToString, 1), "")
                    .Cells(58 + (64 * (p - 1)), 58) = IIf(Len(j(0).Item("負担限度額3").ToString) = 4, Mid(j(0).Item("負担限度額3").ToString, 2, 1), IIf(Len(j(0).Item("負担限度額3").ToString) = 3, Left(j(0).Item("負担限度額3").ToString, 1), ""))
                    .Cells(58 + (64 * (p - 1)), 61) = IIf(Len(j(0).Item("負担限度額3").ToString) = 4, Mid(j(0).Item("負担限度額3").ToString, 3, 1), IIf(Len(j(0).Item("負担限度額3").ToString) = 3, Mid(j(0).Item("負担限度額3").ToString, 2, 1), IIf(Len(j(0).Item("負担限度額3").ToString) = 2, Left(j(0).Item("負担限度額3").ToString, 1), "")))
                    .Cells(58 + (64 * (p - 1)), 64) = IIf(j(0).Item("負担限度額3").ToString = 0, "", Right(j(0).Item("負担限度額3").ToString, 1))

                End If
                If Not IsDBNull(j(0).Item("負担限度額4").ToString) Then
                    .Cells(59 + (64 * (p - 1)), 55) = IIf(Len(j(0).Item("負担限度額4").ToString) = 4, Left(j(0).Item("負担限度額4").ToString, 1), "")
                    .Cells(59 + (64 * (p - 1)), 58) = IIf(Len(j(0).Item("負担限度額4").ToString) = 4, Mid(j(0).Item("負担限度額4").ToString, 2, 1), IIf(Len(j(0).Item("負担限度額4").ToString) = 3, Left(j(0).Item("負担限度額4").ToString, 1), ""))
                    .Cells(59 + (64 * (p - 1)), 61) = IIf(Len(j(0).Item("負担限度額4").ToString) = 4, Mid(j(0).Item("負担限度額4").ToString, 3, 1), IIf(Len(j(0).Item("負担限度額4").ToString) = 3, Mid(j(0).Item("負担限度額4").ToString, 2, 1), IIf(Len(j(0).Item("負担限度額4").ToString) = 2, Left(j(0).Item("負担限度額4").ToString, 1), "")))
                    .Cells(59 + (64 * (p - 1)), 64) = IIf(j(0).Item("負担限度額4").ToString = 0, "", Right(j(0).Item("負担限度額4").ToString, 1))
                End If
                If Not IsDBNull(j(0).Item("日数1").ToString) Then
                    ' Worked example: "15" writes 1 in column 67 and 5 in column 70. "7" leaves 67
                    ' blank and writes 7 in column 70.
                    .Cells(56 + (64 * (p - 1)), 67) = IIf(Len(j(0).Item("日数1").ToString) = 2, Left(j(0).Item("日数1").ToString, 1), "")
                    ' A day count of 0 leaves both day cells blank, not "0".
                    .Cells(56 + (64 * (p - 1)), 70) = IIf(j(0).Item("日数1").ToString = 0, "", Right(j(0).Item("日数1").ToString, 1))
                End If

                If Not IsDBNull(j(0).Item("日数2").ToString) Then
                    .Cells(57 + (64 * (p - 1)), 67) = IIf(Len(j(0).Item("日数2").ToString) = 2, Left(j(0).Item("日数2").ToString, 1), "")
                    .Cells(57 + (64 * (p - 1)), 70) = IIf(j(0).Item("日数2").ToString = 0, "", Right(j(0).Item("日数2").ToString, 1))
                End If
                If Not IsDBNull(j(0).Item("日数3").ToString) Then
                    .Cells(58 + (64 * (p - 1)), 67) = IIf(Len(j(0).Item("日数3").ToString) = 2, Left(j(0).Item("日数3").ToString, 1), "")
                    .Cells(58 + (64 * (p - 1)), 70) = IIf(j(0).Item("日数3").ToString = 0, "", Right(j(0).Item("日数3").ToString, 1))
                End If
                If Not IsDBNull(j(0).Item("日数4").ToString) Then
                    .Cells(59 + (64 * (p - 1)), 67) = IIf(Len(j(0).Item("日数4").ToString) = 2, Left(j(0).Item("日数4").ToString, 1), "")
                    .Cells(59 + (64 * (p - 1)), 70) = IIf(j(0).Item("日数4").ToString = 0, "", Right(j(0).Item("日数4").ToString, 1))
                End If
                If Not IsDBNull(j(0).Item("費用額1").ToString) Then
                    ' Cost amounts use six cells 3 columns apart (73 to 88), right-aligned like
                    ' the other amounts.
                    .Cells(56 + (64 * (p - 1)), 73) = IIf(Len(j(0).Item("費用額1").ToString) = 6, Left(j(0).Item("費用額1").ToString, 1), "")
                    ' Worked example for "23400", length 5: column 73 stays blank, and 76, 79, 82,
                    ' 85 and 88 get 2, 3, 4, 0 and 0.
                    .Cells(56 + (64 * (p - 1)), 76) = IIf(Len(j(0).Item("費用額1").ToString) = 6, Mid(j(0).Item("費用額1").ToString, 2, 1), IIf(Len(j(0).Item("費用額1").ToString) = 5, Left(j(0).Item("費用額1").ToString, 1), ""))
                    .Cells(56 + (64 * (p - 1)), 79) = IIf(Len(j(0).Item("費用額1").ToString) = 6, Mid(j(0).Item("費用額1").ToString, 3, 1), IIf(Len(j(0).Item("費用額1").ToString) = 5, Mid(j(0).Item("費用額1").ToString, 2, 1), IIf(Len(j(0).Item("費用額1").ToString) = 4, Left(j(0).Item("費用額1").ToString, 1), "")))
                    .Cells(56 + (64 * (p - 1)), 82) = IIf(Len(j(0).Item("費用額1").ToString) = 6, Mid(j(0).Item("費用額1").ToString, 4, 1), IIf(Len(j(0).Item("費用額1").ToString) = 5, Mid(j(0).Item("費用額1").ToString, 3, 1), IIf(Len(j(0).Item("費用額1").ToString) = 4, Mid(j(0).Item("費用額1").ToString, 2, 1), IIf(Len(j(0).Item("費用額1").ToString) = 3, Left(j(0).Item("費用額1").ToString, 1), ""))))
                    .Cells(56 + (64 * (p - 1)), 85) = IIf(Len(j(0).Item("費用額1").ToString) = 6, Mid(j(0).Item("費用額1").ToString, 5, 1), IIf(Len(j(0).Item("費用額1").ToString) = 5, Mid(j(0).Item("費用額1").ToString, 4, 1), IIf(Len(j(0).Item("費用額1").ToString) = 4, Mid(j(0).Item("費用額1").ToString, 3, 1), IIf(Len(j(0).Item("費用額1").ToString) = 3, Mid(j(0).Item("費用額1").ToString, 2, 1), IIf(Len(j(0).Item("費用額1").ToString) = 2, Left(j(0).Item("費用額1").ToString, 1), "")))))
                    .Cells(56 + (64 * (p - 1)), 88) = IIf(j(0).Item("費用額1").ToString = 0, "", Right(j(0).Item("費用額1").ToString, 1))

                End If
                If Not IsDBNull(j(0).Item("費用額2").ToString) Then
                    .Cells(57 + (64 * (p - 1)), 73) = IIf(Len(j(0).Item("費用額2").ToString) = 6, Left(j(0).Item("費用額2").ToString, 1), "")
                    .Cells(57 + (64 * (p - 1)), 76) = IIf(Len(j(0).Item("費用額2").ToString) = 6, Mid(j(0).Item("費用額2").ToString, 2, 1), IIf(Len(j(0).Item("費用額2").ToString) = 5, Left(j(0).Item("費用額2").ToString, 1), ""))
                    .Cells(57 + (64 * (p - 1)), 79) = IIf(Len(j(0).Item("費用額2").ToString) = 6, Mid(j(0).Item("費用額2").ToString, 3, 1), IIf(Len(j(0).Item("費用額2").ToString) = 5, Mid(j(0).Item("費用額2").ToString, 2, 1), IIf(Len(j(0).Item("費用額2").ToString) = 4, Left(j(0).Item("費用額2").ToString, 1), "")))
                    .Cells(57 + (64 * (p - 1)), 82) = IIf(Len(j(0).Item("費用額2").ToString) = 6, Mid(j(0).Item("費用額2").ToString, 4, 1), IIf(Len(j(0).Item("費用額2").ToString) = 5, Mid(j(0).Item("費用額2").ToString, 3, 1), IIf(Len(j(0).Item("費用額2").ToString) = 4, Mid(j(0).Item("費用額2").ToString, 2, 1), IIf(Len(j(0).Item("費用額2").ToString) = 3, Left(j(0).Item("費用額2").ToString, 1), ""))))
                    .Cells(57 + (64 * (p - 1)), 85) = IIf(Len(j(0).Item("費用額2").ToString) = 6, Mid(j(0).Item("費用額2").ToString, 5, 1), IIf(Len(j(0).Item("費用額2").ToString) = 5, Mid(j(0).Item("費用額2").ToString, 4, 1), IIf(Len(j(0).Item("費用額2").ToString) = 4, Mid(j(0).Item("費用額2").ToString, 3, 1), IIf(Len(j(0).Item("費用額2").ToString) = 3, Mid(j(0).Item("費用額2").ToString, 2, 1), IIf(Len(j(0).Item("費用額2").ToString) = 2, Left(j(0).Item("費用額2").ToString, 1), "")))))
                    .Cells(57 + (64 * (p - 1)), 88) = IIf(j(0).Item("費用額2").ToString = 0, "", Right(j(0).Item("費用額2").ToString, 1))

                End If
                If Not IsDBNull(j(0).Item("費用額3").ToString) Then
                    .Cells(58 + (64 * (p - 1)), 73) = IIf(Len(j(0).Item("費用額3").ToString) = 6, Left(j(0).Item("費用額3").ToString, 1), "")
                    .Cells(58 + (64 * (p - 1)), 76) = IIf(Len(j(0).Item("費用額3").ToString) = 6, Mid(j(0).Item("費用額3").ToString, 2, 1), IIf(Len(j(0).Item("費用額3").ToString) = 5, Left(j(0).Item("費用額3").ToString, 1), ""))
                    .Cells(58 + (64 * (p - 1)), 79) = IIf(Len(j(0).Item("費用額3").ToString) = 6, Mid(j(0).Item("費用額3").ToString, 3, 1), IIf(Len(j(0).Item("費用額3").ToString) = 5, Mid(j(0).Item("費用額3").ToString, 2, 1), IIf(Len(j(0).Item("費用額3").ToString) = 4, Left(j(0).Item("費用額3").ToString, 1), "")))
                    .Cells(58 + (64 * (p - 1)), 82) = IIf(Len(j(0).Item("費用額3").ToString) = 6, Mid(j(0).Item("費用額3").ToString, 4, 1), IIf(Len(j(0).Item("費用額3").ToString) = 5, Mid(j(0).Item("費用額3").ToString, 3, 1), IIf(Len(j(0).Item("費用額3").ToString) = 4, Mid(j(0).Item("費用額3").ToString, 2, 1), IIf(Len(j(0).Item("費用額3").ToString) = 3, Left(j(0).Item("費用額3").ToString, 1), ""))))
                    .Cells(58 + (64 * (p - 1)), 85) = IIf(Len(j(0).Item("費用額3").ToString) = 6, Mid(j(0).Item("費用額3").ToString, 5, 1), IIf(Len(j(0).Item("費用額3").ToString) = 5, Mid(j(0).Item("費用額3").ToString, 4, 1), IIf(Len(j(0).Item("費用額3").ToString) = 4, Mid(j(0).Item("費用額3").ToString, 3, 1), IIf(Len(j(0).Item("費用額3").ToString) = 3, Mid(j(0).Item("費用額3").ToString, 2, 1), IIf(Len(j(0).Item("費用額3").ToString) = 2, Left(j(0).Item("費用額3").ToString, 1), "")))))
                    .Cells(58 + (64 * (p - 1)), 88) = IIf(j(0).Item("費用額3").ToString = 0, "", Right(j(0).Item("費用額3").ToString, 1))

                End If
                If Not IsDBNull(j(0).Item("費用額4").ToString) Then
                    .Cells(59 + (64 * (p - 1)), 73) = IIf(Len(j(0).Item("費用額4").ToString) = 6, Left(j(0).Item("費用額4").ToString, 1), "")
                    .Cells(59 + (64 * (p - 1)), 76) = IIf(Len(j(0).Item("費用額4").ToString) = 6, Mid(j(0).Item("費用額4").ToString, 2, 1), IIf(Len(j(0).Item("費用額4").ToString) = 5, Left(j(0).Item("費用額4").ToString, 1), ""))
                    .Cells(59 + (64 * (p - 1)), 79) = IIf(Len(j(0).Item("費用額4").ToString) = 6, Mid(j(0).Item("費用額4").ToString, 3, 1), IIf(Len(j(0).Item("費用額4").ToString) = 5, Mid(j(0).Item("費用額4").ToString, 2, 1), IIf(Len(j(0).Item("費用額4").ToString) = 4, Left(j(0).Item("費用額4").ToString, 1), "")))
                    .Cells(59 + (64 * (p - 1)), 82) = IIf(Len(j(0).Item("費用額4").ToString) = 6, Mid(j(0).Item("費用額4").ToString, 4, 1), IIf(Len(j(0).Item("費用額4").ToString) = 5, Mid(j(0).Item("費用額4").ToString, 3, 1), IIf(Len(j(0).Item("費用額4").ToString) = 4, Mid(j(0).Item("費用額4").ToString, 2, 1), IIf(Len(j(0).Item("費用額4").ToString) = 3, Left(j(0).Item("費用額4").ToString, 1), ""))))
                    .Cells(59 + (64 * (p - 1)), 85) = IIf(Len(j(0).Item("費用額4").ToString) = 6, Mid(j(0).Item("費用額4").ToString, 5, 1), IIf(Len(j(0).Item("費用額4").ToString) = 5, Mid(j(0).Item("費用額4").ToString, 4, 1), IIf(Len(j(0).Item("費用額4").ToString) = 4, Mid(j(0).Item("費用額4").ToString, 3, 1), IIf(Len(j(0).Item("費用額4").ToString) = 3, Mid(j(0).Item("費用額4").ToString, 2, 1), IIf(Len(j(0).Item("費用額4").ToString) = 2, Left(j(0).Item("費用額4").ToString, 1), "")))))
                    .Cells(59 + (64 * (p - 1)), 88) = IIf(j(0).Item("費用額4").ToString = 0, "", Right(j(0).Item("費用額4").ToString, 1))

                End If

                ' A 費用額 whose first character is "0" blanks the whole amount row, overriding the
                ' digits written above. This block runs after the digit writes, so moving it
                ' earlier would let the zero reappear.
                If Left(j(0).Item("費用額1").ToString, 1) = 0 Then
                    .Cells(56 + (64 * (p - 1)), 73) = ""
                    .Cells(56 + (64 * (p - 1)), 76) = ""
                    .Cells(56 + (64 * (p - 1)), 79) = ""
                    .Cells(56 + (64 * (p - 1)), 82) = ""
                    .Cells(56 + (64 * (p - 1)), 85) = ""
                    .Cells(56 + (64 * (p - 1)), 88) = ""
                End If
                ' Left gives one character, which is compared with 0 as a number. An empty 費用額2
                ' gives "" and throws, as does a non-digit first character. A value starting with
                ' any other digit keeps its row as written.
                If Left(j(0).Item("費用額2").ToString, 1) = 0 Then
                    .Cells(57 + (64 * (p - 1)), 73) = ""
                    .Cells(57 + (64 * (p - 1)), 76) = ""
                    .Cells(57 + (64 * (p - 1)), 79) = ""
                    .Cells(57 + (64 * (p - 1)), 82) = ""
                    .Cells(57 + (64 * (p - 1)), 85) = ""
                    .Cells(57 + (64 * (p - 1)), 88) = ""
                End If
                If Left(j(0).Item("費用額3").ToString, 1) = 0 Then
                    .Cells(58 + (64 * (p - 1)), 73) = ""
                    .Cells(58 + (64 * (p - 1)), 76) = ""
                    .Cells(58 + (64 * (p - 1)), 79) = ""
                    .Cells(58 + (64 * (p - 1)), 82) = ""
                    .Cells(58 + (64 * (p - 1)), 85) = ""
                    .Cells(58 + (64 * (p - 1)), 88) = ""
                End If
                If Left(j(0).Item("費用額4").ToString, 1) = 0 Then
                    .Cells(59 + (64 * (p - 1)), 73) = ""
                    .Cells(59 + (64 * (p - 1)), 76) = ""
                    .Cells(59 + (64 * (p - 1)), 79) = ""
                    .Cells(59 + (64 * (p - 1)), 82) = ""
                    .Cells(59 + (64 * (p - 1)), 85) = ""
                    .Cells(59 + (64 * (p - 1)), 88) = ""
                End If


                ' Last step of the service-line pass. After the third pass, p is 4 and is no
                ' longer used.
                p = p + 1

            Next
        End With

        ' With alerts off, SaveAs replaces an existing file of the same name in the documents
        ' folder without asking.
        objExcel.DisplayAlerts = False
        ' Version is a string such as "12.0" and is compared numerically here. Below 12, no save
        ' or close happens and the workbook stays open.
        If objExcel.Version >= 12 Then
            'Excel2007以上で拡張子を指定
            strBookName = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第四の二複数公費1）(" & VALLATO.提供サービス_実績フォロー.氏名.Text & "_" & VALLATO.提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' Close(True) after SaveAs saves the workbook again under its documents-folder path.
            objExcel.ActiveWorkbook.SaveAs(strBookName)

            ' The cursor is reset only on the save path, so it stays as it was when the version
            ' test fails.
            VALLATO.提供サービス_実績フォロー.Cursor = Cursors.Default

            '上書き保存
            objExcel.ActiveWorkbook.Close(True)
        End If
        ' Alerts are turned back on only after both the save and close have run.
        objExcel.DisplayAlerts = True

        Finally
            ' The releases run from the sheet outward to the application, so each object is passed
            ' to MRComObject before the object it was reached through. This block runs after a
            ' successful save or after any exception above, and such an exception then carries on
            ' out of the method.
            MRComObject(objSheet)
            MRComObject(objSheets)
            MRComObject(objWorkBook)
            MRComObject(objWorkBooks)
            ' On the normal path, alerts were switched back on just before this point, so they are
            ' switched off again here. That keeps Quit from stopping on a save prompt in the
            ' hidden instance for a workbook that the version test or an exception left open.
            objExcel.DisplayAlerts = False
            ' Quit is called after the sheet and workbook references are handed to MRComObject,
            ' but while objExcel is still held, because Quit is called through it.
            objExcel.Quit()
            ' The application reference goes last, once nothing else obtained from it remains
            ' held.
            MRComObject(objExcel)
        End Try
    End Sub
End Module
