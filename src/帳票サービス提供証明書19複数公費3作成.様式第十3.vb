' Fills the first worksheet of an existing Excel workbook in the user's Documents folder with
' amounts from one row of the Access table 様式第十, then saves it back to the same path. The
' workbook's file name and both query keys, 実施年月 and 整理番号, come from controls on the form
' 提供サービス_実績フォロー, so that form must hold the values for the record being printed. Each amount is
' split into single digits and written right-aligned into cells three columns apart, and the same
' block of rows is filled three times, 58 rows apart. Excel runs hidden and, once started, is quit
' in the outer Finally whether the fill succeeds or throws. Exceptions are not caught here and
' reach the caller.
Imports System.Data.OleDb
Partial Module 帳票サービス提供証明書19複数公費3作成
    ''' <summary>
    ''' Takes no arguments and returns nothing. Its inputs are the texts of 氏名, cbo実施年月 and txt整理番号
    ''' on 提供サービス_実績フォロー, and its output is the saved workbook. It opens an existing file instead of
    ''' creating one, so the workbook must already exist at the Documents path built below. If it
    ''' does not, Open throws and the Finally quits Excel.
    ''' </summary>
    Public Sub 様式第十3()
        ' The connection, adapter and table belong to this call only. The table receives the row
        ' that every cell write below reads from.
        Dim cnAccess As OleDbConnection, dadapter As OleDbDataAdapter, _
           dtable As DataTable
        Dim xlsApp As Microsoft.Office.Interop.Excel.Application
        Dim xlsNewBook As Microsoft.Office.Interop.Excel.Workbook
        ' Despite its name, this holds the application's Workbooks collection, and it is used only
        ' to open the file.
        Dim xlsNewSheets As Microsoft.Office.Interop.Excel.Workbooks
        ' Holds the full path of the workbook file, not a sheet name. SaveAs later rebuilds the
        ' same string from the same controls, so both refer to one file as long as the form's
        ' texts do not change during the run.
        Dim strSheetName As String
        ' Holds the opened workbook's Worksheets collection, not a set of books. Item 1 of it
        ' becomes xlsNewSheet.
        Dim objBooks As Microsoft.Office.Interop.Excel.Sheets
        Dim xlsNewSheet As Microsoft.Office.Interop.Excel.Worksheet
        ' Excel is started before the Try, so the Finally always has an instance to quit. If
        ' construction itself fails, nothing has been started and the exception leaves the method
        ' directly.
        xlsApp = New Microsoft.Office.Interop.Excel.Application()
        Try
        xlsNewSheets = xlsApp.Workbooks
        ' Environment.SpecialFolder.Personal resolves to the user's Documents folder. The name is
        ' formed as サービス提供証明書19複数公費1( name _ month ).xlsx, so a character in those texts that a
        ' file name cannot contain makes Open fail.
        strSheetName = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書19複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The omitted second argument leaves link updating at Excel's default. False for ReadOnly
        ' opens the file writable, so the later SaveAs to the same path can replace it.
        xlsNewBook = xlsNewSheets.Open(strSheetName, , False)
        ' This is the Worksheets collection of the opened workbook, and only its first item is
        ' used.
        objBooks = xlsNewBook.Worksheets
        ' Sheet indexes are 1-based in the Excel object model, so this is the first sheet in tab
        ' order. Every cell written below goes to this sheet.
        xlsNewSheet = objBooks.Item(1)

        ' The instance stays hidden for the whole run, so the workbook is filled, saved and closed
        ' without ever being shown to the user.
        xlsApp.Visible = False

        xlsApp.Visible = False
        ' The database path is fixed and absolute, so the file must exist there on every machine
        ' that runs this. The Jet 4.0 OLE DB provider is available only to 32-bit processes, so
        ' the application must run as 32-bit for Open to succeed.
        cnAccess = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & _
                                       "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The connection is opened before the adapter runs, so Fill uses it as is. It is closed in
        ' the inner Finally right after Fill.
        cnAccess.Open()
        ' OleDb binds ? placeholders by position, not by name. The two AddWithValue calls below
        ' must therefore stay in the same order in which 実施年月 and 整理番号 appear here; the @ names
        ' are labels only.
        dadapter = New OleDbDataAdapter("SELECT * FROM 様式第十 " & _
                                        "WHERE 実施年月=?" & _
                                        " AND 整理番号 =?", cnAccess)
        ' The month goes in unchanged as the combo box's text, as a String parameter. No
        ' formatting or conversion is applied here.
        dadapter.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val reads the leading numeric part of the text and returns a Double. So "00123" becomes
        ' 123, and text that does not start with a digit becomes 0, which then matches only a row
        ' whose 整理番号 is 0.
        dadapter.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
        ' Each call gets a new, empty table, so no rows from an earlier run can be read as
        ' dtable(0).
        dtable = New DataTable
        ' Every field below is read from the first returned row only. If the query matches no row,
        ' the first read of dtable(0) raises an error before any cell is written, and the workbook
        ' is discarded when Excel quits. Further matching rows are ignored.
        Try
            ' The connection is already open, so Fill uses it and leaves it open. The Finally
            ' closes it whether Fill succeeds or throws, before any cell is touched.
            dadapter.Fill(dtable)
        Finally
            ' Closing here keeps the database connection open only for the query. All cell writes
            ' below read from the in-memory table.
            cnAccess.Close()
        End Try

        ' All writes go through .Cells(row, column) on the first worksheet. Row numbers shift per
        ' pass and columns are fixed per field, as traced below.
        With xlsNewSheet
            '3列
            Dim i As Integer
            ' Each pass writes the same values into one copy of the form block. The offset 58 * (i
            ' - 1) is 0, 58 and 116, so detail rows 50 to 53 become 108 to 111 and 166 to 169, and
            ' total row 54 becomes 112 and 170.
            For i = 1 To 3
                ' A DBNull field skips its whole group of cells, leaving whatever the template
                ' already holds there. Only non-null values are split into digits.
                If IsDBNull(dtable(0)("保険分1")) = False Then
                    ' Six-digit fields use six cells three columns apart, columns 88 to 103.
                    ' Digits are right-aligned: a text of length L fills only the last L cells, so
                    ' this leftmost cell gets a digit only when the text is exactly six characters
                    ' long.
                    .Cells(50 + 58 * (i - 1), 88).Value = IIf(Len(dtable(0)("保険分1").ToString) = 6, Microsoft.VisualBasic.Left(dtable(0)("保険分1").ToString, 1), "")
                    ' Each cell picks the character whose position from the right matches its own:
                    ' for length 5 the first character lands in column 91, and for length 6 the
                    ' second character does. IIf evaluates every branch before choosing, which
                    ' does no harm here because Left and Mid return an empty or shorter string
                    ' when the position is past the end.
                    .Cells(50 + 58 * (i - 1), 91).Value = IIf(Len(dtable(0)("保険分1").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("保険分1").ToString, 2, 1), IIf(Len(dtable(0)("保険分1").ToString) = 5, Microsoft.VisualBasic.Left(dtable(0)("保険分1").ToString, 1), ""))
                    .Cells(50 + 58 * (i - 1), 94).Value = IIf(Len(dtable(0)("保険分1").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("保険分1").ToString, 3, 1), IIf(Len(dtable(0)("保険分1").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("保険分1").ToString, 2, 1), IIf(Len(dtable(0)("保険分1").ToString) = 4, Microsoft.VisualBasic.Left(dtable(0)("保険分1").ToString, 1), "")))
                    .Cells(50 + 58 * (i - 1), 97).Value = IIf(Len(dtable(0)("保険分1").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("保険分1").ToString, 4, 1), IIf(Len(dtable(0)("保険分1").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("保険分1").ToString, 3, 1), IIf(Len(dtable(0)("保険分1").ToString) = 4, Microsoft.VisualBasic.Mid(dtable(0)("保険分1").ToString, 2, 1), IIf(Len(dtable(0)("保険分1").ToString) = 3, Microsoft.VisualBasic.Left(dtable(0)("保険分1").ToString, 1), ""))))
                    ' Worked example for 12345: column 88 is blank because the length is not 6, 91
                    ' gets "1", 94 "2", 97 "3", 100 "4", and the next cell takes "5" from Right. A
                    ' text longer than six characters matches none of the length branches, so only
                    ' its last digit is written.
                    .Cells(50 + 58 * (i - 1), 100).Value = IIf(Len(dtable(0)("保険分1").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("保険分1").ToString, 5, 1), IIf(Len(dtable(0)("保険分1").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("保険分1").ToString, 4, 1), IIf(Len(dtable(0)("保険分1").ToString) = 4, Microsoft.VisualBasic.Mid(dtable(0)("保険分1").ToString, 3, 1), IIf(Len(dtable(0)("保険分1").ToString) = 3, Microsoft.VisualBasic.Mid(dtable(0)("保険分1").ToString, 2, 1), IIf(Len(dtable(0)("保険分1").ToString) = 2, Microsoft.VisualBasic.Left(dtable(0)("保険分1").ToString, 1), "")))))
                    ' The text is compared with the number 0, which Visual Basic does by
                    ' converting the text to a number. A value of 0 therefore blanks this cell,
                    ' and because a one-character text matches no length branch above, the whole
                    ' row stays empty. Any other value writes its last digit. Text that cannot be
                    ' read as a number raises a conversion error here.
                    .Cells(50 + 58 * (i - 1), 103).Value = IIf(dtable(0)("保険分1").ToString = 0, "", Microsoft.VisualBasic.Right(dtable(0)("保険分1").ToString, 1))
                End If
                If IsDBNull(dtable(0)("保険分2")) = False Then
                    ' This is the same six-cell split for 保険分2, one row lower.
                    .Cells(51 + 58 * (i - 1), 88).Value = IIf(Len(dtable(0)("保険分2").ToString) = 6, Microsoft.VisualBasic.Left(dtable(0)("保険分2").ToString, 1), "")
                    .Cells(51 + 58 * (i - 1), 91).Value = IIf(Len(dtable(0)("保険分2").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("保険分2").ToString, 2, 1), IIf(Len(dtable(0)("保険分2").ToString) = 5, Microsoft.VisualBasic.Left(dtable(0)("保険分2").ToString, 1), ""))
                    .Cells(51 + 58 * (i - 1), 94).Value = IIf(Len(dtable(0)("保険分2").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("保険分2").ToString, 3, 1), IIf(Len(dtable(0)("保険分2").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("保険分2").ToString, 2, 1), IIf(Len(dtable(0)("保険分2").ToString) = 4, Microsoft.VisualBasic.Left(dtable(0)("保険分2").ToString, 1), "")))
                    .Cells(51 + 58 * (i - 1), 97).Value = IIf(Len(dtable(0)("保険分2").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("保険分2").ToString, 4, 1), IIf(Len(dtable(0)("保険分2").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("保険分2").ToString, 3, 1), IIf(Len(dtable(0)("保険分2").ToString) = 4, Microsoft.VisualBasic.Mid(dtable(0)("保険分2").ToString, 2, 1), IIf(Len(dtable(0)("保険分2").ToString) = 3, Microsoft.VisualBasic.Left(dtable(0)("保険分2").ToString, 1), ""))))
                    .Cells(51 + 58 * (i - 1), 100).Value = IIf(Len(dtable(0)("保険分2").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("保険分2").ToString, 5, 1), IIf(Len(dtable(0)("保険分2").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("保険分2").ToString, 4, 1), IIf(Len(dtable(0)("保険分2").ToString) = 4, Microsoft.VisualBasic.Mid(dtable(0)("保険分2").ToString, 3, 1), IIf(Len(dtable(0)("保険分2").ToString) = 3, Microsoft.VisualBasic.Mid(dtable(0)("保険分2").ToString, 2, 1), IIf(Len(dtable(0)("保険分2").ToString) = 2, Microsoft.VisualBasic.Left(dtable(0)("保険分2").ToString, 1), "")))))
                    ' Last 保険分2 digit. As with 保険分1, a zero value leaves this cell and the other
                    ' five of the row blank.
                    .Cells(51 + 58 * (i - 1), 103).Value = IIf(dtable(0)("保険分2").ToString = 0, "", Microsoft.VisualBasic.Right(dtable(0)("保険分2").ToString, 1))
                End If

                If IsDBNull(dtable(0)("保険分3")) = False Then
                    .Cells(52 + 58 * (i - 1), 88).Value = IIf(Len(dtable(0)("保険分3").ToString) = 6, Microsoft.VisualBasic.Left(dtable(0)("保険分3").ToString, 1), "")
                    .Cells(52 + 58 * (i - 1), 91).Value = IIf(Len(dtable(0)("保険分3").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("保険分3").ToString, 2, 1), IIf(Len(dtable(0)("保険分3").ToString) = 5, Microsoft.VisualBasic.Left(dtable(0)("保険分3").ToString, 1), ""))
                    .Cells(52 + 58 * (i - 1), 94).Value = IIf(Len(dtable(0)("保険分3").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("保険分3").ToString, 3, 1), IIf(Len(dtable(0)("保険分3").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("保険分3").ToString, 2, 1), IIf(Len(dtable(0)("保険分3").ToString) = 4, Microsoft.VisualBasic.Left(dtable(0)("保険分3").ToString, 1), "")))
                    .Cells(52 + 58 * (i - 1), 97).Value = IIf(Len(dtable(0)("保険分3").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("保険分3").ToString, 4, 1), IIf(Len(dtable(0)("保険分3").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("保険分3").ToString, 3, 1), IIf(Len(dtable(0)("保険分3").ToString) = 4, Microsoft.VisualBasic.Mid(dtable(0)("保険分3").ToString, 2, 1), IIf(Len(dtable(0)("保険分3").ToString) = 3, Microsoft.VisualBasic.Left(dtable(0)("保険分3").ToString, 1), ""))))
                    .Cells(52 + 58 * (i - 1), 100).Value = IIf(Len(dtable(0)("保険分3").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("保険分3").ToString, 5, 1), IIf(Len(dtable(0)("保険分3").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("保険分3").ToString, 4, 1), IIf(Len(dtable(0)("保険分3").ToString) = 4, Microsoft.VisualBasic.Mid(dtable(0)("保険分3").ToString, 3, 1), IIf(Len(dtable(0)("保険分3").ToString) = 3, Microsoft.VisualBasic.Mid(dtable(0)("保険分3").ToString, 2, 1), IIf(Len(dtable(0)("保険分3").ToString) = 2, Microsoft.VisualBasic.Left(dtable(0)("保険分3").ToString, 1), "")))))
                    .Cells(52 + 58 * (i - 1), 103).Value = IIf(dtable(0)("保険分3").ToString = 0, "", Microsoft.VisualBasic.Right(dtable(0)("保険分3").ToString, 1))
                End If
                If IsDBNull(dtable(0)("保険分4")) = False Then
                    .Cells(53 + 58 * (i - 1), 88).Value = IIf(Len(dtable(0)("保険分4").ToString) = 6, Microsoft.VisualBasic.Left(dtable(0)("保険分4").ToString, 1), "")
                    .Cells(53 + 58 * (i - 1), 91).Value = IIf(Len(dtable(0)("保険分4").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("保険分4").ToString, 2, 1), IIf(Len(dtable(0)("保険分4").ToString) = 5, Microsoft.VisualBasic.Left(dtable(0)("保険分4").ToString, 1), ""))
                    .Cells(53 + 58 * (i - 1), 94).Value = IIf(Len(dtable(0)("保険分4").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("保険分4").ToString, 3, 1), IIf(Len(dtable(0)("保険分4").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("保険分4").ToString, 2, 1), IIf(Len(dtable(0)("保険分4").ToString) = 4, Microsoft.VisualBasic.Left(dtable(0)("保険分4").ToString, 1), "")))
                    .Cells(53 + 58 * (i - 1), 97).Value = IIf(Len(dtable(0)("保険分4").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("保険分4").ToString, 4, 1), IIf(Len(dtable(0)("保険分4").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("保険分4").ToString, 3, 1), IIf(Len(dtable(0)("保険分4").ToString) = 4, Microsoft.VisualBasic.Mid(dtable(0)("保険分4").ToString, 2, 1), IIf(Len(dtable(0)("保険分4").ToString) = 3, Microsoft.VisualBasic.Left(dtable(0)("保険分4").ToString, 1), ""))))
                    .Cells(53 + 58 * (i - 1), 100).Value = IIf(Len(dtable(0)("保険分4").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("保険分4").ToString, 5, 1), IIf(Len(dtable(0)("保険分4").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("保険分4").ToString, 4, 1), IIf(Len(dtable(0)("保険分4").ToString) = 4, Microsoft.VisualBasic.Mid(dtable(0)("保険分4").ToString, 3, 1), IIf(Len(dtable(0)("保険分4").ToString) = 3, Microsoft.VisualBasic.Mid(dtable(0)("保険分4").ToString, 2, 1), IIf(Len(dtable(0)("保険分4").ToString) = 2, Microsoft.VisualBasic.Left(dtable(0)("保険分4").ToString, 1), "")))))
                    .Cells(53 + 58 * (i - 1), 103).Value = IIf(dtable(0)("保険分4").ToString = 0, "", Microsoft.VisualBasic.Right(dtable(0)("保険分4").ToString, 1))
                End If

                ' These four checks run after the digit writes and outside the null guards. A
                ' DBNull field's ToString is empty, so Left gives "" and nothing is cleared. A
                ' value whose text starts with "0" has its six 保険分 cells blanked: for "0500", the
                ' writes above put "0", "5", "0", "0" into columns 94 to 103, and this block then
                ' empties the row.
                If Microsoft.VisualBasic.Left(dtable(0)("保険分1").ToString, 1) = "0" Then
                    .Cells(50 + 58 * (i - 1), 88) = ""
                    .Cells(50 + 58 * (i - 1), 91) = ""
                    .Cells(50 + 58 * (i - 1), 94) = ""
                    .Cells(50 + 58 * (i - 1), 97) = ""
                    .Cells(50 + 58 * (i - 1), 100) = ""
                    .Cells(50 + 58 * (i - 1), 103) = ""
                End If
                ' This is the same clearing rule for the 保険分2 row. Only the 保険分 columns 88 to 103
                ' are cleared; the 公費 and 利用者負担額 cells of the row keep what was written.
                If Microsoft.VisualBasic.Left(dtable(0)("保険分2").ToString, 1) = "0" Then
                    .Cells(51 + 58 * (i - 1), 88) = ""
                    .Cells(51 + 58 * (i - 1), 91) = ""
                    .Cells(51 + 58 * (i - 1), 94) = ""
                    .Cells(51 + 58 * (i - 1), 97) = ""
                    .Cells(51 + 58 * (i - 1), 100) = ""
                    .Cells(51 + 58 * (i - 1), 103) = ""
                End If
                ' 保険分3 row: same clearing, at row 52 plus the pass offset.
                If Microsoft.VisualBasic.Left(dtable(0)("保険分3").ToString, 1) = "0" Then
                    .Cells(52 + 58 * (i - 1), 88) = ""
                    .Cells(52 + 58 * (i - 1), 91) = ""
                    .Cells(52 + 58 * (i - 1), 94) = ""
                    .Cells(52 + 58 * (i - 1), 97) = ""
                    .Cells(52 + 58 * (i - 1), 100) = ""
                    .Cells(52 + 58 * (i - 1), 103) = ""
                End If
                ' 保険分4 row: row 53 plus the pass offset, the last detail row before the total row.
                If Microsoft.VisualBasic.Left(dtable(0)("保険分4").ToString, 1) = "0" Then
                    .Cells(53 + 58 * (i - 1), 88) = ""
                    .Cells(53 + 58 * (i - 1), 91) = ""
                    .Cells(53 + 58 * (i - 1), 94) = ""
                    .Cells(53 + 58 * (i - 1), 97) = ""
                    .Cells(53 + 58 * (i - 1), 100) = ""
                    .Cells(53 + 58 * (i - 1), 103) = ""
                End If

                ' Day counts use two cells, columns 106 and 109. For 15 the tens cell gets "1" and
                ' the units cell "5"; for 7 the tens cell is blank and the units cell gets "7";
                ' for 0 both are blank. A text of three or more characters leaves the tens cell
                ' blank and writes only the last digit.
                If IsDBNull(dtable(0)("公費日数1")) = False Then
                    .Cells(50 + 58 * (i - 1), 106).Value = IIf(Len(dtable(0)("公費日数1").ToString) = 2, Microsoft.VisualBasic.Left(dtable(0)("公費日数1").ToString, 1), "")
                    ' The comparison with 0 is numeric, as in the amount fields. So 0 days leaves
                    ' this units cell blank, while 10 still writes "0" here.
                    .Cells(50 + 58 * (i - 1), 109).Value = IIf(dtable(0)("公費日数1").ToString = 0, "", Microsoft.VisualBasic.Right(dtable(0)("公費日数1").ToString, 1))
                End If
                ' 公費日数2 uses the same two-cell layout on row 51 plus the pass offset.
                If IsDBNull(dtable(0)("公費日数2")) = False Then
                    .Cells(51 + 58 * (i - 1), 106).Value = IIf(Len(dtable(0)("公費日数2").ToString) = 2, Microsoft.VisualBasic.Left(dtable(0)("公費日数2").ToString, 1), "")
                    .Cells(51 + 58 * (i - 1), 109).Value = IIf(dtable(0)("公費日数2").ToString = 0, "", Microsoft.VisualBasic.Right(dtable(0)("公費日数2").ToString, 1))
                End If
                If IsDBNull(dtable(0)("公費日数3")) = False Then
                    .Cells(52 + 58 * (i - 1), 106).Value = IIf(Len(dtable(0)("公費日数3").ToString) = 2, Microsoft.VisualBasic.Left(dtable(0)("公費日数3").ToString, 1), "")
                    .Cells(52 + 58 * (i - 1), 109).Value = IIf(dtable(0)("公費日数3").ToString = 0, "", Microsoft.VisualBasic.Right(dtable(0)("公費日数3").ToString, 1))
                End If
                If IsDBNull(dtable(0)("公費日数4")) = False Then
                    .Cells(53 + 58 * (i - 1), 106).Value = IIf(Len(dtable(0)("公費日数4").ToString) = 2, Microsoft.VisualBasic.Left(dtable(0)("公費日数4").ToString, 1), "")
                    .Cells(53 + 58 * (i - 1), 109).Value = IIf(dtable(0)("公費日数4").ToString = 0, "", Microsoft.VisualBasic.Right(dtable(0)("公費日数4").ToString, 1))
                End If

                ' 公費分 amounts use the same six-digit right-aligned split as 保険分, in columns 112 to
                ' 127 of the same detail row. Unlike 保険分, they have no leading-zero clearing step
                ' afterwards.
                If IsDBNull(dtable(0)("公費分1")) = False Then
                    .Cells(50 + 58 * (i - 1), 112).Value = IIf(Len(dtable(0)("公費分1").ToString) = 6, Microsoft.VisualBasic.Left(dtable(0)("公費分1").ToString, 1), "")
                    .Cells(50 + 58 * (i - 1), 115).Value = IIf(Len(dtable(0)("公費分1").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("公費分1").ToString, 2, 1), IIf(Len(dtable(0)("公費分1").ToString) = 5, Microsoft.VisualBasic.Left(dtable(0)("公費分1").ToString, 1), ""))
                    .Cells(50 + 58 * (i - 1), 118).Value = IIf(Len(dtable(0)("公費分1").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("公費分1").ToString, 3, 1), IIf(Len(dtable(0)("公費分1").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("公費分1").ToString, 2, 1), IIf(Len(dtable(0)("公費分1").ToString) = 4, Microsoft.VisualBasic.Left(dtable(0)("公費分1").ToString, 1), "")))
                    .Cells(50 + 58 * (i - 1), 121).Value = IIf(Len(dtable(0)("公費分1").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("公費分1").ToString, 4, 1), IIf(Len(dtable(0)("公費分1").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("公費分1").ToString, 3, 1), IIf(Len(dtable(0)("公費分1").ToString) = 4, Microsoft.VisualBasic.Mid(dtable(0)("公費分1").ToString, 2, 1), IIf(Len(dtable(0)("公費分1").ToString) = 3, Microsoft.VisualBasic.Left(dtable(0)("公費分1").ToString, 1), ""))))
                    .Cells(50 + 58 * (i - 1), 124).Value = IIf(Len(dtable(0)("公費分1").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("公費分1").ToString, 5, 1), IIf(Len(dtable(0)("公費分1").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("公費分1").ToString, 4, 1), IIf(Len(dtable(0)("公費分1").ToString) = 4, Microsoft.VisualBasic.Mid(dtable(0)("公費分1").ToString, 3, 1), IIf(Len(dtable(0)("公費分1").ToString) = 3, Microsoft.VisualBasic.Mid(dtable(0)("公費分1").ToString, 2, 1), IIf(Len(dtable(0)("公費分1").ToString) = 2, Microsoft.VisualBasic.Left(dtable(0)("公費分1").ToString, 1), "")))))
                    ' Last 公費分1 digit. Trailing zeros of a non-zero value are still written, so
                    ' 1200 ends with "0" here; only a value equal to 0 blanks the cell.
                    .Cells(50 + 58 * (i - 1), 127).Value = IIf(dtable(0)("公費分1").ToString = 0, "", Microsoft.VisualBasic.Right(dtable(0)("公費分1").ToString, 1))
                End If

                ' 公費分2 goes on row 51 plus the offset. As in every guarded block, a DBNull value
                ' leaves these six cells as the template has them.
                If IsDBNull(dtable(0)("公費分2")) = False Then
                    .Cells(51 + 58 * (i - 1), 112).Value = IIf(Len(dtable(0)("公費分2").ToString) = 6, Microsoft.VisualBasic.Left(dtable(0)("公費分2").ToString, 1), "")
                    .Cells(51 + 58 * (i - 1), 115).Value = IIf(Len(dtable(0)("公費分2").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("公費分2").ToString, 2, 1), IIf(Len(dtable(0)("公費分2").ToString) = 5, Microsoft.VisualBasic.Left(dtable(0)("公費分2").ToString, 1), ""))
                    .Cells(51 + 58 * (i - 1), 118).Value = IIf(Len(dtable(0)("公費分2").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("公費分2").ToString, 3, 1), IIf(Len(dtable(0)("公費分2").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("公費分2").ToString, 2, 1), IIf(Len(dtable(0)("公費分2").ToString) = 4, Microsoft.VisualBasic.Left(dtable(0)("公費分2").ToString, 1), "")))
                    .Cells(51 + 58 * (i - 1), 121).Value = IIf(Len(dtable(0)("公費分2").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("公費分2").ToString, 4, 1), IIf(Len(dtable(0)("公費分2").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("公費分2").ToString, 3, 1), IIf(Len(dtable(0)("公費分2").ToString) = 4, Microsoft.VisualBasic.Mid(dtable(0)("公費分2").ToString, 2, 1), IIf(Len(dtable(0)("公費分2").ToString) = 3, Microsoft.VisualBasic.Left(dtable(0)("公費分2").ToString, 1), ""))))
                    .Cells(51 + 58 * (i - 1), 124).Value = IIf(Len(dtable(0)("公費分2").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("公費分2").ToString, 5, 1), IIf(Len(dtable(0)("公費分2").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("公費分2").ToString, 4, 1), IIf(Len(dtable(0)("公費分2").ToString) = 4, Microsoft.VisualBasic.Mid(dtable(0)("公費分2").ToString, 3, 1), IIf(Len(dtable(0)("公費分2").ToString) = 3, Microsoft.VisualBasic.Mid(dtable(0)("公費分2").ToString, 2, 1), IIf(Len(dtable(0)("公費分2").ToString) = 2, Microsoft.VisualBasic.Left(dtable(0)("公費分2").ToString, 1), "")))))
                    .Cells(51 + 58 * (i - 1), 127).Value = IIf(dtable(0)("公費分2").ToString = 0, "", Microsoft.VisualBasic.Right(dtable(0)("公費分2").ToString, 1))
                End If

                If IsDBNull(dtable(0)("公費分3")) = False Then
                    .Cells(52 + 58 * (i - 1), 112).Value = IIf(Len(dtable(0)("公費分3").ToString) = 6, Microsoft.VisualBasic.Left(dtable(0)("公費分3").ToString, 1), "")
                    .Cells(52 + 58 * (i - 1), 115).Value = IIf(Len(dtable(0)("公費分3").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("公費分3").ToString, 2, 1), IIf(Len(dtable(0)("公費分3").ToString) = 5, Microsoft.VisualBasic.Left(dtable(0)("公費分3").ToString, 1), ""))
                    .Cells(52 + 58 * (i - 1), 118).Value = IIf(Len(dtable(0)("公費分3").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("公費分3").ToString, 3, 1), IIf(Len(dtable(0)("公費分3").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("公費分3").ToString, 2, 1), IIf(Len(dtable(0)("公費分3").ToString) = 4, Microsoft.VisualBasic.Left(dtable(0)("公費分3").ToString, 1), "")))
                    .Cells(52 + 58 * (i - 1), 121).Value = IIf(Len(dtable(0)("公費分3").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("公費分3").ToString, 4, 1), IIf(Len(dtable(0)("公費分3").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("公費分3").ToString, 3, 1), IIf(Len(dtable(0)("公費分3").ToString) = 4, Microsoft.VisualBasic.Mid(dtable(0)("公費分3").ToString, 2, 1), IIf(Len(dtable(0)("公費分3").ToString) = 3, Microsoft.VisualBasic.Left(dtable(0)("公費分3").ToString, 1), ""))))
                    .Cells(52 + 58 * (i - 1), 124).Value = IIf(Len(dtable(0)("公費分3").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("公費分3").ToString, 5, 1), IIf(Len(dtable(0)("公費分3").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("公費分3").ToString, 4, 1), IIf(Len(dtable(0)("公費分3").ToString) = 4, Microsoft.VisualBasic.Mid(dtable(0)("公費分3").ToString, 3, 1), IIf(Len(dtable(0)("公費分3").ToString) = 3, Microsoft.VisualBasic.Mid(dtable(0)("公費分3").ToString, 2, 1), IIf(Len(dtable(0)("公費分3").ToString) = 2, Microsoft.VisualBasic.Left(dtable(0)("公費分3").ToString, 1), "")))))
                    .Cells(52 + 58 * (i - 1), 127).Value = IIf(dtable(0)("公費分3").ToString = 0, "", Microsoft.VisualBasic.Right(dtable(0)("公費分3").ToString, 1))
                End If

                If IsDBNull(dtable(0)("公費分4")) = False Then
                    .Cells(53 + 58 * (i - 1), 112).Value = IIf(Len(dtable(0)("公費分4").ToString) = 6, Microsoft.VisualBasic.Left(dtable(0)("公費分4").ToString, 1), "")
                    .Cells(53 + 58 * (i - 1), 115).Value = IIf(Len(dtable(0)("公費分4").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("公費分4").ToString, 2, 1), IIf(Len(dtable(0)("公費分4").ToString) = 5, Microsoft.VisualBasic.Left(dtable(0)("公費分4").ToString, 1), ""))
                    .Cells(53 + 58 * (i - 1), 118).Value = IIf(Len(dtable(0)("公費分4").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("公費分4").ToString, 3, 1), IIf(Len(dtable(0)("公費分4").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("公費分4").ToString, 2, 1), IIf(Len(dtable(0)("公費分4").ToString) = 4, Microsoft.VisualBasic.Left(dtable(0)("公費分4").ToString, 1), "")))
                    .Cells(53 + 58 * (i - 1), 121).Value = IIf(Len(dtable(0)("公費分4").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("公費分4").ToString, 4, 1), IIf(Len(dtable(0)("公費分4").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("公費分4").ToString, 3, 1), IIf(Len(dtable(0)("公費分4").ToString) = 4, Microsoft.VisualBasic.Mid(dtable(0)("公費分4").ToString, 2, 1), IIf(Len(dtable(0)("公費分4").ToString) = 3, Microsoft.VisualBasic.Left(dtable(0)("公費分4").ToString, 1), ""))))
                    .Cells(53 + 58 * (i - 1), 124).Value = IIf(Len(dtable(0)("公費分4").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("公費分4").ToString, 5, 1), IIf(Len(dtable(0)("公費分4").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("公費分4").ToString, 4, 1), IIf(Len(dtable(0)("公費分4").ToString) = 4, Microsoft.VisualBasic.Mid(dtable(0)("公費分4").ToString, 3, 1), IIf(Len(dtable(0)("公費分4").ToString) = 3, Microsoft.VisualBasic.Mid(dtable(0)("公費分4").ToString, 2, 1), IIf(Len(dtable(0)("公費分4").ToString) = 2, Microsoft.VisualBasic.Left(dtable(0)("公費分4").ToString, 1), "")))))
                    .Cells(53 + 58 * (i - 1), 127).Value = IIf(dtable(0)("公費分4").ToString = 0, "", Microsoft.VisualBasic.Right(dtable(0)("公費分4").ToString, 1))
                End If

                ' 利用者負担額 fields have five cells, columns 130 to 142, so length 5 is the widest
                ' that is fully written. For 1234: column 130 is blank, 133 gets "1", 136 "2", 139
                ' "3", and 142 gets "4" from Right.
                If IsDBNull(dtable(0)("利用者負担額1")) = False Then
                    .Cells(50 + 58 * (i - 1), 130).Value = IIf(Len(dtable(0)("利用者負担額1").ToString) = 5, Microsoft.VisualBasic.Left(dtable(0)("利用者負担額1").ToString, 1), "")
                    .Cells(50 + 58 * (i - 1), 133).Value = IIf(Len(dtable(0)("利用者負担額1").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("利用者負担額1").ToString, 2, 1), IIf(Len(dtable(0)("利用者負担額1").ToString) = 4, Microsoft.VisualBasic.Left(dtable(0)("利用者負担額1").ToString, 1), ""))
                    .Cells(50 + 58 * (i - 1), 136).Value = IIf(Len(dtable(0)("利用者負担額1").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("利用者負担額1").ToString, 3, 1), IIf(Len(dtable(0)("利用者負担額1").ToString) = 4, Microsoft.VisualBasic.Mid(dtable(0)("利用者負担額1").ToString, 2, 1), IIf(Len(dtable(0)("利用者負担額1").ToString) = 3, Microsoft.VisualBasic.Left(dtable(0)("利用者負担額1").ToString, 1), "")))
                    .Cells(50 + 58 * (i - 1), 139).Value = IIf(Len(dtable(0)("利用者負担額1").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("利用者負担額1").ToString, 4, 1), IIf(Len(dtable(0)("利用者負担額1").ToString) = 4, Microsoft.VisualBasic.Mid(dtable(0)("利用者負担額1").ToString, 3, 1), IIf(Len(dtable(0)("利用者負担額1").ToString) = 3, Microsoft.VisualBasic.Mid(dtable(0)("利用者負担額1").ToString, 2, 1), IIf(Len(dtable(0)("利用者負担額1").ToString) = 2, Microsoft.VisualBasic.Left(dtable(0)("利用者負担額1").ToString, 1), ""))))
                    .Cells(50 + 58 * (i - 1), 142).Value = IIf(dtable(0)("利用者負担額1").ToString = 0, "", Microsoft.VisualBasic.Right(dtable(0)("利用者負担額1").ToString, 1))
                End If
                ' This is the second 利用者負担額 row, with the same five-cell layout one row lower.
                If IsDBNull(dtable(0)("利用者負担額2")) = False Then
                    .Cells(51 + 58 * (i - 1), 130).Value = IIf(Len(dtable(0)("利用者負担額2").ToString) = 5, Microsoft.VisualBasic.Left(dtable(0)("利用者負担額2").ToString, 1), "")
                    .Cells(51 + 58 * (i - 1), 133).Value = IIf(Len(dtable(0)("利用者負担額2").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("利用者負担額2").ToString, 2, 1), IIf(Len(dtable(0)("利用者負担額2").ToString) = 4, Microsoft.VisualBasic.Left(dtable(0)("利用者負担額2").ToString, 1), ""))
                    .Cells(51 + 58 * (i - 1), 136).Value = IIf(Len(dtable(0)("利用者負担額2").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("利用者負担額2").ToString, 3, 1), IIf(Len(dtable(0)("利用者負担額2").ToString) = 4, Microsoft.VisualBasic.Mid(dtable(0)("利用者負担額2").ToString, 2, 1), IIf(Len(dtable(0)("利用者負担額2").ToString) = 3, Microsoft.VisualBasic.Left(dtable(0)("利用者負担額2").ToString, 1), "")))
                    .Cells(51 + 58 * (i - 1), 139).Value = IIf(Len(dtable(0)("利用者負担額2").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("利用者負担額2").ToString, 4, 1), IIf(Len(dtable(0)("利用者負担額2").ToString) = 4, Microsoft.VisualBasic.Mid(dtable(0)("利用者負担額2").ToString, 3, 1), IIf(Len(dtable(0)("利用者負担額2").ToString) = 3, Microsoft.VisualBasic.Mid(dtable(0)("利用者負担額2").ToString, 2, 1), IIf(Len(dtable(0)("利用者負担額2").ToString) = 2, Microsoft.VisualBasic.Left(dtable(0)("利用者負担額2").ToString, 1), ""))))
                    .Cells(51 + 58 * (i - 1), 142).Value = IIf(dtable(0)("利用者負担額2").ToString = 0, "", Microsoft.VisualBasic.Right(dtable(0)("利用者負担額2").ToString, 1))
                End If
                If IsDBNull(dtable(0)("利用者負担額3")) = False Then
                    .Cells(52 + 58 * (i - 1), 130).Value = IIf(Len(dtable(0)("利用者負担額3").ToString) = 5, Microsoft.VisualBasic.Left(dtable(0)("利用者負担額3").ToString, 1), "")
                    .Cells(52 + 58 * (i - 1), 133).Value = IIf(Len(dtable(0)("利用者負担額3").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("利用者負担額3").ToString, 2, 1), IIf(Len(dtable(0)("利用者負担額3").ToString) = 4, Microsoft.VisualBasic.Left(dtable(0)("利用者負担額3").ToString, 1), ""))
                    .Cells(52 + 58 * (i - 1), 136).Value = IIf(Len(dtable(0)("利用者負担額3").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("利用者負担額3").ToString, 3, 1), IIf(Len(dtable(0)("利用者負担額3").ToString) = 4, Microsoft.VisualBasic.Mid(dtable(0)("利用者負担額3").ToString, 2, 1), IIf(Len(dtable(0)("利用者負担額3").ToString) = 3, Microsoft.VisualBasic.Left(dtable(0)("利用者負担額3").ToString, 1), "")))
                    .Cells(52 + 58 * (i - 1), 139).Value = IIf(Len(dtable(0)("利用者負担額3").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("利用者負担額3").ToString, 4, 1), IIf(Len(dtable(0)("利用者負担額3").ToString) = 4, Microsoft.VisualBasic.Mid(dtable(0)("利用者負担額3").ToString, 3, 1), IIf(Len(dtable(0)("利用者負担額3").ToString) = 3, Microsoft.VisualBasic.Mid(dtable(0)("利用者負担額3").ToString, 2, 1), IIf(Len(dtable(0)("利用者負担額3").ToString) = 2, Microsoft.VisualBasic.Left(dtable(0)("利用者負担額3").ToString, 1), ""))))
                    .Cells(52 + 58 * (i - 1), 142).Value = IIf(dtable(0)("利用者負担額3").ToString = 0, "", Microsoft.VisualBasic.Right(dtable(0)("利用者負担額3").ToString, 1))
                End If

                If IsDBNull(dtable(0)("利用者負担額4")) = False Then
                    .Cells(53 + 58 * (i - 1), 130).Value = IIf(Len(dtable(0)("利用者負担額4").ToString) = 5, Microsoft.VisualBasic.Left(dtable(0)("利用者負担額4").ToString, 1), "")
                    .Cells(53 + 58 * (i - 1), 133).Value = IIf(Len(dtable(0)("利用者負担額4").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("利用者負担額4").ToString, 2, 1), IIf(Len(dtable(0)("利用者負担額4").ToString) = 4, Microsoft.VisualBasic.Left(dtable(0)("利用者負担額4").ToString, 1), ""))
                    .Cells(53 + 58 * (i - 1), 136).Value = IIf(Len(dtable(0)("利用者負担額4").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("利用者負担額4").ToString, 3, 1), IIf(Len(dtable(0)("利用者負担額4").ToString) = 4, Microsoft.VisualBasic.Mid(dtable(0)("利用者負担額4").ToString, 2, 1), IIf(Len(dtable(0)("利用者負担額4").ToString) = 3, Microsoft.VisualBasic.Left(dtable(0)("利用者負担額4").ToString, 1), "")))
                    .Cells(53 + 58 * (i - 1), 139).Value = IIf(Len(dtable(0)("利用者負担額4").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("利用者負担額4").ToString, 4, 1), IIf(Len(dtable(0)("利用者負担額4").ToString) = 4, Microsoft.VisualBasic.Mid(dtable(0)("利用者負担額4").ToString, 3, 1), IIf(Len(dtable(0)("利用者負担額4").ToString) = 3, Microsoft.VisualBasic.Mid(dtable(0)("利用者負担額4").ToString, 2, 1), IIf(Len(dtable(0)("利用者負担額4").ToString) = 2, Microsoft.VisualBasic.Left(dtable(0)("利用者負担額4").ToString, 1), ""))))
                    .Cells(53 + 58 * (i - 1), 142).Value = IIf(dtable(0)("利用者負担額4").ToString = 0, "", Microsoft.VisualBasic.Right(dtable(0)("利用者負担額4").ToString, 1))
                End If

                ' The total row sits one row below the four detail rows: 54, then 112 and 170 in
                ' later passes. 費用額合計 is split over six cells in columns 70 to 85, to the left of
                ' the 保険分 columns.
                If IsDBNull(dtable(0)("費用額合計")) = False Then
                    .Cells(54 + 58 * (i - 1), 70).Value = IIf(Len(dtable(0)("費用額合計").ToString) = 6, Microsoft.VisualBasic.Left(dtable(0)("費用額合計").ToString, 1), "")
                    .Cells(54 + 58 * (i - 1), 73).Value = IIf(Len(dtable(0)("費用額合計").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("費用額合計").ToString, 2, 1), IIf(Len(dtable(0)("費用額合計").ToString) = 5, Microsoft.VisualBasic.Left(dtable(0)("費用額合計").ToString, 1), ""))
                    .Cells(54 + 58 * (i - 1), 76).Value = IIf(Len(dtable(0)("費用額合計").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("費用額合計").ToString, 3, 1), IIf(Len(dtable(0)("費用額合計").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("費用額合計").ToString, 2, 1), IIf(Len(dtable(0)("費用額合計").ToString) = 4, Microsoft.VisualBasic.Left(dtable(0)("費用額合計").ToString, 1), "")))
                    .Cells(54 + 58 * (i - 1), 79).Value = IIf(Len(dtable(0)("費用額合計").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("費用額合計").ToString, 4, 1), IIf(Len(dtable(0)("費用額合計").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("費用額合計").ToString, 3, 1), IIf(Len(dtable(0)("費用額合計").ToString) = 4, Microsoft.VisualBasic.Mid(dtable(0)("費用額合計").ToString, 2, 1), IIf(Len(dtable(0)("費用額合計").ToString) = 3, Microsoft.VisualBasic.Left(dtable(0)("費用額合計").ToString, 1), ""))))
                    .Cells(54 + 58 * (i - 1), 82).Value = IIf(Len(dtable(0)("費用額合計").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("費用額合計").ToString, 5, 1), IIf(Len(dtable(0)("費用額合計").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("費用額合計").ToString, 4, 1), IIf(Len(dtable(0)("費用額合計").ToString) = 4, Microsoft.VisualBasic.Mid(dtable(0)("費用額合計").ToString, 3, 1), IIf(Len(dtable(0)("費用額合計").ToString) = 3, Microsoft.VisualBasic.Mid(dtable(0)("費用額合計").ToString, 2, 1), IIf(Len(dtable(0)("費用額合計").ToString) = 2, Microsoft.VisualBasic.Left(dtable(0)("費用額合計").ToString, 1), "")))))
                    ' For 250000, columns 70 to 82 get "2", "5", "0", "0", "0", and this cell gets
                    ' "0" from Right, because only a value equal to 0 blanks it.
                    .Cells(54 + 58 * (i - 1), 85).Value = IIf(dtable(0)("費用額合計").ToString = 0, "", Microsoft.VisualBasic.Right(dtable(0)("費用額合計").ToString, 1))
                End If
                ' 公費分合計 reuses the 公費分 columns 112 to 127 on the total row, so each digit of the
                ' total lines up under the matching digit of the detail rows.
                If IsDBNull(dtable(0)("公費分合計")) = False Then
                    .Cells(54 + 58 * (i - 1), 112).Value = IIf(Len(dtable(0)("公費分合計").ToString) = 6, Microsoft.VisualBasic.Left(dtable(0)("公費分合計").ToString, 1), "")
                    .Cells(54 + 58 * (i - 1), 115).Value = IIf(Len(dtable(0)("公費分合計").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("公費分合計").ToString, 2, 1), IIf(Len(dtable(0)("公費分合計").ToString) = 5, Microsoft.VisualBasic.Left(dtable(0)("公費分合計").ToString, 1), ""))
                    .Cells(54 + 58 * (i - 1), 118).Value = IIf(Len(dtable(0)("公費分合計").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("公費分合計").ToString, 3, 1), IIf(Len(dtable(0)("公費分合計").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("公費分合計").ToString, 2, 1), IIf(Len(dtable(0)("公費分合計").ToString) = 4, Microsoft.VisualBasic.Left(dtable(0)("公費分合計").ToString, 1), "")))
                    .Cells(54 + 58 * (i - 1), 121).Value = IIf(Len(dtable(0)("公費分合計").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("公費分合計").ToString, 4, 1), IIf(Len(dtable(0)("公費分合計").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("公費分合計").ToString, 3, 1), IIf(Len(dtable(0)("公費分合計").ToString) = 4, Microsoft.VisualBasic.Mid(dtable(0)("公費分合計").ToString, 2, 1), IIf(Len(dtable(0)("公費分合計").ToString) = 3, Microsoft.VisualBasic.Left(dtable(0)("公費分合計").ToString, 1), ""))))
                    .Cells(54 + 58 * (i - 1), 124).Value = IIf(Len(dtable(0)("公費分合計").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("公費分合計").ToString, 5, 1), IIf(Len(dtable(0)("公費分合計").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("公費分合計").ToString, 4, 1), IIf(Len(dtable(0)("公費分合計").ToString) = 4, Microsoft.VisualBasic.Mid(dtable(0)("公費分合計").ToString, 3, 1), IIf(Len(dtable(0)("公費分合計").ToString) = 3, Microsoft.VisualBasic.Mid(dtable(0)("公費分合計").ToString, 2, 1), IIf(Len(dtable(0)("公費分合計").ToString) = 2, Microsoft.VisualBasic.Left(dtable(0)("公費分合計").ToString, 1), "")))))
                    .Cells(54 + 58 * (i - 1), 127).Value = IIf(dtable(0)("公費分合計").ToString = 0, "", Microsoft.VisualBasic.Right(dtable(0)("公費分合計").ToString, 1))
                End If
                ' 利用者負担額合計 uses the five 利用者負担額 columns 130 to 142 on the total row, with the same
                ' five-digit right alignment.
                If IsDBNull(dtable(0)("利用者負担額合計")) = False Then
                    .Cells(54 + 58 * (i - 1), 130).Value = IIf(Len(dtable(0)("利用者負担額合計").ToString) = 5, Microsoft.VisualBasic.Left(dtable(0)("利用者負担額合計").ToString, 1), "")
                    .Cells(54 + 58 * (i - 1), 133).Value = IIf(Len(dtable(0)("利用者負担額合計").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(dtable(0)("利用者負担額合計").ToString) = 4, Microsoft.VisualBasic.Left(dtable(0)("利用者負担額合計").ToString, 1), ""))
                    .Cells(54 + 58 * (i - 1), 136).Value = IIf(Len(dtable(0)("利用者負担額合計").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("利用者負担額合計").ToString, 3, 1), IIf(Len(dtable(0)("利用者負担額合計").ToString) = 4, Microsoft.VisualBasic.Mid(dtable(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(dtable(0)("利用者負担額合計").ToString) = 3, Microsoft.VisualBasic.Left(dtable(0)("利用者負担額合計").ToString, 1), "")))
                    .Cells(54 + 58 * (i - 1), 139).Value = IIf(Len(dtable(0)("利用者負担額合計").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("利用者負担額合計").ToString, 4, 1), IIf(Len(dtable(0)("利用者負担額合計").ToString) = 4, Microsoft.VisualBasic.Mid(dtable(0)("利用者負担額合計").ToString, 3, 1), IIf(Len(dtable(0)("利用者負担額合計").ToString) = 3, Microsoft.VisualBasic.Mid(dtable(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(dtable(0)("利用者負担額合計").ToString) = 2, Microsoft.VisualBasic.Left(dtable(0)("利用者負担額合計").ToString, 1), ""))))
                    .Cells(54 + 58 * (i - 1), 142).Value = IIf(dtable(0)("利用者負担額合計").ToString = 0, "", Microsoft.VisualBasic.Right(dtable(0)("利用者負担額合計").ToString, 1))
                End If

                ' From here on the rows are fixed at 55 and 56, with no 58 * (i - 1) offset. All
                ' three passes write the same cells in the first block only, and the second and
                ' third passes rewrite identical values.
                If IsDBNull(dtable(0)("保険分請求額")) = False Then
                    .Cells(55, 88).Value = IIf(Len(dtable(0)("保険分請求額").ToString) = 6, Microsoft.VisualBasic.Left(dtable(0)("保険分請求額").ToString, 1), "")
                    .Cells(55, 91).Value = IIf(Len(dtable(0)("保険分請求額").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("保険分請求額").ToString, 2, 1), IIf(Len(dtable(0)("保険分請求額").ToString) = 5, Microsoft.VisualBasic.Left(dtable(0)("保険分請求額").ToString, 1), ""))
                    .Cells(55, 94).Value = IIf(Len(dtable(0)("保険分請求額").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("保険分請求額").ToString, 3, 1), IIf(Len(dtable(0)("保険分請求額").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("保険分請求額").ToString, 2, 1), IIf(Len(dtable(0)("保険分請求額").ToString) = 4, Microsoft.VisualBasic.Left(dtable(0)("保険分請求額").ToString, 1), "")))
                    .Cells(55, 97).Value = IIf(Len(dtable(0)("保険分請求額").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("保険分請求額").ToString, 4, 1), IIf(Len(dtable(0)("保険分請求額").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("保険分請求額").ToString, 3, 1), IIf(Len(dtable(0)("保険分請求額").ToString) = 4, Microsoft.VisualBasic.Mid(dtable(0)("保険分請求額").ToString, 2, 1), IIf(Len(dtable(0)("保険分請求額").ToString) = 3, Microsoft.VisualBasic.Left(dtable(0)("保険分請求額").ToString, 1), ""))))
                    ' For 98765, columns 88 to 100 read blank, "9", "8", "7", "6", and column 103
                    ' gets "5".
                    .Cells(55, 100).Value = IIf(Len(dtable(0)("保険分請求額").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("保険分請求額").ToString, 5, 1), IIf(Len(dtable(0)("保険分請求額").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("保険分請求額").ToString, 4, 1), IIf(Len(dtable(0)("保険分請求額").ToString) = 4, Microsoft.VisualBasic.Mid(dtable(0)("保険分請求額").ToString, 3, 1), IIf(Len(dtable(0)("保険分請求額").ToString) = 3, Microsoft.VisualBasic.Mid(dtable(0)("保険分請求額").ToString, 2, 1), IIf(Len(dtable(0)("保険分請求額").ToString) = 2, Microsoft.VisualBasic.Left(dtable(0)("保険分請求額").ToString, 1), "")))))
                    .Cells(55, 103).Value = IIf(dtable(0)("保険分請求額").ToString = 0, "", Microsoft.VisualBasic.Right(dtable(0)("保険分請求額").ToString, 1))
                End If
                ' 公費分請求額 goes to row 55 under the 公費分 columns 112 to 127, beside 保険分請求額 in columns
                ' 88 to 103.
                If IsDBNull(dtable(0)("公費分請求額")) = False Then
                    .Cells(55, 112).Value = IIf(Len(dtable(0)("公費分請求額").ToString) = 6, Microsoft.VisualBasic.Left(dtable(0)("公費分請求額").ToString, 1), "")
                    .Cells(55, 115).Value = IIf(Len(dtable(0)("公費分請求額").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("公費分請求額").ToString, 2, 1), IIf(Len(dtable(0)("公費分請求額").ToString) = 5, Microsoft.VisualBasic.Left(dtable(0)("公費分請求額").ToString, 1), ""))
                    .Cells(55, 118).Value = IIf(Len(dtable(0)("公費分請求額").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("公費分請求額").ToString, 3, 1), IIf(Len(dtable(0)("公費分請求額").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("公費分請求額").ToString, 2, 1), IIf(Len(dtable(0)("公費分請求額").ToString) = 4, Microsoft.VisualBasic.Left(dtable(0)("公費分請求額").ToString, 1), "")))
                    .Cells(55, 121).Value = IIf(Len(dtable(0)("公費分請求額").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("公費分請求額").ToString, 4, 1), IIf(Len(dtable(0)("公費分請求額").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("公費分請求額").ToString, 3, 1), IIf(Len(dtable(0)("公費分請求額").ToString) = 4, Microsoft.VisualBasic.Mid(dtable(0)("公費分請求額").ToString, 2, 1), IIf(Len(dtable(0)("公費分請求額").ToString) = 3, Microsoft.VisualBasic.Left(dtable(0)("公費分請求額").ToString, 1), ""))))
                    .Cells(55, 124).Value = IIf(Len(dtable(0)("公費分請求額").ToString) = 6, Microsoft.VisualBasic.Mid(dtable(0)("公費分請求額").ToString, 5, 1), IIf(Len(dtable(0)("公費分請求額").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("公費分請求額").ToString, 4, 1), IIf(Len(dtable(0)("公費分請求額").ToString) = 4, Microsoft.VisualBasic.Mid(dtable(0)("公費分請求額").ToString, 3, 1), IIf(Len(dtable(0)("公費分請求額").ToString) = 3, Microsoft.VisualBasic.Mid(dtable(0)("公費分請求額").ToString, 2, 1), IIf(Len(dtable(0)("公費分請求額").ToString) = 2, Microsoft.VisualBasic.Left(dtable(0)("公費分請求額").ToString, 1), "")))))
                    .Cells(55, 127).Value = IIf(dtable(0)("公費分請求額").ToString = 0, "", Microsoft.VisualBasic.Right(dtable(0)("公費分請求額").ToString, 1))
                End If

                ' 公費分本人負担月額 is the only value on row 56 and uses the five-cell layout in columns
                ' 130 to 142. For 500, columns 130 and 133 are blank, 136 gets "5", 139 gets "0",
                ' and 142 gets "0" from Right because the text is not 0.
                If IsDBNull(dtable(0)("公費分本人負担月額")) = False Then
                    .Cells(56, 130).Value = IIf(Len(dtable(0)("公費分本人負担月額").ToString) = 5, Microsoft.VisualBasic.Left(dtable(0)("公費分本人負担月額").ToString, 1), "")
                    .Cells(56, 133).Value = IIf(Len(dtable(0)("公費分本人負担月額").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("公費分本人負担月額").ToString, 2, 1), IIf(Len(dtable(0)("公費分本人負担月額").ToString) = 4, Microsoft.VisualBasic.Left(dtable(0)("公費分本人負担月額").ToString, 1), ""))
                    .Cells(56, 136).Value = IIf(Len(dtable(0)("公費分本人負担月額").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("公費分本人負担月額").ToString, 3, 1), IIf(Len(dtable(0)("公費分本人負担月額").ToString) = 4, Microsoft.VisualBasic.Mid(dtable(0)("公費分本人負担月額").ToString, 2, 1), IIf(Len(dtable(0)("公費分本人負担月額").ToString) = 3, Microsoft.VisualBasic.Left(dtable(0)("公費分本人負担月額").ToString, 1), "")))
                    .Cells(56, 139).Value = IIf(Len(dtable(0)("公費分本人負担月額").ToString) = 5, Microsoft.VisualBasic.Mid(dtable(0)("公費分本人負担月額").ToString, 4, 1), IIf(Len(dtable(0)("公費分本人負担月額").ToString) = 4, Microsoft.VisualBasic.Mid(dtable(0)("公費分本人負担月額").ToString, 3, 1), IIf(Len(dtable(0)("公費分本人負担月額").ToString) = 3, Microsoft.VisualBasic.Mid(dtable(0)("公費分本人負担月額").ToString, 2, 1), IIf(Len(dtable(0)("公費分本人負担月額").ToString) = 2, Microsoft.VisualBasic.Left(dtable(0)("公費分本人負担月額").ToString, 1), ""))))
                    .Cells(56, 142).Value = IIf(dtable(0)("公費分本人負担月額").ToString = 0, "", Microsoft.VisualBasic.Right(dtable(0)("公費分本人負担月額").ToString, 1))
                End If
            Next

        End With
        ' With alerts off, SaveAs can replace the existing file at the same path without a
        ' confirmation prompt, which would otherwise block the hidden instance.
        xlsApp.DisplayAlerts = False
        ' The Version string is compared with 12 as a number. For an older Excel, the workbook is
        ' neither saved nor closed here, and the Quit in the Finally discards the filled cells.
        If xlsApp.Version >= 12 Then  ' Office 2007　以降
            ' ActiveWorkbook is the workbook opened above, because it is the only one open in this
            ' Excel instance. The filled workbook goes back to the same file in the user's Documents
            ' folder.
            xlsApp.ActiveWorkbook.SaveAs(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書19複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' True asks Excel to save changes on close. SaveAs has just written the file, so this
            ' mainly closes the workbook before the instance is quit.
            xlsApp.ActiveWorkbook.Close(True)

        End If
        ' Alerts are restored only on the normal path. The Finally turns them off again right
        ' away, so this setting is not in effect when Quit runs.
        xlsApp.DisplayAlerts = True
        Finally
            ' The Finally runs on success and on any exception from opening the workbook, querying
            ' or writing cells. With alerts off, Quit cannot stop on a save prompt, so any unsaved
            ' workbook in this instance is discarded.
            xlsApp.DisplayAlerts = False
            ' Quit is requested even while an exception is propagating, so a failed run still asks
            ' the hidden instance to close instead of leaving it running with the workbook open.
            xlsApp.Quit()
            ' Called last, after Quit, and given only the application object.
            MRComObject(xlsApp)
        End Try
    End Sub


End Module
