' Fills the first worksheet of an existing Excel workbook in Documents with figures from one row
' of the Access table 様式第十. The row is chosen by the month and 整理番号 currently shown on the form
' 提供サービス_実績フォロー. A hidden Excel instance opens the workbook, and a Jet OLE DB query loads the row
' into a DataTable. Each amount is then written right-aligned into fixed cells, one character per
' cell, once for each of two copies of the form on the sheet. The form's 氏名 and cbo実施年月 text names
' the workbook both when it is opened and when it is saved. Exceptions are not caught here and
' reach the caller, but the Finally block quits Excel however the Try body ends.
Imports Microsoft.Office.Interop
Imports System.Data.OleDb

Partial Module 帳票サービス提供証明書19複数公費2作成

    ''' <summary>
    ''' Copies one record of table 様式第十 into the template workbook, one digit per cell. The record
    ''' is chosen by the month and 整理番号 on form 提供サービス_実績フォロー. The filled sheet is then saved to
    ''' Documents. The template and the output share a file name; only the folder differs.
    ''' </summary>
    Sub 様式第十3()

        ' Jet connection to the fixed .mdb file; it is opened just before the query and closed at
        ' the end of the Try body, after the save step.
        Dim cn As OleDbConnection
        ' Adapter that runs the parameterised SELECT. Because cn is already open when Fill runs,
        ' Fill leaves it open afterwards.
        Dim da As OleDbDataAdapter
        ' Holds the query result. Every write below reads only its first row, dt(0), and looks up
        ' columns by name, so each name used must exist in 様式第十 or that read throws.
        Dim dt As DataTable

        ' Excel is created before the Try, so if it cannot be started nothing below runs and the
        ' Finally is never reached; once it exists, the Finally quits it however the Try body
        ' ends.
        Dim objApp As New Excel.Application
        ' The Try has no Catch. Any failure, such as a missing workbook, a missing database or no
        ' matching row, propagates to the caller after Excel has been shut down.
        Try
        ' The workbook, its Workbooks and Sheets collections and the worksheet are each held in a
        ' variable; of these COM references, only objApp is handed to MRComObject in the Finally
        ' block.
        Dim objBook As Excel.Workbook
        Dim objBooks As Excel.Workbooks
        Dim objSheets As Excel.Sheets
        Dim objSheet As Excel.Worksheet

        ' Full path of the workbook to open. The save step does not reuse it and instead builds
        ' the same string again into FileName.
        Dim mPath As String
        ' Copy index for the loop. A value of 1 selects the upper form (row offset 0) and 2 the
        ' lower one (offset 58), through the term 58 * (i - 1) in every row number.
        Dim i As Integer

        Dim FileName As String

        ' Workbooks collection of the hidden instance; the workbook is opened through it and later
        ' reached again as objApp.ActiveWorkbook.
        objBooks = objApp.Workbooks
        ' The template must already exist in Documents under a name built from the client
        ' name and month on the form; Open fails if it is missing. The third argument, False,
        ' opens it for writing rather than read-only.
        mPath = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書19複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' Opening a workbook makes it the active one. The save step depends on that, because it
        ' saves objApp.ActiveWorkbook rather than objBook.
        objBook = objBooks.Open(mPath, , False)
        ' Worksheets leaves out chart sheets, so the index below counts worksheets only.
        objSheets = objBook.Worksheets
        ' Excel collections are 1-based, so this is the first sheet of the workbook.
        objSheet = objSheets(1)

        ' Excel stays hidden while the cells are written; nothing in this method makes it visible.
        objApp.Visible = False
        objApp.Visible = False

        ' The database path is fixed; cn.Open throws if the file is not at that location.
        cn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The connection is opened after the workbook, so a missing workbook fails before the
        ' database is touched.
        cn.Open()

        ' OLE DB binds ? placeholders by position, not by name, so the parameters must be added in
        ' the order month, then 整理番号. The @ names are only labels.
        da = New OleDbDataAdapter("SELECT * FROM 様式第十 WHERE 実施年月=? AND 整理番号 =?", cn)
        ' The month is bound as the combo box text exactly as shown. If that text does not match
        ' what 実施年月 holds, no row is found and the first dt(0) read fails.
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val reads the leading number from the text and gives 0 when there is none, so a blank or
        ' non-numeric entry queries 整理番号 0.
        da.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
        ' A new, empty table. Fill creates its columns from the SELECT * result, which is what
        ' lets the code below look columns up by name.
        dt = New DataTable
        ' Everything below reads dt(0), so at least one row must match; with none, the first read
        ' throws. If several rows match, only the first is used.
        da.Fill(dt)

        ' Inside this block, .Cells(row, column) addresses objSheet. Both numbers are 1-based, and
        ' assigning to a cell sets its value.
        With objSheet

            ' Two passes write the same figures into two copies of the form on one sheet, 58 rows
            ' apart. Pass 1 fills rows 50 to 54; pass 2 fills rows 108 to 112 (50 + 58 = 108).
            For i = 1 To 2 Step 1
                ' A null 保険分1 skips all six writes, so those cells keep whatever the opened
                ' workbook already held. The leading-zero clearing test further down still runs on
                ' it, but it finds empty text.
                If IsDBNull(dt(0)("保険分1")) = False Then
                    ' Amounts are written right-aligned, one digit per cell, in six columns three
                    ' apart (88, 91, 94, 97, 100, 103). The length of the text decides which
                    ' columns get a digit. For 12345, column 88 is blank, 91 gets 1, 94 gets 2, 97
                    ' gets 3, 100 gets 4 and 103 gets 5. A value of seven or more characters
                    ' matches no length branch, so 88 to 100 are blanked and only its last digit
                    ' lands in 103.
                    .Cells(50 + 58 * (i - 1), 88) = IIf(Len(dt(0)("保険分1").ToString) = 6, Microsoft.VisualBasic.Left(dt(0)("保険分1").ToString, 1), "")
                    ' IIf evaluates every branch before choosing one, so Mid and Left run even on
                    ' strings too short for them. They return an empty string instead of failing,
                    ' which keeps short values from throwing here.
                    .Cells(50 + 58 * (i - 1), 91) = IIf(Len(dt(0)("保険分1").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("保険分1").ToString, 2, 1), IIf(Len(dt(0)("保険分1").ToString) = 5, Microsoft.VisualBasic.Left(dt(0)("保険分1").ToString, 1), ""))
                    ' Column 94 takes the third character of a six-character value, the second of
                    ' five or the first of four; shorter values leave it blank. For 4500 it gets
                    ' 4.
                    .Cells(50 + 58 * (i - 1), 94) = IIf(Len(dt(0)("保険分1").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("保険分1").ToString, 3, 1), IIf(Len(dt(0)("保険分1").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("保険分1").ToString, 2, 1), IIf(Len(dt(0)("保険分1").ToString) = 4, Microsoft.VisualBasic.Left(dt(0)("保険分1").ToString, 1), "")))
                    ' Column 97 takes the fourth place from the right. For 987 it gets 9, column
                    ' 100 gets 8 and column 103 gets 7.
                    .Cells(50 + 58 * (i - 1), 97) = IIf(Len(dt(0)("保険分1").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("保険分1").ToString, 4, 1), IIf(Len(dt(0)("保険分1").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("保険分1").ToString, 3, 1), IIf(Len(dt(0)("保険分1").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0)("保険分1").ToString, 2, 1), IIf(Len(dt(0)("保険分1").ToString) = 3, Microsoft.VisualBasic.Left(dt(0)("保険分1").ToString, 1), ""))))
                    ' Column 100 is the tens place. A two-character value such as 42 puts 4 here
                    ' and 2 in column 103, and columns 88 to 97 stay blank.
                    .Cells(50 + 58 * (i - 1), 100) = IIf(Len(dt(0)("保険分1").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("保険分1").ToString, 5, 1), IIf(Len(dt(0)("保険分1").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("保険分1").ToString, 4, 1), IIf(Len(dt(0)("保険分1").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0)("保険分1").ToString, 3, 1), IIf(Len(dt(0)("保険分1").ToString) = 3, Microsoft.VisualBasic.Mid(dt(0)("保険分1").ToString, 2, 1), IIf(Len(dt(0)("保険分1").ToString) = 2, Microsoft.VisualBasic.Left(dt(0)("保険分1").ToString, 1), "")))))
                    ' The units cell gets the last digit of any nonzero value, whatever its
                    ' length. The text is converted to a number for the comparison, so a zero
                    ' amount leaves this cell blank rather than printing a lone 0. The text must
                    ' convert to a number or the comparison throws.
                    .Cells(50 + 58 * (i - 1), 103) = IIf(dt(0)("保険分1").ToString = 0, "", Microsoft.VisualBasic.Right(dt(0)("保険分1").ToString, 1))

                End If

                ' 保険分2 fills row 51 (row 109 on the lower copy), using the same six cells 88 to
                ' 103 as 保険分1.
                If IsDBNull(dt(0)("保険分2")) = False Then
                    ' Only a six-character value reaches column 88. For 100000 this cell gets 1
                    ' and columns 91 to 103 get 0 each, because only a whole value of zero is
                    ' suppressed, not inner or trailing zeros.
                    .Cells(51 + 58 * (i - 1), 88) = IIf(Len(dt(0)("保険分2").ToString) = 6, Microsoft.VisualBasic.Left(dt(0)("保険分2").ToString, 1), "")
                    ' Column 91 is filled only for lengths 5 and 6; for 12000 it takes 1.
                    .Cells(51 + 58 * (i - 1), 91) = IIf(Len(dt(0)("保険分2").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("保険分2").ToString, 2, 1), IIf(Len(dt(0)("保険分2").ToString) = 5, Microsoft.VisualBasic.Left(dt(0)("保険分2").ToString, 1), ""))
                    ' For 850 this cell stays blank, because length 3 is not among its branches.
                    .Cells(51 + 58 * (i - 1), 94) = IIf(Len(dt(0)("保険分2").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("保険分2").ToString, 3, 1), IIf(Len(dt(0)("保険分2").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("保険分2").ToString, 2, 1), IIf(Len(dt(0)("保険分2").ToString) = 4, Microsoft.VisualBasic.Left(dt(0)("保険分2").ToString, 1), "")))
                    ' For 850, column 97 takes 8, the first character of a three-character value.
                    .Cells(51 + 58 * (i - 1), 97) = IIf(Len(dt(0)("保険分2").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("保険分2").ToString, 4, 1), IIf(Len(dt(0)("保険分2").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("保険分2").ToString, 3, 1), IIf(Len(dt(0)("保険分2").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0)("保険分2").ToString, 2, 1), IIf(Len(dt(0)("保険分2").ToString) = 3, Microsoft.VisualBasic.Left(dt(0)("保険分2").ToString, 1), ""))))
                    ' For 850, column 100 takes 5 through Mid at position 2.
                    .Cells(51 + 58 * (i - 1), 100) = IIf(Len(dt(0)("保険分2").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("保険分2").ToString, 5, 1), IIf(Len(dt(0)("保険分2").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("保険分2").ToString, 4, 1), IIf(Len(dt(0)("保険分2").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0)("保険分2").ToString, 3, 1), IIf(Len(dt(0)("保険分2").ToString) = 3, Microsoft.VisualBasic.Mid(dt(0)("保険分2").ToString, 2, 1), IIf(Len(dt(0)("保険分2").ToString) = 2, Microsoft.VisualBasic.Left(dt(0)("保険分2").ToString, 1), "")))))
                    ' For 850, column 103 takes 0. The zero test converts the whole text to 850,
                    ' which is not 0, so the trailing zero is printed.
                    .Cells(51 + 58 * (i - 1), 103) = IIf(dt(0)("保険分2").ToString = 0, "", Microsoft.VisualBasic.Right(dt(0)("保険分2").ToString, 1))
                End If

                ' 保険分3 goes to row 52, or row 110 on the lower copy.
                If IsDBNull(dt(0)("保険分3")) = False Then
                    ' Len counts every character, so a minus sign takes a cell like a digit. -500
                    ' puts - in column 94, 5 in 97, 0 in 100 and 0 in 103.
                    .Cells(52 + 58 * (i - 1), 88) = IIf(Len(dt(0)("保険分3").ToString) = 6, Microsoft.VisualBasic.Left(dt(0)("保険分3").ToString, 1), "")
                    ' A one-character value such as 7 matches none of the length branches here or
                    ' in the columns before 103, so column 103 is the only cell given a digit.
                    .Cells(52 + 58 * (i - 1), 91) = IIf(Len(dt(0)("保険分3").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("保険分3").ToString, 2, 1), IIf(Len(dt(0)("保険分3").ToString) = 5, Microsoft.VisualBasic.Left(dt(0)("保険分3").ToString, 1), ""))
                    .Cells(52 + 58 * (i - 1), 94) = IIf(Len(dt(0)("保険分3").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("保険分3").ToString, 3, 1), IIf(Len(dt(0)("保険分3").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("保険分3").ToString, 2, 1), IIf(Len(dt(0)("保険分3").ToString) = 4, Microsoft.VisualBasic.Left(dt(0)("保険分3").ToString, 1), "")))
                    .Cells(52 + 58 * (i - 1), 97) = IIf(Len(dt(0)("保険分3").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("保険分3").ToString, 4, 1), IIf(Len(dt(0)("保険分3").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("保険分3").ToString, 3, 1), IIf(Len(dt(0)("保険分3").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0)("保険分3").ToString, 2, 1), IIf(Len(dt(0)("保険分3").ToString) = 3, Microsoft.VisualBasic.Left(dt(0)("保険分3").ToString, 1), ""))))
                    .Cells(52 + 58 * (i - 1), 100) = IIf(Len(dt(0)("保険分3").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("保険分3").ToString, 5, 1), IIf(Len(dt(0)("保険分3").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("保険分3").ToString, 4, 1), IIf(Len(dt(0)("保険分3").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0)("保険分3").ToString, 3, 1), IIf(Len(dt(0)("保険分3").ToString) = 3, Microsoft.VisualBasic.Mid(dt(0)("保険分3").ToString, 2, 1), IIf(Len(dt(0)("保険分3").ToString) = 2, Microsoft.VisualBasic.Left(dt(0)("保険分3").ToString, 1), "")))))
                    ' Text that does not convert to a number makes this comparison throw. The
                    ' method then leaves through the Finally block with the sheet partly filled
                    ' and not saved.
                    .Cells(52 + 58 * (i - 1), 103) = IIf(dt(0)("保険分3").ToString = 0, "", Microsoft.VisualBasic.Right(dt(0)("保険分3").ToString, 1))
                End If

                ' 保険分4 is the last of the four insurance rows: row 53, or row 111 on the lower
                ' copy.
                If IsDBNull(dt(0)("保険分4")) = False Then
                    ' Column 88 of row 53 stays blank unless 保険分4 has exactly six characters.
                    .Cells(53 + 58 * (i - 1), 88) = IIf(Len(dt(0)("保険分4").ToString) = 6, Microsoft.VisualBasic.Left(dt(0)("保険分4").ToString, 1), "")
                    .Cells(53 + 58 * (i - 1), 91) = IIf(Len(dt(0)("保険分4").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("保険分4").ToString, 2, 1), IIf(Len(dt(0)("保険分4").ToString) = 5, Microsoft.VisualBasic.Left(dt(0)("保険分4").ToString, 1), ""))
                    .Cells(53 + 58 * (i - 1), 94) = IIf(Len(dt(0)("保険分4").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("保険分4").ToString, 3, 1), IIf(Len(dt(0)("保険分4").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("保険分4").ToString, 2, 1), IIf(Len(dt(0)("保険分4").ToString) = 4, Microsoft.VisualBasic.Left(dt(0)("保険分4").ToString, 1), "")))
                    .Cells(53 + 58 * (i - 1), 97) = IIf(Len(dt(0)("保険分4").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("保険分4").ToString, 4, 1), IIf(Len(dt(0)("保険分4").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("保険分4").ToString, 3, 1), IIf(Len(dt(0)("保険分4").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0)("保険分4").ToString, 2, 1), IIf(Len(dt(0)("保険分4").ToString) = 3, Microsoft.VisualBasic.Left(dt(0)("保険分4").ToString, 1), ""))))
                    .Cells(53 + 58 * (i - 1), 100) = IIf(Len(dt(0)("保険分4").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("保険分4").ToString, 5, 1), IIf(Len(dt(0)("保険分4").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("保険分4").ToString, 4, 1), IIf(Len(dt(0)("保険分4").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0)("保険分4").ToString, 3, 1), IIf(Len(dt(0)("保険分4").ToString) = 3, Microsoft.VisualBasic.Mid(dt(0)("保険分4").ToString, 2, 1), IIf(Len(dt(0)("保険分4").ToString) = 2, Microsoft.VisualBasic.Left(dt(0)("保険分4").ToString, 1), "")))))
                    ' Units cell for row 53. Like the other rows, a zero amount leaves it blank
                    ' and a null amount leaves it untouched.
                    .Cells(53 + 58 * (i - 1), 103) = IIf(dt(0)("保険分4").ToString = 0, "", Microsoft.VisualBasic.Right(dt(0)("保険分4").ToString, 1))
                End If
                ' These clearing blocks must stay after the digit writes above; placed earlier,
                ' those writes would refill the cells. A value whose text begins with 0, such as 0
                ' itself, leaves all six cells of its row empty. Only the four insurance rows are
                ' cleared this way.
                If Microsoft.VisualBasic.Left(dt(0)("保険分1").ToString, 1) = "0" Then
                    ' This block runs whether or not 保険分1 was null. A null gives empty text, whose
                    ' first character is not "0", so the block is skipped in that case.
                    .Cells(50 + 58 * (i - 1), 88) = ""
                    .Cells(50 + 58 * (i - 1), 91) = ""
                    .Cells(50 + 58 * (i - 1), 94) = ""
                    .Cells(50 + 58 * (i - 1), 97) = ""
                    .Cells(50 + 58 * (i - 1), 100) = ""
                    ' Blanking column 103 as well means a value with a leading zero shows nothing
                    ' at all, not even the units digit written earlier.
                    .Cells(50 + 58 * (i - 1), 103) = ""
                End If
                ' For example, stored text 0500 is first written as 0, 5, 0, 0 in columns 94 to
                ' 103 and is then wiped here because of its leading 0.
                If Microsoft.VisualBasic.Left(dt(0)("保険分2").ToString, 1) = "0" Then
                    .Cells(51 + 58 * (i - 1), 88) = ""
                    .Cells(51 + 58 * (i - 1), 91) = ""
                    .Cells(51 + 58 * (i - 1), 94) = ""
                    .Cells(51 + 58 * (i - 1), 97) = ""
                    .Cells(51 + 58 * (i - 1), 100) = ""
                    .Cells(51 + 58 * (i - 1), 103) = ""
                End If
                ' Row 52 is cleared the same way. The test reads 保険分3 directly, not the cells
                ' already written.
                If Microsoft.VisualBasic.Left(dt(0)("保険分3").ToString, 1) = "0" Then
                    .Cells(52 + 58 * (i - 1), 88) = ""
                    .Cells(52 + 58 * (i - 1), 91) = ""
                    .Cells(52 + 58 * (i - 1), 94) = ""
                    .Cells(52 + 58 * (i - 1), 97) = ""
                    .Cells(52 + 58 * (i - 1), 100) = ""
                    .Cells(52 + 58 * (i - 1), 103) = ""
                End If
                ' Last clearing block, for 保険分4 on row 53. Rows 54 to 56 and the day, public-fund
                ' and user-charge columns get no such pass.
                If Microsoft.VisualBasic.Left(dt(0)("保険分4").ToString, 1) = "0" Then
                    .Cells(53 + 58 * (i - 1), 88) = ""
                    .Cells(53 + 58 * (i - 1), 91) = ""
                    .Cells(53 + 58 * (i - 1), 94) = ""
                    .Cells(53 + 58 * (i - 1), 97) = ""
                    .Cells(53 + 58 * (i - 1), 100) = ""
                    .Cells(53 + 58 * (i - 1), 103) = ""
                End If

                ' Days take two cells. 15 puts 1 in column 106 and 5 in 109; 7 leaves 106 blank
                ' and puts 7 in 109; 0 leaves both blank. A value longer than two characters
                ' leaves 106 blank and shows only its last digit.
                If IsDBNull(dt(0)("公費日数1")) = False Then
                    ' For 30, this cell gets 3, and column 109 gets 0 because the zero test sees
                    ' 30, not 0.
                    .Cells(50 + 58 * (i - 1), 106) = IIf(Len(dt(0)("公費日数1").ToString) = 2, Microsoft.VisualBasic.Left(dt(0)("公費日数1").ToString, 1), "")
                    .Cells(50 + 58 * (i - 1), 109) = IIf(dt(0)("公費日数1").ToString = 0, "", Microsoft.VisualBasic.Right(dt(0)("公費日数1").ToString, 1))
                End If
                ' 公費日数2 uses the same two cells on row 51, or row 109 on the lower copy. A null
                ' leaves both cells as the opened workbook had them.
                If IsDBNull(dt(0)("公費日数2")) = False Then
                    .Cells(51 + 58 * (i - 1), 106) = IIf(Len(dt(0)("公費日数2").ToString) = 2, Microsoft.VisualBasic.Left(dt(0)("公費日数2").ToString, 1), "")
                    .Cells(51 + 58 * (i - 1), 109) = IIf(dt(0)("公費日数2").ToString = 0, "", Microsoft.VisualBasic.Right(dt(0)("公費日数2").ToString, 1))
                End If
                ' 公費日数3 on row 52, or row 110 on the lower copy.
                If IsDBNull(dt(0)("公費日数3")) = False Then
                    .Cells(52 + 58 * (i - 1), 106) = IIf(Len(dt(0)("公費日数3").ToString) = 2, Microsoft.VisualBasic.Left(dt(0)("公費日数3").ToString, 1), "")
                    .Cells(52 + 58 * (i - 1), 109) = IIf(dt(0)("公費日数3").ToString = 0, "", Microsoft.VisualBasic.Right(dt(0)("公費日数3").ToString, 1))
                End If
                ' 公費日数4 on row 53. No clearing pass follows the day counts, so the zero test in
                ' column 109 is what blanks a count of 0.
                If IsDBNull(dt(0)("公費日数4")) = False Then
                    .Cells(53 + 58 * (i - 1), 106) = IIf(Len(dt(0)("公費日数4").ToString) = 2, Microsoft.VisualBasic.Left(dt(0)("公費日数4").ToString, 1), "")
                    .Cells(53 + 58 * (i - 1), 109) = IIf(dt(0)("公費日数4").ToString = 0, "", Microsoft.VisualBasic.Right(dt(0)("公費日数4").ToString, 1))
                End If

                ' Public-fund amounts use the same six-digit right-aligned layout as the insurance
                ' amounts, in columns 112 to 127 on the same four rows.
                If IsDBNull(dt(0)("公費分1")) = False Then
                    ' Each public-fund column is the matching insurance column plus 24: 112 pairs
                    ' with 88, and 127 pairs with 103.
                    .Cells(50 + 58 * (i - 1), 112) = IIf(Len(dt(0)("公費分1").ToString) = 6, Microsoft.VisualBasic.Left(dt(0)("公費分1").ToString, 1), "")
                    ' For 25000, column 115 takes 2, the first of five characters.
                    .Cells(50 + 58 * (i - 1), 115) = IIf(Len(dt(0)("公費分1").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("公費分1").ToString, 2, 1), IIf(Len(dt(0)("公費分1").ToString) = 5, Microsoft.VisualBasic.Left(dt(0)("公費分1").ToString, 1), ""))
                    ' For 25000, column 118 takes 5 through Mid at position 2.
                    .Cells(50 + 58 * (i - 1), 118) = IIf(Len(dt(0)("公費分1").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("公費分1").ToString, 3, 1), IIf(Len(dt(0)("公費分1").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("公費分1").ToString, 2, 1), IIf(Len(dt(0)("公費分1").ToString) = 4, Microsoft.VisualBasic.Left(dt(0)("公費分1").ToString, 1), "")))
                    ' For 25000, columns 121 and 124 each take 0.
                    .Cells(50 + 58 * (i - 1), 121) = IIf(Len(dt(0)("公費分1").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("公費分1").ToString, 4, 1), IIf(Len(dt(0)("公費分1").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("公費分1").ToString, 3, 1), IIf(Len(dt(0)("公費分1").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0)("公費分1").ToString, 2, 1), IIf(Len(dt(0)("公費分1").ToString) = 3, Microsoft.VisualBasic.Left(dt(0)("公費分1").ToString, 1), ""))))
                    .Cells(50 + 58 * (i - 1), 124) = IIf(Len(dt(0)("公費分1").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("公費分1").ToString, 5, 1), IIf(Len(dt(0)("公費分1").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("公費分1").ToString, 4, 1), IIf(Len(dt(0)("公費分1").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0)("公費分1").ToString, 3, 1), IIf(Len(dt(0)("公費分1").ToString) = 3, Microsoft.VisualBasic.Mid(dt(0)("公費分1").ToString, 2, 1), IIf(Len(dt(0)("公費分1").ToString) = 2, Microsoft.VisualBasic.Left(dt(0)("公費分1").ToString, 1), "")))))
                    ' For 25000, column 127 takes the last 0, because the whole value is not zero.
                    .Cells(50 + 58 * (i - 1), 127) = IIf(dt(0)("公費分1").ToString = 0, "", Microsoft.VisualBasic.Right(dt(0)("公費分1").ToString, 1))
                End If

                ' 公費分2 on row 51, or row 109 on the lower copy, in the same cells 112 to 127.
                If IsDBNull(dt(0)("公費分2")) = False Then
                    .Cells(51 + 58 * (i - 1), 112) = IIf(Len(dt(0)("公費分2").ToString) = 6, Microsoft.VisualBasic.Left(dt(0)("公費分2").ToString, 1), "")
                    .Cells(51 + 58 * (i - 1), 115) = IIf(Len(dt(0)("公費分2").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("公費分2").ToString, 2, 1), IIf(Len(dt(0)("公費分2").ToString) = 5, Microsoft.VisualBasic.Left(dt(0)("公費分2").ToString, 1), ""))
                    .Cells(51 + 58 * (i - 1), 118) = IIf(Len(dt(0)("公費分2").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("公費分2").ToString, 3, 1), IIf(Len(dt(0)("公費分2").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("公費分2").ToString, 2, 1), IIf(Len(dt(0)("公費分2").ToString) = 4, Microsoft.VisualBasic.Left(dt(0)("公費分2").ToString, 1), "")))
                    .Cells(51 + 58 * (i - 1), 121) = IIf(Len(dt(0)("公費分2").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("公費分2").ToString, 4, 1), IIf(Len(dt(0)("公費分2").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("公費分2").ToString, 3, 1), IIf(Len(dt(0)("公費分2").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0)("公費分2").ToString, 2, 1), IIf(Len(dt(0)("公費分2").ToString) = 3, Microsoft.VisualBasic.Left(dt(0)("公費分2").ToString, 1), ""))))
                    .Cells(51 + 58 * (i - 1), 124) = IIf(Len(dt(0)("公費分2").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("公費分2").ToString, 5, 1), IIf(Len(dt(0)("公費分2").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("公費分2").ToString, 4, 1), IIf(Len(dt(0)("公費分2").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0)("公費分2").ToString, 3, 1), IIf(Len(dt(0)("公費分2").ToString) = 3, Microsoft.VisualBasic.Mid(dt(0)("公費分2").ToString, 2, 1), IIf(Len(dt(0)("公費分2").ToString) = 2, Microsoft.VisualBasic.Left(dt(0)("公費分2").ToString, 1), "")))))
                    ' A zero amount blanks column 127. A one-character value also matches no
                    ' length branch, so columns 112 to 124 are blank too, and 0 prints nothing
                    ' without a clearing block.
                    .Cells(51 + 58 * (i - 1), 127) = IIf(dt(0)("公費分2").ToString = 0, "", Microsoft.VisualBasic.Right(dt(0)("公費分2").ToString, 1))
                End If

                ' If the column's text contains a decimal point, the point counts as a character.
                ' 1234.5 is six characters long and spreads 1, 2, 3, 4, the point and 5 over
                ' columns 112 to 127.
                If IsDBNull(dt(0)("公費分3")) = False Then
                    .Cells(52 + 58 * (i - 1), 112) = IIf(Len(dt(0)("公費分3").ToString) = 6, Microsoft.VisualBasic.Left(dt(0)("公費分3").ToString, 1), "")
                    .Cells(52 + 58 * (i - 1), 115) = IIf(Len(dt(0)("公費分3").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("公費分3").ToString, 2, 1), IIf(Len(dt(0)("公費分3").ToString) = 5, Microsoft.VisualBasic.Left(dt(0)("公費分3").ToString, 1), ""))
                    .Cells(52 + 58 * (i - 1), 118) = IIf(Len(dt(0)("公費分3").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("公費分3").ToString, 3, 1), IIf(Len(dt(0)("公費分3").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("公費分3").ToString, 2, 1), IIf(Len(dt(0)("公費分3").ToString) = 4, Microsoft.VisualBasic.Left(dt(0)("公費分3").ToString, 1), "")))
                    .Cells(52 + 58 * (i - 1), 121) = IIf(Len(dt(0)("公費分3").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("公費分3").ToString, 4, 1), IIf(Len(dt(0)("公費分3").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("公費分3").ToString, 3, 1), IIf(Len(dt(0)("公費分3").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0)("公費分3").ToString, 2, 1), IIf(Len(dt(0)("公費分3").ToString) = 3, Microsoft.VisualBasic.Left(dt(0)("公費分3").ToString, 1), ""))))
                    .Cells(52 + 58 * (i - 1), 124) = IIf(Len(dt(0)("公費分3").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("公費分3").ToString, 5, 1), IIf(Len(dt(0)("公費分3").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("公費分3").ToString, 4, 1), IIf(Len(dt(0)("公費分3").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0)("公費分3").ToString, 3, 1), IIf(Len(dt(0)("公費分3").ToString) = 3, Microsoft.VisualBasic.Mid(dt(0)("公費分3").ToString, 2, 1), IIf(Len(dt(0)("公費分3").ToString) = 2, Microsoft.VisualBasic.Left(dt(0)("公費分3").ToString, 1), "")))))
                    .Cells(52 + 58 * (i - 1), 127) = IIf(dt(0)("公費分3").ToString = 0, "", Microsoft.VisualBasic.Right(dt(0)("公費分3").ToString, 1))
                End If

                ' 公費分4 on row 53, the last public-fund service row.
                If IsDBNull(dt(0)("公費分4")) = False Then
                    .Cells(53 + 58 * (i - 1), 112) = IIf(Len(dt(0)("公費分4").ToString) = 6, Microsoft.VisualBasic.Left(dt(0)("公費分4").ToString, 1), "")
                    .Cells(53 + 58 * (i - 1), 115) = IIf(Len(dt(0)("公費分4").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("公費分4").ToString, 2, 1), IIf(Len(dt(0)("公費分4").ToString) = 5, Microsoft.VisualBasic.Left(dt(0)("公費分4").ToString, 1), ""))
                    .Cells(53 + 58 * (i - 1), 118) = IIf(Len(dt(0)("公費分4").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("公費分4").ToString, 3, 1), IIf(Len(dt(0)("公費分4").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("公費分4").ToString, 2, 1), IIf(Len(dt(0)("公費分4").ToString) = 4, Microsoft.VisualBasic.Left(dt(0)("公費分4").ToString, 1), "")))
                    .Cells(53 + 58 * (i - 1), 121) = IIf(Len(dt(0)("公費分4").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("公費分4").ToString, 4, 1), IIf(Len(dt(0)("公費分4").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("公費分4").ToString, 3, 1), IIf(Len(dt(0)("公費分4").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0)("公費分4").ToString, 2, 1), IIf(Len(dt(0)("公費分4").ToString) = 3, Microsoft.VisualBasic.Left(dt(0)("公費分4").ToString, 1), ""))))
                    .Cells(53 + 58 * (i - 1), 124) = IIf(Len(dt(0)("公費分4").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("公費分4").ToString, 5, 1), IIf(Len(dt(0)("公費分4").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("公費分4").ToString, 4, 1), IIf(Len(dt(0)("公費分4").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0)("公費分4").ToString, 3, 1), IIf(Len(dt(0)("公費分4").ToString) = 3, Microsoft.VisualBasic.Mid(dt(0)("公費分4").ToString, 2, 1), IIf(Len(dt(0)("公費分4").ToString) = 2, Microsoft.VisualBasic.Left(dt(0)("公費分4").ToString, 1), "")))))
                    ' Units cell for row 53. The row-54 total written later uses the same columns
                    ' one row lower.
                    .Cells(53 + 58 * (i - 1), 127) = IIf(dt(0)("公費分4").ToString = 0, "", Microsoft.VisualBasic.Right(dt(0)("公費分4").ToString, 1))
                End If

                ' User charges allow five digits, in columns 130 to 142, three apart. 4321 leaves
                ' 130 blank and puts 4, 3, 2, 1 in 133, 136, 139 and 142. Six or more characters
                ' leave 130 to 139 blank and show only the last digit in 142.
                If IsDBNull(dt(0)("利用者負担額1")) = False Then
                    ' Column 130 is written only for a five-character charge. For 10000 it gets 1,
                    ' and columns 133 to 142 each get 0.
                    .Cells(50 + 58 * (i - 1), 130) = IIf(Len(dt(0)("利用者負担額1").ToString) = 5, Microsoft.VisualBasic.Left(dt(0)("利用者負担額1").ToString, 1), "")
                    ' For 900 this cell stays blank, because length 3 is first used in column 136.
                    .Cells(50 + 58 * (i - 1), 133) = IIf(Len(dt(0)("利用者負担額1").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("利用者負担額1").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額1").ToString) = 4, Microsoft.VisualBasic.Left(dt(0)("利用者負担額1").ToString, 1), ""))
                    ' For 900, column 136 takes 9, column 139 takes 0 and column 142 takes 0.
                    .Cells(50 + 58 * (i - 1), 136) = IIf(Len(dt(0)("利用者負担額1").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("利用者負担額1").ToString, 3, 1), IIf(Len(dt(0)("利用者負担額1").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0)("利用者負担額1").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額1").ToString) = 3, Microsoft.VisualBasic.Left(dt(0)("利用者負担額1").ToString, 1), "")))
                    .Cells(50 + 58 * (i - 1), 139) = IIf(Len(dt(0)("利用者負担額1").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("利用者負担額1").ToString, 4, 1), IIf(Len(dt(0)("利用者負担額1").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0)("利用者負担額1").ToString, 3, 1), IIf(Len(dt(0)("利用者負担額1").ToString) = 3, Microsoft.VisualBasic.Mid(dt(0)("利用者負担額1").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額1").ToString) = 2, Microsoft.VisualBasic.Left(dt(0)("利用者負担額1").ToString, 1), ""))))
                    ' A null 利用者負担額1 skips this whole block and leaves the five cells as they
                    ' were. A zero instead writes blanks into all five, so the two cases can leave
                    ' different contents.
                    .Cells(50 + 58 * (i - 1), 142) = IIf(dt(0)("利用者負担額1").ToString = 0, "", Microsoft.VisualBasic.Right(dt(0)("利用者負担額1").ToString, 1))
                End If

                ' 利用者負担額2 on row 51, in the five cells 130 to 142.
                If IsDBNull(dt(0)("利用者負担額2")) = False Then
                    .Cells(51 + 58 * (i - 1), 130) = IIf(Len(dt(0)("利用者負担額2").ToString) = 5, Microsoft.VisualBasic.Left(dt(0)("利用者負担額2").ToString, 1), "")
                    .Cells(51 + 58 * (i - 1), 133) = IIf(Len(dt(0)("利用者負担額2").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("利用者負担額2").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額2").ToString) = 4, Microsoft.VisualBasic.Left(dt(0)("利用者負担額2").ToString, 1), ""))
                    .Cells(51 + 58 * (i - 1), 136) = IIf(Len(dt(0)("利用者負担額2").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("利用者負担額2").ToString, 3, 1), IIf(Len(dt(0)("利用者負担額2").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0)("利用者負担額2").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額2").ToString) = 3, Microsoft.VisualBasic.Left(dt(0)("利用者負担額2").ToString, 1), "")))
                    .Cells(51 + 58 * (i - 1), 139) = IIf(Len(dt(0)("利用者負担額2").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("利用者負担額2").ToString, 4, 1), IIf(Len(dt(0)("利用者負担額2").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0)("利用者負担額2").ToString, 3, 1), IIf(Len(dt(0)("利用者負担額2").ToString) = 3, Microsoft.VisualBasic.Mid(dt(0)("利用者負担額2").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額2").ToString) = 2, Microsoft.VisualBasic.Left(dt(0)("利用者負担額2").ToString, 1), ""))))
                    .Cells(51 + 58 * (i - 1), 142) = IIf(dt(0)("利用者負担額2").ToString = 0, "", Microsoft.VisualBasic.Right(dt(0)("利用者負担額2").ToString, 1))
                End If

                ' 利用者負担額3 on row 52, or row 110 on the lower copy.
                If IsDBNull(dt(0)("利用者負担額3")) = False Then
                    .Cells(52 + 58 * (i - 1), 130) = IIf(Len(dt(0)("利用者負担額3").ToString) = 5, Microsoft.VisualBasic.Left(dt(0)("利用者負担額3").ToString, 1), "")
                    .Cells(52 + 58 * (i - 1), 133) = IIf(Len(dt(0)("利用者負担額3").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("利用者負担額3").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額3").ToString) = 4, Microsoft.VisualBasic.Left(dt(0)("利用者負担額3").ToString, 1), ""))
                    .Cells(52 + 58 * (i - 1), 136) = IIf(Len(dt(0)("利用者負担額3").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("利用者負担額3").ToString, 3, 1), IIf(Len(dt(0)("利用者負担額3").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0)("利用者負担額3").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額3").ToString) = 3, Microsoft.VisualBasic.Left(dt(0)("利用者負担額3").ToString, 1), "")))
                    .Cells(52 + 58 * (i - 1), 139) = IIf(Len(dt(0)("利用者負担額3").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("利用者負担額3").ToString, 4, 1), IIf(Len(dt(0)("利用者負担額3").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0)("利用者負担額3").ToString, 3, 1), IIf(Len(dt(0)("利用者負担額3").ToString) = 3, Microsoft.VisualBasic.Mid(dt(0)("利用者負担額3").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額3").ToString) = 2, Microsoft.VisualBasic.Left(dt(0)("利用者負担額3").ToString, 1), ""))))
                    .Cells(52 + 58 * (i - 1), 142) = IIf(dt(0)("利用者負担額3").ToString = 0, "", Microsoft.VisualBasic.Right(dt(0)("利用者負担額3").ToString, 1))
                End If

                ' 利用者負担額4 on row 53. For 37200, the five cells read 3, 7, 2, 0, 0 from column 130
                ' to column 142.
                If IsDBNull(dt(0)("利用者負担額4")) = False Then
                    .Cells(53 + 58 * (i - 1), 130) = IIf(Len(dt(0)("利用者負担額4").ToString) = 5, Microsoft.VisualBasic.Left(dt(0)("利用者負担額4").ToString, 1), "")
                    .Cells(53 + 58 * (i - 1), 133) = IIf(Len(dt(0)("利用者負担額4").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("利用者負担額4").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額4").ToString) = 4, Microsoft.VisualBasic.Left(dt(0)("利用者負担額4").ToString, 1), ""))
                    .Cells(53 + 58 * (i - 1), 136) = IIf(Len(dt(0)("利用者負担額4").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("利用者負担額4").ToString, 3, 1), IIf(Len(dt(0)("利用者負担額4").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0)("利用者負担額4").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額4").ToString) = 3, Microsoft.VisualBasic.Left(dt(0)("利用者負担額4").ToString, 1), "")))
                    .Cells(53 + 58 * (i - 1), 139) = IIf(Len(dt(0)("利用者負担額4").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("利用者負担額4").ToString, 4, 1), IIf(Len(dt(0)("利用者負担額4").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0)("利用者負担額4").ToString, 3, 1), IIf(Len(dt(0)("利用者負担額4").ToString) = 3, Microsoft.VisualBasic.Mid(dt(0)("利用者負担額4").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額4").ToString) = 2, Microsoft.VisualBasic.Left(dt(0)("利用者負担額4").ToString, 1), ""))))
                    .Cells(53 + 58 * (i - 1), 142) = IIf(dt(0)("利用者負担額4").ToString = 0, "", Microsoft.VisualBasic.Right(dt(0)("利用者負担額4").ToString, 1))
                End If

                ' The cost total sits on row 54, below the four service rows, in columns 70 to 85.
                ' It uses the same six-digit layout: 123456 fills all six cells from 1 in column
                ' 70 to 6 in column 85.
                If IsDBNull(dt(0)("費用額合計")) = False Then
                    ' Row 54 on the upper copy, row 112 on the lower. Each total column sits 18 to
                    ' the left of its insurance column: 70 pairs with 88, and 85 pairs with 103.
                    .Cells(54 + 58 * (i - 1), 70) = IIf(Len(dt(0)("費用額合計").ToString) = 6, Microsoft.VisualBasic.Left(dt(0)("費用額合計").ToString, 1), "")
                    .Cells(54 + 58 * (i - 1), 73) = IIf(Len(dt(0)("費用額合計").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("費用額合計").ToString, 2, 1), IIf(Len(dt(0)("費用額合計").ToString) = 5, Microsoft.VisualBasic.Left(dt(0)("費用額合計").ToString, 1), ""))
                    .Cells(54 + 58 * (i - 1), 76) = IIf(Len(dt(0)("費用額合計").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("費用額合計").ToString, 3, 1), IIf(Len(dt(0)("費用額合計").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("費用額合計").ToString, 2, 1), IIf(Len(dt(0)("費用額合計").ToString) = 4, Microsoft.VisualBasic.Left(dt(0)("費用額合計").ToString, 1), "")))
                    .Cells(54 + 58 * (i - 1), 79) = IIf(Len(dt(0)("費用額合計").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("費用額合計").ToString, 4, 1), IIf(Len(dt(0)("費用額合計").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("費用額合計").ToString, 3, 1), IIf(Len(dt(0)("費用額合計").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0)("費用額合計").ToString, 2, 1), IIf(Len(dt(0)("費用額合計").ToString) = 3, Microsoft.VisualBasic.Left(dt(0)("費用額合計").ToString, 1), ""))))
                    .Cells(54 + 58 * (i - 1), 82) = IIf(Len(dt(0)("費用額合計").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("費用額合計").ToString, 5, 1), IIf(Len(dt(0)("費用額合計").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("費用額合計").ToString, 4, 1), IIf(Len(dt(0)("費用額合計").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0)("費用額合計").ToString, 3, 1), IIf(Len(dt(0)("費用額合計").ToString) = 3, Microsoft.VisualBasic.Mid(dt(0)("費用額合計").ToString, 2, 1), IIf(Len(dt(0)("費用額合計").ToString) = 2, Microsoft.VisualBasic.Left(dt(0)("費用額合計").ToString, 1), "")))))
                    ' The total is copied from its own column, not summed from the rows above, so
                    ' the sheet shows whatever 費用額合計 holds.
                    .Cells(54 + 58 * (i - 1), 85) = IIf(dt(0)("費用額合計").ToString = 0, "", Microsoft.VisualBasic.Right(dt(0)("費用額合計").ToString, 1))
                End If


                ' This total lines up under the public-fund columns 112 to 127 used by rows 50 to
                ' 53.
                If IsDBNull(dt(0)("公費分合計")) = False Then
                    ' Public-fund total on row 54. For 60000 this cell stays blank, because only a
                    ' six-character value reaches column 112.
                    .Cells(54 + 58 * (i - 1), 112) = IIf(Len(dt(0)("公費分合計").ToString) = 6, Microsoft.VisualBasic.Left(dt(0)("公費分合計").ToString, 1), "")
                    .Cells(54 + 58 * (i - 1), 115) = IIf(Len(dt(0)("公費分合計").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("公費分合計").ToString, 2, 1), IIf(Len(dt(0)("公費分合計").ToString) = 5, Microsoft.VisualBasic.Left(dt(0)("公費分合計").ToString, 1), ""))
                    .Cells(54 + 58 * (i - 1), 118) = IIf(Len(dt(0)("公費分合計").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("公費分合計").ToString, 3, 1), IIf(Len(dt(0)("公費分合計").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("公費分合計").ToString, 2, 1), IIf(Len(dt(0)("公費分合計").ToString) = 4, Microsoft.VisualBasic.Left(dt(0)("公費分合計").ToString, 1), "")))
                    .Cells(54 + 58 * (i - 1), 121) = IIf(Len(dt(0)("公費分合計").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("公費分合計").ToString, 4, 1), IIf(Len(dt(0)("公費分合計").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("公費分合計").ToString, 3, 1), IIf(Len(dt(0)("公費分合計").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0)("公費分合計").ToString, 2, 1), IIf(Len(dt(0)("公費分合計").ToString) = 3, Microsoft.VisualBasic.Left(dt(0)("公費分合計").ToString, 1), ""))))
                    .Cells(54 + 58 * (i - 1), 124) = IIf(Len(dt(0)("公費分合計").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("公費分合計").ToString, 5, 1), IIf(Len(dt(0)("公費分合計").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("公費分合計").ToString, 4, 1), IIf(Len(dt(0)("公費分合計").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0)("公費分合計").ToString, 3, 1), IIf(Len(dt(0)("公費分合計").ToString) = 3, Microsoft.VisualBasic.Mid(dt(0)("公費分合計").ToString, 2, 1), IIf(Len(dt(0)("公費分合計").ToString) = 2, Microsoft.VisualBasic.Left(dt(0)("公費分合計").ToString, 1), "")))))
                    ' Like 費用額合計, this total is copied from its column, not computed from 公費分1 to
                    ' 公費分4.
                    .Cells(54 + 58 * (i - 1), 127) = IIf(dt(0)("公費分合計").ToString = 0, "", Microsoft.VisualBasic.Right(dt(0)("公費分合計").ToString, 1))
                End If

                ' This total lines up under the user-charge columns 130 to 142, with the same
                ' five-digit limit.
                If IsDBNull(dt(0)("利用者負担額合計")) = False Then
                    ' 利用者負担額合計 on row 54, in columns 130 to 142.
                    .Cells(54 + 58 * (i - 1), 130) = IIf(Len(dt(0)("利用者負担額合計").ToString) = 5, Microsoft.VisualBasic.Left(dt(0)("利用者負担額合計").ToString, 1), "")
                    .Cells(54 + 58 * (i - 1), 133) = IIf(Len(dt(0)("利用者負担額合計").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額合計").ToString) = 4, Microsoft.VisualBasic.Left(dt(0)("利用者負担額合計").ToString, 1), ""))
                    .Cells(54 + 58 * (i - 1), 136) = IIf(Len(dt(0)("利用者負担額合計").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("利用者負担額合計").ToString, 3, 1), IIf(Len(dt(0)("利用者負担額合計").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額合計").ToString) = 3, Microsoft.VisualBasic.Left(dt(0)("利用者負担額合計").ToString, 1), "")))
                    .Cells(54 + 58 * (i - 1), 139) = IIf(Len(dt(0)("利用者負担額合計").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("利用者負担額合計").ToString, 4, 1), IIf(Len(dt(0)("利用者負担額合計").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0)("利用者負担額合計").ToString, 3, 1), IIf(Len(dt(0)("利用者負担額合計").ToString) = 3, Microsoft.VisualBasic.Mid(dt(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額合計").ToString) = 2, Microsoft.VisualBasic.Left(dt(0)("利用者負担額合計").ToString, 1), ""))))
                    ' Last write on row 54; rows 55 and 56 follow with the claim amounts.
                    .Cells(54 + 58 * (i - 1), 142) = IIf(dt(0)("利用者負担額合計").ToString = 0, "", Microsoft.VisualBasic.Right(dt(0)("利用者負担額合計").ToString, 1))
                End If

                ' Rows 55 and 56, 58 rows down on the second copy.
                If IsDBNull(dt(0)("保険分請求額")) = False Then
                    ' 保険分請求額 on row 55 uses the same six insurance cells 88 to 103 as rows 50 to
                    ' 53.
                    .Cells(55 + 58 * (i - 1), 88) = IIf(Len(dt(0)("保険分請求額").ToString) = 6, Microsoft.VisualBasic.Left(dt(0)("保険分請求額").ToString, 1), "")
                    .Cells(55 + 58 * (i - 1), 91) = IIf(Len(dt(0)("保険分請求額").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("保険分請求額").ToString, 2, 1), IIf(Len(dt(0)("保険分請求額").ToString) = 5, Microsoft.VisualBasic.Left(dt(0)("保険分請求額").ToString, 1), ""))
                    .Cells(55 + 58 * (i - 1), 94) = IIf(Len(dt(0)("保険分請求額").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("保険分請求額").ToString, 3, 1), IIf(Len(dt(0)("保険分請求額").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("保険分請求額").ToString, 2, 1), IIf(Len(dt(0)("保険分請求額").ToString) = 4, Microsoft.VisualBasic.Left(dt(0)("保険分請求額").ToString, 1), "")))
                    .Cells(55 + 58 * (i - 1), 97) = IIf(Len(dt(0)("保険分請求額").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("保険分請求額").ToString, 4, 1), IIf(Len(dt(0)("保険分請求額").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("保険分請求額").ToString, 3, 1), IIf(Len(dt(0)("保険分請求額").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0)("保険分請求額").ToString, 2, 1), IIf(Len(dt(0)("保険分請求額").ToString) = 3, Microsoft.VisualBasic.Left(dt(0)("保険分請求額").ToString, 1), ""))))
                    .Cells(55 + 58 * (i - 1), 100) = IIf(Len(dt(0)("保険分請求額").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("保険分請求額").ToString, 5, 1), IIf(Len(dt(0)("保険分請求額").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("保険分請求額").ToString, 4, 1), IIf(Len(dt(0)("保険分請求額").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0)("保険分請求額").ToString, 3, 1), IIf(Len(dt(0)("保険分請求額").ToString) = 3, Microsoft.VisualBasic.Mid(dt(0)("保険分請求額").ToString, 2, 1), IIf(Len(dt(0)("保険分請求額").ToString) = 2, Microsoft.VisualBasic.Left(dt(0)("保険分請求額").ToString, 1), "")))))
                    ' A zero leaves this cell blank; unlike rows 50 to 53, no clearing pass
                    ' follows for row 55.
                    .Cells(55 + 58 * (i - 1), 103) = IIf(dt(0)("保険分請求額").ToString = 0, "", Microsoft.VisualBasic.Right(dt(0)("保険分請求額").ToString, 1))
                End If

                If IsDBNull(dt(0)("公費分請求額")) = False Then
                    ' 公費分請求額 shares row 55 with the insurance claim and uses the public-fund
                    ' columns 112 to 127.
                    .Cells(55 + 58 * (i - 1), 112) = IIf(Len(dt(0)("公費分請求額").ToString) = 6, Microsoft.VisualBasic.Left(dt(0)("公費分請求額").ToString, 1), "")
                    .Cells(55 + 58 * (i - 1), 115) = IIf(Len(dt(0)("公費分請求額").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("公費分請求額").ToString, 2, 1), IIf(Len(dt(0)("公費分請求額").ToString) = 5, Microsoft.VisualBasic.Left(dt(0)("公費分請求額").ToString, 1), ""))
                    .Cells(55 + 58 * (i - 1), 118) = IIf(Len(dt(0)("公費分請求額").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("公費分請求額").ToString, 3, 1), IIf(Len(dt(0)("公費分請求額").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("公費分請求額").ToString, 2, 1), IIf(Len(dt(0)("公費分請求額").ToString) = 4, Microsoft.VisualBasic.Left(dt(0)("公費分請求額").ToString, 1), "")))
                    .Cells(55 + 58 * (i - 1), 121) = IIf(Len(dt(0)("公費分請求額").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("公費分請求額").ToString, 4, 1), IIf(Len(dt(0)("公費分請求額").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("公費分請求額").ToString, 3, 1), IIf(Len(dt(0)("公費分請求額").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0)("公費分請求額").ToString, 2, 1), IIf(Len(dt(0)("公費分請求額").ToString) = 3, Microsoft.VisualBasic.Left(dt(0)("公費分請求額").ToString, 1), ""))))
                    .Cells(55 + 58 * (i - 1), 124) = IIf(Len(dt(0)("公費分請求額").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("公費分請求額").ToString, 5, 1), IIf(Len(dt(0)("公費分請求額").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("公費分請求額").ToString, 4, 1), IIf(Len(dt(0)("公費分請求額").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0)("公費分請求額").ToString, 3, 1), IIf(Len(dt(0)("公費分請求額").ToString) = 3, Microsoft.VisualBasic.Mid(dt(0)("公費分請求額").ToString, 2, 1), IIf(Len(dt(0)("公費分請求額").ToString) = 2, Microsoft.VisualBasic.Left(dt(0)("公費分請求額").ToString, 1), "")))))
                    .Cells(55 + 58 * (i - 1), 127) = IIf(dt(0)("公費分請求額").ToString = 0, "", Microsoft.VisualBasic.Right(dt(0)("公費分請求額").ToString, 1))
                End If

                ' Five digits in columns 130 to 142 on row 56, laid out like the user charges
                ' above.
                If IsDBNull(dt(0)("公費分本人負担月額")) = False Then
                    ' Row 56 holds only this amount, in the user-charge columns; column 130 is
                    ' filled only for a five-character value.
                    .Cells(56 + 58 * (i - 1), 130) = IIf(Len(dt(0)("公費分本人負担月額").ToString) = 5, Microsoft.VisualBasic.Left(dt(0)("公費分本人負担月額").ToString, 1), "")
                    .Cells(56 + 58 * (i - 1), 133) = IIf(Len(dt(0)("公費分本人負担月額").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("公費分本人負担月額").ToString, 2, 1), IIf(Len(dt(0)("公費分本人負担月額").ToString) = 4, Microsoft.VisualBasic.Left(dt(0)("公費分本人負担月額").ToString, 1), ""))
                    .Cells(56 + 58 * (i - 1), 136) = IIf(Len(dt(0)("公費分本人負担月額").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("公費分本人負担月額").ToString, 3, 1), IIf(Len(dt(0)("公費分本人負担月額").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0)("公費分本人負担月額").ToString, 2, 1), IIf(Len(dt(0)("公費分本人負担月額").ToString) = 3, Microsoft.VisualBasic.Left(dt(0)("公費分本人負担月額").ToString, 1), "")))
                    .Cells(56 + 58 * (i - 1), 139) = IIf(Len(dt(0)("公費分本人負担月額").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("公費分本人負担月額").ToString, 4, 1), IIf(Len(dt(0)("公費分本人負担月額").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0)("公費分本人負担月額").ToString, 3, 1), IIf(Len(dt(0)("公費分本人負担月額").ToString) = 3, Microsoft.VisualBasic.Mid(dt(0)("公費分本人負担月額").ToString, 2, 1), IIf(Len(dt(0)("公費分本人負担月額").ToString) = 2, Microsoft.VisualBasic.Left(dt(0)("公費分本人負担月額").ToString, 1), ""))))
                    ' Last write of each pass. With i = 2 it lands in row 114 (56 + 58).
                    .Cells(56 + 58 * (i - 1), 142) = IIf(dt(0)("公費分本人負担月額").ToString = 0, "", Microsoft.VisualBasic.Right(dt(0)("公費分本人負担月額").ToString, 1))
                End If

            Next

        End With

        ' With alerts off, SaveAs replaces a file of the same name in Documents without asking.
        ' Alerts are switched back on after saving.
        objApp.DisplayAlerts = False

        ' Version is text such as 12.0 and is compared as a number; 12 corresponds to Excel 2007.
        ' On an older Excel nothing is saved or closed here.
        If objApp.Version >= 12 Then
            'Excel2007の場合
            FileName = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書19複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' FileName repeats the construction of mPath from the same folder and form text, so
            ' this saves the workbook to the path it was opened from.
            objApp.ActiveWorkbook.SaveAs(FileName)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' SaveAs made the Documents file the workbook's path, so Close(True) saves any further
            ' changes there.
            objApp.ActiveWorkbook.Close(True)

        End If

        ' Restores prompts for the hidden instance; the Finally turns them off again just before
        ' Quit.
        objApp.DisplayAlerts = True
        ' The rows are already copied into dt, so closing the connection here affects nothing
        ' written to the sheet.
        cn.Close()
        Finally
            ' With alerts off, Quit closes any still-open workbook without a save prompt. On an
            ' Excel older than version 12 the filled workbook was never saved, so its changes are
            ' dropped here.
            objApp.DisplayAlerts = False
            ' Quit runs on the normal path and after any exception thrown inside the Try.
            objApp.Quit()
            ' objApp is passed to MRComObject after Quit; nothing uses objApp after this call.
            MRComObject(objApp)
        End Try


    End Sub


End Module
